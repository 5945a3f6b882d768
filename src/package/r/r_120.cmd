shutdown /r /t 7200
