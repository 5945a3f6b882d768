shutdown /r /t 300
