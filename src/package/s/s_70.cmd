shutdown /s /t 4200
