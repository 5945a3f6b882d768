shutdown /s /t 16200
