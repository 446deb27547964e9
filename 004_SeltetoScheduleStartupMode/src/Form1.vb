''' <summary>
''' Shows today's schedule from a per-day RTF file under the user's application data folder, named
''' by the current culture's day name. The constructor tries to load today's file; if that fails, it
''' writes an empty three-column table to today's file and to any day with no file yet, creating the
''' folders when that first write pass fails, then loads again. If what was loaded matches the empty
''' table, the form stays transparent and the timer closes it; otherwise it is shown. The add button
''' starts the timetable program and closes this form.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Holds the seven localized day names, Sunday to Saturday, used as the base names of the day
    ''' files.
    ''' </summary>
    Dim arr As New ArrayList
    ''' <summary>
    ''' Empty timetable: a When / At / What header row and ten blank rows, with cell edges at 2110,
    ''' 4220 and 6330 twips.
    ''' </summary>
    Dim basiccnt As String = "{\rtf1\ansi\ansicpg1255\deff0\deflang1037{\fonttbl{\f0\fnil\fcharset0 Segoe UI Light;}{\f1\fnil Segoe UI Light;}}
\viewkind4\uc1\trowd\cellx2110\cellx4220\cellx6330\pard\intbl\lang1033\f0\fs24 When\lang1037\f1\cell\lang1033\f0 At\lang1037\f1\cell\lang1033\f0 What\lang1037\f1\cell\row
\intbl\cell\cell\cell\row
\intbl\cell\cell\cell\row
\intbl\cell\cell\cell\row
\intbl\cell\cell\cell\row
\intbl\cell\cell\cell\row
\intbl\cell\cell\cell\row
\intbl\cell\cell\cell\row
\intbl\cell\cell\cell\row
\intbl\cell\cell\cell\row
\intbl\cell\cell\cell\row
\pard\f0\par
}
"
    Dim thisCulture = System.Globalization.CultureInfo.CurrentCulture
    Dim todayOfWeek As DayOfWeek = thisCulture.Calendar.GetDayOfWeek(Date.Today)
    ''' <summary>
    ''' With an English culture on a Monday this gives "Monday", so today's file is Monday.rtf; it
    ''' matches the names in arr because both come from the same culture.
    ''' </summary>
    Dim dayName As String = thisCulture.DateTimeFormat.GetDayName(todayOfWeek)
    Dim str1 As String
    Dim str As String
    Dim fpath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

#Region "FORM MODS"
#End Region

    ''' <summary>
    ''' The timer is started only when today's content is the empty template.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Close()
    End Sub

    Private Sub ADDEVENT_Click(sender As Object, e As EventArgs) Handles ADDEVENT.Click
        Process.Start(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\Selteto Office\TIMETABLE.exe")
        Me.Close()
    End Sub
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Opacity = 0
        arr.Add(thisCulture.DateTimeFormat.GetDayName(DayOfWeek.Sunday))
        arr.Add(thisCulture.DateTimeFormat.GetDayName(DayOfWeek.Monday))
        arr.Add(thisCulture.DateTimeFormat.GetDayName(DayOfWeek.Tuesday))
        arr.Add(thisCulture.DateTimeFormat.GetDayName(DayOfWeek.Wednesday))
        arr.Add(thisCulture.DateTimeFormat.GetDayName(DayOfWeek.Thursday))
        arr.Add(thisCulture.DateTimeFormat.GetDayName(DayOfWeek.Friday))
        arr.Add(thisCulture.DateTimeFormat.GetDayName(DayOfWeek.Saturday)) ' BasicCount (on arr, 0;6)

        Try
            ' Any read failure, including a missing file or folder, falls through to writing the
            ' template to today and to each day that has no file yet.
            RichTextBox1.Rtf = IO.File.ReadAllText(fpath & "\Selteto Software\Selteto Timetable\2.0.0.0\" & dayName & ".rtf")
        Catch ex As Exception
            Try
                For Each str In arr
                    ' Or evaluates both sides, so today's file is always overwritten, while other
                    ' days are written only when missing.
                    If str = dayName Or Not IO.File.Exists(fpath & "\Selteto Software\Selteto Timetable\2.0.0.0\" & str & ".rtf") Then IO.File.WriteAllText(fpath & "\Selteto Software\Selteto Timetable\2.0.0.0\" & str & ".rtf", basiccnt)
                Next
            Catch ex2 As Exception
                ' CreateDirectory does nothing if a folder already exists.
                IO.Directory.CreateDirectory(fpath & "\Selteto Software")
                IO.Directory.CreateDirectory(fpath & "\Selteto Software\Selteto Timetable")
                IO.Directory.CreateDirectory(fpath & "\Selteto Software\Selteto Timetable\2.0.0.0")
                For Each str In arr
                    If str = dayName Or Not IO.File.Exists(fpath & "\Selteto Software\Selteto Timetable\2.0.0.0\" & str & ".rtf") Then IO.File.WriteAllText(fpath & "\Selteto Software\Selteto Timetable\2.0.0.0\" & str & ".rtf", basiccnt)
                Next
            End Try
            ' If this read fails as well, the exception leaves the constructor.
            RichTextBox1.Rtf = IO.File.ReadAllText(fpath & "\Selteto Software\Selteto Timetable\2.0.0.0\" & dayName & ".rtf")
        End Try
        ' The control writes its own RTF for what it loads, so the template is compared in the
        ' form the control gives it.
        If RichTextBox1.Rtf = (New RichTextBox With {.Font = RichTextBox1.Font, .Rtf = basiccnt}).Rtf Then
            Timer1.Start()
        Else
            Me.Opacity = 100
        End If
    End Sub
End Class
