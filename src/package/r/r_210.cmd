shutdown /r /t 12600
