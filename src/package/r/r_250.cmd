shutdown /r /t 15000
