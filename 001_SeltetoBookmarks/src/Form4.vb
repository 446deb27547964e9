Public Class Form4
    Private Sub name1_Click(sender As Object, e As EventArgs) Handles name1.Click
        If name1.Text = "Click here to write the bookmark title." Then
            name1.Text = ""
        End If
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        ' Empty or placeholder text saves nothing; the list is still refreshed and the form
        ' closed. A character that a file name cannot hold is saved as "_".
        If name1.Text = "" Or name1.Text = "Click here to write the bookmark title." Then

        Else
            IO.File.WriteAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "/" & String.Join("_", name1.Text.Split(IO.Path.GetInvalidFileNameChars())) & ".bookmark", path)
        End If
        Form1.New1()
        Me.Close()
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' An empty path means a new bookmark targeting webpath; otherwise the current file name is
        ' shown for renaming.
        If path = "" Then
            path = webpath
        Else
            name1.Text = IO.Path.GetFileNameWithoutExtension(path)
            Label2.Visible = True
        End If

        ' Add any initialization after the InitializeComponent() call.

    End Sub
End Class
