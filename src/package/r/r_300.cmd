shutdown /r /t 18000
