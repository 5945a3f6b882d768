shutdown /r /t 5400
