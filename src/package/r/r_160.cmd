shutdown /r /t 9600
