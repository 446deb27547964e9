Imports NUnit.Framework
Imports Microsoft.Win32

''' <summary>
''' Both installers, 5.2.1 and 5.2, through their pages. Mono has no Program Files folder, so the
''' installing page is pointed at a temporary one; the ClassesRoot keys it makes are removed.
''' </summary>
Public Class InstallerTests
    Inherits UITest

    Private Shared ReadOnly Associations As String() = {".rtf", ".txt", "Rich Text File", ".jpg", "JPG Image File", ".png", "PNG Image File"}

    Private Shared Function Opened(name As String) As Form
        Return Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Name = name AndAlso Not f.IsDisposed)
    End Function

    Private Shared Sub Press(page As Form, button As String)
        CType(page.Controls(button), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Installs with the bookmarks' desktop and startup shortcuts and the word association chosen,
    ''' and nothing else, then checks what was written and that Finish ends the program.
    ''' </summary>
    Private Sub Install(welcome As Form, Optional elevated As Boolean = True)
        Assume.That(Associations.Where(Function(k) Registry.ClassesRoot.OpenSubKey(k) IsNot Nothing), [Is].Empty, "file associations already set here")
        Dim pf = Home & "/Program Files"
        Dim dirs = My.Computer.FileSystem.SpecialDirectories
        ' The host grants the elevation that the script asks for: the file exists with its run bit
        ' before the installer rewrites it. Else the script cannot start, as when it is declined.
        If elevated Then WriteProbe(Data & "/CONTROLPANEL.cmd", Home & "/controlpanel-ran")
        ' A desktop account has these folders; a new HOME does not.
        IO.Directory.CreateDirectory(dirs.Desktop)
        IO.Directory.CreateDirectory(dirs.Programs & "/Startup")
        Try
            welcome.Show()
            Press(welcome, "Button1")
            Dim choose = Opened("Form2")
            For Each box In {"CheckBox1", "CheckBox7", "CheckBox10"}
                CType(choose.Controls(box), CheckBox).Checked = True
            Next
            Press(choose, "Button1")
            Dim installing = Opened("Form3")
            installing.GetType().GetField("PF", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(installing, pf)
            Assert.That(WaitFor(Function() Opened("Form4") IsNot Nothing, 30))

            Dim programs = {"BOOKMARKS.exe", "CALENDAR.exe", "CALENDARSTARTUP.exe", "PV.exe", "REMINDER.exe", "TIMETABLE.exe", "TIMETABLESTARTUP.exe", "WORD.exe", "UPDATER.exe", "UNINSTALL.exe",
                            "AppLimit.CloudComputing.SharpBox.dll", "AppLimit.CloudComputing.SharpBox.ExperimentalProvider.dll", "AppLimit.CloudComputing.SharpBox.MockProvider.dll", "Newtonsoft.Json.Net40.dll", "office.ico"}
            Assert.That(IO.Directory.GetFiles(pf & "/Selteto Office").Select(AddressOf IO.Path.GetFileName), [Is].EquivalentTo(programs))
            Assert.That(IO.File.ReadAllBytes(pf & "/Selteto Office/BOOKMARKS.exe"), [Is].EqualTo(IO.File.ReadAllBytes(GetType(Selteto_Bookmarks.Form1).Assembly.Location)))
            Using icon As New Icon(pf & "/Selteto Office/office.ico")
            End Using
            ' An installed program starts from the install folder, with only what the installer put there.
            Dim bookmarks = Process.Start("mono", """" & pf & "/Selteto Office/BOOKMARKS.exe""")
            Try
                Assert.That(bookmarks.WaitForExit(5000), [Is].False, "the installed BOOKMARKS.exe ended")
            Finally
                If Not bookmarks.HasExited Then bookmarks.Kill()
            End Try
            Assert.That(IO.File.ReadAllText(Data & "/CONTROLPANEL.cmd"), Does.Contain("UNINSTALL.exe"))
            Assert.That(IO.Directory.GetFiles(dirs.Programs & "/Selteto Office").Length, [Is].EqualTo(7))
            Assert.That(IO.File.ReadAllLines(dirs.Programs & "/Selteto Office/Selteto Word.lnk"), Does.Contain("TargetPath=" & pf & "\Selteto Office\Word.exe"))
            Assert.That(IO.Directory.GetFiles(dirs.Desktop).Select(AddressOf IO.Path.GetFileName), [Is].EquivalentTo({"Selteto Bookmarks.lnk"}))
            Assert.That(IO.Directory.GetFiles(dirs.Programs & "/Startup").Select(AddressOf IO.Path.GetFileName), [Is].EquivalentTo({"Selteto Bookmarks.lnk", "CyriTo.lnk"}))
            Assert.That(IO.File.ReadAllLines(dirs.Programs & "/Startup/Selteto Bookmarks.lnk"), Does.Contain("Arguments=startup=true"))
            Assert.That(Registry.ClassesRoot.OpenSubKey(".txt").GetValue(""), [Is].EqualTo("Rich Text File"))
            Assert.That(Registry.ClassesRoot.OpenSubKey("Rich Text File\shell\open\command").GetValue(""), [Is].EqualTo(pf & "\Selteto Office\Word.exe ""%l"" "))
            Assert.That(Registry.ClassesRoot.OpenSubKey(".jpg"), [Is].Null)

            Press(Opened("Form4"), "Button1")
            Assert.That(welcome.IsDisposed)
        Finally
            For Each k In Associations
                Registry.ClassesRoot.DeleteSubKeyTree(k, False)
            Next
        End Try
    End Sub

    <Test>
    Public Sub Installing_5_2_1_writes_the_suite_and_only_the_chosen_extras()
        Install(Install_Selteto_Office_5._2._1.My.MyProject.Forms.Form1)
    End Sub

    <Test>
    Public Sub Installing_5_2_writes_the_suite_and_only_the_chosen_extras_also_when_elevation_is_declined()
        Install(Install_Selteto_Office_5._2.My.MyProject.Forms.Form1, elevated:=False)
    End Sub

    <Test>
    Public Sub The_installing_page_refuses_to_close_but_not_when_Windows_shuts_down()
        Dim installing As New Install_Selteto_Office_5._2._1.Form3
        installing.Timer1.Stop()
        installing.Show()
        Dim message As String = Nothing
        Answer(seen:=Sub(box) message = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
        Dim other As New Install_Selteto_Office_5._2.Form3
        other.Timer1.Stop()
        Dim shutdown As New FormClosingEventArgs(CloseReason.WindowsShutDown, False)
        Raise(other, "OnFormClosing", shutdown)
        Assert.That(shutdown.Cancel, [Is].False)
        installing.Close()
        Assert.That(message, [Is].EqualTo("Sorry, the form can't be closed during the installation."))
        Assert.That(installing.IsDisposed, [Is].False)
    End Sub
End Class
