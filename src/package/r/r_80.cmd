shutdown /r /t 4800
