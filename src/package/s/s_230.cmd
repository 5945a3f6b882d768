shutdown /s /t 13800
