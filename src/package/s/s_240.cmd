shutdown /s /t 14400
