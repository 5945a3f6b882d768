shutdown /s /t 2400
