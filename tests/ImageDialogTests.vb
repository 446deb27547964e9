Imports NUnit.Framework
Imports Write = Selteto_Write
Imports PhotoViewer = Selteto_Photo_Viewer

''' <summary>
''' The image dialogs of Selteto Write (Dialog12) and Selteto Photo Viewer (Dialog1), downloading
''' from a web server on this machine.
''' </summary>
Public Class ImageDialogTests
    Inherits UITest

    Private Site As String

    <SetUp>
    Public Sub MakeSite()
        ' Serves an 800x600 image both as PNG and as JPEG, plus page.png, which holds HTML under
        ' an image name so that decoding fails.
        Site = Home & "/site"
        IO.Directory.CreateDirectory(Site)
        Using picture As New Bitmap(800, 600)
            picture.Save(Site & "/picture.png", Imaging.ImageFormat.Png)
            picture.Save(Site & "/photo.jpg", Imaging.ImageFormat.Jpeg)
        End Using
        IO.File.WriteAllText(Site & "/page.png", "<html>not an image</html>")
    End Sub

    <Test>
    Public Sub Write_downloads_an_image_and_ADD_hands_it_to_Dialog5()
        Using web As New WebServer(Site)
            Dim d = Write.My.MyProject.Forms.Dialog12
            d.Show()
            ' The query string follows the extension, yet the download still leaves exactly one
            ' .png in the data folder.
            d.TextBox1.Text = web.Address & "picture.png?v=2"
            d.Button1.PerformClick()
            ' downloading shows at once, before the transfer ends. WaitFor then pumps messages
            ' until downloaded appears and Label2, the progress text, hides.
            Assert.That(d.downloading.Visible)
            Assert.That(WaitFor(Function() d.downloaded.Visible AndAlso Not d.Label2.Visible))
            Assert.That(IO.Directory.GetFiles(Data, "*.png").Length, [Is].EqualTo(1))
            Assert.That(d.Label2.Text, Does.EndWith("100% completed"))
            Assert.That(d.downloaded.Visible)
            Dim picture = d.PictureBox1.Image
            Assert.That(picture.Size, [Is].EqualTo(New Size(800, 600)))
            ' Button2 opens Dialog5 with the very same Image object, not a copy, and disposes this
            ' dialog.
            d.Button2.PerformClick()
            Assert.That(Write.My.MyProject.Forms.Dialog5.Visible)
            Assert.That(Write.My.MyProject.Forms.Dialog5.PictureBox1.Image, [Is].SameAs(picture))
            Assert.That(d.IsDisposed)
        End Using
    End Sub

    <Test>
    Public Sub Write_shows_the_error_for_an_address_that_is_not_an_image_and_Try_again_asks_anew()
        Using web As New WebServer(Site)
            Dim d = Write.My.MyProject.Forms.Dialog12
            d.Show()
            ' The server sends page.png, but its bytes are HTML, so loading fails and err shows
            ' Label5's message.
            d.TextBox1.Text = web.Address & "page.png"
            d.Button1.PerformClick()
            Assert.That(WaitFor(Function() d.err.Visible))
            Assert.That(d.Label5.Text, Does.StartWith("Something went wrong"))
            ' Button3 returns to the puturl panel and hides both err and downloading.
            d.Button3.PerformClick()
            Assert.That({d.puturl.Visible, d.err.Visible, d.downloading.Visible}, [Is].EqualTo({True, False, False}))
        End Using
    End Sub

    <Test>
    Public Sub Photo_Viewer_saves_the_downloaded_bytes_where_the_user_chooses()
        Using web As New WebServer(Site)
            Dim d = PhotoViewer.My.MyProject.Forms.Dialog1
            d.Show()
            d.TextBox1.Text = web.Address & "photo.jpg?v=2"
            d.Button1.PerformClick()
            Assert.That(WaitFor(Function() d.downloaded.Visible AndAlso Not d.Label2.Visible))
            Assert.That(WaitFor(Function() IO.File.Exists(Data & "/IMAGEINFO.txt")))
            ' IMAGEINFO.txt records where the file was saved: downloadimagefile.jpg in the data
            ' folder, keeping the .jpg extension and dropping the query.
            Assert.That(IO.File.ReadAllText(Data & "/IMAGEINFO.txt"), [Is].EqualTo(Data & "/downloadimagefile.jpg"))
            ' Answer types kept.jpg into the save dialog that Button2 opens. The saved file must
            ' be byte for byte the served photo.
            Answer(Home & "/kept.jpg")
            d.Button2.PerformClick()
            Assert.That(IO.File.ReadAllBytes(Home & "/kept.jpg"), [Is].EqualTo(IO.File.ReadAllBytes(Site & "/photo.jpg")))
            Assert.That(d.IsDisposed)
        End Using
    End Sub

    <Test>
    Public Sub Photo_Viewer_shows_the_error_when_no_server_answers()
        Dim d = PhotoViewer.My.MyProject.Forms.Dialog1
        d.Show()
        ' A listener is opened only to take a free port and is stopped again, so the address
        ' points at a port where nothing answers.
        Dim closed As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        closed.Start()
        d.TextBox1.Text = "http://127.0.0.1:" & CType(closed.LocalEndpoint, Net.IPEndPoint).Port & "/photo.jpg"
        closed.Stop()
        d.Button1.PerformClick()
        Assert.That(WaitFor(Function() d.err.Visible))
        d.Button3.PerformClick()
        Assert.That({d.puturl.Visible, d.err.Visible}, [Is].EqualTo({True, False}))
    End Sub

    <Test>
    Public Sub The_help_link_opens_Dialog3_in_both()
        ' ClickLink raises OnLinkClicked for the first link. Each program opens its own Dialog3.
        ClickLink(Write.My.MyProject.Forms.Dialog12.LinkLabel1)
        Assert.That(Write.My.MyProject.Forms.Dialog3.Visible)
        ClickLink(PhotoViewer.My.MyProject.Forms.Dialog1.LinkLabel1)
        Assert.That(PhotoViewer.My.MyProject.Forms.Dialog3.Visible)
    End Sub
End Class
