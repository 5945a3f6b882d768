shutdown /r /t 14400
