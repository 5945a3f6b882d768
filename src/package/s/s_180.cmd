shutdown /s /t 10800
