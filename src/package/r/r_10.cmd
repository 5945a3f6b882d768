shutdown /r /t 600
