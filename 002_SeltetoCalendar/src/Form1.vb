''' <summary>
''' Shows a month calendar in which each day with a saved note is bold, and lets the user view, add,
''' edit or delete one rich-text note per day. Each note is an RTF file named dd.mm.yyyy.rtf in a
''' BCALENDAR folder under the user's application data folder, and the shared field range holds that
''' key for the selected day. The constructor and new1 load the note for the current selection and
''' scan the folder to bold every date whose file name starts with a valid dd.mm.yyyy. They then
''' call the DateChanged handler, which rebuilds range with zero padding, reads the file and toggles
''' the add, edit and delete buttons. Adding and editing hand the folder, the date parts and, for
''' editing, the current text to Form2, while deleting removes the file and calls new1 to rebuild
''' the bolded dates.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Key of the selected day, shared by the load, edit and delete paths; the note file is this
    ''' key plus ".rtf".
    ''' </summary>
    Dim range As String
    ''' <summary>
    ''' Per-user application data folder; notes live in its BCALENDAR subfolder.
    ''' </summary>
    Dim fpath As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
    Dim dboxserver As New AppLimit.CloudComputing.SharpBox.CloudStorage
    Dim dropBoxConfig = AppLimit.CloudComputing.SharpBox.CloudStorage.GetCloudConfigurationEasy(AppLimit.CloudComputing.SharpBox.nSupportedCloudConfigurations.DropBox)
    Dim firsttime As Boolean
    ''' <summary>
    ''' Rebuilds range with two-digit day and month, so 5 March 2024 gives "05.03.2024", then shows
    ''' that day's note or the add prompt. It never reads sender or e, which is why New and new1 can
    ''' call it with Nothing.
    ''' </summary>
    Private Sub MonthCalendar1_DateChanged(sender As System.Object, e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        Dim day As String = MonthCalendar1.SelectionRange.Start.Date.Day.ToString
        Dim month As String = MonthCalendar1.SelectionRange.Start.Date.Month.ToString
        Dim year As String = MonthCalendar1.SelectionRange.Start.Date.Year.ToString
        If day.Length = 1 Then
            day = "0" + MonthCalendar1.SelectionRange.Start.Date.Day.ToString
        End If
        If month.Length = 1 Then
            month = "0" + MonthCalendar1.SelectionRange.Start.Date.Month.ToString
        End If


        range = day + "." + month + "." + year
        Label1.Text = "Events and reminders at " + range
        ' Any failure to read or load the file, including a missing file, falls to the catch, so a
        ' day without a note shows the add button instead of edit and delete.
        Try
            RichTextBox1.Rtf = IO.File.ReadAllText(fpath + "\BCALENDAR\" + range + ".rtf")

            EDITEVENT.Visible = True
            Button1.Visible = True
            ADDEVENT.Visible = False
            RichTextBox1.Visible = True


        Catch ex As Exception
            ' Clearing the box is guarded on its own, so a failure there cannot escape the outer
            ' handler.
            Try
                RichTextBox1.Rtf = ""

            Catch exb As Exception
            End Try
            Label1.Text = "Click on the ""add event"" button to add events in this date."
            ADDEVENT.Visible = True
            EDITEVENT.Visible = False
            Button1.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Only the application data folder itself is ensured here; the BCALENDAR subfolder is created
    ''' by the constructor's scan when it is missing.
    ''' </summary>
    Private Sub ADDEVENT_Click(sender As System.Object, e As System.EventArgs) Handles ADDEVENT.Click
        If IO.Directory.Exists(fpath) = True Then
        Else
            IO.Directory.CreateDirectory(fpath)


        End If
        ' The day, month and year passed to Form2 are not zero-padded, unlike range.
        Form2.Show()
        Form2.path1.Text = fpath + "\BCALENDAR\"
        Form2.day.Text = MonthCalendar1.SelectionRange.Start.Date.Day.ToString
        Form2.month.Text = MonthCalendar1.SelectionRange.Start.Date.Month.ToString
        Form2.year.Text = MonthCalendar1.SelectionRange.Start.Date.Year.ToString
    End Sub
    ''' <summary>
    ''' Callers pass parts taken from names that already passed the dd.MM.yyyy check, so New Date
    ''' receives a real calendar date. UpdateBoldedDates repaints the calendar so the new bold mark
    ''' shows.
    ''' </summary>
    Private Sub ADDBOLD(Year As Integer, month As Integer, day As Integer)
        MonthCalendar1.AddBoldedDate(New Date(Year, month, day))
        MonthCalendar1.UpdateBoldedDates()
    End Sub
    Public Sub New()
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        range = MonthCalendar1.SelectionRange.Start.Date.Day.ToString + "." + MonthCalendar1.SelectionRange.Start.Date.Month.ToString + "." + MonthCalendar1.SelectionRange.Start.Date.Year.ToString
        Label1.Text = "Events/reminders at: " + range

        Try

            RichTextBox1.Rtf = IO.File.ReadAllText(fpath + "\BCALENDAR\" + range + ".rtf")
            EDITEVENT.Visible = True
            ADDEVENT.Visible = False

        Catch ex As Exception
            Label1.Text = "Click on the ""add event"" button to add events in this date."

            ADDEVENT.Visible = True
            EDITEVENT.Visible = False
        End Try
        ' GetFiles throws when BCALENDAR does not exist yet; the catch creates the folder and
        ' repeats the scan, which on a fresh folder bolds nothing.
        Try

            Dim _archive As New System.IO.DirectoryInfo(fpath + "\BCALENDAR\")

            For Each _file As IO.FileInfo In _archive.GetFiles()
                Dim name As String = _file.Name
                ' Only a file named dd.mm.yyyy followed by anything marks a day. For example
                ' "05.03.2024.rtf" gives day "05", month "03" and year "2024". Any other file is
                ' passed over.
                If Not Date.TryParseExact(Strings.Left(name, 10), "dd.MM.yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, Nothing) Then Continue For
                ' Characters 0-1 hold the day, 3-4 the month and 6-9 the year, so "05.03.2024.rtf"
                ' yields the integers 2024, 3 and 5.
                Dim datex As String = name.Substring(0, 10)
                Dim yearvar As String = datex.Substring(6)
                Dim monthvar As String = datex.Substring(3, 2)
                Dim dayvar As String = datex.Substring(0, 2)
                Dim yearvar1 As Integer = Integer.Parse(yearvar)
                Dim monthvar1 As Integer = Integer.Parse(monthvar)
                Dim dayvar1 As Integer = Integer.Parse(dayvar)

                ADDBOLD(yearvar1, monthvar1, dayvar1)

            Next


            ' Runs after the scan, so range and the displayed note end up following the padded
            ' key.
            MonthCalendar1_DateChanged(Nothing, Nothing)

        Catch ex As Exception
            ' CreateDirectory does nothing when the folder already exists, so reaching this catch
            ' through some other failure in the loop just rescans the same files.
            IO.Directory.CreateDirectory(fpath + "\BCALENDAR\")
            Dim _archive As New System.IO.DirectoryInfo(fpath + "\BCALENDAR\")

            For Each _file As IO.FileInfo In _archive.GetFiles()
                Dim name As String = _file.Name
                If Not Date.TryParseExact(Strings.Left(name, 10), "dd.MM.yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, Nothing) Then Continue For
                Dim datex As String = name.Substring(0, 10)
                Dim yearvar As String = datex.Substring(6)
                Dim monthvar As String = datex.Substring(3, 2)
                Dim dayvar As String = datex.Substring(0, 2)
                Dim yearvar1 As Integer = Integer.Parse(yearvar)
                Dim monthvar1 As Integer = Integer.Parse(monthvar)
                Dim dayvar1 As Integer = Integer.Parse(dayvar)
                ADDBOLD(yearvar1, monthvar1, dayvar1)
            Next


            MonthCalendar1_DateChanged(Nothing, Nothing)
        End Try


    End Sub

    ''' <summary>
    ''' Builds an 8-letter uppercase string by picking each letter independently. With no As clause,
    ''' the result is returned as Object.
    ''' </summary>
    Public Function RandomString()
        Dim S As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        Dim R As New Random

        Dim SB As New System.Text.StringBuilder

        For i As Integer = 1 To 8
            ' The upper bound of Random.Next is exclusive, so every letter can be picked.
            Dim Idx As Integer = R.Next(0, S.Length)
            SB.Append(S.Substring(Idx, 1))
        Next
        Return SB.ToString
    End Function
    ''' <summary>
    ''' Works like RandomString but yields six digits; the result stays text, so leading zeros
    ''' survive, as in "042917".
    ''' </summary>
    Public Function RandomString1()
        Dim S As String = "1234567890"
        Dim R As New Random

        Dim SB As New System.Text.StringBuilder

        For i As Integer = 1 To 6
            Dim Idx As Integer = R.Next(0, S.Length)
            SB.Append(S.Substring(Idx, 1))
        Next
        Return SB.ToString
    End Function
    ''' <summary>
    ''' Refresh used after a deletion: it clears every bold mark first so a removed day loses its
    ''' mark, then repeats the constructor's load and scan.
    ''' </summary>
    Public Sub new1()
        MonthCalendar1.RemoveAllBoldedDates()
        range = MonthCalendar1.SelectionRange.Start.Date.Day.ToString + "." + MonthCalendar1.SelectionRange.Start.Date.Month.ToString + "." + MonthCalendar1.SelectionRange.Start.Date.Year.ToString
        Label1.Text = "Events/reminders at: " + range

        Try

            RichTextBox1.Rtf = IO.File.ReadAllText(fpath + "\BCALENDAR\" + range + ".rtf")
            EDITEVENT.Visible = True

            ADDEVENT.Visible = False
        Catch ex As Exception
            Label1.Text = "Click on the ""add event"" button to add events in this date."

            ADDEVENT.Visible = True
            EDITEVENT.Visible = False
        End Try
        Try

            Dim _archive As New System.IO.DirectoryInfo(fpath + "\BCALENDAR\")

            For Each _file As IO.FileInfo In _archive.GetFiles()
                Dim name As String = _file.Name
                If Not Date.TryParseExact(Strings.Left(name, 10), "dd.MM.yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, Nothing) Then Continue For
                Dim datex As String = name.Substring(0, 10)
                Dim yearvar As String = datex.Substring(6)
                Dim monthvar As String = datex.Substring(3, 2)
                Dim dayvar As String = datex.Substring(0, 2)
                Dim yearvar1 As Integer = Integer.Parse(yearvar)
                Dim monthvar1 As Integer = Integer.Parse(monthvar)
                Dim dayvar1 As Integer = Integer.Parse(dayvar)

                ADDBOLD(yearvar1, monthvar1, dayvar1)

            Next


            MonthCalendar1_DateChanged(Nothing, Nothing)

        Catch ex As Exception
            ' Same recovery as in the constructor: create the missing folder, then rescan it.
            IO.Directory.CreateDirectory(fpath + "\BCALENDAR\")
            Dim _archive As New System.IO.DirectoryInfo(fpath + "\BCALENDAR\")

            For Each _file As IO.FileInfo In _archive.GetFiles()
                Dim name As String = _file.Name
                If Not Date.TryParseExact(Strings.Left(name, 10), "dd.MM.yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, Nothing) Then Continue For
                Dim datex As String = name.Substring(0, 10)
                Dim yearvar As String = datex.Substring(6)
                Dim monthvar As String = datex.Substring(3, 2)
                Dim dayvar As String = datex.Substring(0, 2)
                Dim yearvar1 As Integer = Integer.Parse(yearvar)
                Dim monthvar1 As Integer = Integer.Parse(monthvar)
                Dim dayvar1 As Integer = Integer.Parse(dayvar)
                ADDBOLD(yearvar1, monthvar1, dayvar1)
            Next


            MonthCalendar1_DateChanged(Nothing, Nothing)
        End Try


    End Sub

    ''' <summary>
    ''' Hands Form2 the note path without the ".rtf" extension, a copy of the current RTF to edit,
    ''' the folder, and the unpadded date parts.
    ''' </summary>
    Private Sub EDITEVENT_Click(sender As System.Object, e As System.EventArgs) Handles EDITEVENT.Click
        Form2.Show()
        Form2.path.Text = fpath + "\BCALENDAR\" + range
        Form2.RichTextBox1.Rtf = RichTextBox1.Rtf
        Form2.path1.Text = fpath + "\BCALENDAR\"
        Form2.day.Text = MonthCalendar1.SelectionRange.Start.Date.Day.ToString
        Form2.month.Text = MonthCalendar1.SelectionRange.Start.Date.Month.ToString
        Form2.year.Text = MonthCalendar1.SelectionRange.Start.Date.Year.ToString
    End Sub

    Private Sub ToolStripContainer1_ContentPanel_Load(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Panel2_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    ''' <summary>
    ''' Deletes only after the user answers Yes. File.Delete does not throw when the file is already
    ''' gone, and new1 then rebuilds the bolds and shows the add prompt for the now empty day.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim answer As DialogResult = MessageBox.Show("Are you sure you want to delete the event? this can't be undone later!", "Confirm deletion", MessageBoxButtons.YesNo)
        If answer = DialogResult.Yes Then
            IO.File.Delete(fpath + "\BCALENDAR\" + range + ".rtf")
            Call new1()
        End If
    End Sub

    ''' <summary>
    ''' Panel3 is visible while the note has no text and hidden once it has some.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles RichTextBox1.TextChanged
        If RichTextBox1.Text = "" Then
            Panel3.Visible = True
        Else
            Panel3.Visible = False
        End If
    End Sub

    Private Sub Label2_Click(sender As System.Object, e As System.EventArgs) Handles Label2.Click

    End Sub
End Class
