shutdown /s /t 300
