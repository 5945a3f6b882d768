shutdown /s /t 120
