shutdown /s /t 9600
