shutdown /r /t 3600
