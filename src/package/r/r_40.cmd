shutdown /r /t 2400
