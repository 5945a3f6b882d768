shutdown /r /t 4200
