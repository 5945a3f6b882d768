shutdown /s /t 17400
