shutdown /r /t 120
