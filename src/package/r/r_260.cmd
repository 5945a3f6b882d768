shutdown /r /t 15600
