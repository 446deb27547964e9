''' <summary>
''' First stage of adding a bookmark: a web address or a file, handed to Form4.
''' </summary>
Public Class Form2
    Private Sub name1_Click(sender As Object, e As EventArgs) Handles name1.Click
        If name1.Text = "Click here to write the web address." Then
            name1.Text = ""
        End If
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        ' An empty path tells Form4 that this is a web bookmark for webpath.
        path = ""
        webpath = name1.Text
        Form4.Show()
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            path = OpenFileDialog1.FileName
            Form4.Show()
            Me.Close()
        End If
    End Sub
End Class
