shutdown /s /t 3000
