''' <summary>
''' FINISH, shown by Form3 when the installation is done. Form3 refuses a close by the user, so Finish
''' ends the program by closing the hidden main form.
''' </summary>
Public Class Form4
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form1.Close()
    End Sub
End Class
