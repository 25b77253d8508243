Imports System.Drawing
Imports System.Net.Sockets

''' <summary>The main window (Form1): its start, connections, browser helper, tray and links.</summary>
Public Class MainWindowTests

    Private Shared Function B64(value As String) As String
        Return Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(value))
    End Function

    Private Shared Function DateKey() As Integer
        Dim now = DateTime.UtcNow
        Return now.Year * now.Year + now.Month * now.Day + now.Day * now.Day
    End Function

    ''' <summary>Settings for a connection with no game-event listener.</summary>
    Private Shared Sub Prepare(con As String, Optional dispcon As String = "DOWN", Optional server As String = "203.0.113.1")
        Settings.gmedet = "GME"
        Settings.dvrset = "L"
        Settings.con = con
        Settings.dispcon = dispcon
        Settings.server = server
    End Sub

    <Fact>
    Public Sub StartStartsDnsEngineWithTheDateKeyAndWritesTheDefaults()
        Run(Sub()
                Settings.gmedet = ""
                Settings.display = "Dallas"
                Settings.con = ""
                Settings.dispcon = ""
                Dim main = LogIn("loggedin")
                Assert.True(WaitUntil(Function() HelperLog().Contains("dnsEngine") AndAlso HelperLog().Contains(" udp" & DateKey())))
                Assert.Equal("Dallas", main.ServerSelectLabel.Text)
                Assert.Equal("BrateRio", main.ConnectionLabel.Text)
                Settings.Reload()
                Assert.Equal("len", Settings.con)
                Assert.Equal("DOWN", Settings.dispcon)
            End Sub)
    End Sub

    <Fact>
    Public Sub StartRules()
        Run(Sub()
                Settings.gmedet = "GME"
                Settings.display = ""
                Settings.con = "tuy"
                Dim main = LogIn("loggedin")
                Assert.True(WaitUntil(Function() HelperLog().Contains(" leg" & DateKey())))
                Assert.Equal("BrateRio", main.ServerSelectLabel.Text)
                Assert.Equal("TongBu/FDCN", main.ConnectionLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub DvrTickSendsElUnlessSwitchedOffAndShowsConnect()
        Run(Sub()
                Settings.dvrset = ""
                Dim main = LogIn("loggedin")
                Assert.True(WaitUntil(Function() main.ConnectButton.Visible))
                Assert.True(WaitUntil(Function() HelperLog().Contains("CHMODcsr") AndAlso HelperLog().Contains(" El")))

                Forms.Form1 = Nothing
                File.Delete(Path.Combine(App, "helpers.log"))
                Settings.dvrset = "L"
                main = Forms.Form1
                main.Show()
                Assert.True(WaitUntil(Function() main.ConnectButton.Visible))
                Pump(300)
                Assert.DoesNotContain(" El", HelperLog())
            End Sub)
    End Sub

    <Fact>
    Public Sub ConnectStopsDnsEngineAndSendsTheTrialFieldsToChmodcsr()
        Run(Sub()
                Prepare("len")
                Dim main = LogIn(s.expiredreply)
                Assert.True(WaitUntil(Function() Process.GetProcessesByName("dnsEngine").Length > 0))
                Fire(main.ConnectButton, "OnClick")
                Assert.True(WaitUntil(Function() main.TunnelLabel.Text = ResourceLookup.bs(854469767)))
                Assert.Empty(Process.GetProcessesByName("dnsEngine"))
                Assert.Contains("bs:854469663" & B64("203.0.113.1") & "bs:854467477" & B64("bs:854467490") & "bs:854467415" & B64("bs:854467423"), HelperLog())
                Assert.True(WaitUntil(Function() HelperLog().Contains("bs:854469873")))
                Assert.Equal(Color.LawnGreen, main.TunnelLabel.ForeColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub ConnectionRoutes()
        Run(Sub()
                ' No server: a message, and no connection.
                Prepare("len", server:="")
                Dim main = LogIn("loggedin")
                Fire(main.ConnectButton, "OnClick")
                Assert.True(WaitUntil(Function() Messages.Contains(ResourceLookup.bs(854468310))))
                Assert.DoesNotContain("bs:854469663", HelperLog())

                ' A member on "tuy" with "DOWN": the hidden tunnel helper gets the name, server and key.
                Settings.con = "tuy"
                Settings.server = "203.0.113.5"
                Fire(main.ConnectButton, "OnClick")
                Assert.True(WaitUntil(Function() HelperLog().Contains("bs:854469815alicebs:854469732203.0.113.5bs:854469740KEY7bs:854469744")))
                Assert.Contains("appbs:854469637", HelperLog())
                Assert.True(WaitUntil(Function() HelperLog().Contains("bs:854469873")))

                ' Any other dispcon: the console tunnel helper.
                Settings.dispcon = "UP"
                Fire(main.ConnectButton, "OnClick")
                Assert.True(WaitUntil(Function() HelperLog().Contains("appbs:854467557 bs:854467535alice")))
                Assert.Equal(ResourceLookup.bs(854467581), main.TunnelLabel.Text)

                ' An evaluation on "len" passes the server only.
                main.MemberTextLabel.Text = ""
                main.EvaluationLabel.Text = ResourceLookup.bs(854468784)
                Settings.con = "len"
                Fire(main.ConnectButton, "OnClick")
                Assert.True(WaitUntil(Function() HelperLog().Contains(B64("203.0.113.5") & "bs:854467477" & B64("bs:854467173"))))
            End Sub)
    End Sub

    <Fact>
    Public Sub GameEventDatagramWithTheMarkerSetsTheStatus()
        Run(Sub()
                Prepare("len")
                Settings.gmedet = ""
                ' A port that is taken: the listener says so and the program goes on.
                Dim main As Form1
                Using taken As New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
                    ' Mono makes its sockets share a port; one that does not share it takes it.
                    taken.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, False)
                    taken.Bind(New Net.IPEndPoint(Net.IPAddress.Any, 12966))
                    main = LogIn("loggedin")
                    Fire(main.ConnectButton, "OnClick")
                    Assert.True(WaitUntil(Function() Messages.Contains(ResourceLookup.bs(854469986))))
                End Using
                Forms.Form1 = Nothing
                main = LogIn("loggedin")
                Fire(main.ConnectButton, "OnClick")
                Assert.True(WaitUntil(Function() main.UdpLoopLabel.Text = ResourceLookup.bs(854469857)))
                Pump(300)
                Using client As New UdpClient
                    Dim plain = System.Text.Encoding.ASCII.GetBytes("no event")
                    client.Send(plain, plain.Length, "127.0.0.1", 12966)
                    Pump(300)
                    Assert.Equal("", main.GameDetectLabel.Text)
                    Dim datagram = System.Text.Encoding.ASCII.GetBytes("event " & ResourceLookup.bs(854469955) & " end")
                    client.Send(datagram, datagram.Length, "127.0.0.1", 12966)
                    Assert.True(WaitUntil(Function() main.GameDetectLabel.Text = ResourceLookup.bs(854469974)))
                    ' Closing stops the loop at the next datagram.
                    main.Close()
                    client.Send(plain, plain.Length, "127.0.0.1", 12966)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub HelperThatEndsByItselfTurnsTheStatusRed()
        Run(Sub()
                Prepare("tuy")
                Dim main = LogIn("loggedin")
                Fire(main.ConnectButton, "OnClick")
                Assert.True(WaitUntil(Function() Process.GetProcessesByName("appbs:854469637").Length > 0))
                Process.GetProcessesByName("appbs:854469637")(0).Kill()
                Assert.True(WaitUntil(Function() main.TunnelLabel.Text = ResourceLookup.bs(854467128)))
                Assert.Equal(Color.Red, main.TunnelLabel.ForeColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub BrowserConnectStartsTheBrowserHelperThenSendsItsCommands()
        Run(Sub()
                Prepare("len")
                Settings.dir = "C:\Games\" & ResourceLookup.bs(854466952)
                Dim main = LogIn("loggedin")
                Fire(main.BrowserButton, "OnClick")
                Assert.True(WaitUntil(Function() HelperLog().Contains("appbs:854466734 bs:854466802alicebs:854466696KEY7bs:854469744")))
                Assert.False(main.BrowserButton.Visible)
                Assert.True(WaitUntil(Function() HelperLog().Contains("bs:854469663" & B64("bs:854469666") & "bs:854468409")))
                Assert.True(WaitUntil(Function() HelperLog().Contains("bs:854468404" & B64(Settings.dir))))
                Assert.True(main.BrowserButton.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub BrowserConnectRules()
        Run(Sub()
                Prepare("len")
                Settings.dir = "C:\Games\" & ResourceLookup.bs(854466952)
                Dim main = LogIn(s.expiredreply)
                Fire(main.BrowserButton, "OnClick")
                Assert.Equal({ResourceLookup.bs(854466913)}, Messages)

                main.MemberTextLabel.Text = s.loggedin
                Settings.dir = "C:\Other"
                Fire(main.BrowserButton, "OnClick")
                Assert.True(Forms.form4.Visible)

                Settings.dir = "C:\Games\" & ResourceLookup.bs(854466952)
                StartNamed(ResourceLookup.bs(854466840))
                Fire(main.BrowserButton, "OnClick")
                Assert.Contains(ResourceLookup.bs(854466857), Messages)
                Assert.DoesNotContain("appbs:854466734", HelperLog())

                KillHelpers()
                StartNamed("csr")
                Fire(main.BrowserButton, "OnClick")
                Assert.True(WaitUntil(Function() HelperLog().Contains("bs:854468404" & B64(Settings.dir))))
                Assert.DoesNotContain("appbs:854466734", HelperLog())
            End Sub)
    End Sub

    <Fact>
    Public Sub RefreshBrowserStopsCsrAndRelaunchesAtOnce()
        Run(Sub()
                Prepare("len")
                Settings.dir = "C:\Games\" & ResourceLookup.bs(854466898)
                Dim main = LogIn("loggedin")
                Dim csr = StartNamed("csr")
                Fire(main.RefreshBrowserButton, "OnClick")
                Assert.True(csr.WaitForExit(5000))
                Assert.True(WaitUntil(Function() HelperLog().Contains("appbs:854466734 bs:854466802alice")))
            End Sub)
    End Sub

    <Fact>
    Public Sub HideGoesToTheTrayAndATrayClickShowsTheWindow()
        Run(Sub()
                Dim main = LogIn("loggedin")
                Fire(main.HideButton, "OnClick")
                Assert.False(main.Visible)
                Fire(main.TrayIcon, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                Assert.True(main.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub WebLinksOpenTheirAddresses()
        Run(Sub()
                Dim main = LogIn("loggedin")
                Assert.True(Opens(ResourceLookup.bs(854469783), Sub() Fire(main.WebsiteButton, "OnClick")))
                Assert.True(Opens(ResourceLookup.bs(854467029), Sub() ClickLink(main.ForumLinkLabel)))
            End Sub)
    End Sub

    <Fact>
    Public Sub SettingsButtonsOpenTheirWindowsOnTop()
        Run(Sub()
                Dim main = LogIn("loggedin")
                Fire(main.OptionsButton, "OnClick")
                Assert.True(Forms.form4.Visible AndAlso Forms.form4.TopMost)
                Fire(main.ProfileButton, "OnClick")
                Assert.True(Forms.Form7.Visible AndAlso Forms.Form7.TopMost)
                Forms.form4.Hide()
                Forms.form4.TopMost = False
                Fire(main.SupportButton, "OnClick")
                Assert.True(Forms.form4.Visible AndAlso Forms.form4.TopMost)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingSendsAEndsTheHelpersAndClosesTheLoginWindow()
        Run(Sub()
                Dim main = LogIn("loggedin")
                Dim loginWindow = Forms.Form2
                Dim csr = StartNamed("csr")
                Assert.True(WaitUntil(Function() Process.GetProcessesByName("dnsEngine").Length > 0))
                main.Close()
                Assert.True(WaitUntil(Function() HelperLog().Contains("CHMODcsr") AndAlso HelperLog().Contains(" A")))
                Assert.Empty(Process.GetProcessesByName("dnsEngine"))
                Assert.True(csr.WaitForExit(5000))
                Assert.True(loginWindow.IsDisposed)
            End Sub)
    End Sub
End Class
