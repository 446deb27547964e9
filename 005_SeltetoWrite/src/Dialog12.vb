' Lets the user paste an image URL, downloads that image asynchronously into the user's
' application data folder under a random eight-letter name plus the URL's extension, and shows it
' in a picture box. Button1 starts the download through one shared WebClient, whose progress
' handler updates the label and bar and whose completion handler loads the file, picks a size mode
' and starts Timer1. The timer tick reloads the image into a standalone bitmap, releases the file
' and writes the file's path to IMAGEINFO.txt before enabling Button2, which hands the picture to
' Dialog5. Failures in the download, load and reload steps show the err panel with the exception
' message.
Imports System.ComponentModel
Imports System.Net
Imports System.Drawing
Imports System.IO
Imports System.Threading
Imports System.Text

Public Class Dialog12


    ''' <summary>
    ''' The one client serves every download started from this dialog, which is why Button1_Click
    ''' removes its handlers before adding them again.
    ''' </summary>
    Dim cilent As New WebClient
    Dim imgtype As String
    ''' <summary>
    ''' Set once when the dialog is created, so every download from this dialog instance reuses the
    ''' same base name and only the extension can change between URLs.
    ''' </summary>
    Dim mystr As String = RandomString()
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        puturl.Visible = False
        downloading.Visible = True
        Try
            Button1.Enabled = False
            ' The handlers of an earlier download in this dialog are taken off, so each runs once.
            RemoveHandler cilent.DownloadFileCompleted, AddressOf DownloadFileCallback1
            RemoveHandler cilent.DownloadProgressChanged, AddressOf dfpc1
            ' The extension is taken from the URL path without its query, so a path ending in
            ' "/a/pic.png" gives ".png" and a path with no extension gives "". New Uri throws on
            ' text that is not an absolute URI, which lands in the Catch below.
            imgtype = IO.Path.GetExtension(New Uri(TextBox1.Text).AbsolutePath)
            ' A file left by an earlier download with the same name and extension is deleted
            ' before the new download starts.
            If File.Exists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "/" + mystr + imgtype) = True Then

                AddHandler cilent.DownloadFileCompleted, AddressOf DownloadFileCallback1
                AddHandler cilent.DownloadProgressChanged, AddressOf dfpc1
                File.Delete(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "/" + mystr + imgtype)
                cilent.DownloadFileAsync(New System.Uri(TextBox1.Text), My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "/" + mystr + imgtype)
            Else
                AddHandler cilent.DownloadFileCompleted, AddressOf DownloadFileCallback1
                AddHandler cilent.DownloadProgressChanged, AddressOf dfpc1
                cilent.DownloadFileAsync(New System.Uri(TextBox1.Text), My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "/" + mystr + imgtype)
            End If
        Catch ex As Exception
            Button1.Enabled = True
            err.Visible = True
            Label5.Text = "Something went wrong when we tried to download your image. Please check it to be a valid image link, and that it isn't under lock (like an image from your e-mail). The error: " + ex.Message + ". Sorry..."
            Label2.Hide()
        End Try

    End Sub

    ''' <summary>
    ''' Raised when the download ends, whether or not it succeeded. A failed download reaches the
    ''' Catch through the exception Image.FromFile throws on the missing or unreadable file.
    ''' </summary>
    Private Sub DownloadFileCallback1(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        Try
            PictureBox1.Image = System.Drawing.Image.FromFile(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "/" + mystr + imgtype)
            ' Zoom is used when the image is taller or wider than the box. For example, an 800x600
            ' image in a 500x400 box is zoomed, while a 300x200 image is centered at full size.
            If PictureBox1.Image.Size.Height > PictureBox1.Size.Height Then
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
            ' Image.FromFile keeps the file locked while that image lives, so the tick replaces it
            ' with an image that does not hold the file.
            Timer1.Start()
        Catch ex As Exception
            Button1.Enabled = True
            err.Visible = True
            Label5.Text = "Something went wrong when we tried to download your image. Please check it to be a valid image link, and that it isn't under lock (like an image from your e-mail). The error: " + ex.Message + " Sorry..."
            Label2.Hide()
        End Try
    End Sub

    Private Sub Dialog1_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Try
            Dim fs As New System.IO.FileStream(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "/" + mystr + imgtype, FileMode.Open, FileAccess.Read)
            ' The copy needs the stream no longer once it is closed below, and the picture loaded
            ' from the file is disposed, so the file is not held open.
            Dim fromfile As Image = PictureBox1.Image
            PictureBox1.Image = New Bitmap(Image.FromStream(fs))
            fromfile.Dispose()
            If PictureBox1.Image.Size.Height > PictureBox1.Size.Height Then
                PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
            Else

                If PictureBox1.Image.Size.Width > PictureBox1.Size.Width Then
                    PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
                Else
                    PictureBox1.SizeMode = PictureBoxSizeMode.CenterImage
                End If
            End If
            fs.Close()
            ' The file's full path becomes the whole content of IMAGEINFO.txt, replacing anything
            ' written there before. Button2 is enabled only after this write succeeds.
            File.WriteAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "\IMAGEINFO.txt", My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData + "/" + mystr + imgtype)
            Button2.Enabled = True
            Label2.Visible = False
        Catch ex As Exception
            err.Visible = True
            Label5.Text = "Something went wrong when we tried to download your image. Please check it to be a valid image link, and that it isn't under lock. The error: " + ex.Message + ". Sorry..."
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dialog5.Show()
        Dialog5.Focus()
        ' Dialog5 gets a reference to the same Image object, not a copy.
        Dialog5.PictureBox1.Image = PictureBox1.Image
        Me.Close()

    End Sub

    ''' <summary>
    ''' Each of the eight letters is drawn on its own from A to Z, giving 26^8 possible names. The
    ''' Random is seeded from the clock.
    ''' </summary>
    Function RandomString()

        Dim chars As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        Dim rng As New Random()
        Dim builder As New StringBuilder
        ' Build up the builder from the character string. Append one at a time. 
        For i As Integer = 1 To 8
            Dim c As Integer = rng.Next(0, chars.Length)
            builder.Append(chars.Substring(c, 1))
        Next
        Return builder.ToString()
    End Function

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Only empty text disables the button. Whitespace-only text still enables it and then
        ' fails in New Uri, which shows the error panel.
        If TextBox1.Text <> "" Then
            Button1.Enabled = True
        Else
            Button1.Enabled = False
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dialog3.Show()
    End Sub

    Private Sub dfpc1(sender As System.Object, e As System.Net.DownloadProgressChangedEventArgs)
        Label2.Text = "Downloading image... " + e.ProgressPercentage.ToString() + "% completed"
        ' Setting Value throws if the percentage lies outside the bar's Minimum to Maximum range.
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Returns to URL entry with the error hidden. The picture box, the timer and the file already
    ''' on disk are left as they were.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        downloading.Visible = False
        puturl.Visible = True
        TextBox1.Text = ""
        Button1.Enabled = True
        err.Visible = False
    End Sub

  
End Class
