shutdown /r /t 540
