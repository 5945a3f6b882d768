shutdown /s /t 3600
