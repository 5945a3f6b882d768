shutdown /r /t 16200
