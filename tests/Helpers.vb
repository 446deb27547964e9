Imports NUnit.Framework

''' <summary>
''' What every test shares: a clean temporary HOME (where the programs write under Mono), a pump
''' for the message loop, answers to modal dialogs, and the raising of events a user would cause.
''' </summary>
Public MustInherit Class UITest
    Protected Home As String = Environment.GetEnvironmentVariable("HOME")

    ''' <summary>
    ''' The programs' own data folder; in a test run all parts share it.
    ''' </summary>
    Protected ReadOnly Property Data As String
        Get
            Return My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
        End Get
    End Property

    <SetUp>
    Public Sub EmptyHome()
        Assert.That(Home, Does.StartWith(IO.Path.GetTempPath()), "HOME must be a temporary folder (see README)")
        For Each d In IO.Directory.GetDirectories(Home)
            IO.Directory.Delete(d, True)
        Next
        For Each f In IO.Directory.GetFiles(Home)
            IO.File.Delete(f)
        Next
    End Sub

    <TearDown>
    Public Sub CloseForms()
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Pumps the message loop until cond holds or the time is up, and returns cond.
    ''' </summary>
    Protected Shared Function WaitFor(cond As Func(Of Boolean), Optional seconds As Double = 10) As Boolean
        Dim until = Date.Now.AddSeconds(seconds)
        While Not cond() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return cond()
    End Function

    ''' <summary>
    ''' When the next modal dialog opens: hands it to seen, types text into its focused box (a
    ''' file dialog's file name) and presses its default button (Yes, OK, Open, Save).
    ''' </summary>
    Protected Shared Sub Answer(Optional text As String = Nothing, Optional seen As Action(Of Form) = Nothing)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim dialog = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal)
                               If dialog Is Nothing Then Return
                               t.Stop()
                               If seen IsNot Nothing Then seen(dialog)
                               If text IsNot Nothing Then dialog.ActiveControl.Text = text
                               dialog.AcceptButton.PerformClick()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Raises a control's event through its protected On... method, as a click or key would.
    ''' </summary>
    Protected Shared Sub Raise(c As Control, method As String, e As EventArgs)
        c.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Protected Shared Sub ClickLink(link As LinkLabel)
        Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
    End Sub

    ''' <summary>
    ''' Writes an executable shell script that records its arguments in marker.
    ''' </summary>
    Protected Shared Sub WriteProbe(path As String, marker As String)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        IO.File.WriteAllText(path, "#!/bin/sh" & vbLf & "echo ""$@"" > """ & marker & """" & vbLf)
        Process.Start("chmod", "+x """ & path & """").WaitForExit()
    End Sub
End Class

''' <summary>
''' A web server on 127.0.0.1 over a folder (Python's http.server), with the paths it was asked for.
''' </summary>
Public Class WebServer
    Implements IDisposable
    Public ReadOnly Address As String
    Public ReadOnly Requests As New List(Of String)
    Private ReadOnly server As Process

    Public Sub New(folder As String)
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        server = Process.Start(New ProcessStartInfo("python3", "-u -m http.server " & port & " --bind 127.0.0.1 --directory """ & folder & """") With {.UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True})
        AddHandler server.ErrorDataReceived, Sub(s, e)
                                                 SyncLock Requests
                                                     If e.Data IsNot Nothing AndAlso e.Data.Contains("GET ") Then Requests.Add(e.Data.Split(""""c)(1))
                                                 End SyncLock
                                             End Sub
        server.BeginErrorReadLine()
        Address = "http://127.0.0.1:" & port & "/"
        Dim until = Date.Now.AddSeconds(10)
        Do
            Try
                Using c As New Net.Sockets.TcpClient("127.0.0.1", port)
                End Using
                Exit Do
            Catch ex As Net.Sockets.SocketException When Date.Now < until
                Threading.Thread.Sleep(50)
            End Try
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
        server.WaitForExit()
    End Sub
End Class
