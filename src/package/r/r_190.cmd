shutdown /r /t 11400
