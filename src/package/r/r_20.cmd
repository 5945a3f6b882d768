shutdown /r /t 1200
