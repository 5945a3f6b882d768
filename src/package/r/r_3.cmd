shutdown /r /t 180
