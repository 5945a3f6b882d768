shutdown /r /t 10800
