Imports NUnit.Framework
Imports CyriToApp = CyriTo

''' <summary>
''' The updater against a web server on this machine that holds version.txt, changelog.txt,
''' downloadlink.txt and the update.
''' </summary>
Public Class CyriToTests
    Inherits UITest

    ''' <summary>
    ''' The folder WebServer serves, made again for each test under the freshly emptied HOME.
    ''' </summary>
    Private Site As String

    <SetUp>
    Public Sub MakeSite()
        Site = Home & "/updates"
        IO.Directory.CreateDirectory(Site)
        IO.File.WriteAllText(Site & "/changelog.txt", "Faster start.")
        ' UpdateProbe.exe from beside the test assembly is served as update.exe. When it runs, it
        ' writes update-args.txt in HOME.
        IO.File.Copy(IO.Path.GetDirectoryName(GetType(CyriToTests).Assembly.Location) & "/UpdateProbe.exe", Site & "/update.exe")
    End Sub

    ''' <summary>
    ''' Writes the version.txt and downloadlink.txt the updater fetches and points the UpdateServer
    ''' setting at this server. It then shows a new Form1, which checks on its own. Passing
    ''' missing.exe as update links to a file the server lacks.
    ''' </summary>
    Private Function Check(web As WebServer, version As String, Optional update As String = "update.exe") As CyriToApp.Form1
        IO.File.WriteAllText(Site & "/version.txt", version)
        IO.File.WriteAllText(Site & "/downloadlink.txt", web.Address & update)
        CyriToApp.My.MySettings.Default("UpdateServer") = web.Address
        Dim updater As New CyriToApp.Form1
        updater.Show()
        Return updater
    End Function

    <Test>
    Public Sub A_new_version_shows_the_window_with_its_name_and_changes()
        Using web As New WebServer(Site)
            ' The quotes belong to the version text, and Label2 shows the whole of it after New
            ' Version:.
            Dim updater = Check(web, "5.3.0.0 ""Galil""")
            ' Opacity reaching 1 is how the window appears once a newer version is found.
            Assert.That(WaitFor(Function() updater.Opacity = 1))
            Assert.That(updater.Label2.Text, [Is].EqualTo("New Version: 5.3.0.0 ""Galil"""))
            Assert.That(updater.RichTextBox1.Text, [Is].EqualTo("Faster start."))
        End Using
    End Sub

    <Test>
    Public Sub The_running_version_or_no_version_closes_unseen()
        Using web As New WebServer(Site)
            For Each version In {"5.2.1.0 ""Kinneret""", ""}
                Dim updater = Check(web, version)
                Assert.That(WaitFor(Function() updater.IsDisposed), version)
                Assert.That(updater.Opacity, [Is].EqualTo(0))
            Next
        End Using
    End Sub

    <Test>
    Public Sub Download_Update_saves_and_starts_the_update_and_closes()
        ' The updater saves the download as UPDATE.EXE in ApplicationData/Selteto Software, so
        ' that folder is made first.
        Using web As New WebServer(Site)
            ' The running program has this folder from its company name; the test runner has another.
            IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/Selteto Software")
            ' An update that fails to download is not started.
            Dim failing = Check(web, "5.3.0.0 ""Galil""", "missing.exe")
            Assert.That(WaitFor(Function() failing.Opacity = 1))
            failing.Button1.PerformClick()
            Assert.That(WaitFor(Function() failing.IsDisposed))
            ' The server answers missing.exe with an error, the form closes, and no
            ' update-args.txt shows that nothing was started.
            Assert.That(IO.File.Exists(Home & "/update-args.txt"), [Is].False)
            Dim updater = Check(web, "5.3.0.0 ""Galil""")
            Assert.That(WaitFor(Function() updater.Opacity = 1))
            updater.Button1.PerformClick()
            ' Allows 20 seconds, twice the default wait, for the download and the start of the
            ' update process.
            Assert.That(WaitFor(Function() IO.File.Exists(Home & "/update-args.txt"), 20))
            Assert.That(IO.File.ReadAllText(Home & "/update-args.txt"), [Is].EqualTo("update=true"))
            Assert.That(IO.File.ReadAllBytes(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/Selteto Software/UPDATE.EXE"), [Is].EqualTo(IO.File.ReadAllBytes(Site & "/update.exe")))
            Assert.That(updater.Button1.Text, [Is].EqualTo("Downloading Update: 100%"))
            Assert.That(updater.IsDisposed)
        End Using
    End Sub

    <Test>
    Public Sub After_disabling_checks_the_next_start_closes_without_asking_the_server()
        Using web As New WebServer(Site)
            Dim updater = Check(web, "5.3.0.0 ""Galil""")
            Assert.That(WaitFor(Function() updater.Opacity = 1))
            ' The link opens Dialog1, and its OK button writes STARTUP.TXT to the data folder.
            ClickLink(updater.LinkLabel1)
            CyriToApp.My.MyProject.Forms.Dialog1.OK_Button.PerformClick()
            ' WebServer logs each GET from the server's error stream, so this counts every request
            ' made so far.
            Dim asked = web.Requests.Count
            Dim nextstart = Check(web, "5.3.0.0 ""Galil""")
            Assert.That(WaitFor(Function() nextstart.IsDisposed))
            ' Gives any late request time to reach the log before the count is compared.
            Threading.Thread.Sleep(200)
            Assert.That(web.Requests.Count, [Is].EqualTo(asked))
        End Using
    End Sub
End Class
