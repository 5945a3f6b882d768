shutdown /s /t 420
