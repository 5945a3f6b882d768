shutdown /s /t 8400
