shutdown /s /t 13200
