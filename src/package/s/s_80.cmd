shutdown /s /t 4800
