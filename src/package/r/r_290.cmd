shutdown /r /t 17400
