Imports NUnit.Framework
Imports Uninstaller = Uninstall_Selteto_Office_2._0

Public Class UninstallTests
    Inherits UITest

    ''' <summary>
    ''' Uninstall key under HKEY_LOCAL_MACHINE, shared by the precondition, the setup, the assertion
    ''' and the cleanup.
    ''' </summary>
    Private Const Key As String = "Software\Microsoft\Windows\CurrentVersion\Uninstall\Selteto Office"

    <Test>
    Public Sub Uninstall_removes_the_files_shortcuts_and_key_and_Close_ends_the_program()
        Dim dirs = My.Computer.FileSystem.SpecialDirectories
        Dim office = dirs.ProgramFiles & "/Selteto Office/"
        ' These Assume checks skip the test when a real install exists, since the test deletes the
        ' same folder and key.
        Assume.That(IO.Directory.Exists(office), [Is].False, office & " already exists")
        Assume.That(Microsoft.Win32.Registry.LocalMachine.OpenSubKey(Key), [Is].Null, "the suite is registered on this machine")
        ' Every path the test creates and later expects gone. Each app name adds two shortcuts, so
        ' "Timetable" adds one in the Start menu folder and one on the desktop.
        Dim installed As New List(Of String)
        For Each file In {"BOOKMARKS.EXE", "CALENDAR.EXE", "CALENDARSTARTUP.EXE", "OFFICE.ICO", "PV.EXE", "REMINDER.EXE", "REMINDERSTARTUP.EXE", "TIMETABLE.EXE", "TIMETABLESTARTUP.EXE", "UPDATER.EXE", "WORD.EXE"}
            installed.Add(office & file)
        Next
        For Each name In {"Bookmarks", "Calendar", "Photo Viewer", "Reminder", "Timetable", "Word"}
            installed.Add(dirs.Programs & "/Selteto Office/Selteto " & name & ".lnk")
            installed.Add(dirs.Desktop & "/Selteto " & name & ".lnk")
        Next
        For Each name In {"Selteto Reminder", "Selteto Timetable", "CyriTo", "Selteto Calendar", "Selteto Bookmarks"}
            installed.Add(dirs.Programs & "/Startup/" & name & ".lnk")
        Next
        installed.Add(dirs.Programs & "/Selteto Office/Uninstall Selteto Office.lnk")
        Try
            For Each file In installed
                ' WriteAllText does not create missing folders, so the folder is created first.
                ' CreateDirectory does nothing if the folder already exists.
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
                IO.File.WriteAllText(file, "")
            Next
            Microsoft.Win32.Registry.LocalMachine.CreateSubKey(Key).SetValue("DisplayName", "Selteto Office")
            Dim first = Uninstaller.My.MyProject.Forms.Form1
            first.Show()
            first.Button1.PerformClick()
            Dim removing = Uninstaller.My.MyProject.Forms.Form2
            ' Form2's button becoming enabled is taken as the sign that removal has finished.
            Assert.That(WaitFor(Function() removing.Button1.Enabled))
            ' Lists the created files that still exist, which must be none.
            Assert.That(installed.Where(AddressOf IO.File.Exists), [Is].Empty)
            Assert.That(IO.Directory.Exists(dirs.Programs & "/Selteto Office"), [Is].False)
            Assert.That(Microsoft.Win32.Registry.LocalMachine.OpenSubKey(Key), [Is].Null)
            Assert.That(removing.Label1.Text, [Is].EqualTo("The uninstallation was completed."))
            removing.Button1.PerformClick()
            ' Closing the completion form must also dispose the first form.
            Assert.That(first.IsDisposed)
            ' A second run finds the Start menu folder and the key gone and still completes.
            Dim again As New Uninstaller.Form2
            again.Show()
            Assert.That(WaitFor(Function() again.Button1.Enabled))
        Finally
            IO.Directory.Delete(office, True)
            ' With False, DeleteSubKey does not throw when the key is already gone.
            Microsoft.Win32.Registry.LocalMachine.DeleteSubKey(Key, False)
        End Try
    End Sub
End Class
