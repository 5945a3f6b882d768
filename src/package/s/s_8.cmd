shutdown /s /t 480
