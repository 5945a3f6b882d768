shutdown /s /t 60
