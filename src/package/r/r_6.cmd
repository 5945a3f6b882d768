shutdown /r /t 360
