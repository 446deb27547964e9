''' <summary>
''' SELECT COMPOMENTS: each check box sets the installinfo flag that Form3 reads.
''' </summary>
Public Class Form2
    ''' <summary>
    ''' Assigns all twelve flags, False for an unchecked box, so each pass through this page
    ''' replaces every earlier choice, and all are set before Form3 is shown. The page is then only
    ''' hidden, as Form1 is.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        installinfo.bookmarkdesktop = CheckBox1.Checked
        installinfo.photoviewerdesktop = CheckBox2.Checked
        installinfo.reminderdesktop = CheckBox3.Checked
        installinfo.timetabledesktop = CheckBox4.Checked
        installinfo.worddesktop = CheckBox5.Checked
        installinfo.calendardesktop = CheckBox6.Checked
        installinfo.wordassoc = CheckBox7.Checked
        installinfo.photoviewerassoc = CheckBox8.Checked
        installinfo.calendarstartup = CheckBox9.Checked
        installinfo.bookmarkstartup = CheckBox10.Checked
        installinfo.timetablestartup = CheckBox11.Checked
        installinfo.reminderstartup = CheckBox12.Checked
        Form3.Show()
        Me.Hide()
    End Sub
End Class
