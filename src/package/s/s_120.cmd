shutdown /s /t 7200
