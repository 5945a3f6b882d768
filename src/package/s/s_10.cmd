shutdown /s /t 600
