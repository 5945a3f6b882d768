shutdown /r /t 6600
