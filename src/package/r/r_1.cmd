shutdown /r /t 60
