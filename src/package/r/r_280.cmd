shutdown /r /t 16800
