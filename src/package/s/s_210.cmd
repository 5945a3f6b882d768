shutdown /s /t 12600
