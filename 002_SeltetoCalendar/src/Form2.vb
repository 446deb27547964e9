''' <summary>
''' Event editor. Form1 fills path1, day, month and year, and on edit also path and the notes.
''' </summary>
Public Class Form2
    Private Sub SAVE_Click(sender As System.Object, e As System.EventArgs) Handles SAVE.Click
        ' A new event is saved under the day's name, padded as Form1 reads it: dd.mm.yyyy.
        If path.Text = "" Then
            path.Text = path1.Text + day.Text.PadLeft(2, "0"c) + "." + month.Text.PadLeft(2, "0"c) + "." + year.Text
        End If
        IO.File.WriteAllText(path.Text + ".rtf", RichTextBox1.Rtf)
        Form1.new1()
        Me.Close()
    End Sub
End Class
