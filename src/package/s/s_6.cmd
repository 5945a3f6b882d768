shutdown /s /t 360
