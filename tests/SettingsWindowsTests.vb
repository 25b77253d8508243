''' <summary>The server picker (form4), the DVR settings window (Form7) and the settings.</summary>
Public Class SettingsWindowsTests

    <Fact>
    Public Sub PickingALocationSavesItAndShowsThePing()
        Run(Sub()
                Dim picker = Forms.form4
                picker.Show()
                picker.WestCoast1MenuItem.PerformClick()
                Assert.Equal("Los Angeles", picker.DisplayLabel.Text)
                Settings.Reload()
                Assert.Equal("Los Angeles", Settings.display)
                Assert.Equal("203.0.113.1", Settings.server)
                Assert.True(Integer.TryParse(picker.PingLabel.Text, Nothing))
            End Sub)
    End Sub

    <Fact>
    Public Sub PingAgainPingsTheSavedServer()
        Run(Sub()
                Settings.server = "127.0.0.1"
                Dim picker = Forms.form4
                picker.Show()
                Fire(picker.PingButton, "OnClick")
                Assert.True(Integer.TryParse(picker.PingLabel.Text, Nothing))

                ' A server that does not answer shows the reply's status, and one that cannot be
                ' reached why the ping failed, not a time.
                Settings.server = "198.51.100.1"
                Fire(picker.PingButton, "OnClick")
                Assert.Equal("TimedOut", picker.PingLabel.Text)
                Settings.server = "192.0.2.1"
                Fire(picker.PingButton, "OnClick")
                Assert.False(Integer.TryParse(picker.PingLabel.Text, Nothing))
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingThePickerShowsTheSavedNameOnTheMainWindow()
        Run(Sub()
                Settings.display = "Berlin"
                Dim picker = Forms.form4
                picker.Show()
                Assert.Equal("Berlin", picker.DisplayLabel.Text)
                Fire(picker.CloseButton, "OnClick")
                Assert.Equal("Berlin", Forms.Form1.ServerSelectLabel.Text)

                Settings.display = "Paris"
                picker = Forms.form4
                picker.Show()
                picker.Close()
                Assert.Equal("Paris", Forms.Form1.ServerSelectLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub DvrSettingsLoadTheTicksAndAClickSavesItAndClosesTheLoginWindow()
        Run(Sub()
                Settings.gmedet = "True"
                Settings.dvrset = "False"
                Dim loginWindow = Forms.Form2
                Dim dvr = Forms.Form7
                dvr.Show()
                Assert.True(dvr.GmeCheckBox.Checked)
                Assert.False(dvr.CheckBox1dvr.Checked)
                Fire(dvr.CheckBox1dvr, "OnClick")
                Assert.True(WaitUntil(Function() Messages.Count > 0))
                Settings.Reload()
                Assert.Equal("True", Settings.dvrset)
                Assert.True(loginWindow.IsDisposed)

                Fire(dvr.GmeCheckBox, "OnClick")
                Settings.Reload()
                Assert.Equal("False", Settings.gmedet)
            End Sub)
    End Sub

    <Fact>
    Public Sub EverySettingIsSavedAndReadBackUnderItsOwnName()
        Run(Sub()
                Dim names = {"server", "display", "con", "con1", "con2", "dispcon", "dir", "dvrset", "gmedet", "lfpdub", "user", "pass"}
                For Each name In names
                    Settings(name) = "value of " & name
                Next
                Settings.Save()
                Settings.Reload()
                For Each name In names
                    Assert.Equal("value of " & name, CStr(CallByName(Settings, name, CallType.Get)))
                Next
            End Sub)
    End Sub
End Class
