shutdown /r /t 8400
