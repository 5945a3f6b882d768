shutdown /s /t 18000
