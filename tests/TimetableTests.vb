Imports NUnit.Framework
Imports Timetable = Selteto_Schedule_new
Imports StartupMode = Selteto_Schedule_StartupMode

Public Class TimetableTests
    Inherits UITest

    ''' <summary>
    ''' Day names come from the current culture, so in an English culture Monday's file is
    ''' "Monday.rtf", and the paths the tests build only match the app's paths under that same
    ''' culture.
    ''' </summary>
    Private Shared ReadOnly DayNames As Globalization.DateTimeFormatInfo = Globalization.CultureInfo.CurrentCulture.DateTimeFormat

    ''' <summary>
    ''' Converts plain text to RTF with a throwaway RichTextBox, so a test can seed a day file in
    ''' the format the forms load; the Using block disposes the control once its Rtf has been read.
    ''' </summary>
    Private Shared Function Rtf(text As String) As String
        Using box As New RichTextBox With {.Text = text}
            Return box.Rtf
        End Using
    End Function

    ''' <summary>
    ''' Reverse of Rtf: loads the RTF file into a RichTextBox and returns its plain text, so
    ''' assertions ignore markup. File.ReadAllText throws if the file does not exist.
    ''' </summary>
    Private Shared Function TextOf(file As String) As String
        Using box As New RichTextBox With {.Rtf = IO.File.ReadAllText(file)}
            Return box.Text
        End Using
    End Function

    Private Function DayFile(day As DayOfWeek) As String
        Return Data & "/" & DayNames.GetDayName(day) & ".rtf"
    End Function

    ''' <summary>
    ''' The order d1 to d7 lets the array be indexed by a DayOfWeek value, where Sunday is 0.
    ''' </summary>
    Private Shared Function DayButtons(t As Timetable.Form1) As Button()
        Return {t.d1, t.d2, t.d3, t.d4, t.d5, t.d6, t.d7}
    End Function

    <Test>
    Public Sub First_start_writes_seven_blank_days_shows_today_and_colours_its_button()
        ' Uses the form's default instance, and Show raises its Load event.
        Dim t = Timetable.My.MyProject.Forms.Form1
        t.Show()
        ' Enum.GetValues yields all seven days. The day is passed as the message, so a failure
        ' names the day whose file lacks the template.
        For Each day As DayOfWeek In [Enum].GetValues(GetType(DayOfWeek))
            Assert.That(TextOf(DayFile(day)), Does.Contain("When"), day.ToString())
        Next
        Assert.That(t.RichTextBox1.Text, Does.Contain("When"))
        ' Indexed by today's DayOfWeek, so on a Wednesday (3) this checks the fourth button, d4.
        Assert.That(DayButtons(t)(Date.Today.DayOfWeek).ForeColor, [Is].EqualTo(SystemColors.InactiveCaptionText))
        ' With today's file gone, only today gets the template again.
        Dim other = DayFile(CType((Date.Today.DayOfWeek + 1) Mod 7, DayOfWeek))
        ' The next day wraps with Mod 7, so on a Saturday (6), (6 + 1) Mod 7 = 0 gives Sunday.
        ' Seeding it shows that an existing file is kept while the deleted one is rewritten.
        IO.File.WriteAllText(other, Rtf("Maths at 9"))
        IO.File.Delete(DayFile(Date.Today.DayOfWeek))
        ' This form is never shown, so its Load event never fires and the text must already be
        ' filled during construction.
        Using again As New Timetable.Form1
            Assert.That(again.RichTextBox1.Text, Does.Contain("When"))
        End Using
        Assert.That(TextOf(other), Does.Contain("Maths at 9"))
    End Sub

    <Test>
    Public Sub Picking_a_day_shows_its_timetable()
        Dim t = Timetable.My.MyProject.Forms.Form1
        ' Seeded before Show, so Monday's file already exists when the form starts.
        IO.File.WriteAllText(DayFile(DayOfWeek.Monday), Rtf("Maths at 9"))
        t.Show()
        t.d2.PerformClick()
        Assert.That(t.RichTextBox1.Text, Does.Contain("Maths at 9"))
    End Sub

    <Test>
    Public Sub Save_rewrites_the_shown_day_and_says_so()
        Dim t = Timetable.My.MyProject.Forms.Form1
        t.Show()
        t.d3.PerformClick()
        t.RichTextBox1.Text = "Swimming at 4"
        ' The assertion expects the day picked with d3, Tuesday, to be the file that Save
        ' rewrites.
        t.Button1.PerformClick()
        Assert.That(TextOf(DayFile(DayOfWeek.Tuesday)), Does.Contain("Swimming at 4"))
        Assert.That(t.saved.Visible)
    End Sub

    <Test>
    Public Sub Save_before_picking_a_day_rewrites_today()
        ' No day is picked before saving, so the expected target is today's file.
        Dim t = Timetable.My.MyProject.Forms.Form1
        t.Show()
        t.RichTextBox1.Text = "Piano at 5"
        t.Button1.PerformClick()
        Assert.That(TextOf(DayFile(Date.Today.DayOfWeek)), Does.Contain("Piano at 5"))
    End Sub

    <Test>
    Public Sub Print_writes_the_print_file_and_hands_it_to_the_command_shell()
        Dim t = Timetable.My.MyProject.Forms.Form1
        IO.File.WriteAllText(DayFile(DayOfWeek.Monday), Rtf("Maths at 9"))
        t.Show()
        t.d2.PerformClick()
        t.Button2.PerformClick()
        ' The print file is built under a different ApplicationData folder from the day files.
        Dim printfile = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/BSCHEDULE/PRINTFILE.rtf"
        Dim printed = TextOf(printfile)
        Assert.That(printed, Does.Contain("Your timetable for Monday:"))
        ' Compares positions to require the day's text after the heading. A missing text gives
        ' IndexOf -1 and fails.
        Assert.That(printed.IndexOf("Maths at 9"), [Is].GreaterThan(printed.IndexOf("Monday:")))
        Assert.That(printed, Does.EndWith("Printed by Selteto Timetable 2.0. By Harbor Lane Apps 2014." & vbLf))
        ' Polled because the shell is a separate process that may not have written its log by the
        ' time PerformClick returns.
        Assert.That(WaitFor(Function() IO.File.Exists(Home & "/cmd.exe.log")), "stubs/bin must be on PATH (see README)")
        Assert.That(IO.File.ReadAllText(Home & "/cmd.exe.log"), Does.Contain("write.exe /p " & printfile))
    End Sub

    ''' <summary>
    ''' The timetable, run as its own program, writes the day files where the startup mode reads them.
    ''' </summary>
    <Test>
    Public Sub Startup_mode_shows_the_day_that_the_timetable_wrote()
        ' The startup mode reads from this versioned ApplicationData folder, not from the Data
        ' folder used by DayFile.
        Dim folder = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/Selteto Software/Selteto Timetable/2.0.0.0/"
        Dim today = folder & DayNames.GetDayName(Date.Today.DayOfWeek) & ".rtf"
        ' The path is quoted so that spaces in the test's output directory survive as one
        ' argument.
        Dim program = Process.Start("mono", """" & IO.Path.GetDirectoryName(GetType(Timetable.Form1).Assembly.Location) & "/SeltetoSchedulenew.exe""")
        Try
            ' Saturday's file appearing is taken as the sign that the program has written its day
            ' files.
            Assert.That(WaitFor(Function() IO.File.Exists(folder & DayNames.GetDayName(DayOfWeek.Saturday) & ".rtf"), 30))
        Finally
            ' Kill runs in Finally so the process does not outlive a failed wait.
            program.Kill()
        End Try
        ' Written only after the program is killed, so it cannot replace this seeded text.
        IO.File.WriteAllText(today, Rtf("Maths at 9"))
        Dim s As New StartupMode.Form1
        s.Show()
        Assert.That(s.RichTextBox1.Text, Does.Contain("Maths at 9"))
        Assert.That(s.Opacity, [Is].EqualTo(1))
        ' A day with content stays opaque and leaves Timer1 off, unlike the blank day in the next
        ' test.
        Assert.That(s.Timer1.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub Startup_mode_with_no_day_file_writes_the_template_first()
        Dim s As New StartupMode.Form1
        Dim today = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/Selteto Software/Selteto Timetable/2.0.0.0/" & DayNames.GetDayName(Date.Today.DayOfWeek) & ".rtf"
        ' Reads the raw file rather than TextOf, so that the exact RTF header the startup mode
        ' writes is checked.
        Assert.That(IO.File.ReadAllText(today), Does.StartWith("{\rtf1\ansi\ansicpg1255\deff0\deflang1037"))
        Assert.That(s.RichTextBox1.Text, Does.Contain("When"))
        For Each day As DayOfWeek In [Enum].GetValues(GetType(DayOfWeek))
            Assert.That(IO.File.Exists(IO.Path.GetDirectoryName(today) & "/" & DayNames.GetDayName(day) & ".rtf"), day.ToString())
        Next
        Assert.That(s.Timer1.Enabled, "a blank day closes by itself")
        ' With today's file gone, only today gets the template again.
        Dim other = IO.Path.GetDirectoryName(today) & "/" & DayNames.GetDayName(CType((Date.Today.DayOfWeek + 1) Mod 7, DayOfWeek)) & ".rtf"
        IO.File.WriteAllText(other, Rtf("Maths at 9"))
        IO.File.Delete(today)
        s = New StartupMode.Form1
        Assert.That(TextOf(other), Does.Contain("Maths at 9"))
        Assert.That(IO.File.Exists(today))
    End Sub

    <Test>
    Public Sub Startup_mode_opens_the_timetable_in_regular_mode_and_closes()
        Dim office = My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "/Selteto Office"
        ' Assume skips the test instead of failing when a real folder is present, because the
        ' Finally block deletes the folder recursively.
        Assume.That(IO.Directory.Exists(office), [Is].False, office & " already exists")
        Try
            WriteProbe(office & "/TIMETABLE.exe", Home & "/started")
            Dim s As New StartupMode.Form1
            s.Show()
            s.ADDEVENT.PerformClick()
            Assert.That(WaitFor(Function() IO.File.Exists(Home & "/started")))
            ' Clicking must both start the timetable and dispose this form.
            Assert.That(s.IsDisposed)
        Finally
            IO.Directory.Delete(office, True)
        End Try
    End Sub
End Class
