shutdown /r /t 240
