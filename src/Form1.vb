Imports System.Text
Imports system.Security.AccessControl
Imports System.Security.Permissions
Imports System.Net
Imports System.IO
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Win32
Imports wyDay.Controls
Public Class Form1

    ''' <summary>
    ''' Both Process objects are created once, before InitializeComponent, and are reused for every
    ''' launch. The WithEvents handlers and the EnableRaisingEvents switches in the kill paths all
    ''' act on these two instances.
    ''' </summary>
    Public Sub New()

        processCMDcon = New Process With {.SynchronizingObject = Me}
        Processcmdbrowser = New Process With {.SynchronizingObject = Me}

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private WithEvents processCMDcon As Process
    Private WithEvents Processcmdbrowser As Process

    Public Delegate Sub SetStatusTextHandler(ByVal message As String)

    ''' <summary>
    ''' ASCII encoding turns every non-ASCII character into '?', so user names or settings
    ''' containing such characters reach the helper altered. For "ab" the result is "YWI=".
    ''' </summary>
    Public Function ToBase64(ByVal Input As String)
        Return Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(Input))
    End Function

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim sysTime As DateTime = DateTime.UtcNow
        Dim equation As String
        If My.Settings.gmedet = "GME" Then
            ' VB evaluates the arithmetic before the & concatenation, so the argument is the
            ' prefix followed by Year*Year + Month*Day + Day*Day. With year 100, month 3 and day 4
            ' that is 10000 + 12 + 16, giving "leg10028". UtcNow makes the value change at UTC
            ' midnight, not local midnight. A year of at most 9999 keeps Year*Year below 10^8,
            ' inside Integer range.
            equation = "leg" & sysTime.Year * sysTime.Year + sysTime.Month * sysTime.Day + sysTime.Day * sysTime.Day

            Dim processpython As New Process
            ' The helpers are looked up in the executable's folder, whatever the working
            ' directory the program was started from.
            processpython.StartInfo.FileName = My.Application.Info.DirectoryPath + "\dnsEngine.exe"
            processpython.StartInfo.Arguments = equation
            processpython.StartInfo.UseShellExecute = False
            processpython.StartInfo.CreateNoWindow = True
            processpython.Start()
        Else
            ' Same formula as the GME branch with the "udp" prefix, so the two modes differ only
            ' in the prefix.
            equation = "udp" & sysTime.Year * sysTime.Year + sysTime.Month * sysTime.Day + sysTime.Day * sysTime.Day

            Dim processpython As New Process
            processpython.StartInfo.FileName = My.Application.Info.DirectoryPath + "\dnsEngine.exe"
            processpython.StartInfo.Arguments = equation
            processpython.StartInfo.UseShellExecute = False
            processpython.StartInfo.CreateNoWindow = True
            processpython.Start()

        End If
        ' One-shot, because the tick disables the timer. Setting Interval right after Enabled
        ' restarts it at 2000 ms.
        DvrTimer.Enabled = True
        DvrTimer.Interval = 2000
        If My.Settings.display = String.Empty Then
            ServerSelectLabel.Text = "BrateRio"
        Else
            ServerSelectLabel.Text = My.Settings.display
        End If
        If My.Settings.con = String.Empty Then
            ' Defaults written and saved on first run. "len" selects the CHMODcsr command path in
            ' the connection methods, and "DOWN" makes the "tuy" path use the hidden-window
            ' helper.
            My.Settings.con = "len"
            My.Settings.Save()
        End If
        If My.Settings.con = "tuy" Then
            ConnectionLabel.Text = "TongBu/FDCN"
        Else
            ConnectionLabel.Text = "BrateRio"
        End If
        If My.Settings.dispcon = String.Empty Then
            My.Settings.dispcon = "DOWN"
            My.Settings.Save()
        End If


    End Sub

    ''' <summary>
    ''' Closing this form also closes Form2, which holds the user name read by the connection
    ''' methods.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.FormClosed


        Form2.Close()


    End Sub


    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.FormClosing
        ' Clearing EnableRaisingEvents before the kills keeps the Exited handlers from painting
        ' the red status while the form closes.
        processCMDcon.EnableRaisingEvents = False
        Processcmdbrowser.EnableRaisingEvents = False

        ' CHMODcsr is started with " A" and is not waited for, so the kills below follow at once.
        Dim argument As String = " A"

        Dim processCHMODcsr As New Process
        processCHMODcsr.StartInfo.FileName = My.Application.Info.DirectoryPath + "\CHMODcsr.exe"
        processCHMODcsr.StartInfo.Arguments = argument
        processCHMODcsr.StartInfo.UseShellExecute = False
        processCHMODcsr.StartInfo.CreateNoWindow = True
        processCHMODcsr.Start()

        ' Same value the listener's catch block sets to stop its loop.
        UdpLoopLabel.Text = "A"
        Dim dnsProcesses() As Process
        ' Kills every process with these names, not only those this form started.
        dnsProcesses = Process.GetProcessesByName("dnsEngine")
        For Each dnsProcess As Process In dnsProcesses
            dnsProcess.Kill()
        Next
        Dim mmtcProcesses() As Process
        mmtcProcesses = Process.GetProcessesByName("MMTC")
        For Each mmtcProcess As Process In mmtcProcesses
            mmtcProcess.Kill()
        Next
        Dim csrProcesses() As Process
        csrProcesses = Process.GetProcessesByName("csr")
        For Each csrProcess As Process In csrProcesses
            csrProcess.Kill()
        Next
    End Sub

    Private Sub DvrTimer_Tick(sender As Object, e As System.EventArgs) Handles DvrTimer.Tick
        DvrTimer.Enabled = False
        ' "L" sends nothing. Any other value, including empty, sends " El" once.
        If My.Settings.dvrset = "L" Then



        Else

            Dim argument As String = " El"
            Dim processCHMODcsr As New Process
            processCHMODcsr.StartInfo.FileName = My.Application.Info.DirectoryPath + "\CHMODcsr.exe"
            processCHMODcsr.StartInfo.Arguments = argument
            processCHMODcsr.StartInfo.UseShellExecute = False
            processCHMODcsr.StartInfo.CreateNoWindow = True
            processCHMODcsr.Start()
        End If
        ' The connect button stays hidden from load until this first tick, about 2 seconds later.
        ConnectButton.Visible = True
    End Sub

    Private Sub ConnectButton_Click(sender As Object, e As System.EventArgs) Handles ConnectButton.Click
        BrowserTextLabel.Visible = False
        GameDetectLabel.Text = String.Empty
        GameDetectLabel.Visible = True
        ' The connection starts on the timer tick 500 ms later, not in the click, so the button is
        ' hidden and the status text drawn first.
        GameConnectionTimer.Interval = 500
        GameConnectionTimer.Enabled = True
        TunnelLabel.ForeColor = Color.White
        TunnelLabel.Text = ResourceLookup.bs(854470068)
        ConnectButton.Visible = False
    End Sub

    ''' <summary>
    ''' Called from the listener thread. Invoke runs it again on the UI thread and waits for it to
    ''' finish before returning.
    ''' </summary>
    Private Sub SetStatusText(ByVal message As String)
        If GameDetectLabel.InvokeRequired Then
            Dim handler As New SetStatusTextHandler(AddressOf SetStatusText)
            Me.Invoke(handler, New Object() {message})
        Else
            GameDetectLabel.Text = message
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. It binds UDP port 12966 and loops while UdpLoopLabel holds its
    ''' running marker. Receive blocks, so a change of the marker is only seen after the next
    ''' datagram arrives. Any exception sets the marker to "A", which ends the loop after the
    ''' message box.
    ''' </summary>
    Private Sub ListenUdp()
        Dim client As System.Net.Sockets.UdpClient
        Try
            client = New System.Net.Sockets.UdpClient(12966)
        Catch ex As Exception
            UdpLoopLabel.Text = "A"
            MessageBox.Show(ResourceLookup.bs(854469986))
            Exit Sub
        End Try
        While UdpLoopLabel.Text = ResourceLookup.bs(854469857)
            Try
                ' Receive overwrites remote with the sender's endpoint. The loopback value is only
                ' a starting value and does not filter senders.
                Dim remote As New IPEndPoint(IPAddress.Loopback, 0)
                Dim data() As Byte = client.Receive(remote)
                Dim received As String = Encoding.ASCII.GetString(data)
                ' Matching is by substring on the ASCII text, so a datagram that contains the
                ' marker among other text also counts.
                If received.Contains(ResourceLookup.bs(854469955)) Then SetStatusText(ResourceLookup.bs(854469974))
            Catch ex As Exception
                UdpLoopLabel.Text = "A"
                MessageBox.Show(ResourceLookup.bs(854469986))
            End Try
        End While
        client.Close()
    End Sub

    Private Sub ConnectTimer_Tick(sender As Object, e As System.EventArgs) Handles ConnectTimer.Tick
        ' One-shot, armed 1 s after a "len" launch. The status turns green after the delay without
        ' checking that the helper is up.
        ConnectTimer.Enabled = False
        Dim argument As String = ResourceLookup.bs(854469873)
        Dim processCHMODcsr As New Process
        processCHMODcsr.StartInfo.FileName = My.Application.Info.DirectoryPath + "\CHMODcsr.exe"
        processCHMODcsr.StartInfo.Arguments = argument
        processCHMODcsr.StartInfo.UseShellExecute = False
        processCHMODcsr.StartInfo.CreateNoWindow = True
        processCHMODcsr.Start()
        TunnelLabel.Text = ResourceLookup.bs(854469767)
        TunnelLabel.ForeColor = Color.LawnGreen
    End Sub

    Private Sub WebsiteButton_Click(sender As Object, e As System.EventArgs) Handles WebsiteButton.Click
        Process.Start(ResourceLookup.bs(854469783))
    End Sub

    Private Sub HideButton_Click(sender As Object, e As System.EventArgs) Handles HideButton.Click
        ' Hiding leaves the helpers running. A click on the tray icon shows the form again.
        Me.Hide()
        TrayIcon.ShowBalloonTip(1)
    End Sub

    Private Sub TrayIcon_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TrayIcon.MouseClick
        Show()
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub OptionsButton_Click(sender As Object, e As System.EventArgs) Handles OptionsButton.Click
        ' TopMost is set after Show on every click, so the form is raised above other windows each
        ' time.
        form4.Show()
        form4.TopMost = True
    End Sub

    Private Sub ProfileButton_Click(sender As Object, e As System.EventArgs) Handles ProfileButton.Click
        Form7.Show()
        Form7.TopMost = True
    End Sub

    Private Sub SupportButton_Click(sender As Object, e As System.EventArgs) Handles SupportButton.Click
        form4.Show()
        form4.TopMost = True
    End Sub

    ''' <summary>
    ''' Three routes chosen by con and dispcon. "tuy" with "DOWN" starts a hidden helper, "tuy"
    ''' otherwise starts a visible console, and "len" passes the server to CHMODcsr. A con outside
    ''' these two values starts nothing.
    ''' </summary>
    Public Sub trialconnection()
        If My.Settings.con = "tuy" AndAlso My.Settings.dispcon = "DOWN" Then
            Dim arguments As String = ResourceLookup.bs(854469815) & Form2.userbox.Text & ResourceLookup.bs(854469732) & My.Settings.server & ResourceLookup.bs(854469740) & KeyLabel.Text & ResourceLookup.bs(854469744)
            ' This branch uses Processcmdbrowser, unlike the matching branch in the other two
            ' methods, so Processcmdbrowser_Exited reports its exit.
            Processcmdbrowser.StartInfo.FileName = My.Application.Info.DirectoryPath + ResourceLookup.bs(854469637)
            Processcmdbrowser.StartInfo.Arguments = arguments
            Processcmdbrowser.StartInfo.UseShellExecute = False
            Processcmdbrowser.StartInfo.CreateNoWindow = True
            Processcmdbrowser.EnableRaisingEvents = True
            Processcmdbrowser.Start()
            TunnelLabel.ForeColor = Color.LawnGreen
            TunnelLabel.Text = ResourceLookup.bs(854469767)
            Dim argument As String = ResourceLookup.bs(854469663) & ToBase64(ResourceLookup.bs(854469666)) & ResourceLookup.bs(854469682)
            Dim processCHMODcsr As New Process
            processCHMODcsr.StartInfo.FileName = My.Application.Info.DirectoryPath + "\CHMODcsr.exe"
            processCHMODcsr.StartInfo.Arguments = argument
            processCHMODcsr.StartInfo.UseShellExecute = False
            processCHMODcsr.StartInfo.CreateNoWindow = True
            processCHMODcsr.Start()
            ' PlinkTimer sends the follow-up command 1 s later, giving the helper time to start
            ' first.
            PlinkTimer.Interval = 1000
            PlinkTimer.Enabled = True
        ElseIf My.Settings.con = "tuy" Then
            Dim arguments As String = ResourceLookup.bs(854467535) & Form2.userbox.Text & ResourceLookup.bs(854469732) & My.Settings.server & ResourceLookup.bs(854469740) & KeyLabel.Text & ResourceLookup.bs(854469744)
            processCMDcon.StartInfo.FileName = My.Application.Info.DirectoryPath + ResourceLookup.bs(854467557)
            processCMDcon.StartInfo.Arguments = arguments
            processCMDcon.StartInfo.UseShellExecute = False
            processCMDcon.StartInfo.CreateNoWindow = False
            processCMDcon.EnableRaisingEvents = True
            processCMDcon.Start()
            TunnelLabel.ForeColor = Color.LawnGreen
            TunnelLabel.Text = ResourceLookup.bs(854467581)
            Dim argument As String = ResourceLookup.bs(854469663) & ToBase64(ResourceLookup.bs(854469666)) & ResourceLookup.bs(854469682)
            Dim processCHMODcsr As New Process
            processCHMODcsr.StartInfo.FileName = My.Application.Info.DirectoryPath + "\CHMODcsr.exe"
            processCHMODcsr.StartInfo.Arguments = argument
            processCHMODcsr.StartInfo.UseShellExecute = False
            processCHMODcsr.StartInfo.CreateNoWindow = True
            processCHMODcsr.Start()
            PlinkTimer.Interval = 1000
            PlinkTimer.Enabled = True
        End If
        If My.Settings.con = "len" Then
            ' Each field is Base64 encoded, so spaces or quotes in the server name cannot split
            ' the command line.
            Dim argument As String = ResourceLookup.bs(854469663) & ToBase64(My.Settings.server) & ResourceLookup.bs(854467477) & ToBase64(ResourceLookup.bs(854467490)) & ResourceLookup.bs(854467415) & ToBase64(ResourceLookup.bs(854467423))
            Dim processCHMODcsr As New Process
            processCHMODcsr.StartInfo.FileName = My.Application.Info.DirectoryPath + "\CHMODcsr.exe"
            processCHMODcsr.StartInfo.Arguments = argument
            processCHMODcsr.StartInfo.UseShellExecute = False
            processCHMODcsr.StartInfo.CreateNoWindow = True
            processCHMODcsr.Start()
            TunnelLabel.Text = ResourceLookup.bs(854470068)
            TunnelLabel.ForeColor = Color.White
            ConnectTimer.Interval = 1000
            ConnectTimer.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same routes as trialconnection, with the member values. For "len" the mode label decides
    ''' between fixed values and the user name and key; a mode matching neither starts nothing.
    ''' </summary>
    Public Sub memberconnection()
        If My.Settings.con = "tuy" AndAlso My.Settings.dispcon = "DOWN" Then
            Dim arguments As String = ResourceLookup.bs(854469815) & Form2.userbox.Text & ResourceLookup.bs(854469732) & My.Settings.server & ResourceLookup.bs(854469740) & KeyLabel.Text & ResourceLookup.bs(854469744)
            processCMDcon.StartInfo.FileName = My.Application.Info.DirectoryPath + ResourceLookup.bs(854469637)
            processCMDcon.StartInfo.Arguments = arguments
            processCMDcon.StartInfo.UseShellExecute = False
            processCMDcon.StartInfo.CreateNoWindow = True
            processCMDcon.EnableRaisingEvents = True
            processCMDcon.Start()
            TunnelLabel.ForeColor = Color.LawnGreen
            TunnelLabel.Text = ResourceLookup.bs(854469767)
            Dim argument As String = ResourceLookup.bs(854469663) & ToBase64(ResourceLookup.bs(854469666)) & ResourceLookup.bs(854469682)
            Dim processCHMODcsr As New Process
            processCHMODcsr.StartInfo.FileName = My.Application.Info.DirectoryPath + "\CHMODcsr.exe"
            processCHMODcsr.StartInfo.Arguments = argument
            processCHMODcsr.StartInfo.UseShellExecute = False
            processCHMODcsr.StartInfo.CreateNoWindow = True
            processCHMODcsr.Start()
            PlinkTimer.Interval = 1000
            PlinkTimer.Enabled = True
        ElseIf My.Settings.con = "tuy" Then
            Dim arguments As String = ResourceLookup.bs(854467535) & Form2.userbox.Text & ResourceLookup.bs(854469732) & My.Settings.server & ResourceLookup.bs(854469740) & KeyLabel.Text & ResourceLookup.bs(854469744)
            processCMDcon.StartInfo.FileName = My.Application.Info.DirectoryPath + ResourceLookup.bs(854467557)
            processCMDcon.StartInfo.Arguments = arguments
            processCMDcon.StartInfo.UseShellExecute = False
            processCMDcon.StartInfo.CreateNoWindow = False
            processCMDcon.EnableRaisingEvents = True
            processCMDcon.Start()
            TunnelLabel.ForeColor = Color.LawnGreen
            TunnelLabel.Text = ResourceLookup.bs(854467581)
            Dim argument As String = ResourceLookup.bs(854469663) & ToBase64(ResourceLookup.bs(854469666)) & ResourceLookup.bs(854469682)
            Dim processCHMODcsr As New Process
            processCHMODcsr.StartInfo.FileName = My.Application.Info.DirectoryPath + "\CHMODcsr.exe"
            processCHMODcsr.StartInfo.Arguments = argument
            processCHMODcsr.StartInfo.UseShellExecute = False
            processCHMODcsr.StartInfo.CreateNoWindow = True
            processCHMODcsr.Start()
            PlinkTimer.Interval = 1000
            PlinkTimer.Enabled = True
        End If
        If My.Settings.con = "len" AndAlso ModeLabel.Text = "BrateRio" Then
            Dim argument As String = ResourceLookup.bs(854469663) & ToBase64(My.Settings.server) & ResourceLookup.bs(854467477) & ToBase64(ResourceLookup.bs(854467333)) & ResourceLookup.bs(854467415) & ToBase64(ResourceLookup.bs(854467370))
            Dim processCHMODcsr As New Process
            processCHMODcsr.StartInfo.FileName = My.Application.Info.DirectoryPath + "\CHMODcsr.exe"
            processCHMODcsr.StartInfo.Arguments = argument
            processCHMODcsr.StartInfo.UseShellExecute = False
            processCHMODcsr.StartInfo.CreateNoWindow = True
            processCHMODcsr.Start()
            TunnelLabel.Text = ResourceLookup.bs(854470068)
            TunnelLabel.ForeColor = Color.White
            ConnectButton.Visible = False
            ConnectTimer.Interval = 1000
            ConnectTimer.Enabled = True
        ElseIf My.Settings.con = "len" AndAlso ModeLabel.Text = ResourceLookup.bs(854467295) Then
            ' The key and the suffix are joined before encoding, so the helper receives them as
            ' one Base64 field.
            Dim argument As String = ResourceLookup.bs(854469663) & ToBase64(My.Settings.server) & ResourceLookup.bs(854467477) & ToBase64(Form2.userbox.Text) & ResourceLookup.bs(854467415) & ToBase64(KeyLabel.Text & ResourceLookup.bs(854469744))
            Dim processCHMODcsr As New Process
            processCHMODcsr.StartInfo.FileName = My.Application.Info.DirectoryPath + "\CHMODcsr.exe"
            processCHMODcsr.StartInfo.Arguments = argument
            processCHMODcsr.StartInfo.UseShellExecute = False
            processCHMODcsr.StartInfo.CreateNoWindow = True
            processCHMODcsr.Start()
            TunnelLabel.Text = ResourceLookup.bs(854470068)
            TunnelLabel.ForeColor = Color.White
            ConnectTimer.Interval = 1000
            ConnectTimer.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Evaluation mode passes only the server, never the user name or key.
    ''' </summary>
    Public Sub evaluationconnection()
        If My.Settings.con = "tuy" AndAlso My.Settings.dispcon = "DOWN" Then
            Dim arguments As String = ResourceLookup.bs(854467303) & My.Settings.server & ResourceLookup.bs(854467225)
            processCMDcon.StartInfo.FileName = My.Application.Info.DirectoryPath + ResourceLookup.bs(854469637)
            processCMDcon.StartInfo.Arguments = arguments
            processCMDcon.StartInfo.UseShellExecute = False
            processCMDcon.StartInfo.CreateNoWindow = True
            processCMDcon.EnableRaisingEvents = True
            processCMDcon.Start()
            TunnelLabel.ForeColor = Color.LawnGreen
            TunnelLabel.Text = ResourceLookup.bs(854469767)
            Dim argument As String = ResourceLookup.bs(854469663) & ToBase64(ResourceLookup.bs(854469666)) & ResourceLookup.bs(854469682)
            Dim processCHMODcsr As New Process
            processCHMODcsr.StartInfo.FileName = My.Application.Info.DirectoryPath + "\CHMODcsr.exe"
            processCHMODcsr.StartInfo.Arguments = argument
            processCHMODcsr.StartInfo.UseShellExecute = False
            processCHMODcsr.StartInfo.CreateNoWindow = True
            processCHMODcsr.Start()
            PlinkTimer.Interval = 1000
            PlinkTimer.Enabled = True
        ElseIf My.Settings.con = "tuy" Then
            Dim arguments As String = ResourceLookup.bs(854467258) & My.Settings.server & ResourceLookup.bs(854467225)
            processCMDcon.StartInfo.FileName = My.Application.Info.DirectoryPath + ResourceLookup.bs(854467557)
            processCMDcon.StartInfo.Arguments = arguments
            processCMDcon.StartInfo.UseShellExecute = False
            processCMDcon.StartInfo.CreateNoWindow = False
            processCMDcon.EnableRaisingEvents = True
            processCMDcon.Start()
            TunnelLabel.ForeColor = Color.LawnGreen
            TunnelLabel.Text = ResourceLookup.bs(854467581)
            ConnectButton.Visible = False
            Dim argument As String = ResourceLookup.bs(854469663) & ToBase64(ResourceLookup.bs(854469666)) & ResourceLookup.bs(854469682)
            Dim processCHMODcsr As New Process
            processCHMODcsr.StartInfo.FileName = My.Application.Info.DirectoryPath + "\CHMODcsr.exe"
            processCHMODcsr.StartInfo.Arguments = argument
            processCHMODcsr.StartInfo.UseShellExecute = False
            processCHMODcsr.StartInfo.CreateNoWindow = True
            processCHMODcsr.Start()
            PlinkTimer.Interval = 1000
            PlinkTimer.Enabled = True
        ElseIf My.Settings.con = "len" Then
            Dim argument As String = ResourceLookup.bs(854469663) & ToBase64(My.Settings.server) & ResourceLookup.bs(854467477) & ToBase64(ResourceLookup.bs(854467173)) & ResourceLookup.bs(854467415) & ToBase64(ResourceLookup.bs(854467095))
            Dim processCHMODcsr As New Process
            processCHMODcsr.StartInfo.FileName = My.Application.Info.DirectoryPath + "\CHMODcsr.exe"
            processCHMODcsr.StartInfo.Arguments = argument
            processCHMODcsr.StartInfo.UseShellExecute = False
            processCHMODcsr.StartInfo.CreateNoWindow = True
            processCHMODcsr.Start()
            TunnelLabel.Text = ResourceLookup.bs(854470068)
            TunnelLabel.ForeColor = Color.White
            ConnectTimer.Interval = 1000
            ConnectTimer.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' One-shot. Sends the same command as ConnectTimer_Tick without changing the status label.
    ''' </summary>
    Private Sub PlinkTimer_Tick(sender As Object, e As System.EventArgs) Handles PlinkTimer.Tick
        PlinkTimer.Enabled = False
        Dim argument As String = ResourceLookup.bs(854469873)
        Dim processCHMODcsr As New Process
        processCHMODcsr.StartInfo.FileName = My.Application.Info.DirectoryPath + "\CHMODcsr.exe"
        processCHMODcsr.StartInfo.Arguments = argument
        processCHMODcsr.StartInfo.UseShellExecute = False
        processCHMODcsr.StartInfo.CreateNoWindow = True
        processCHMODcsr.Start()
    End Sub

    ''' <summary>
    ''' Raised only while EnableRaisingEvents is True. Every kill path clears it first, so only an
    ''' exit outside those paths paints the red status.
    ''' </summary>
    Private Sub processCMDcon_Exited(sender As Object, e As System.EventArgs) Handles processCMDcon.Exited
        TunnelLabel.ForeColor = Color.Red
        TunnelLabel.Text = ResourceLookup.bs(854467128)
    End Sub

    ''' <summary>
    ''' Shows the connect button 2 s after GameConnectionTimer armed this timer, which undoes
    ''' memberconnection hiding it in the "len" path.
    ''' </summary>
    Private Sub ConnectButtonTimer_Tick(sender As Object, e As System.EventArgs) Handles ConnectButtonTimer.Tick
        ConnectButtonTimer.Enabled = False
        ConnectButton.Visible = True
    End Sub

    Private Sub ForumLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ForumLinkLabel.LinkClicked
        Process.Start(ResourceLookup.bs(854467029))
    End Sub

    Private Sub BrowserButton_Click(sender As Object, e As System.EventArgs) Handles BrowserButton.Click
        ' Only member or evaluation accounts get past this check. The five dir markers must match
        ' those in browserconnector, in the same order; otherwise a dir accepted here launches
        ' nothing there.
        If MemberTextLabel.Text = ResourceLookup.bs(854466949) OrElse EvaluationLabel.Text = ResourceLookup.bs(854468784) Then
            If My.Settings.dir.Contains(ResourceLookup.bs(854466952)) Then
                browserconnector()
            ElseIf My.Settings.dir.Contains(ResourceLookup.bs(854466981)) Then
                browserconnector()
            ElseIf My.Settings.dir.Contains(ResourceLookup.bs(854466995)) Then
                browserconnector()
            ElseIf My.Settings.dir.Contains(ResourceLookup.bs(854466882)) Then
                browserconnector()
            ElseIf My.Settings.dir.Contains(ResourceLookup.bs(854466898)) Then
                browserconnector()
            Else
                form4.Show()
            End If
        Else
            MessageBox.Show(ResourceLookup.bs(854466913))
        End If
    End Sub

    Public Sub browserconnector()
        GameDetectLabel.Visible = False
        BrowserTextLabel.Visible = True
        BrowserTextLabel.Text = ResourceLookup.bs(854466827)
        processCMDcon.EnableRaisingEvents = False
        Processcmdbrowser.EnableRaisingEvents = False
        Dim dnsProcesses() As Process = Process.GetProcessesByName("dnsEngine")
        For Each dnsProcess As Process In dnsProcesses
            dnsProcess.Kill()
        Next
        Dim mmtcProcesses() As Process = Process.GetProcessesByName("MMTC")
        For Each mmtcProcess As Process In mmtcProcesses
            mmtcProcess.Kill()
        Next
        Dim csrProcesses() As Process = Process.GetProcessesByName("csr")
        ' A running csr skips the launch and goes straight to the dir command through
        ' BrowserTimer.
        If csrProcesses.Count() > 0 Then
            BrowserTimer.Interval = 500
            BrowserTimer.Enabled = True
            BrowserButton.Visible = False
        ElseIf My.Settings.dir.Contains(ResourceLookup.bs(854466952)) Then
            ' The first matching marker wins, so a dir that contains several markers uses the
            ' earliest branch.
            Dim gameProcesses() As Process = Process.GetProcessesByName(ResourceLookup.bs(854466840))
            ' While the named game is running, nothing is launched and BrowserButton stays
            ' visible.
            If gameProcesses.Count() > 0 Then
                MessageBox.Show(ResourceLookup.bs(854466857))
            ElseIf MemberTextLabel.Text = ResourceLookup.bs(854466949) Then
                Dim arguments As String = ResourceLookup.bs(854466802) & Form2.userbox.Text & ResourceLookup.bs(854466696) & KeyLabel.Text & ResourceLookup.bs(854469744)
                Processcmdbrowser.StartInfo.FileName = My.Application.Info.DirectoryPath + ResourceLookup.bs(854466734)
                Processcmdbrowser.StartInfo.Arguments = arguments
                Processcmdbrowser.StartInfo.UseShellExecute = False
                Processcmdbrowser.StartInfo.CreateNoWindow = False
                Processcmdbrowser.EnableRaisingEvents = True
                Processcmdbrowser.Start()
                TunnelLabel.ForeColor = Color.LawnGreen
                TunnelLabel.Text = ResourceLookup.bs(854467581)
                ' After the launch, BrowserLocalTimer sends its command at 500 ms. BrowserTimer
                ' then sends the dir 4000 ms later and shows BrowserButton again.
                BrowserLocalTimer.Interval = 500
                BrowserLocalTimer.Enabled = True
                BrowserButton.Visible = False
            ElseIf EvaluationLabel.Text = ResourceLookup.bs(854468784) Then
                Dim arguments As String = ResourceLookup.bs(854466626)
                Processcmdbrowser.StartInfo.FileName = My.Application.Info.DirectoryPath + ResourceLookup.bs(854466734)
                Processcmdbrowser.StartInfo.Arguments = arguments
                Processcmdbrowser.StartInfo.UseShellExecute = False
                Processcmdbrowser.StartInfo.CreateNoWindow = False
                Processcmdbrowser.EnableRaisingEvents = True
                Processcmdbrowser.Start()
                TunnelLabel.ForeColor = Color.LawnGreen
                TunnelLabel.Text = ResourceLookup.bs(854467581)
                BrowserLocalTimer.Interval = 500
                BrowserLocalTimer.Enabled = True
                BrowserButton.Visible = False
            End If
        ElseIf My.Settings.dir.Contains(ResourceLookup.bs(854466981)) Then
            Dim gameProcesses() As Process = Process.GetProcessesByName(ResourceLookup.bs(854466568))
            If gameProcesses.Count() > 0 Then
                MessageBox.Show(ResourceLookup.bs(854466586))
            ElseIf MemberTextLabel.Text = ResourceLookup.bs(854466949) Then
                Dim arguments As String = ResourceLookup.bs(854466802) & Form2.userbox.Text & ResourceLookup.bs(854466696) & KeyLabel.Text & ResourceLookup.bs(854469744)
                Processcmdbrowser.StartInfo.FileName = My.Application.Info.DirectoryPath + ResourceLookup.bs(854466734)
                Processcmdbrowser.StartInfo.Arguments = arguments
                Processcmdbrowser.StartInfo.UseShellExecute = False
                Processcmdbrowser.StartInfo.CreateNoWindow = False
                Processcmdbrowser.EnableRaisingEvents = True
                Processcmdbrowser.Start()
                TunnelLabel.ForeColor = Color.LawnGreen
                TunnelLabel.Text = ResourceLookup.bs(854467581)
                BrowserLocalTimer.Interval = 500
                BrowserLocalTimer.Enabled = True
                BrowserButton.Visible = False
            ElseIf EvaluationLabel.Text = ResourceLookup.bs(854468784) Then
                Dim arguments As String = ResourceLookup.bs(854466626)
                Processcmdbrowser.StartInfo.FileName = My.Application.Info.DirectoryPath + ResourceLookup.bs(854466734)
                Processcmdbrowser.StartInfo.Arguments = arguments
                Processcmdbrowser.StartInfo.UseShellExecute = False
                Processcmdbrowser.StartInfo.CreateNoWindow = False
                Processcmdbrowser.EnableRaisingEvents = True
                Processcmdbrowser.Start()
                TunnelLabel.ForeColor = Color.LawnGreen
                TunnelLabel.Text = ResourceLookup.bs(854467581)
                BrowserLocalTimer.Interval = 500
                BrowserLocalTimer.Enabled = True
                BrowserButton.Visible = False
            End If
        ElseIf My.Settings.dir.Contains(ResourceLookup.bs(854466995)) Then
            Dim gameProcesses() As Process = Process.GetProcessesByName(ResourceLookup.bs(854468573))
            If gameProcesses.Count() > 0 Then
                MessageBox.Show(ResourceLookup.bs(854468576))
            ElseIf MemberTextLabel.Text = ResourceLookup.bs(854466949) Then
                Dim arguments As String = ResourceLookup.bs(854466802) & Form2.userbox.Text & ResourceLookup.bs(854466696) & KeyLabel.Text & ResourceLookup.bs(854469744)
                Processcmdbrowser.StartInfo.FileName = My.Application.Info.DirectoryPath + ResourceLookup.bs(854466734)
                Processcmdbrowser.StartInfo.Arguments = arguments
                Processcmdbrowser.StartInfo.UseShellExecute = False
                Processcmdbrowser.StartInfo.CreateNoWindow = False
                Processcmdbrowser.EnableRaisingEvents = True
                Processcmdbrowser.Start()
                TunnelLabel.ForeColor = Color.LawnGreen
                TunnelLabel.Text = ResourceLookup.bs(854467581)
                BrowserLocalTimer.Interval = 500
                BrowserLocalTimer.Enabled = True
                BrowserButton.Visible = False
            ElseIf EvaluationLabel.Text = ResourceLookup.bs(854468784) Then
                Dim arguments As String = ResourceLookup.bs(854466626)
                Processcmdbrowser.StartInfo.FileName = My.Application.Info.DirectoryPath + ResourceLookup.bs(854466734)
                Processcmdbrowser.StartInfo.Arguments = arguments
                Processcmdbrowser.StartInfo.UseShellExecute = False
                Processcmdbrowser.StartInfo.CreateNoWindow = False
                Processcmdbrowser.EnableRaisingEvents = True
                Processcmdbrowser.Start()
                TunnelLabel.ForeColor = Color.LawnGreen
                TunnelLabel.Text = ResourceLookup.bs(854467581)
                BrowserLocalTimer.Interval = 500
                BrowserLocalTimer.Enabled = True
                BrowserButton.Visible = False
            End If
        ElseIf My.Settings.dir.Contains(ResourceLookup.bs(854466882)) Then
            Dim gameProcesses() As Process = Process.GetProcessesByName(ResourceLookup.bs(854468516))
            If gameProcesses.Count() > 0 Then
                MessageBox.Show(ResourceLookup.bs(854468520))
            ElseIf MemberTextLabel.Text = ResourceLookup.bs(854466949) Then
                Dim arguments As String = ResourceLookup.bs(854466802) & Form2.userbox.Text & ResourceLookup.bs(854466696) & KeyLabel.Text & ResourceLookup.bs(854469744)
                Processcmdbrowser.StartInfo.FileName = My.Application.Info.DirectoryPath + ResourceLookup.bs(854466734)
                Processcmdbrowser.StartInfo.Arguments = arguments
                Processcmdbrowser.StartInfo.UseShellExecute = False
                Processcmdbrowser.StartInfo.CreateNoWindow = False
                Processcmdbrowser.EnableRaisingEvents = True
                Processcmdbrowser.Start()
                TunnelLabel.ForeColor = Color.LawnGreen
                TunnelLabel.Text = ResourceLookup.bs(854467581)
                BrowserLocalTimer.Interval = 500
                BrowserLocalTimer.Enabled = True
                BrowserButton.Visible = False
            ElseIf EvaluationLabel.Text = ResourceLookup.bs(854468784) Then
                Dim arguments As String = ResourceLookup.bs(854466626)
                Processcmdbrowser.StartInfo.FileName = My.Application.Info.DirectoryPath + ResourceLookup.bs(854466734)
                Processcmdbrowser.StartInfo.Arguments = arguments
                Processcmdbrowser.StartInfo.UseShellExecute = False
                Processcmdbrowser.StartInfo.CreateNoWindow = False
                Processcmdbrowser.EnableRaisingEvents = True
                Processcmdbrowser.Start()
                TunnelLabel.ForeColor = Color.LawnGreen
                TunnelLabel.Text = ResourceLookup.bs(854467581)
                BrowserLocalTimer.Interval = 500
                BrowserLocalTimer.Enabled = True
                BrowserButton.Visible = False
            End If
        ElseIf My.Settings.dir.Contains(ResourceLookup.bs(854466898)) Then
            Dim gameProcesses() As Process = Process.GetProcessesByName(ResourceLookup.bs(854468461))
            If gameProcesses.Count() > 0 Then
                MessageBox.Show(ResourceLookup.bs(854468464))
            ElseIf MemberTextLabel.Text = ResourceLookup.bs(854466949) Then
                Dim arguments As String = ResourceLookup.bs(854466802) & Form2.userbox.Text & ResourceLookup.bs(854466696) & KeyLabel.Text & ResourceLookup.bs(854469744)
                Processcmdbrowser.StartInfo.FileName = My.Application.Info.DirectoryPath + ResourceLookup.bs(854466734)
                Processcmdbrowser.StartInfo.Arguments = arguments
                Processcmdbrowser.StartInfo.UseShellExecute = False
                Processcmdbrowser.StartInfo.CreateNoWindow = False
                Processcmdbrowser.EnableRaisingEvents = True
                Processcmdbrowser.Start()
                TunnelLabel.ForeColor = Color.LawnGreen
                TunnelLabel.Text = ResourceLookup.bs(854467581)
                BrowserLocalTimer.Interval = 500
                BrowserLocalTimer.Enabled = True
                BrowserButton.Visible = False
            ElseIf EvaluationLabel.Text = ResourceLookup.bs(854468784) Then
                Dim arguments As String = ResourceLookup.bs(854466626)
                Processcmdbrowser.StartInfo.FileName = My.Application.Info.DirectoryPath + ResourceLookup.bs(854466734)
                Processcmdbrowser.StartInfo.Arguments = arguments
                Processcmdbrowser.StartInfo.UseShellExecute = False
                Processcmdbrowser.StartInfo.CreateNoWindow = False
                Processcmdbrowser.EnableRaisingEvents = True
                Processcmdbrowser.Start()
                TunnelLabel.ForeColor = Color.LawnGreen
                TunnelLabel.Text = ResourceLookup.bs(854467581)
                BrowserLocalTimer.Interval = 500
                BrowserLocalTimer.Enabled = True
                BrowserButton.Visible = False
            End If
        End If
    End Sub

    Private Sub Processcmdbrowser_Exited(sender As Object, e As System.EventArgs) Handles Processcmdbrowser.Exited
        TunnelLabel.ForeColor = Color.Red
        TunnelLabel.Text = ResourceLookup.bs(854467128)
    End Sub

    ''' <summary>
    ''' One-shot, and the only place that shows BrowserButton again after browserconnector hid it.
    ''' </summary>
    Private Sub BrowserTimer_Tick(sender As Object, e As System.EventArgs) Handles BrowserTimer.Tick
        BrowserTimer.Enabled = False
        BrowserButton.Visible = True
        Dim argument As String = ResourceLookup.bs(854468404) & ToBase64(My.Settings.dir)
        Dim processCHMODcsr As New Process
        processCHMODcsr.StartInfo.FileName = My.Application.Info.DirectoryPath + "\CHMODcsr.exe"
        processCHMODcsr.StartInfo.Arguments = argument
        processCHMODcsr.StartInfo.UseShellExecute = False
        processCHMODcsr.StartInfo.CreateNoWindow = True
        processCHMODcsr.Start()
    End Sub

    Private Sub BrowserLocalTimer_Tick(sender As Object, e As System.EventArgs) Handles BrowserLocalTimer.Tick
        BrowserLocalTimer.Enabled = False
        Dim argument As String = ResourceLookup.bs(854469663) & ToBase64(ResourceLookup.bs(854469666)) & ResourceLookup.bs(854468409)
        Dim processCHMODcsr As New Process
        processCHMODcsr.StartInfo.FileName = My.Application.Info.DirectoryPath + "\CHMODcsr.exe"
        processCHMODcsr.StartInfo.Arguments = argument
        processCHMODcsr.StartInfo.UseShellExecute = False
        processCHMODcsr.StartInfo.CreateNoWindow = True
        processCHMODcsr.Start()
        BrowserTimer.Interval = 4000
        BrowserTimer.Enabled = True
    End Sub

    Private Sub GameConnectionTimer_Tick(sender As Object, e As System.EventArgs) Handles GameConnectionTimer.Tick
        GameConnectionTimer.Enabled = False
        ConnectButton.Visible = True
        ' Exited events are switched off before the kills so that stopping the old helpers is not
        ' reported as a dropped tunnel. csr is left running here; only browserrere and the close
        ' path stop it.
        processCMDcon.EnableRaisingEvents = False
        Processcmdbrowser.EnableRaisingEvents = False
        ' dnsEngine is started only in Form1_Load, so after this kill it does not run again until
        ' the form is next loaded.
        Dim dnsProcesses() As Process = Process.GetProcessesByName("dnsEngine")
        For Each dnsProcess As Process In dnsProcesses
            dnsProcess.Kill()
        Next
        Dim mmtcProcesses() As Process = Process.GetProcessesByName("MMTC")
        For Each mmtcProcess As Process In mmtcProcesses
            mmtcProcess.Kill()
        Next
        ConnectButtonTimer.Interval = 2000
        ConnectButtonTimer.Enabled = True
        ' An empty server shows a message and starts no connection, but the old helpers have
        ' already been stopped at this point.
        If My.Settings.server = String.Empty Then
            MessageBox.Show(ResourceLookup.bs(854468310))
        Else
            ' These checks are separate Ifs, not ElseIf. If both the member text and the
            ' evaluation marker match, two connection methods run in turn.
            If MemberTextLabel.Text = ResourceLookup.bs(854466949) Then memberconnection()
            If MemberTextLabel.Text = ResourceLookup.bs(854468329) Then trialconnection()
            If EvaluationLabel.Text = ResourceLookup.bs(854468784) Then evaluationconnection()
        End If
        If My.Settings.gmedet = "GME" Then

        ElseIf UdpCheckLabel.Text = ResourceLookup.bs(854468349) Then

        Else
            Try
                ' The listener runs on its own thread because Receive blocks. It is never started
                ' in GME mode.
                Dim listener As New System.Threading.Thread(AddressOf ListenUdp) With {.IsBackground = True}
                UdpLoopLabel.Text = ResourceLookup.bs(854469857)
                listener.Start()
            Catch ex As Exception
                MessageBox.Show(ResourceLookup.bs(854468228))
            End Try
        End If
        ' This is set after the first tick whatever branch ran, so later connects never start a
        ' second listener. A second UdpClient bound to port 12966 would fail while the first is
        ' still open.
        UdpCheckLabel.Text = ResourceLookup.bs(854468349)
    End Sub

    Private Sub RefreshBrowserButton_Click(sender As Object, e As System.EventArgs) Handles RefreshBrowserButton.Click
        If MemberTextLabel.Text = ResourceLookup.bs(854466949) OrElse EvaluationLabel.Text = ResourceLookup.bs(854468784) Then
            If My.Settings.dir.Contains(ResourceLookup.bs(854466952)) Then
                browserrere()
            ElseIf My.Settings.dir.Contains(ResourceLookup.bs(854466981)) Then
                browserrere()
            ElseIf My.Settings.dir.Contains(ResourceLookup.bs(854466995)) Then
                browserrere()
            ElseIf My.Settings.dir.Contains(ResourceLookup.bs(854466882)) Then
                browserrere()
            ElseIf My.Settings.dir.Contains(ResourceLookup.bs(854466898)) Then
                browserrere()
            Else
                form4.Show()
            End If
        Else
            MessageBox.Show(ResourceLookup.bs(854466913))
        End If
    End Sub

    ''' <summary>
    ''' Unlike browserconnector, this also kills csr, skips the running-game check and relaunches at
    ''' once with no timer commands. BrowserButton visibility is left as it is.
    ''' </summary>
    Public Sub browserrere()
        processCMDcon.EnableRaisingEvents = False
        Processcmdbrowser.EnableRaisingEvents = False
        Dim dnsProcesses() As Process = Process.GetProcessesByName("dnsEngine")
        For Each dnsProcess As Process In dnsProcesses
            dnsProcess.Kill()
        Next
        Dim mmtcProcesses() As Process = Process.GetProcessesByName("MMTC")
        For Each mmtcProcess As Process In mmtcProcesses
            mmtcProcess.Kill()
        Next
        Dim csrProcesses() As Process = Process.GetProcessesByName("csr")
        For Each csrProcess As Process In csrProcesses
            csrProcess.Kill()
        Next
        If MemberTextLabel.Text = ResourceLookup.bs(854466949) Then
            Dim arguments As String = ResourceLookup.bs(854466802) & Form2.userbox.Text & ResourceLookup.bs(854466696) & KeyLabel.Text & ResourceLookup.bs(854469744)
            Processcmdbrowser.StartInfo.FileName = My.Application.Info.DirectoryPath + ResourceLookup.bs(854466734)
            Processcmdbrowser.StartInfo.Arguments = arguments
            Processcmdbrowser.StartInfo.UseShellExecute = False
            Processcmdbrowser.StartInfo.CreateNoWindow = False
            Processcmdbrowser.EnableRaisingEvents = True
            Processcmdbrowser.Start()
            TunnelLabel.ForeColor = Color.LawnGreen
            TunnelLabel.Text = ResourceLookup.bs(854467581)
        ElseIf EvaluationLabel.Text = ResourceLookup.bs(854468784) Then
            Dim arguments As String = ResourceLookup.bs(854466626)
            Processcmdbrowser.StartInfo.FileName = My.Application.Info.DirectoryPath + ResourceLookup.bs(854466734)
            Processcmdbrowser.StartInfo.Arguments = arguments
            Processcmdbrowser.StartInfo.UseShellExecute = False
            Processcmdbrowser.StartInfo.CreateNoWindow = False
            Processcmdbrowser.EnableRaisingEvents = True
            Processcmdbrowser.Start()
            TunnelLabel.ForeColor = Color.LawnGreen
            TunnelLabel.Text = ResourceLookup.bs(854467581)
        End If
    End Sub
End Class
