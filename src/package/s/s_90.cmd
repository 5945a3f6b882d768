shutdown /s /t 5400
