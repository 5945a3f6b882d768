shutdown /s /t 240
