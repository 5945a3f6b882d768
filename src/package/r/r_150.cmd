shutdown /r /t 9000
