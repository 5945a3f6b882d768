shutdown /s /t 15600
