shutdown /r /t 12000
