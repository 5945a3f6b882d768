shutdown /r /t 13800
