shutdown /s /t 6600
