shutdown /s /t 11400
