shutdown /s /t 12000
