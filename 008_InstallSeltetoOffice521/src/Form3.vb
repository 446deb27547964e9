' Runs the suite's install step once, from a timer that the constructor starts, so the work begins
' after the form is shown. The timer handler copies the programs, libraries and icon held in the
' resources into a folder under Program Files. It then removes an uninstall registry key, writes a
' command script from a resource and starts it with elevation, and creates Start menu shortcuts.
' Flags on installinfo, set before this form runs, choose which desktop shortcuts, file
' associations and logon shortcuts are added. At the end the form is hidden and Form4 is shown.
Imports System.IO
Imports IWshRuntimeLibrary

Public Class Form3
    Dim cilent As New Net.WebClient()
    Dim cilent1 As New Net.WebClient()
    Dim cilent2 As New Net.WebClient()
    Dim cilent3 As New Net.WebClient()
    Dim cilent4 As New Net.WebClient()
    Dim cilent5 As New Net.WebClient()
    Dim cilent6 As New Net.WebClient()
    Dim cilent7 As New Net.WebClient()
    Dim cilent8 As New Net.WebClient()
    Dim cilent9 As New Net.WebClient()
    Dim cilent10 As New Net.WebClient()
    Dim dim1 As String
    ''' <summary>
    ''' Resolved once, when the form is built. For a 32-bit process on 64-bit Windows this is the
    ''' Program Files (x86) folder. Every path below is built on it, so the shortcuts and registry
    ''' commands point at the same files written here.
    ''' </summary>
    Dim PF As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
    Private Sub ProgressBar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' A close by the user is cancelled, so the user never closes this form; Windows shutting
    ''' down or the program ending still closes it. When the work is done it is hidden instead
    ''' (opacity and taskbar).
    ''' </summary>
    Private Sub Form3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            MsgBox("Sorry, the form can't be closed during the installation.")
        End If
    End Sub

    ''' <summary>
    ''' The constructor only starts the timer, rather than doing the work inline. That lets it
    ''' return so the form can be shown and painted before the long install runs in Timer1_Tick.
    ''' </summary>
    Sub New()
        InitializeComponent()
        Timer1.Start()

    End Sub

    ''' <summary>
    ''' Does the whole install in one pass on the UI thread, so the form neither repaints nor
    ''' responds until it returns. Errors from the file writes, shortcut saves and registry writes
    ''' are not caught here. One failure ends the handler at that point, and the later steps,
    ''' including hiding the form and showing Form4, do not happen.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Stopped first so the tick fires only once; otherwise a second tick could start the
        ' install again over the same files.
        Timer1.Stop()
        ' CreateDirectory does nothing if the folder already exists. Paths here are joined with
        ' "/" while the shortcuts use "\"; Windows file APIs accept both, so they name the same
        ' files.
        Directory.CreateDirectory(PF + "/Selteto Office")

        '' writes bookmarks
        File.WriteAllBytes(PF + "/Selteto Office/BOOKMARKS.exe", My.Resources.Selteto_Bookmarks)

        '' writes calendar
        File.WriteAllBytes(PF + "/Selteto Office/CALENDAR.exe", My.Resources.Selteto_Calendar)

        '' writes calendar startup
        File.WriteAllBytes(PF + "/Selteto Office/CALENDARSTARTUP.exe", My.Resources.Selteto_Calendar_StartupMode)

        '' writes photo viewer
        File.WriteAllBytes(PF + "/Selteto Office/PV.exe", My.Resources.Selteto_Photo_Viewer)
        '' writes reminder
        File.WriteAllBytes(PF + "/Selteto Office/REMINDER.exe", My.Resources.Selteto_Reminder)

        '' write timetable
        File.WriteAllBytes(PF + "/Selteto Office/TIMETABLE.exe", My.Resources.Selteto_Timetable)

        '' write TIMETABLE STARTUP
        File.WriteAllBytes(PF + "/Selteto Office/TIMETABLESTARTUP.exe", My.Resources.Selteto_Timetable_StartupMode)
        '' write word
        File.WriteAllBytes(PF + "/Selteto Office/WORD.exe", My.Resources.Selteto_Word)


        '' write upd8r
        File.WriteAllBytes(PF + "/Selteto Office/UPDATER.exe", My.Resources.CyriTo)

        '' write sharpbox
        File.WriteAllBytes(PF + "/Selteto Office/AppLimit.CloudComputing.SharpBox.dll", My.Resources.AppLimit_CloudComputing_SharpBox)

        '' write sharpBox1
        File.WriteAllBytes(PF + "/Selteto Office/AppLimit.CloudComputing.SharpBox.ExperimentalProvider.dll", My.Resources.AppLimit_CloudComputing_SharpBox_ExperimentalProvider)

        '' write shrapb2
        File.WriteAllBytes(PF + "/Selteto Office/AppLimit.CloudComputing.SharpBox.MockProvider.dll", My.Resources.AppLimit_CloudComputing_SharpBox_MockProvider)
        '' write Newtonsoft
        File.WriteAllBytes(PF + "/Selteto Office/Newtonsoft.Json.Net40.dll", My.Resources.Newtonsoft_Json_Net40)
        Dim OIcon As Icon = My.Resources.office

        ' Icon.Save takes a stream rather than a path, so a FileStream is opened here.
        ' FileMode.Create truncates an existing office.ico.
        Dim fs As FileStream = New FileStream(PF + "/Selteto Office/office.ico", FileMode.Create)
        OIcon.Save(fs)
        fs.Close()


        ' WriteAllBytes replaces any file already at the path, so running the install again
        ' overwrites every copied file.
        File.WriteAllBytes(PF + "/Selteto Office/UNINSTALL.exe", My.Resources.Uninstall_Selteto_Office)
        '' import Uninstall
        Try
            ' Removes the suite's entry from the machine-wide uninstall list. The empty Catch lets
            ' the install go on when the key is absent, which makes DeleteSubKey throw, or when it
            ' cannot be deleted, for example without administrator rights.
            Microsoft.Win32.Registry.LocalMachine.DeleteSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall\Selteto Office")

        Catch ex As Exception
        End Try

        ' The runas verb set below only takes effect when the process is started through the
        ' shell, hence UseShellExecute.
        Dim startInfo = New ProcessStartInfo()
        startInfo.UseShellExecute = True
        ' The script text comes from a resource. It is written to the current user's application
        ' data folder, replacing any earlier copy, and must exist before Process.Start runs.
        IO.File.WriteAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "/CONTROLPANEL.cmd", My.Resources.controlpanel)
        startInfo.FileName = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "/CONTROLPANEL.cmd"
        ' An empty working directory sets none, so the current directory of this process applies.
        startInfo.WorkingDirectory = ""
        ' With UseShellExecute set, the "runas" verb asks for elevation through UAC. If the user
        ' declines, Process.Start throws; the script does not run, and the shortcuts,
        ' associations and the final page below are still made. Otherwise the script runs
        ' alongside the rest of this method, which does not wait for it.
        startInfo.Verb = "runas"
        ' Only Win32Exception is caught; any other exception from Process.Start ends the handler
        ' here.
        Try
            Process.Start(startInfo)
        Catch ex As ComponentModel.Win32Exception
        End Try

        '' Create Shortcuts
        Dim WshShell = New WshShell
        Dim shortcutbookmarks As WshShortcut
        Dim shortcutphotoviewer As WshShortcut
        Dim shortcutreminder As WshShortcut
        Dim shortcuttimetable As WshShortcut
        Dim shortcutword As WshShortcut
        Dim shortcutcalendar As WshShortcut
        Dim shortcutuninstall As WshShortcut



        ' SpecialDirectories.Programs is the current user's Start menu Programs folder. The
        ' shortcuts are therefore per user, while the files sit in Program Files.
        Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office")
        ' CreateShortcut loads an existing .lnk of that name if there is one, and nothing reaches
        ' the disk until Save. The ",0" in IconLocation picks the first icon stored in the
        ' executable.
        shortcutbookmarks = WshShell.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Selteto Bookmarks" + ".lnk")
        shortcutbookmarks.TargetPath = PF + "\Selteto Office\BOOKMARKS.exe"
        shortcutbookmarks.IconLocation = PF + "\Selteto Office\BOOKMARKS.exe,0"
        shortcutbookmarks.Description = "Launch Selteto Bookmarks"
        shortcutbookmarks.Save()

        shortcutphotoviewer = WshShell.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Selteto Photo Viewer" + ".lnk")
        shortcutphotoviewer.TargetPath = PF + "\Selteto Office\PV.exe"
        shortcutphotoviewer.IconLocation = PF + "\Selteto Office\PV.exe,0"
        shortcutphotoviewer.Description = "Launch Selteto Photo Viewer"
        shortcutphotoviewer.Save()

        shortcutreminder = WshShell.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Selteto Reminder" + ".lnk")
        shortcutreminder.TargetPath = PF + "\Selteto Office\REMINDER.exe"
        shortcutreminder.IconLocation = PF + "\Selteto Office\REMINDER.exe,0"
        shortcutreminder.Description = "Launch Selteto Reminder"
        shortcutreminder.Save()

        shortcuttimetable = WshShell.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Selteto Timetable" + ".lnk")
        shortcuttimetable.TargetPath = PF + "\Selteto Office\TIMETABLE.exe"
        shortcuttimetable.IconLocation = PF + "\Selteto Office\TIMETABLE.exe,0"
        shortcuttimetable.Description = "Launch Selteto Timetable"
        shortcuttimetable.Save()

        shortcutword = WshShell.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Selteto Word" + ".lnk")
        ' The target is Word.exe while the file written is WORD.exe; Windows paths are
        ' case-insensitive by default, so both name the same file.
        shortcutword.TargetPath = PF + "\Selteto Office\Word.exe"
        shortcutword.IconLocation = PF + "\Selteto Office\Word.exe,0"
        shortcutword.Description = "Launch Selteto Word"
        shortcutword.Save()

        shortcutcalendar = WshShell.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Selteto Calendar" + ".lnk")
        shortcutcalendar.TargetPath = PF + "\Selteto Office\CALENDAR.exe"
        shortcutcalendar.IconLocation = PF + "\Selteto Office\CALENDAR.exe,0"
        shortcutcalendar.Description = "Launch Selteto Calendar"
        shortcutcalendar.Save()

        shortcutuninstall = WshShell.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Uninstall Selteto Office" + ".lnk")
        shortcutuninstall.TargetPath = PF + "\Selteto Office\UNINSTALL.exe"
        shortcutuninstall.IconLocation = PF + "\Selteto Office\UNINSTALL.exe,0"
        shortcutuninstall.Description = "Uninstall Selteto Office"
        shortcutuninstall.Save()

        ' Each desktop shortcut mirrors its Start menu one and is made only when its installinfo
        ' flag is True. Desktop here is the current user's desktop folder.
        If installinfo.bookmarkdesktop = True Then
            Dim shortcutbookmarksdesktop As WshShortcut
            shortcutbookmarksdesktop = WshShell.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Selteto Bookmarks" + ".lnk")
            shortcutbookmarksdesktop.TargetPath = PF + "\Selteto Office\BOOKMARKS.exe"
            shortcutbookmarksdesktop.IconLocation = PF + "\Selteto Office\BOOKMARKS.exe,0"
            shortcutbookmarksdesktop.Description = "Launch Selteto Bookmarks"
            shortcutbookmarksdesktop.Save()
        End If

        If installinfo.photoviewerdesktop = True Then
            Dim shortcutphotoviewerdesktop As WshShortcut
            shortcutphotoviewerdesktop = WshShell.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Selteto Photo Viewer" + ".lnk")
            shortcutphotoviewerdesktop.TargetPath = PF + "\Selteto Office\PV.exe"
            shortcutphotoviewerdesktop.IconLocation = PF + "\Selteto Office\PV.exe,0"
            shortcutphotoviewerdesktop.Description = "Launch Selteto Photo Viewer"
            shortcutphotoviewerdesktop.Save()
        End If

        If installinfo.reminderdesktop = True Then
            Dim shortcutreminderdesktop As WshShortcut
            shortcutreminderdesktop = WshShell.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Selteto Reminder" + ".lnk")
            shortcutreminderdesktop.TargetPath = PF + "\Selteto Office\REMINDER.exe"
            shortcutreminderdesktop.IconLocation = PF + "\Selteto Office\REMINDER.exe,0"
            shortcutreminderdesktop.Description = "Launch Selteto Reminder"
            shortcutreminderdesktop.Save()
        End If

        If installinfo.timetabledesktop = True Then
            Dim shortcuttimetabledesktop As WshShortcut
            shortcuttimetabledesktop = WshShell.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Selteto Timetable" + ".lnk")
            shortcuttimetabledesktop.TargetPath = PF + "\Selteto Office\TIMETABLE.exe"
            shortcuttimetabledesktop.IconLocation = PF + "\Selteto Office\TIMETABLE.exe,0"
            shortcuttimetabledesktop.Description = "Launch Selteto Timetable"
            shortcuttimetabledesktop.Save()
        End If

        If installinfo.worddesktop = True Then
            Dim shortcutworddesktop As WshShortcut
            shortcutworddesktop = WshShell.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Selteto Word" + ".lnk")
            shortcutworddesktop.TargetPath = PF + "\Selteto Office\Word.exe"
            shortcutworddesktop.IconLocation = PF + "\Selteto Office\Word.exe,0"
            shortcutworddesktop.Description = "Launch Selteto Word"
            shortcutworddesktop.Save()
        End If
        If installinfo.calendardesktop = True Then
            Dim shortcutcalendardesktop As WshShortcut
            shortcutcalendardesktop = WshShell.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Selteto Calendar" + ".lnk")
            shortcutcalendardesktop.TargetPath = PF + "\Selteto Office\CALENDAR.exe"
            shortcutcalendardesktop.IconLocation = PF + "\Selteto Office\CALENDAR.exe,0"
            shortcutcalendardesktop.Description = "Launch Selteto Calendar"
            shortcutcalendardesktop.Save()
        End If

        ' An extension key's default value names a file type. That type's shell\open\command
        ' default value is the command Explorer runs to open the file, with %l replaced by the
        ' file's full path. Here .rtf and .txt both name the same type, so both open in Word.exe.
        If installinfo.wordassoc Then
            My.Computer.Registry.ClassesRoot.CreateSubKey(".rtf").SetValue("", "Rich Text File", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey("Rich Text File\shell\open\command").SetValue("", PF + "\Selteto Office\Word.exe ""%l"" ", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey(".txt").SetValue("", "Rich Text File", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey("Rich Text File\shell\open\command").SetValue("", PF + "\Selteto Office\Word.exe ""%l"" ", Microsoft.Win32.RegistryValueKind.String)
        End If

        ' Same pattern for images: each extension key is set to a type name, and each type's open
        ' command runs PV.exe with the file's path.
        If installinfo.photoviewerassoc = True Then
            My.Computer.Registry.ClassesRoot.CreateSubKey(".jpg").SetValue("", "JPG Image File", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey("JPG Image File\shell\open\command").SetValue("", PF + "\Selteto Office\PV.exe ""%l"" ", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey(".jpe").SetValue("", "JPG Image File", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey("JPE Image File\shell\open\command").SetValue("", PF + "\Selteto Office\PV.exe ""%l"" ", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey(".jpeg").SetValue("", "JPG Image File", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey("JPEG Image File\shell\open\command").SetValue("", PF + "\Selteto Office\PV.exe ""%l"" ", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey(".png").SetValue("", "PNG Image File", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey("PNG Image File\shell\open\command").SetValue("", PF + "\Selteto Office\PV.exe ""%l"" ", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey(".gif").SetValue("", "GIF Image File", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey("GIF Image File\shell\open\command").SetValue("", PF + "\Selteto Office\PV.exe ""%l"" ", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey(".tif").SetValue("", "TIF Image File", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey("TIF Image File\shell\open\command").SetValue("", PF + "\Selteto Office\PV.exe ""%l"" ", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey(".tiff").SetValue("", "TIFF Image File", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey("TIFF Image File\shell\open\command").SetValue("", PF + "\Selteto Office\PV.exe ""%l"" ", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey(".svg").SetValue("", "GIF Image File", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey("SVG Image File\shell\open\command").SetValue("", PF + "\Selteto Office\PV.exe ""%l"" ", Microsoft.Win32.RegistryValueKind.String)
        End If

        ' Shortcuts in the Startup folder under the user's Programs run at each logon. Calendar
        ' and timetable start separate startup-mode executables, while bookmarks and reminder
        ' start their normal executable with an argument.
        If installinfo.calendarstartup Then
            Dim shortcutcalendarstartup As WshShortcut
            shortcutcalendarstartup = WshShell.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Startup\Selteto Calendar" + ".lnk")
            shortcutcalendarstartup.TargetPath = PF + "\Selteto Office\CALENDARSTARTUP.exe"
            ' The icon is taken from CALENDAR.exe, not from the startup-mode executable this
            ' shortcut launches.
            shortcutcalendarstartup.IconLocation = PF + "\Selteto Office\CALENDAR.exe,0"
            shortcutcalendarstartup.Save()
        End If

        If installinfo.bookmarkstartup = True Then
            Dim shortcutbookmarksstartup As WshShortcut
            shortcutbookmarksstartup = WshShell.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Startup\Selteto Bookmarks" + ".lnk")
            shortcutbookmarksstartup.TargetPath = PF + "\Selteto Office\BOOKMARKS.exe"
            shortcutbookmarksstartup.IconLocation = PF + "\Selteto Office\BOOKMARKS.exe,0"
            ' The startup arguments differ per program: this one passes startup=true, and the
            ' reminder shortcut below passes Startup.
            shortcutbookmarksstartup.Arguments = "startup=true"
            shortcutbookmarksstartup.Save()
        End If

        If installinfo.timetablestartup = True Then
            Dim shortcuttimetablestartup As WshShortcut
            shortcuttimetablestartup = WshShell.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Startup\Selteto Timetable" + ".lnk")
            shortcuttimetablestartup.TargetPath = PF + "\Selteto Office\TIMETABLESTARTUP.exe"
            shortcuttimetablestartup.IconLocation = PF + "\Selteto Office\TIMETABLESTARTUP.exe,0"
            shortcuttimetablestartup.Save()
        End If
        If installinfo.reminderstartup Then
            Dim shortcutreminderstartup As WshShortcut
            shortcutreminderstartup = WshShell.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Startup\Selteto Reminder" + ".lnk")
            shortcutreminderstartup.TargetPath = PF + "\Selteto Office\REMINDER.exe"
            shortcutreminderstartup.IconLocation = PF + "\Selteto Office\REMINDER.exe,0"
            shortcutreminderstartup.Arguments = "Startup"
            shortcutreminderstartup.Save()

        End If


        ' Unlike the other logon shortcuts, this one has no installinfo check, so UPDATER.exe is
        ' added to Startup on every install.
        Dim shortcutupdater As WshShortcut
        shortcutupdater = WshShell.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Startup\" + "CyriTo" + ".lnk")
        shortcutupdater.TargetPath = PF + "\Selteto Office\UPDATER.exe"
        shortcutupdater.IconLocation = PF + "\Selteto Office\UPDATER.exe,0"
        shortcutupdater.Save()

        ' The form is hidden rather than closed, because FormClosing cancels Close.
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        ' Form4 is shown through its default instance and becomes the visible window. This form
        ' stays open behind it, so its FormClosing handler still cancels any close the user
        ' attempts.
        Form4.Show()

    End Sub




End Class
