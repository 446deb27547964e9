''' <summary>
''' Keeps a weekly timetable as one RTF file per day, named by the current culture's day name, and
''' edits one day at a time in RichTextBox1. The constructor fills arr with the seven day names from
''' Sunday to Saturday, loads today's file and, if that fails, writes the blank template first.
''' Clicking a day button sets arrint from 1 to 7 and goes through dayclick, which loads arr(arrint
''' - 1). Button1 saves the editor to the chosen day, or to today while arrint is still 0. Button2
''' builds a print copy with a heading and prints it through write.exe.
''' </summary>
Public Class Form1
    Dim arr As New ArrayList()
    ''' <summary>
    ''' The blank template is a three-column table headed When, At, What, with empty rows below.
    ''' Since it is compared to RichTextBox1.Rtf as a string, any edit or any change in how the
    ''' control writes RTF makes the match fail.
    ''' </summary>
    Dim basiccnt As String = "{\rtf1\fbidis\ansi\ansicpg1255\deff0\deflang1037{\fonttbl{\f0\fnil\fcharset0 Segoe UI Light;}{\f1\fnil Segoe UI Light;}}" & vbCrLf & "\viewkind4\uc1\trowd\cellx2110\cellx4220\cellx6330\pard\intbl\ltrpar\lang1033\f0\fs24 When\lang1037\f1\cell\lang1033\f0 At\lang1037\f1\cell\lang1033\f0 What\lang1037\f1\cell\row" & vbCrLf & "\intbl\cell\cell\cell\row" & vbCrLf & "\intbl\cell\cell\cell\row" & vbCrLf & "\intbl\cell\cell\cell\row" & vbCrLf & "\intbl\cell\cell\cell\row" & vbCrLf & "\intbl\cell\cell\cell\row" & vbCrLf & "\intbl\cell\cell\cell\row" & vbCrLf & "\intbl\cell\cell\cell\row" & vbCrLf & "\intbl\cell\cell\cell\row" & vbCrLf & "\intbl\cell\cell\cell\row" & vbCrLf & "\intbl\cell\cell\cell\row" & vbCrLf & "\pard\ltrpar\f0\par" & vbCrLf & "}" & vbCrLf

    ''' <summary>
    ''' Opens Dialog1 only while the editor still holds exactly the blank template, that is, while
    ''' today's timetable has not been filled in.
    ''' </summary>
    Private Sub LinkLabel10_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        If RichTextBox1.Rtf = basiccnt Then
            Dialog1.Show()
        End If
    End Sub
    ''' <summary>
    ''' These field initializers run before the constructor body, so dayName is fixed when the form
    ''' is built and does not change if the form stays open past midnight. File names use localized
    ''' day names, so changing the culture points the program at a different set of files.
    ''' </summary>
    Dim thisCulture = System.Globalization.CultureInfo.CurrentCulture
    Dim currentDayOfWeek As DayOfWeek = thisCulture.Calendar.GetDayOfWeek(DateTime.Today)
    Dim dayName As String = thisCulture.DateTimeFormat.GetDayName(currentDayOfWeek)
    Dim str As String
    Dim str1 As String
    ''' <summary>
    ''' arrint is 0 until a day button is clicked, then 1 to 7 for Sunday to Saturday; arr(arrint -
    ''' 1) turns it into a day name.
    ''' </summary>
    Dim arrint As Integer
    Dim zerostartup As Boolean = True
    Dim selectedday As String

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        arr.Add(thisCulture.DateTimeFormat.GetDayName(DayOfWeek.Sunday))
        arr.Add(thisCulture.DateTimeFormat.GetDayName(DayOfWeek.Monday))
        arr.Add(thisCulture.DateTimeFormat.GetDayName(DayOfWeek.Tuesday))
        arr.Add(thisCulture.DateTimeFormat.GetDayName(DayOfWeek.Wednesday))
        arr.Add(thisCulture.DateTimeFormat.GetDayName(DayOfWeek.Thursday))
        arr.Add(thisCulture.DateTimeFormat.GetDayName(DayOfWeek.Friday))
        arr.Add(thisCulture.DateTimeFormat.GetDayName(DayOfWeek.Saturday))

        ' Files live under the VB My application-data folder, which contains the company, product
        ' and version, not the plain roaming folder that Button2 uses.
        Try
            ' If today's file cannot be read for any reason, the catch writes the blank template
            ' to it and to each day that has no file yet; the other days keep their timetables.
            RichTextBox1.Rtf = System.IO.File.ReadAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" + dayName + ".rtf")
        Catch ex As Exception
            For Each str In arr
                ' Or evaluates both sides, so File.Exists is checked for every day. Today's file
                ' is always overwritten with the template, while any other day is written only if
                ' its file is missing.
                If str = dayName Or Not System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" + str + ".rtf") Then
                    System.IO.File.WriteAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData _
                                                & "\" + str + ".rtf", basiccnt)
                End If
            Next
            RichTextBox1.Rtf = System.IO.File.ReadAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" + dayName + ".rtf")
        End Try
        ' d1 to d7 match Sunday to Saturday; today's button gets InactiveCaptionText to mark it.
        If DateTime.Today.DayOfWeek = DayOfWeek.Sunday Then
            d1.ForeColor = SystemColors.InactiveCaptionText
        End If
        If DateTime.Today.DayOfWeek = DayOfWeek.Monday Then
            d2.ForeColor = SystemColors.InactiveCaptionText
        End If
        If DateTime.Today.DayOfWeek = DayOfWeek.Tuesday Then
            d3.ForeColor = SystemColors.InactiveCaptionText
        End If
        If DateTime.Today.DayOfWeek = DayOfWeek.Wednesday Then
            d4.ForeColor = SystemColors.InactiveCaptionText
        End If
        If DateTime.Today.DayOfWeek = DayOfWeek.Thursday Then
            d5.ForeColor = SystemColors.InactiveCaptionText
        End If
        If DateTime.Today.DayOfWeek = DayOfWeek.Friday Then
            d6.ForeColor = SystemColors.InactiveCaptionText
        End If
        If DateTime.Today.DayOfWeek = DayOfWeek.Saturday Then
            d7.ForeColor = SystemColors.InactiveCaptionText
        End If

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Before any day is chosen, the editor holds today's file, so saving goes to dayName.
        ' After a click, arrint picks the file: with d3 clicked, arrint is 3 and arr(2) is the
        ' Tuesday name.
        If arrint = 0 And zerostartup = True Then
            System.IO.File.WriteAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\" + dayName + ".rtf", RichTextBox1.Rtf)
        Else
            System.IO.File.WriteAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData _
                                                                        + "\" + arr(arrint - 1) + ".rtf", RichTextBox1.Rtf)
        End If
        ' Shows the saved marker; RichTextBox1_TextChanged hides it again on the next change.
        saved.Visible = True
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim appdata As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        Try
            ' The print copy is put together in RichTextBox3 from the heading in RichTextBox2,
            ' then the day's timetable, then RichTextBox4. Each piece is pasted at the end by
            ' selecting an empty range at TextLength and setting SelectedRtf. If no day was
            ' clicked, selectedday is still Nothing and the heading ends in "for :".
            RichTextBox3.Text = ""
            RichTextBox2.Text = "Your timetable for " + selectedday + ":"
            RichTextBox3.Select(RichTextBox3.TextLength, 0)
            RichTextBox3.SelectedRtf = RichTextBox2.Rtf
            RichTextBox3.Select(RichTextBox3.TextLength, 0)
            RichTextBox3.SelectedRtf = RichTextBox1.Rtf
            RichTextBox3.Select(RichTextBox3.TextLength, 0)
            RichTextBox3.SelectedRtf = RichTextBox4.Rtf
            System.IO.File.WriteAllText(appdata + "/BSCHEDULE/PRINTFILE.rtf", RichTextBox3.Rtf)
        Catch ex As Exception
            ' Any failure, such as the BSCHEDULE folder not existing yet, creates the folder and
            ' repeats the same steps once, with no further catch.
            System.IO.Directory.CreateDirectory(appdata + "/BSCHEDULE")
            RichTextBox3.Text = ""
            RichTextBox2.Text = "Your timetable for " + selectedday + ":"
            RichTextBox3.Select(RichTextBox3.TextLength, 0)
            RichTextBox3.SelectedRtf = RichTextBox2.Rtf
            RichTextBox3.Select(RichTextBox3.TextLength, 0)
            RichTextBox3.SelectedRtf = RichTextBox1.Rtf
            RichTextBox3.Select(RichTextBox3.TextLength, 0)
            RichTextBox3.SelectedRtf = RichTextBox4.Rtf
            System.IO.File.WriteAllText(appdata + "/BSCHEDULE/PRINTFILE.rtf", RichTextBox3.Rtf)
        End Try
        ' choice waits three seconds and then picks Y by default, which gives a pause before
        ' write.exe /p prints the file to the default printer. The path is quoted so that spaces
        ' in the AppData path survive.
        System.Diagnostics.Process.Start("cmd.exe",
                                         "/C choice /C Y /N /D Y /T 3 & write.exe /p """ + appdata + "/BSCHEDULE/PRINTFILE.rtf""")

    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Passes a mailto URI to the shell, which opens the user's default mail handler.
        System.Diagnostics.Process.Start("mailto:bugreports@timetable-help.example")
    End Sub
    Private Sub dayclick(ByVal sbutton As Button)
        selectedday = sbutton.Text
        ' All buttons are reset, the clicked one is marked, and then today's colour is put back
        ' last. Today's button therefore keeps its own colour even when it is the one selected.
        d4.ForeColor = SystemColors.HotTrack
        d2.ForeColor = SystemColors.HotTrack
        d3.ForeColor = SystemColors.HotTrack
        d1.ForeColor = SystemColors.HotTrack
        d5.ForeColor = SystemColors.HotTrack
        d6.ForeColor = SystemColors.HotTrack
        d7.ForeColor = SystemColors.HotTrack
        sbutton.ForeColor = SystemColors.GradientActiveCaption
        If DateTime.Today.DayOfWeek = DayOfWeek.Sunday Then
            d1.ForeColor = SystemColors.InactiveCaptionText
            ' Only the Sunday check clears zerostartup here; the other days only change colours.
            zerostartup = False
        End If
        If DateTime.Today.DayOfWeek = DayOfWeek.Monday Then
            d2.ForeColor = SystemColors.InactiveCaptionText
        End If
        If DateTime.Today.DayOfWeek = DayOfWeek.Tuesday Then
            d3.ForeColor = SystemColors.InactiveCaptionText
        End If
        If DateTime.Today.DayOfWeek = DayOfWeek.Wednesday Then
            d4.ForeColor = SystemColors.InactiveCaptionText
        End If
        If DateTime.Today.DayOfWeek = DayOfWeek.Thursday Then
            d5.ForeColor = SystemColors.InactiveCaptionText
        End If
        If DateTime.Today.DayOfWeek = DayOfWeek.Friday Then
            d6.ForeColor = SystemColors.InactiveCaptionText
        End If
        If DateTime.Today.DayOfWeek = DayOfWeek.Saturday Then
            d7.ForeColor = SystemColors.InactiveCaptionText
        End If
        ' Loading replaces the editor contents without saving them, and it raises TextChanged,
        ' which hides the saved marker.
        RichTextBox1.Rtf = System.IO.File.ReadAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData _
                                                                    + "\" + arr(arrint - 1) + ".rtf")
    End Sub
    Private Sub d1_Click(sender As Object, e As EventArgs) Handles d1.Click
        ' Only d1 clears zerostartup; the other buttons leave it as it is, and Button1 tests it
        ' together with arrint.
        arrint = 1
        zerostartup = False
        dayclick(d1)
    End Sub

    Private Sub d2_Click(sender As Object, e As EventArgs) Handles d2.Click
        arrint = 2
        dayclick(d2)
    End Sub

    Private Sub d3_Click(sender As Object, e As EventArgs) Handles d3.Click
        arrint = 3
        dayclick(d3)
    End Sub

    Private Sub d4_Click(sender As Object, e As EventArgs) Handles d4.Click
        arrint = 4
        dayclick(d4)
    End Sub

    Private Sub d5_Click(sender As Object, e As EventArgs) Handles d5.Click
        arrint = 5
        dayclick(d5)
    End Sub

    Private Sub d6_Click(sender As Object, e As EventArgs) Handles d6.Click
        arrint = 6
        dayclick(d6)
    End Sub


    Private Sub d7_Click(sender As Object, e As EventArgs) Handles d7.Click
        arrint = 7
        dayclick(d7)
    End Sub

    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
        ' The saved marker is hidden on any change, whether the user types or a day file is loaded
        ' into the editor.
        saved.Visible = False
    End Sub
End Class
