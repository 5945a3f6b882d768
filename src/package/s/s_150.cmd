shutdown /s /t 9000
