shutdown /r /t 3000
