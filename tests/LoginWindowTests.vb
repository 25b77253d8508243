''' <summary>The login window (Form2) and the activation window it opens.</summary>
Public Class LoginWindowTests

    Private Shared Function InReleaseWindow(now As DateTime) As Boolean
        Return (now.Year = 2014 AndAlso now.Month = 12) OrElse now.Month = 1 OrElse now.Month = 2 OrElse now.Month = 3
    End Function

    <Fact>
    Public Sub StartShowsExpiredOutsideTheReleaseWindowAndFillsTheSavedUser()
        Run(Sub()
                Settings.user = "alice"
                Settings.pass = Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("secret"))
                Dim window = Forms.Form2
                window.Show()
                WaitUntil(Function() Messages.Count > 0, 1500)
                If InReleaseWindow(DateTime.UtcNow) Then
                    Assert.Empty(Messages)
                    Assert.True(window.Timer1.Enabled)
                Else
                    Assert.Equal({s.expired}, Messages)
                    Assert.False(window.Visible)
                End If
                Assert.Equal("alice", window.userbox.Text)
                Assert.Equal("secret", window.passbox.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub StartEndsDuplicateInstances()
        Run(Sub()
                ' The program started as its users start it ends the other instance, not itself.
                Dim other = StartNamed("BrateRio")
                Dim program = Process.Start(New ProcessStartInfo("mono", Path.Combine(App, "BrateRio.exe")) With {.UseShellExecute = False})
                Assert.True(other.WaitForExit(15000))
                Assert.False(program.WaitForExit(1000))
                program.Kill()
            End Sub)
    End Sub

    <Fact>
    Public Sub StatusCheckOffersActivationWhileTheLicenceIsInactive()
        Run(Sub()
                Dim window = Forms.Form2
                window.Timer1.Enabled = True
                Assert.True(WaitUntil(Function() Not window.Timer1.Enabled))
                Assert.False(SetVisible(window.Buttonloading))
                Assert.True(SetVisible(window.activatebutton))
                Assert.False(SetVisible(window.loginbutton))
            End Sub)
    End Sub

    <Fact>
    Public Sub RememberPasswordSavesTheChoiceAndUncheckingClearsThePassword()
        Run(Sub()
                Settings.pass = "stored"
                Dim window = Forms.Form2
                window.CheckBox1.Checked = True
                Settings.Reload()
                Assert.Equal("yes", Settings.lfpdub)
                Assert.Equal("stored", Settings.pass)
                window.CheckBox1.Checked = False
                Settings.Reload()
                Assert.Equal("no", Settings.lfpdub)
                Assert.Equal("", Settings.pass)
            End Sub)
    End Sub

    <Fact>
    Public Sub LoginOpensTheMainWindowAsAMemberAndSavesTheProtectedPassword()
        Run(Sub()
                Settings.lfpdub = "yes"
                Forms.Form2.passbox.Text = "secret"
                Dim main = LogIn("loggedin")
                Assert.True(main.Visible)
                Assert.Equal(s.loggedin, main.MemberTextLabel.Text)
                Assert.Equal("30", main.ExpiryTextLabel.Text)
                Assert.Equal("KEY7", main.KeyLabel.Text)
                Assert.Equal(Session.GetMyVersion(), main.FooterLabel.Text)
                Settings.Reload()
                Assert.Equal("alice", Settings.user)
                Assert.NotEqual("secret", Settings.pass)
                Forms.Form2 = Nothing
                Dim again = Forms.Form2
                again.Show()
                Assert.Equal("secret", again.passbox.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub LoginReplyRules()
        Run(Sub()
                Dim main = LogIn(s.expiredreply)
                Assert.Equal(s.tabat, main.MemberTextLabel.Text)
                Assert.Equal(s.upds, main.ExpiryTextLabel.Text)
                Assert.True(main.Visible)
                main.Hide()

                ' A newer latest version asks for the update and opens nothing.
                Dim window = Forms.Form2
                window.replybox.Text = String.Join(vbLf, {"loggedin", s.appver & "0.0", "abcd30", "abcdKEY7", s.latestversion})
                Fire(window.loginbutton, "OnClick")
                Assert.True(WaitUntil(Function() Messages.Contains(s.updating)))
                Assert.False(main.Visible)

                ' A value line shorter than its prefix is an error to report.
                window.replybox.Text = String.Join(vbLf, {"loggedin", s.appver & Session.GetMyVersion(), "ab", "abcdKEY7", "current"})
                Fire(window.loginbutton, "OnClick")
                Assert.True(WaitUntil(Function() Messages.Contains(s.errorcontact)))

                ' Any other number of lines cannot be read.
                window.replybox.Text = String.Join(vbLf, {"loggedin", "x"})
                Fire(window.loginbutton, "OnClick")
                Assert.True(WaitUntil(Function() Messages.Contains(s.cantconnect)))
                Assert.False(main.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ActivateShowsTheLicenceRefusal()
        Run(Sub()
                Fire(Forms.Form2.activatebutton, "OnClick")
                Dim activation = Forms.FORM3
                Assert.True(activation.Visible)
                activation.keybox.Text = "ABCD-EFGH"
                Fire(activation.activatebutton, "OnClick")
                Assert.True(WaitUntil(Function() Messages.Count > 0))
                Assert.Contains("refused", Messages(0))
                Assert.True(activation.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub DeactivateShowsTheRefusalAndSwitchesToActivateWhileInactive()
        Run(Sub()
                Dim window = Forms.Form2
                window.loginbutton.Visible = True
                window.deactivatelink.Visible = True
                ClickLink(window.deactivatelink)
                Assert.True(WaitUntil(Function() Messages.Count > 0))
                Assert.Contains("refused", Messages(0))
                Assert.False(SetVisible(window.loginbutton))
                Assert.False(SetVisible(window.deactivatelink))
                Assert.True(SetVisible(window.activatebutton))
            End Sub)
    End Sub

    <Fact>
    Public Sub AccountLinksOpenTheirAddresses()
        Run(Sub()
                Dim window = Forms.Form2
                Assert.True(Opens(s.signupon, Sub() ClickLink(window.LinkLabel1)))
                Assert.True(Opens(s.forgetit, Sub() ClickLink(window.LinkLabel2)))
                Assert.True(Opens(s.deletecache, Sub() ClickLink(window.LinkLabel4)))
            End Sub)
    End Sub

    <Fact>
    Public Sub UpdaterIsSetUpOnTheLoginWindow()
        Run(Sub()
                Dim window = Forms.Form2
                Assert.Contains(window.AutomaticUpdater1, window.Controls.Cast(Of Control)())
                Assert.Same(window, window.AutomaticUpdater1.ContainerForm)
            End Sub)
    End Sub
End Class
