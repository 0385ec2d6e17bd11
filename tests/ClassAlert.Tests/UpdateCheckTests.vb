Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Runs UpdateCheck against a local fake server, so the newer-version, same-version and
''' failed-check outcomes can each be forced.
''' </summary>
Public Class UpdateCheckTests

    ' Points the program's web requests at a proxy on 127.0.0.1 that answers every request with
    ' Version, or, with Nothing, at a port where nothing listens.
    Private Sub ServeVersion(ByVal Version As String)
        ' Port 0 lets the system choose a free port, which is then read back from LocalEndpoint.
        Dim Listener As New TcpListener(IPAddress.Loopback, 0)
        Listener.Start()
        ' The program's web request goes through this default proxy, so it reaches the local
        ' listener whatever address it names.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & CType(Listener.LocalEndpoint, IPEndPoint).Port)
        If Version Is Nothing Then
            ' With the listener stopped, nothing answers on that port, so the request fails.
            Listener.Stop()
            Return
        End If
        Threading.Tasks.Task.Run(
            Sub()
                Using Client As TcpClient = Listener.AcceptTcpClient(), Stream As IO.Stream = Client.GetStream()
                    Dim Reader As New IO.StreamReader(Stream)
                    ' The request line and headers are read up to the blank line that ends them,
                    ' then ignored.
                    Do While Reader.ReadLine() <> ""
                    Loop
                    ' Content-Length is Version.Length, which equals the byte count because the
                    ' reply is ASCII.
                    Dim Reply() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Length: " & Version.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & Version)
                    Stream.Write(Reply, 0, Reply.Length)
                End Using
                ' Only one request is served before the listener stops.
                Listener.Stop()
            End Sub)
    End Sub

    Private Function CheckForUpdates() As UpdateCheck
        Dim Window As New UpdateCheck
        Window.Show()
        ' OKButton becoming enabled is taken as the sign that the check has finished, with Pump
        ' giving up after ten seconds.
        Pump(Function() Window.OKButton.Enabled)
        Return Window
    End Function

    <Fact>
    Public Sub ShowsANewerVersionWithItsLinks()
        StartFresh()
        ServeVersion("1.1.0")
        Using Window As UpdateCheck = CheckForUpdates()
            Assert.StartsWith("An update is available", Window.UpdateInformation.Text)
            ' The installed version is the program's own, 1.0.0, so 1.1.0 is newer and 1.0.0 is
            ' not.
            Assert.Equal("Installed Version:  1.0.0", Window.InstalledVersionLabel.Text)
            Assert.Equal("Latest Version:  1.1.0", Window.LatestVersionLabel.Text)
            Assert.Equal(Drawing.Color.DarkRed, Window.LatestVersionLabel.ForeColor)
            Assert.True(Window.UpdateDetailsLink.Visible And Window.DownloadLink.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SaysThereAreNoUpdatesForTheInstalledVersion()
        StartFresh()
        ServeVersion("1.0.0")
        Using Window As UpdateCheck = CheckForUpdates()
            Assert.StartsWith("There are no updates available", Window.UpdateInformation.Text)
            Assert.False(Window.DownloadLink.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SaysTheCheckFailedWithoutAServerAndLetsOKClose()
        StartFresh()
        ServeVersion(Nothing)
        Dim Message As String = Nothing
        ' The failure message box is any visible form other than UpdateCheck. It is closed from
        ' inside its modal loop, so the check can finish.
        WhenShown(Function(Open) Not TypeOf Open Is UpdateCheck,
                  Sub(Box)
                      Message = Box.Text
                      Box.Close()
                  End Sub)
        Using Window As UpdateCheck = CheckForUpdates()
            Assert.Equal("Class Alert", Message)
            Assert.Equal("Class Alert failed to check for an update.", Window.UpdateInformation.Text)
            Assert.True(Window.OKButton.Enabled)
            Window.OKButton.PerformClick()
            Assert.False(Window.Visible)
        End Using
    End Sub

End Class
