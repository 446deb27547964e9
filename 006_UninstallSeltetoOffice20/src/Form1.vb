''' <summary>
''' First page of the uninstaller. Closing it ends the program, as Form2's Close button expects.
''' </summary>
Public Class Form1
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form2.Show()
        Me.Hide()
    End Sub
End Class
