Imports NUnit.Framework
Imports Selteto_Calendar

Public Class CalendarTests
    Inherits UITest

    ''' <summary>
    ''' Gives the calendar's My.Forms, whose default Form2 is the editor that Form1 opens.
    ''' </summary>
    Private ReadOnly Property Forms As Global.Selteto_Calendar.My.MyProject.MyForms
        Get
            Return Global.Selteto_Calendar.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Stores a day's notes as BCALENDAR/dd.mm.yyyy.rtf. A RichTextBox turns the plain text into
    ''' the Rtf that Form1 loads.
    ''' </summary>
    Private Sub WriteDay(name As String, notes As String)
        IO.Directory.CreateDirectory(Data & "/BCALENDAR")
        Using box As New RichTextBox With {.Text = notes}
            IO.File.WriteAllText(Data & "/BCALENDAR/" & name & ".rtf", box.Rtf)
        End Using
    End Sub

    ''' <summary>
    ''' Reads a day's file back through a RichTextBox. Trim lets the comparison ignore line ends the
    ''' control adds around the text.
    ''' </summary>
    Private Function DayNotes(name As String) As String
        Using box As New RichTextBox With {.Rtf = IO.File.ReadAllText(Data & "/BCALENDAR/" & name & ".rtf")}
            Return box.Text.Trim()
        End Using
    End Function

    <Test>
    Public Sub Picking_a_date_shows_its_notes_or_the_blank_page_and_days_with_notes_are_bold()
        ' The name is read day first, so 05.03.2024 is 5 March, the only bolded date below.
        WriteDay("05.03.2024", "Dentist at 10")
        ' A file whose name is no date marks no day.
        IO.File.WriteAllText(Data & "/BCALENDAR/desktop.ini", "")
        Dim cal = Forms.Form1
        cal.Show()
        Assert.That(cal.MonthCalendar1.BoldedDates, [Is].EquivalentTo({#3/5/2024#}))
        cal.MonthCalendar1.SetDate(#3/5/2024#)
        Assert.That(cal.RichTextBox1.Text, Does.Contain("Dentist at 10"))
        ' A day with notes offers EDITEVENT and Button1, which deletes, and hides ADDEVENT.
        Assert.That({cal.EDITEVENT.Visible, cal.Button1.Visible, cal.ADDEVENT.Visible}, [Is].EqualTo({True, True, False}))
        cal.MonthCalendar1.SetDate(#3/6/2024#)
        ' A day without notes shows ADDEVENT and Panel3, the blank page.
        Assert.That({cal.EDITEVENT.Visible, cal.Button1.Visible, cal.ADDEVENT.Visible, cal.Panel3.Visible}, [Is].EqualTo({False, False, True, True}))
    End Sub

    <Test>
    Public Sub Adding_an_event_saves_shows_and_bolds_the_day()
        Dim cal = Forms.Form1
        cal.Show()
        cal.MonthCalendar1.SetDate(#3/7/2024#)
        cal.ADDEVENT.PerformClick()
        Forms.Form2.RichTextBox1.Text = "Party"
        ' ADDEVENT left Form2's path empty, so SAVE builds the name: day 7 and month 3 are padded
        ' to 07.03.2024, then .rtf is added.
        Forms.Form2.SAVE.PerformClick()
        Assert.That(DayNotes("07.03.2024"), [Is].EqualTo("Party"))
        Assert.That(cal.RichTextBox1.Text, Does.Contain("Party"))
        Assert.That(cal.MonthCalendar1.BoldedDates, Does.Contain(#3/7/2024#))
    End Sub

    <Test>
    Public Sub Editing_an_event_replaces_the_notes()
        WriteDay("12.11.2024", "Old plan")
        Dim cal = Forms.Form1
        cal.Show()
        cal.MonthCalendar1.SetDate(#11/12/2024#)
        ' EDITEVENT hands Form2 the day's existing path, so SAVE overwrites that same file instead
        ' of building a new name.
        cal.EDITEVENT.PerformClick()
        Assert.That(Forms.Form2.RichTextBox1.Text, Does.Contain("Old plan"))
        Forms.Form2.RichTextBox1.Text = "New plan"
        Forms.Form2.SAVE.PerformClick()
        Assert.That(DayNotes("12.11.2024"), [Is].EqualTo("New plan"))
        Assert.That(cal.RichTextBox1.Text, Does.Contain("New plan"))
    End Sub

    <Test>
    Public Sub Deleting_an_event_after_confirming_removes_the_file_and_the_bold()
        WriteDay("05.03.2024", "Dentist at 10")
        Dim cal = Forms.Form1
        cal.Show()
        cal.MonthCalendar1.SetDate(#3/5/2024#)
        ' A non-date file is added after the window opened, so rebuilding the bold dates after the
        ' delete must skip it.
        IO.File.WriteAllText(Data & "/BCALENDAR/desktop.ini", "")
        ' Presses the default button, Yes, of the confirmation box that Button1 opens.
        Answer()
        cal.Button1.PerformClick()
        Assert.That(IO.File.Exists(Data & "/BCALENDAR/05.03.2024.rtf"), [Is].False)
        Assert.That(cal.MonthCalendar1.BoldedDates, [Is].Empty)
        Assert.That(cal.Panel3.Visible)
    End Sub
End Class
