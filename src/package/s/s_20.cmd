shutdown /s /t 1200
