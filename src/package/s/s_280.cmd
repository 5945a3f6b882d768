shutdown /s /t 16800
