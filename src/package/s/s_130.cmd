shutdown /s /t 7800
