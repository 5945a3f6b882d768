shutdown /s /t 10200
