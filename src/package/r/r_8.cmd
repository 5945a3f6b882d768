shutdown /r /t 480
