shutdown /s /t 180
