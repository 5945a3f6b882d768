shutdown /r /t 13200
