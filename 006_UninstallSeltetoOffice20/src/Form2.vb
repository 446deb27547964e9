' Removes an installed office suite from the machine: once the form is up, a single timer tick
' deletes the suite's program files, its Start menu and startup shortcuts, its desktop shortcuts
' and its uninstall registry entry, then reports completion. Each removal sits in its own Try with
' an empty Catch, so a missing or locked item is passed over and the next step still runs. Button1
' stays disabled until the tick has finished, and then it closes Form1.
Imports System.IO
Public Class Form2
    Sub New()
        InitializeComponent()
        ' Starting the timer instead of deleting here lets the constructor return and the form be
        ' shown before the work begins, because Tick is raised through the UI message loop.
        Timer1.Start()
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopped first so the removal does not run again on later intervals.
        Timer1.Stop()
        Try
            ' File.Delete does not throw when the file is absent, so this Catch only swallows
            ' failures such as access denied or a file in use, and such a file stays in place with
            ' no message. Each path is the special folder with a relative path, starting with a
            ' backslash, appended by plain string concatenation.
            File.Delete(My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\Selteto Office\BOOKMARKS.EXE")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\Selteto Office\CALENDAR.EXE")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\Selteto Office\CALENDARSTARTUP.EXE")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\Selteto Office\OFFICE.ICO")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\Selteto Office\PV.EXE")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\Selteto Office\REMINDER.EXE")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\Selteto Office\REMINDERSTARTUP.EXE")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\Selteto Office\TIMETABLE.EXE")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\Selteto Office\TIMETABLESTARTUP.EXE")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\Selteto Office\UPDATER.EXE")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.ProgramFiles + "\Selteto Office\WORD.EXE")
        Catch ex As Exception
        End Try
        Try
            ' Programs is the current user's Start menu Programs folder. These shortcuts are
            ' removed one by one before the recursive folder delete below.
            File.Delete(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Selteto Bookmarks.lnk")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Selteto Calendar.lnk")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Selteto Photo Viewer.lnk")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Selteto Reminder.lnk")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Selteto Timetable.lnk")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Selteto Word.lnk")
        Catch ex As Exception
        End Try
        Try
            ' Startup is under Programs but outside the suite's own folder, so these shortcuts
            ' need their own deletes. They are not covered by the folder delete.
            File.Delete(My.Computer.FileSystem.SpecialDirectories.Programs + "\Startup\Selteto Reminder.lnk")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.Programs + "\Startup\Selteto Timetable.lnk")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.Programs + "\Startup\CyriTo.lnk")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.Programs + "\Startup\Selteto Calendar.lnk")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.Programs + "\Startup\Selteto Bookmarks.lnk")
        Catch ex As Exception
        End Try
        ' Recursive, so any other files left in the Start menu folder go too. A folder that is
        ' already gone is passed over like the files.
        Try
            System.IO.Directory.Delete(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office", True)
        Catch ex As Exception
        End Try
        Try
            ' Desktop is the current user's desktop, so shortcuts on other users' desktops are not
            ' touched.
            File.Delete(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Selteto Word.lnk")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Selteto Reminder.lnk")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Selteto Timetable.lnk")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Selteto Word.lnk")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Selteto Bookmarks.lnk")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Selteto Calendar.lnk")
        Catch ex As Exception
        End Try
        Try
            File.Delete(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Selteto Photo Viewer.lnk")
        Catch ex As Exception
        End Try
        ' Removes the suite from the system's installed programs list. This needs write access to
        ' the LocalMachine hive; a key that is already gone or cannot be removed is passed over.
        Try
            My.Computer.Registry.LocalMachine.DeleteSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall\Selteto Office")
        Catch ex As Exception
        End Try
        ' This line is reached whatever the steps above did, because every failure was swallowed.
        ' The text does not show whether anything was actually removed.
        Label1.Text = "The uninstallation was completed."
        Label2.Text = ""
        ' Enabled only now, so Form1 cannot be closed from here while deletions are still running.
        Button1.Enabled = True
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closes the default instance of Form1, not this form. What happens next depends on Form1
        ' and the application's shutdown settings.
        Form1.Close()
    End Sub
End Class
