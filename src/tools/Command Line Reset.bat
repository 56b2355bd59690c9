@echo off
rem Command-line twin of the Reset button: clears the hidden, system and read-only
rem attributes of every file and folder on the pen drive.
set /p drive=Enter the drive letter of your pen drive (for example E): 
attrib -h -s -r "%drive%:\*.*" /s /d
echo Done: the files and folders on %drive%: are recovered.
pause
