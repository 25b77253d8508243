' Runs the login window. On load it ends other processes with the same name, checks the current
' UTC date against stored values, restores saved credentials and starts a one-shot timer. That
' timer loads Session state and shows either the login or the activate controls. Logging in saves
' the username, plus a DPAPI-protected password when the remember box is set. It then sends the
' escaped credentials in a GET request and parses a five-line reply into Form1's labels before
' swapping to Form1. Passwords are written by ProtectPassword and read by UnprotectPassword, so
' the two must stay paired.
Imports System.Text
Imports System.Net
Imports System.Net.Security
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports wyDay.Controls


Public Class Form2
    Public Sub New()
        InitializeComponent()

        Session.Initialize(s.sessionname)
    End Sub

    Public Function EncodeBase64(Input As String)
        ' Encodes the ASCII bytes, so any non-ASCII character is replaced by '?' before it is
        ' encoded.
        Return Convert.ToBase64String(Encoding.ASCII.GetBytes(Input))
    End Function
    Public Function ConvertFromBase64(Input As String)
        Dim data As Byte() = Convert.FromBase64String(Input)
        Return System.Text.Encoding.UTF8.GetString(data)
    End Function

    Private Shared Function ProtectPassword(plain As String) As String
        ' CurrentUser scope means only the same Windows account can unprotect the bytes, and they
        ' are stored as Base64 so they fit in a string setting.
        Dim data As Byte() = ProtectedData.Protect(Encoding.UTF8.GetBytes(plain), Nothing, DataProtectionScope.CurrentUser)
        Return Convert.ToBase64String(data)
    End Function

    Private Function UnprotectPassword(stored As String) As String
        Try
            Dim data As Byte() = ProtectedData.Unprotect(Convert.FromBase64String(stored), Nothing, DataProtectionScope.CurrentUser)
            Return Encoding.UTF8.GetString(data)
        Catch ex As CryptographicException
            ' If DPAPI rejects the value, it is read as plain Base64-encoded text, so a value that
            ' was never protected still loads.
            Return ConvertFromBase64(stored)
        End Try
    End Function

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' GetProcessesByName includes this process, so a count above one means another instance is
        ' running.
        If Process.GetProcessesByName(s.appname).Length > 1 Then
            Dim runningprocesses As Process() = Process.GetProcessesByName(s.appname)
            For Each theprocess As Process In runningprocesses
                If theprocess.Id <> Process.GetCurrentProcess().Id Then theprocess.Kill()
            Next
        End If
        Dim currentdate As DateTime = DateTime.UtcNow
        If (currentdate.Year = s.year AndAlso currentdate.Month = s.month1) OrElse currentdate.Month = s.month2 OrElse currentdate.Month = s.month3 OrElse currentdate.Month = s.month4 Then
            ' The tick disables the timer, so Session loading runs once, about a second after the
            ' form loads.
            Timer1.Enabled = True
            Timer1.Interval = 1000
        Else
            MessageBox.Show(s.expired)
            Me.Close()
        End If

        If My.Settings.lfpdub = s.yes Then
            CheckBox1.Checked = True
        End If

        If My.Settings.user = String.Empty Then

        Else
            userbox.Text = My.Settings.user
        End If
        If My.Settings.pass = String.Empty Then

        Else
            passbox.Text = UnprotectPassword(My.Settings.pass)
        End If
    End Sub

    Private Sub Timer1_tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling first keeps this handler from running again while Session loads.
        Timer1.Enabled = False
        Dim login As Integer = 0
        Try
            Session.LoadData()
            ' If LoadData or GetLoginStatus throws, login stays 0 and the normal active or
            ' inactive path below is taken.
            login = Session.GetLoginStatus
        Catch
        End Try
        If login = 0 Then
            If Session.IsActive Then
                Buttonloading.Visible = False
                loginbutton.Visible = True
                deactivatelink.Visible = True
            Else
                Buttonloading.Visible = False
                activatebutton.Visible = True
            End If
        Else
            ' Any nonzero status goes to Form1 instead. For example, status 3 makes the expiry
            ' text "3" followed by s.lesson.
            Form1.AccountLabel.Text = s.bannedcaption
            Form1.ExpiryDateLabel.Text = s.currentmessage
            Form1.MemberTextLabel.Text = s.banned
            Form1.ExpiryTextLabel.Text = login & s.lesson
            Me.Hide()
            Form1.Show()
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start(s.signupon)
    End Sub
    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start(s.forgetit)

    End Sub
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            My.Settings.lfpdub = s.yes
            My.Settings.Save()
        End If
        If CheckBox1.Checked = False Then
            My.Settings.lfpdub = s.no
            ' Unchecking also clears the saved password, so a protected password is kept only
            ' while the box is checked.
            My.Settings.pass = String.Empty
            My.Settings.Save()
        End If
    End Sub
    Private Sub activatebutton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles activatebutton.Click
        FORM3.Show()
    End Sub
    Private Sub LinkLabel4_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        System.Diagnostics.Process.Start(s.deletecache)
    End Sub
   
    Private Sub deactivatelink_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles deactivatelink.LinkClicked
        Try
            Session.DeactivateUser(False)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' IsActive is checked again even after an exception, and the buttons swap only when the
        ' session really ended.
        If Not Session.IsActive Then
            loginbutton.Visible = False
            activatebutton.Visible = True
            deactivatelink.Visible = False
            Return

        End If
    End Sub
    Private Shared Function ValidateCert(sender As Object, cert As X509Certificate, chain As X509Chain, policyErrors As SslPolicyErrors) As Boolean
        ' Accepts a server certificate only when the chain and name checks reported no policy
        ' errors.
        Return policyErrors = SslPolicyErrors.None
    End Function
    Private Sub loginbutton_click(ByVal sender As Object, ByVal e As EventArgs) Handles loginbutton.Click
        ' The button stays hidden for two seconds to block repeat clicks. logintimer_Tick shows it
        ' again. This overrides the designer's 3000 ms.
        logintimer.Interval = 2000
        logintimer.Enabled = True
        loginbutton.Visible = False

        loginavailable.Text = s.connecting
        If My.Settings.lfpdub = s.yes Then
            My.Settings.user = userbox.Text
            My.Settings.pass = ProtectPassword(passbox.Text)
            My.Settings.Save()
        Else
            My.Settings.user = userbox.Text
            My.Settings.Save()

        End If
        ' This callback is process-wide, so it also governs every later ServicePointManager-based
        ' connection in the process.
        ServicePointManager.ServerCertificateValidationCallback = AddressOf ValidateCert


        If Session.IsActive Then
            Dim siteurl As String
            Try
                ' Escaping stops characters in the credentials from breaking the query. For
                ' example, "a&b" is sent as "a%26b".
                siteurl = s.url & Uri.EscapeDataString(userbox.Text) & s.phppass & Uri.EscapeDataString(passbox.Text)
                Using web As New WebClient()
                    replybox.Text = web.DownloadString(siteurl)
                End Using
            Catch siteex As Exception
                loginavailable.Text = s.errorhere
                MessageBox.Show(s.badconnection)

            End Try
        End If
        If replybox.Lines.Length = 5 Then
            If replybox.Lines(4) = s.latestversion AndAlso Not replybox.Lines(1) = s.appver & Session.GetMyVersion() Then
                MessageBox.Show(s.updating)
            ElseIf replybox.Lines(1) = s.appver & Session.GetMyVersion() AndAlso replybox.Lines(0) = "loggedin" Then
                Try
                    Form1.MemberTextLabel.Text = s.loggedin
                    ' Remove(0, 4) drops the four-character prefix, so a 10-character line leaves
                    ' its last 6 characters.
                    Form1.ExpiryTextLabel.Text = replybox.Lines(2).Remove(0, 4)
                    Form1.KeyLabel.Text = replybox.Lines(3).Remove(0, 4)
                    Form1.FooterLabel.Text = Session.GetMyVersion
                    Me.Hide()
                    Form1.Show()
                Catch logex As Exception
                    MessageBox.Show (s.errorcontact)
                End Try

            ElseIf replybox.Lines(1) = s.appver & Session.GetMyVersion() AndAlso replybox.Lines(0) = s.expiredreply Then
                Try
                    Form1.MemberTextLabel.Text = s.tabat
                    Form1.ConnectButton.Visible = True
                    Form1.ExpiryTextLabel.Text = s.upds
                    Form1.FooterLabel.Text = Session.GetMyVersion
                    Me.Hide()
                    Form1.Show()
                Catch validex As Exception
                    MessageBox.Show (s.errorcontact)
                End Try
            Else
            End If
        Else
            ' The download error path has already replaced the connecting text, so this message
            ' appears only when no error was shown but the reply did not have five lines.
            If loginavailable.Text = s.connecting Then
                MessageBox.Show(s.cantconnect)
            End If
        End If
    End Sub
    Private Sub logintimer_Tick(sender As Object, e As EventArgs) Handles logintimer.Tick
        ' Ends the two-second lockout set in loginbutton_click.
        logintimer.Enabled = False
        loginbutton.Visible = True
    End Sub
End Class
