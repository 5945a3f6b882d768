shutdown /s /t 540
