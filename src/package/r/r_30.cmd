shutdown /r /t 1800
