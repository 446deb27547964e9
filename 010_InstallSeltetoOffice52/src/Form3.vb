' Runs a one-shot install of an office suite once the form's timer first fires. The constructor
' starts Timer1, and Timer1_Tick stops it and then does all the work synchronously on the UI
' thread. That work copies executables, libraries, an icon and an uninstaller from embedded
' resources into a folder under Program Files, launches a command script with elevation, writes
' Start menu, desktop and Startup shortcuts, and registers file associations. Boolean flags read
' from installinfo decide which optional shortcuts and associations are made. The form refuses
' user closes, and at the end it turns invisible and shows Form4 instead of closing.
Imports System.Net
Imports System
Imports System.IO
Imports Microsoft.Win32
Imports IWshRuntimeLibrary


Public Class Form3
    Private Sub ProgressBar1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Form3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user is cancelled, so this form never closes itself; Windows shutting
        ' down or the program ending still closes it. The end of Timer1_Tick hides it instead.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            MsgBox("Sorry, the form can't be closed during the installation.")
        End If
    End Sub

    ''' <summary>
    ''' Starting the timer here, rather than installing inside the constructor, lets the form finish
    ''' construction and be shown first. The install then begins on the first Tick, which is raised
    ''' on the UI thread.
    ''' </summary>
    Sub New()
        InitializeComponent()
        Timer1.Start()
    End Sub

    Dim cilent As New WebClient
    Dim cilent1 As New WebClient
    Dim cilent2 As New WebClient
    Dim cilent3 As New WebClient
    Dim cilent4 As New WebClient
    Dim cilent5 As New WebClient
    Dim cilent6 As New WebClient
    Dim cilent7 As New WebClient
    Dim cilent8 As New WebClient
    Dim cilent9 As New WebClient
    Dim cilent10 As New WebClient
    Dim dim1 As String
    ''' <summary>
    ''' Resolved once when the form is built. In a 32-bit process on 64-bit Windows this is the x86
    ''' Program Files folder. The paths built from it mix "/" and "\" separators, and Windows file
    ''' APIs accept both.
    ''' </summary>
    Dim PF As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
    ''' <summary>
    ''' Runs the whole install in one fixed order: files, elevated script, shortcuts, associations,
    ''' then the hand-off to Form4. Because it runs on the UI thread, the form does not repaint or
    ''' respond to input until it returns.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping first makes the handler run only once. Without it, the timer would fire again
        ' after this handler returns and repeat the whole install.
        Timer1.Stop()


        ' CreateDirectory does nothing if the folder already exists, so a reinstall proceeds and
        ' each WriteAllBytes overwrites the file of the same name. These writes have no Try, so a
        ' failure such as denied access or a file in use ends the handler here. In that case no
        ' shortcut, association or Form4 step runs.
        System.IO.Directory.CreateDirectory(PF + "/Selteto Office")
        File.WriteAllBytes(PF + "/Selteto Office/BOOKMARKS.exe", My.Resources.Selteto_Bookmarks)
        File.WriteAllBytes(PF + "/Selteto Office/CALENDAR.exe", My.Resources.Selteto_Calendar)
        File.WriteAllBytes(PF + "/Selteto Office/CALENDARSTARTUP.exe", My.Resources.Selteto_Calendar_StartupMode)
        File.WriteAllBytes(PF + "/Selteto Office/PV.exe", My.Resources.Selteto_Photo_Viewer)
        File.WriteAllBytes(PF + "/Selteto Office/REMINDER.exe", My.Resources.Selteto_Reminder)
        File.WriteAllBytes(PF + "/Selteto Office/TIMETABLE.exe", My.Resources.Selteto_Timetable)
        File.WriteAllBytes(PF + "/Selteto Office/TIMETABLESTARTUP.exe", My.Resources.Selteto_Timetable_StartupMode)
        File.WriteAllBytes(PF + "/Selteto Office/WORD.exe", My.Resources.Selteto_Word)
        ' UPDATER.exe is filled from the CyriTo resource, and the Startup shortcut made at the end
        ' of this method points at it.
        File.WriteAllBytes(PF + "/Selteto Office/UPDATER.exe", My.Resources.CyriTo)

        ' The libraries go into the same folder as the executables, which is the first place .NET
        ' probes when it resolves a referenced assembly.
        File.WriteAllBytes(PF + "/Selteto Office/AppLimit.CloudComputing.SharpBox.dll", My.Resources.AppLimit_CloudComputing_SharpBox)
        File.WriteAllBytes(PF + "/Selteto Office/AppLimit.CloudComputing.SharpBox.ExperimentalProvider.dll", My.Resources.AppLimit_CloudComputing_SharpBox_ExperimentalProvider)
        File.WriteAllBytes(PF + "/Selteto Office/AppLimit.CloudComputing.SharpBox.MockProvider.dll", My.Resources.AppLimit_CloudComputing_SharpBox_MockProvider)
        File.WriteAllBytes(PF + "/Selteto Office/Newtonsoft.Json.Net40.dll", My.Resources.Newtonsoft_Json_Net40)


        Dim icon As System.Drawing.Icon = My.Resources.office
        ' The icon resource is an Icon object rather than a byte array, so it is saved through a
        ' stream. Close flushes and releases the file so that it is complete on disk.
        Dim fs As New System.IO.FileStream(PF + "/Selteto Office/office.ico", IO.FileMode.Create)
        icon.Save(fs)
        fs.Close()

        ' The uninstaller is written last among the files, and the Start menu shortcut made below
        ' targets it.
        File.WriteAllBytes(PF + "/Selteto Office/UNINSTALL.exe", My.Resources.Uninstall_Selteto_Office)

        Try
            ' Any existing uninstall entry under HKLM is removed. The empty Catch swallows every
            ' exception, so a missing key or a refused delete lets the install continue. The shown
            ' code writes no new entry in its place.
            Registry.LocalMachine.DeleteSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall\Selteto Office")
        Catch ex As Exception

        End Try


        Dim psi As ProcessStartInfo = New ProcessStartInfo
        ' The Verb below only takes effect when UseShellExecute is True. With it False, "runas"
        ' would not be applied.
        psi.UseShellExecute = True
        ' The script goes into the user's AppData folder and is started with the "runas" verb,
        ' which raises an elevation prompt. Process.Start does not wait, so the script may still
        ' be running while the shortcuts below are written. If the user declines the prompt,
        ' Process.Start throws, the script does not run and the later steps still do.
        IO.File.WriteAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "/CONTROLPANEL.cmd", My.Resources.controlpanel)
        psi.FileName = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "/CONTROLPANEL.cmd"
        ' An empty WorkingDirectory means the started process uses the current directory.
        psi.WorkingDirectory = ""
        psi.Verb = "runas"
        Try
            System.Diagnostics.Process.Start(psi)
        Catch ex As ComponentModel.Win32Exception
        End Try

        ' One WshShell COM object builds every shortcut below. CreateShortcut only prepares a
        ' shortcut object in memory; nothing reaches disk until Save, which overwrites any .lnk
        ' already at that path.
        Dim wsh As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShell
        Dim shortcutbookmarks As IWshRuntimeLibrary.IWshShortcut
        ' Programs is the current user's Start menu Programs folder, so these entries appear for
        ' this user only.
        IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office")
        shortcutbookmarks = wsh.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Selteto Bookmarks.lnk")
        shortcutbookmarks.TargetPath = PF + "\Selteto Office\BOOKMARKS.exe"
        ' The ",0" suffix selects the first icon resource inside the executable, so the shortcut
        ' shows the program's own icon.
        shortcutbookmarks.IconLocation = PF + "\Selteto Office\BOOKMARKS.exe,0"
        shortcutbookmarks.Description = "Launch Selteto Bookmarks"
        shortcutbookmarks.Save()
        Dim shortcutphotoviewer As IWshRuntimeLibrary.IWshShortcut
        shortcutphotoviewer = wsh.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Selteto Photo Viewer.lnk")
        shortcutphotoviewer.TargetPath = PF + "\Selteto Office\PV.exe"
        shortcutphotoviewer.IconLocation = PF + "\Selteto Office\PV.exe,0"
        shortcutphotoviewer.Description = "Launch Selteto Photo Viewer"
        shortcutphotoviewer.Save()
        Dim shortcutreminder As IWshRuntimeLibrary.IWshShortcut
        shortcutreminder = wsh.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Selteto Reminder.lnk")
        shortcutreminder.TargetPath = PF + "\Selteto Office\REMINDER.exe"
        shortcutreminder.IconLocation = PF + "\Selteto Office\REMINDER.exe,0"
        shortcutreminder.Description = "Launch Selteto Reminder"
        shortcutreminder.Save()
        Dim shortcuttimetable As IWshRuntimeLibrary.IWshShortcut
        shortcuttimetable = wsh.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Selteto Timetable.lnk")
        shortcuttimetable.TargetPath = PF + "\Selteto Office\TIMETABLE.exe"
        shortcuttimetable.IconLocation = PF + "\Selteto Office\TIMETABLE.exe,0"
        shortcuttimetable.Description = "Launch Selteto Timetable"
        shortcuttimetable.Save()
        Dim shortcutword As IWshRuntimeLibrary.IWshShortcut
        shortcutword = wsh.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Selteto Word.lnk")
        shortcutword.TargetPath = PF + "\Selteto Office\Word.exe"
        shortcutword.IconLocation = PF + "\Selteto Office\Word.exe,0"
        shortcutword.Description = "Launch Selteto Word"
        shortcutword.Save()
        Dim shortcutcalendar As IWshRuntimeLibrary.IWshShortcut
        shortcutcalendar = wsh.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Selteto Calendar.lnk")
        shortcutcalendar.TargetPath = PF + "\Selteto Office\CALENDAR.exe"
        shortcutcalendar.IconLocation = PF + "\Selteto Office\CALENDAR.exe,0"
        shortcutcalendar.Description = "Launch Selteto Calendar"
        shortcutcalendar.Save()
        Dim shortcutuninstall As IWshRuntimeLibrary.IWshShortcut
        ' The uninstall shortcut, like the five above, is made on every install, whatever the
        ' installinfo flags hold.
        shortcutuninstall = wsh.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Selteto Office\Uninstall Selteto Office.lnk")
        shortcutuninstall.TargetPath = PF + "\Selteto Office\UNINSTALL.exe"
        shortcutuninstall.IconLocation = PF + "\Selteto Office\UNINSTALL.exe,0"
        shortcutuninstall.Description = "Uninstall Selteto Office"
        shortcutuninstall.Save()
        ' Each desktop shortcut repeats the target, icon and description of its Start menu
        ' counterpart and is written only when its installinfo flag is True. A False flag neither
        ' creates nor removes a desktop shortcut.
        If installinfo.bookmarkdesktop = True Then
            Dim shortcutbookmarksdesktop As IWshRuntimeLibrary.IWshShortcut
            shortcutbookmarksdesktop = wsh.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Selteto Bookmarks.lnk")
            shortcutbookmarksdesktop.TargetPath = PF + "\Selteto Office\BOOKMARKS.exe"
            shortcutbookmarksdesktop.IconLocation = PF + "\Selteto Office\BOOKMARKS.exe,0"
            shortcutbookmarksdesktop.Description = "Launch Selteto Bookmarks"
            shortcutbookmarksdesktop.Save()
        End If
        If installinfo.photoviewerdesktop = True Then
            Dim shortcutphotoviewerdesktop As IWshRuntimeLibrary.IWshShortcut
            shortcutphotoviewerdesktop = wsh.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Selteto Photo Viewer.lnk")
            shortcutphotoviewerdesktop.TargetPath = PF + "\Selteto Office\PV.exe"
            shortcutphotoviewerdesktop.IconLocation = PF + "\Selteto Office\PV.exe,0"
            shortcutphotoviewerdesktop.Description = "Launch Selteto Photo Viewer"
            shortcutphotoviewerdesktop.Save()
        End If
        If installinfo.reminderdesktop = True Then
            Dim shortcutreminderdesktop As IWshRuntimeLibrary.IWshShortcut
            shortcutreminderdesktop = wsh.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Selteto Reminder.lnk")
            shortcutreminderdesktop.TargetPath = PF + "\Selteto Office\REMINDER.exe"
            shortcutreminderdesktop.IconLocation = PF + "\Selteto Office\REMINDER.exe,0"
            shortcutreminderdesktop.Description = "Launch Selteto Reminder"
            shortcutreminderdesktop.Save()
        End If
        If installinfo.timetabledesktop = True Then
            Dim shortcuttimetabledesktop As IWshRuntimeLibrary.IWshShortcut
            shortcuttimetabledesktop = wsh.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Selteto Timetable.lnk")
            shortcuttimetabledesktop.TargetPath = PF + "\Selteto Office\TIMETABLE.exe"
            shortcuttimetabledesktop.IconLocation = PF + "\Selteto Office\TIMETABLE.exe,0"
            shortcuttimetabledesktop.Description = "Launch Selteto Timetable"
            shortcuttimetabledesktop.Save()
        End If
        If installinfo.worddesktop = True Then
            Dim shortcutworddesktop As IWshRuntimeLibrary.IWshShortcut
            shortcutworddesktop = wsh.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Selteto Word.lnk")
            shortcutworddesktop.TargetPath = PF + "\Selteto Office\Word.exe"
            shortcutworddesktop.IconLocation = PF + "\Selteto Office\Word.exe,0"
            shortcutworddesktop.Description = "Launch Selteto Word"
            shortcutworddesktop.Save()
        End If
        If installinfo.calendardesktop = True Then
            Dim shortcutcalendardesktop As IWshRuntimeLibrary.IWshShortcut
            shortcutcalendardesktop = wsh.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Desktop + "\Selteto Calendar.lnk")
            shortcutcalendardesktop.TargetPath = PF + "\Selteto Office\CALENDAR.exe"
            shortcutcalendardesktop.IconLocation = PF + "\Selteto Office\CALENDAR.exe,0"
            shortcutcalendardesktop.Description = "Launch Selteto Calendar"
            shortcutcalendardesktop.Save()
        End If
        ' An extension key's default value names a file type, and the default value of that type's
        ' shell\open\command key is the command Explorer runs to open the file. CreateSubKey opens
        ' the key if it already exists, so earlier values are overwritten. "%l" becomes the opened
        ' file's full long path; for a.rtf in C:\docs, the quoted argument reads "C:\docs\a.rtf".
        ' These registry writes have no Try, so a refused write ends the handler before the
        ' Startup shortcuts and Form4.
        If installinfo.wordassoc = True Then
            My.Computer.Registry.ClassesRoot.CreateSubKey(".rtf").SetValue("", "Rich Text File", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey("Rich Text File\shell\open\command").SetValue("", PF + "\Selteto Office\Word.exe ""%l"" ", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey(".txt").SetValue("", "Rich Text File", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey("Rich Text File\shell\open\command").SetValue("", PF + "\Selteto Office\Word.exe ""%l"" ", Microsoft.Win32.RegistryValueKind.String)
        End If
        ' Each image extension is given a type name in the same way, and a type's open command is
        ' set to run PV.exe with the file path as its argument.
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
        ' Startup shortcuts go into the Startup folder under the user's Programs folder, so
        ' Windows launches them when that user signs in. The calendar entry runs
        ' CALENDARSTARTUP.exe but borrows CALENDAR.exe's icon.
        If installinfo.calendarstartup = True Then
            Dim shortcutcalendarstartup As IWshRuntimeLibrary.IWshShortcut
            shortcutcalendarstartup = wsh.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Startup\Selteto Calendar.lnk")
            shortcutcalendarstartup.TargetPath = PF + "\Selteto Office\CALENDARSTARTUP.exe"
            shortcutcalendarstartup.IconLocation = PF + "\Selteto Office\CALENDAR.exe,0"
            shortcutcalendarstartup.Save()
        End If
        ' Calendar and timetable have separate startup executables. Bookmarks and reminder reuse
        ' their normal executables and receive an argument instead: "startup=true" for bookmarks
        ' here, and "Startup" for the reminder below.
        If installinfo.bookmarkstartup = True Then
            Dim shortcutbookmarksstartup As IWshRuntimeLibrary.IWshShortcut
            shortcutbookmarksstartup = wsh.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Startup\Selteto Bookmarks.lnk")
            shortcutbookmarksstartup.TargetPath = PF + "\Selteto Office\BOOKMARKS.exe"
            shortcutbookmarksstartup.IconLocation = PF + "\Selteto Office\BOOKMARKS.exe,0"
            shortcutbookmarksstartup.Arguments = "startup=true"
            shortcutbookmarksstartup.Save()
        End If
        If installinfo.timetablestartup = True Then
            Dim shortcuttimetablestartup As IWshRuntimeLibrary.IWshShortcut
            shortcuttimetablestartup = wsh.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Startup\Selteto Timetable.lnk")
            shortcuttimetablestartup.TargetPath = PF + "\Selteto Office\TIMETABLESTARTUP.exe"
            shortcuttimetablestartup.IconLocation = PF + "\Selteto Office\TIMETABLESTARTUP.exe,0"
            shortcuttimetablestartup.Save()
        End If
        If installinfo.reminderstartup = True Then
            Dim shortcutreminderstartup As IWshRuntimeLibrary.IWshShortcut
            shortcutreminderstartup = wsh.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Startup\Selteto Reminder.lnk")
            shortcutreminderstartup.TargetPath = PF + "\Selteto Office\REMINDER.exe"
            shortcutreminderstartup.IconLocation = PF + "\Selteto Office\REMINDER.exe,0"
            shortcutreminderstartup.Arguments = "Startup"
            shortcutreminderstartup.Save()
        End If
        ' Unlike the flagged entries above, this Startup shortcut is written on every install, so
        ' UPDATER.exe starts at each sign-in of this user.
        Dim shortcutupdater As IWshRuntimeLibrary.IWshShortcut
        shortcutupdater = wsh.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Programs + "\Startup\CyriTo.lnk")
        shortcutupdater.TargetPath = PF + "\Selteto Office\UPDATER.exe"
        shortcutupdater.IconLocation = PF + "\Selteto Office\UPDATER.exe,0"
        shortcutupdater.Save()
        ' The form is made invisible and dropped from the taskbar rather than closed, because
        ' FormClosing cancels Close. It stays alive while Form4 takes over.
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        ' Show returns at once, so this handler ends while Form3 stays open but invisible, because
        ' its FormClosing handler still blocks user closes.
        Form4.Show()
    End Sub


End Class
