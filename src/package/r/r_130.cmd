shutdown /r /t 7800
