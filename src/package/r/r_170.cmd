shutdown /r /t 10200
