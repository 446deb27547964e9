''' <summary>
''' WELCOME, the installer's first page. It stays the main form, hidden, until Form4's Finish
''' closes it and so ends the program.
''' </summary>
Public Class Form1
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form2.Show()
        Me.Hide()
    End Sub
End Class
