' Lets the user download an image from a typed URL, preview it, and save a copy of it.
' Button1_Click starts an async download into a fixed file in the user's application-data folder,
' named from the URL's extension. DownloadFileCallback1 shows the file, then starts Timer1, and
' Timer1_Tick reloads the picture as an in-memory copy and records the path in IMAGEINFO.txt.
' Button2_Click copies that same file to a place the user picks. All four steps rebuild the path
' from imgtype, so imgtype must stay unchanged from download to save.
Imports System.Net
Public Class Dialog1
    ''' <summary>
    ''' The same WebClient serves every download in the dialog, so handlers added earlier stay
    ''' attached until Button1_Click removes them.
    ''' </summary>
    Dim cilent As New WebClient()
    Dim imgtype As String
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        ' Swaps the URL-entry panel for the progress panel, which the Catch leaves in place while
        ' showing err.
        puturl.Visible = False
        downloading.Visible = True
        Try
            Button1.Enabled = False
            ' The handlers of an earlier download in this dialog are taken off, so each runs once.
            RemoveHandler cilent.DownloadFileCompleted, AddressOf DownloadFileCallback1
            RemoveHandler cilent.DownloadProgressChanged, AddressOf dfpc1
            ' Uri throws on text that is not an absolute URL, so the Catch below handles it and
            ' re-enables Button1.
            imgtype = IO.Path.GetExtension(New Uri(TextBox1.Text).AbsolutePath)
            ' Both branches attach the same handlers and start the same download; the only
            ' difference is that a file from an earlier download is deleted first.
            If IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "/downloadimagefile" & imgtype) Then
                AddHandler cilent.DownloadFileCompleted, AddressOf DownloadFileCallback1
                AddHandler cilent.DownloadProgressChanged, AddressOf dfpc1
                IO.File.Delete(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "/downloadimagefile" & imgtype)
                ' DownloadFileAsync returns at once; progress arrives in dfpc1 and completion in
                ' DownloadFileCallback1.
                cilent.DownloadFileAsync(New Uri(TextBox1.Text), My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "/downloadimagefile" & imgtype)
            Else

                AddHandler cilent.DownloadFileCompleted, AddressOf DownloadFileCallback1
                AddHandler cilent.DownloadProgressChanged, AddressOf dfpc1
                cilent.DownloadFileAsync(New Uri(TextBox1.Text), My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "/downloadimagefile" & imgtype)
            End If
        Catch ex As Exception
            Button1.Enabled = True
            err.Visible = True
            Label5.Text = "Something went wrong when we tried to download your image. Please check it to be a valid image link, and that it isn't under lock (like an image from your e-mail). The error: " & ex.Message & ". Sorry..."
            Label2.Hide()
        End Try

    End Sub
    ''' <summary>
    ''' Any exception while loading or showing the file lands in the Catch, which re-enables Button1
    ''' and shows the err panel.
    ''' </summary>
    Private Sub DownloadFileCallback1(ByVal sender As Object, ByVal e As ComponentModel.AsyncCompletedEventArgs)
        Try
            PictureBox1.Image = Image.FromFile(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "/downloadimagefile" & imgtype)
            ' Zoom is used if either side is larger than the box, otherwise CenterImage: a
            ' 1200x500 image in a 600x600 box zooms because 1200 > 600, while a 300x200 image is
            ' centred.
            If (PictureBox1.Image.Size.Height > PictureBox1.Size.Height) Then
                PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
            Else
                If PictureBox1.Image.Size.Width > PictureBox1.Size.Width Then
                    PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
                Else
                    PictureBox1.SizeMode = PictureBoxSizeMode.CenterImage
                End If
            End If
            downloading.Visible = False
            Me.Size = New Size(700, 700)
            downloaded.Visible = True
            Button1.Enabled = True
            ' Timer1_Tick takes over from here and replaces the picture loaded straight from the
            ' file.
            Timer1.Start()
        Catch ex As Exception
            Button1.Enabled = True
            err.Visible = True
            Label5.Text = "Something went wrong when we tried to download your image. Please check it to be a valid image link, and that it isn't under lock (like an image from your e-mail). The error: " & ex.Message & " Sorry..."
            Label2.Hide()
        End Try
    End Sub
    Private Sub Dialog1_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Stopping first makes the tick run once for each started download.
        Timer1.Stop()
        Try
            Dim fs As New IO.FileStream(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "/downloadimagefile" & imgtype, IO.FileMode.Open, IO.FileAccess.Read)
            ' The copy needs the stream no longer once it is closed below, and the picture loaded
            ' from the file is disposed, so the file is not held open.
            Dim fromfile As Image = PictureBox1.Image
            ' New Bitmap copies the pixels, so the shown image no longer depends on fs once it is
            ' closed.
            PictureBox1.Image = New Bitmap(Image.FromStream(fs))
            fromfile.Dispose()
            If (PictureBox1.Image.Size.Height > PictureBox1.Size.Height) Then
                PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
            Else
                If PictureBox1.Image.Size.Width > PictureBox1.Size.Width Then
                    PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
                Else
                    PictureBox1.SizeMode = PictureBoxSizeMode.CenterImage
                End If
            End If
            fs.Close()
            ' IMAGEINFO.txt receives the full path of the downloaded file, built the same way as
            ' everywhere else.
            IO.File.WriteAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\IMAGEINFO.txt", My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "/downloadimagefile" & imgtype)
            ' Saving is offered only after this reload step has succeeded.
            Button2.Enabled = True
            Label2.Visible = False
        Catch ex As Exception
            err.Visible = True
            Label5.Text = "Something went wrong when we tried to download your image. Please check it to be a valid image link, and that it isn't under lock (like an image from your e-mail). The error: " & ex.Message & ". Sorry..."
        End Try
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' With imgtype ".png" the suggested name is "Untitled.png".
        SaveFileDialog1.FileName = "Untitled" & imgtype
        SaveFileDialog1.Filter = "Joint Photographic Experts Group (*.jpg, *.jpeg, *.jpe)|*.jpg; *.jpeg; *.jpe|Windows Bitmap (*.bmp)|*.bmp|Graphics Interchange Format (*.gif)|*.gif|Tagged Image File Format (*.tiff, *.tif)|*.tiff; *.tif|Portable Network Graphics (*.png)|*.png|WebP (*.webp)|*.webp|Scalable Vector Graphics (*.svg)|*.svg|All supported formats (*.jpg, *.jpeg, *.jpe, *.bmp, *.gif, *.tiff, *.tif, *.png, *.webp, *.svg)|*.jpg; *.jpeg; *.jpe; *.bmp; *.gif; *.tiff; *.tif; *.png; *.webp; *.svg"
        ' FilterIndex counts from 1, so 8 selects the last pair, "All supported formats".
        SaveFileDialog1.FilterIndex = 8
        SaveFileDialog1.RestoreDirectory = True

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim myStream As System.IO.Stream
            ' OpenFile creates or empties the chosen file and it is closed at once; File.Copy with
            ' overwrite True then fills it with the downloaded bytes unchanged, whatever extension
            ' was chosen.
            myStream = SaveFileDialog1.OpenFile()
            If (myStream IsNot Nothing) Then
                myStream.Close()
                System.IO.File.Copy(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "/downloadimagefile" & imgtype, SaveFileDialog1.FileName, True)
                Me.Close()
            End If
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text IsNot "" Then
            Button1.Enabled = True
        Else
            Button1.Enabled = False
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Show opens the other dialog without blocking this one.
        Dialog3.Show()
    End Sub
    Private Sub dfpc1(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)
        ' ProgressPercentage is bytes received over total expected, so 512 of 2048 bytes shows
        ' "25% completed".
        Label2.Text = "Downloading image... " & e.ProgressPercentage.ToString & "% completed"
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Clearing the text raises TextChanged, which disables Button1, and the next line enables it
    ''' again, so Button1 ends up enabled.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        downloading.Visible = False
        puturl.Visible = True
        TextBox1.Text = ""
        Button1.Enabled = True
        err.Visible = False
    End Sub
End Class
