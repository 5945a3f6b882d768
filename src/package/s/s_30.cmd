shutdown /s /t 1800
