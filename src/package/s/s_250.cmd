shutdown /s /t 15000
