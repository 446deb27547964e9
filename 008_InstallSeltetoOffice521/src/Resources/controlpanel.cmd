@echo off
rem Adds Selteto Office to the list of installed programs.
reg add "HKLM\Software\Microsoft\Windows\CurrentVersion\Uninstall\Selteto Office" /v DisplayName /d "Selteto Office" /f
reg add "HKLM\Software\Microsoft\Windows\CurrentVersion\Uninstall\Selteto Office" /v UninstallString /d "\"%ProgramFiles%\Selteto Office\UNINSTALL.exe\"" /f
