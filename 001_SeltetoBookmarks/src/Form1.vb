''' <summary>
''' Main window: every NAME.bookmark file in CurrentUserApplicationData, shown by NAME with the
''' picture of its target's kind.
''' </summary>
Public Class Form1
    Public Sub New()
        InitializeComponent()
        ImageList1.Images.Add("image", My.Resources.image)
        ImageList1.Images.Add("run", My.Resources.run)
        ImageList1.Images.Add("text", My.Resources.text)
        ImageList1.Images.Add("unknown", My.Resources.unknown)
        ImageList1.Images.Add("video", My.Resources.video)
        New1()
    End Sub

    ''' <summary>
    ''' Reloads the list. Form4 calls it after ADD.
    ''' </summary>
    Public Sub New1()
        ListView1.Items.Clear()
        For Each file As String In IO.Directory.GetFiles(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "*.bookmark")
            Dim target As String = IO.File.ReadAllText(file)
            Dim item As New ListViewItem(IO.Path.GetFileNameWithoutExtension(file), kind(target))
            item.Tag = target
            ListView1.Items.Add(item)
        Next
    End Sub

    ''' <summary>
    ''' The picture key for a target, by its extension. A web address without one is unknown.
    ''' </summary>
    Private Function kind(target As String) As String
        Select Case IO.Path.GetExtension(target).ToLower()
            Case ".jpg", ".jpeg", ".jpe", ".png", ".gif", ".bmp", ".tif", ".tiff"
                Return "image"
            Case ".exe", ".com", ".bat", ".cmd"
                Return "run"
            Case ".txt", ".rtf", ".doc", ".docx"
                Return "text"
            Case ".mp4", ".avi", ".wmv", ".mkv", ".mov"
                Return "video"
        End Select
        Return "unknown"
    End Function

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Form2.Show()
    End Sub

    Private Sub ListView1_ItemActivate(sender As Object, e As EventArgs) Handles ListView1.ItemActivate
        Process.Start(ListView1.SelectedItems(0).Tag)
    End Sub
End Class
