shutdown /r /t 6000
