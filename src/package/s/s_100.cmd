shutdown /s /t 6000
