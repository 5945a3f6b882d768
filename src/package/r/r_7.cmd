shutdown /r /t 420
