Imports System.IO
Imports System.Net

Public Class Form1
    ''' <summary>
    ''' Holds the downloaded version text; it is set once the version file arrives and is read later
    ''' both to decide whether to offer an update and to label it.
    ''' </summary>
    Dim v As String
    Dim changes As String
    ''' <summary>
    ''' Unlike the clients made for each check step, this one is a field, and Button1 is disabled
    ''' after the first click, so its handlers are attached only once.
    ''' </summary>
    Private cilent2 As New WebClient()
    Dim path1 As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    Public Sub New()


        ' This call is required by the designer.
        InitializeComponent()
        ' ReadAllText throws when STARTUP.TXT cannot be read, so the Catch branch is the usual
        ' path into an update check; the text read is never used.
        Try
            ' Check file existance
            Dim sRead As String = System.IO.File.ReadAllText(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "/STARTUP.TXT")
            ' When the file exists, no check is made and Timer1 closes the form on its first tick.
            Timer1.Start()
        Catch ex As Exception
            Try
                ' The check runs in a chain: version.txt, then changelog.txt, then
                ' downloadlink.txt, each started from the previous completion handler, so every
                ' step can read the file written before it.
                Dim sFileURL As String =
        My.Settings.UpdateServer & "version.txt"
                Dim cilent As New WebClient()
                AddHandler cilent.DownloadFileCompleted, New System.ComponentModel.AsyncCompletedEventHandler(AddressOf _
    DownloadFileCallback)
                cilent.DownloadFileAsync(New Uri(sFileURL), Application.UserAppDataPath & "/updateversion")
            Catch ex2 As Exception
                ' If even the first request cannot start, the form closes.
                Me.Close()
            End Try
        End Try

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub DownloadFileCallback(ByVal sender As Object,
    ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' A failed download closes the updater, as an empty version does, and nothing left from an
        ' earlier check is read.
        If e.Error IsNot Nothing Then
            Me.Close()
            Return
        End If
        ' DownloadFileCompleted is raised after the file is written, so the whole version text is
        ' read here.
        v = File.ReadAllText(Application.UserAppDataPath & "\updateversion")

        Dim sFileURL As String =
    My.Settings.UpdateServer & "changelog.txt"
        Dim client As New WebClient()
        AddHandler client.DownloadFileCompleted, New System.ComponentModel.AsyncCompletedEventHandler(AddressOf _
DownloadFileCallback1)
        client.DownloadFileAsync(New Uri(sFileURL), Application.UserAppDataPath & "/changelog")
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dialog1.Show()
    End Sub
    Private Sub DownloadFileCallback1(ByVal sender As Object,
                                      ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' An empty version file ends the check here, before the version is compared.
        If v = "" Or e.Error IsNot Nothing Then
            Me.Close()
            Return
        End If
        ' Version text containing this exact string counts as current, so the form closes and the
        ' download-link file is never fetched.
        If v.Contains("5.2.1.0 ""Kinneret""") Then
            Me.Close()
        Else

            Dim sFileURL As String =
    My.Settings.UpdateServer & "downloadlink.txt"
            Dim client As New WebClient()
            AddHandler client.DownloadFileCompleted, New System.ComponentModel.AsyncCompletedEventHandler(AddressOf _
DownloadFileCallback2)
            client.DownloadFileAsync(New Uri(sFileURL), Application.UserAppDataPath & "/downloadlink")
        End If
    End Sub
    Private Sub DownloadFileCallback2(ByVal sender As Object,
                                  ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Error IsNot Nothing Then
            Me.Close()
            Return
        End If
        ' The form is first shown to the user only here, after all three files have arrived.
        Me.Opacity = 100

        Me.ShowInTaskbar = True
        Label2.Text = "New Version: " & v
        Me.changes = File.ReadAllText(Application.UserAppDataPath & "\changelog")


        RichTextBox1.Text = changes
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The URL comes from the file saved by the third step, which exists because the button is
        ' only reachable once the form is shown.
        Dim updatelink As String = File.ReadAllText(Application.UserAppDataPath & "\downloadlink")

        AddHandler cilent2.DownloadFileCompleted, New System.ComponentModel.AsyncCompletedEventHandler(AddressOf _
        DownloadFileCallback3)
        AddHandler cilent2.DownloadProgressChanged, New System.Net.DownloadProgressChangedEventHandler(AddressOf DownloadFileCallback4)
        Button1.Enabled = False
        cilent2.DownloadFileAsync(New Uri(updatelink), path1 + "\Selteto Software\UPDATE.EXE")
    End Sub
    Private Sub DownloadFileCallback3(ByVal sender As Object,
                                  ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' A failed or partial download is not started.
        If e.Error IsNot Nothing Then
            Me.Close()
            Return
        End If
        ' The saved installer is started with the argument update=true, and the form closes
        ' straight after.
        Process.Start((path1 + "\Selteto Software\UPDATE.EXE"), "update=true")
        Me.Close()
    End Sub
    Private Sub DownloadFileCallback4(ByVal sender As Object,
                                    ByVal e As System.Net.DownloadProgressChangedEventArgs)
        ' For example, a progress of 42 shows "Downloading Update: 42%".
        Button1.Text = "Downloading Update: " & e.ProgressPercentage.ToString() + "%"

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Close()
    End Sub
End Class
