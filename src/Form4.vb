' Lets the user choose a server location from a menu, remembers the choice in My.Settings, and
' checks the chosen server with an ICMP echo. Each location handler sets DisplayLabel, copies that
' text into the display setting, writes the server address, saves, and then pings that address to
' fill PingLabel. The display and server settings are the state the form's methods share. Load
' reads display back into DisplayLabel, FormClosing pushes it to Form1, and PingButton pings
' whatever server holds. PingButton relies on a location handler having stored server, either in
' this run or in an earlier one.
Imports System.Net.NetworkInformation
''' <summary>
''' Region picker window. Each location menu item stores a display name and a server address in
''' My.Settings and saves them. It then pings that server and shows the round-trip time, or why
''' there is none, in PingLabel.
''' </summary>
Public Class form4

    ''' <summary>
    ''' Hide keeps this form instance alive and does not raise FormClosing, so on this path the main
    ''' window's ServerSelectLabel is not refreshed. That label keeps its old text until the form is
    ''' actually closed.
    ''' </summary>
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Load runs only the first time a given instance of the form is shown. After a Hide and a
    ''' later Show, DisplayLabel is not read from the settings again, but it already holds the last
    ''' name a menu handler set.
    ''' </summary>
    Private Sub form4_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Visual Basic's = on strings treats Nothing as equal to String.Empty, so both an unset
        ' and an empty display setting leave DisplayLabel with its designer text.
        If My.Settings.display = String.Empty Then
            Exit Sub
        End If
        DisplayLabel.Text = My.Settings.display
    End Sub

    ''' <summary>
    ''' Runs on every close path, both the Save button and the window's close box. It copies the
    ''' saved display name to the main window's ServerSelectLabel, so the main window shows
    ''' whatever display holds at close, even if nothing was picked this time.
    ''' </summary>
    Private Sub form4_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Form1 here is Visual Basic's default instance of that form, so the text goes to the
        ' label on that instance.
        Form1.ServerSelectLabel.Text = My.Settings.display
    End Sub

    Private Sub WestCoast1ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles WestCoast1MenuItem.Click
        DisplayLabel.Text = "Los Angeles"
        ' Reading the name back from the label keeps DisplayLabel and the stored display setting
        ' identical, and FormClosing and the next Load both rely on that setting.
        My.Settings.display = DisplayLabel.Text
        ' The address is kept as a string, and Ping.Send accepts either a host name or a literal
        ' address in this form. PingButton later pings whatever this setting holds.
        My.Settings.server = "203.0.113.1"
        ' Save persists the user settings, so the choice survives a restart. Without it, display
        ' and server would change only for the current run.
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        ' Send blocks the UI thread until a reply arrives or the send times out, and the form does
        ' not repaint meanwhile. If the send itself fails, the label shows why, after the settings
        ' were already saved.
        Try
            ' Two sends are made and reply keeps only the second. For example, if the first send
            ' times out and the second succeeds in 30 ms, PingLabel shows 30, and the handler has
            ' waited through both sends.
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            ' RoundtripTime is in milliseconds and is 0 whenever the reply status is not Success, so
            ' a reply without success shows its status, such as a timeout, instead.
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            ' Only the outer message is shown. For a PingException, the underlying socket error is
            ' in InnerException and does not reach the label.
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as the Los Angeles handler, using San Francisco and its own address: update
    ''' the label, store both settings, save, then ping twice and show the second result.
    ''' </summary>
    Private Sub WestCoast2ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles WestCoast2MenuItem.Click
        DisplayLabel.Text = "San Francisco"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.2"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Picking San Jose overwrites whatever location was stored before. No history is kept, only
    ''' the latest display and server pair.
    ''' </summary>
    Private Sub WestCoast3ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles WestCoast3MenuItem.Click
        DisplayLabel.Text = "San Jose"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.3"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Stores San Diego. Choosing the same item again repeats the save and both pings with
    ''' identical values, which only refreshes PingLabel.
    ''' </summary>
    Private Sub WestCoast31ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles WestCoast31MenuItem.Click
        DisplayLabel.Text = "San Diego"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.4"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' The stored display text comes from the literal set here, not from the menu item, so this
    ''' handler saves Washington whatever the item's own caption says.
    ''' </summary>
    Private Sub WestCoast4ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles WestCoast4MenuItem.Click
        DisplayLabel.Text = "Washington"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.5"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Stores Oregon. On success PingLabel shows a bare number with no unit, so a 45 ms round trip
    ''' reads 45.
    ''' </summary>
    Private Sub WestCoast5ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles WestCoast5MenuItem.Click
        DisplayLabel.Text = "Oregon"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.6"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub


    ''' <summary>
    ''' Stores Las Vegas. A status other than Success is written out by its enum member name, so the
    ''' label can read, for example, DestinationHostUnreachable.
    ''' </summary>
    Private Sub WestCoast6ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles WestCoast6MenuItem.Click
        DisplayLabel.Text = "Las Vegas"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.7"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Stores Arizona and 203.0.113.8. PingButton re-pings this pair's address until another menu
    ''' item is chosen.
    ''' </summary>
    Private Sub WestCoast7ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles WestCoast7MenuItem.Click
        DisplayLabel.Text = "Arizona"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.8"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Stores Phoenix. Nothing clears PingLabel beforehand, so it keeps the previous location's
    ''' text until this handler writes the new result or error.
    ''' </summary>
    Private Sub WestCoast71ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles WestCoast71MenuItem.Click
        DisplayLabel.Text = "Phoenix"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.9"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Stores Oklahoma. A new Ping object is created on each click, so no state carries over from
    ''' sends made by other handlers.
    ''' </summary>
    Private Sub WestCoast8ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles WestCoast8MenuItem.Click
        DisplayLabel.Text = "Oklahoma"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.10"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Stores Dallas. DisplayLabel and both settings are set before any network work, so the name
    ''' is in place even when the pings fail.
    ''' </summary>
    Private Sub TexasAion1ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles TexasAion1MenuItem.Click
        DisplayLabel.Text = "Dallas"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.11"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Stores Houston with 203.0.113.12. The catch takes any Exception, so a failed send replaces
    ''' the previous reading in PingLabel with the error text.
    ''' </summary>
    Private Sub TexasAion2ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles TexasAion2MenuItem.Click
        DisplayLabel.Text = "Houston"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.12"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Stores Austin and its address, then pings twice. The number shown is the second reply's
    ''' round trip in milliseconds.
    ''' </summary>
    Private Sub TexasAion3ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles TexasAion3MenuItem.Click
        DisplayLabel.Text = "Austin"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.13"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Stores San Antonio. The settings are saved on every click, so switching locations several
    ''' times writes the user settings each time.
    ''' </summary>
    Private Sub TexasAion4ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles TexasAion4MenuItem.Click
        DisplayLabel.Text = "San Antonio"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.14"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Stores Atlanta under this menu item. The stored name and address are the only record of
    ''' which item was chosen.
    ''' </summary>
    Private Sub TexasAion41ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles TexasAion41MenuItem.Click
        DisplayLabel.Text = "Atlanta"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.15"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Stores New Orleans. When the status is not Success, the text comes from reply.Status, so a
    ''' zero RoundtripTime is never shown.
    ''' </summary>
    Private Sub TexasAion42ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles TexasAion42MenuItem.Click
        DisplayLabel.Text = "New Orleans"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.16"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Stores Chicago, then runs the same two-send ping and display steps as the other two-send
    ''' location handlers.
    ''' </summary>
    Private Sub Chicago1ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles Chicago1MenuItem.Click
        DisplayLabel.Text = "Chicago"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.17"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Stores Berlin. The ping target is read from the setting just written, so both sends go to
    ''' 203.0.113.18.
    ''' </summary>
    Private Sub Germany1ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles Germany1MenuItem.Click
        DisplayLabel.Text = "Berlin"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.18"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Stores Frankfurt. Its ping result replaces whatever PingLabel showed for the previously
    ''' chosen location.
    ''' </summary>
    Private Sub Germany2ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles Germany2MenuItem.Click
        DisplayLabel.Text = "Frankfurt"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.19"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' The display name is stored exactly as written here, and FormClosing later copies this same
    ''' text to Form1's label.
    ''' </summary>
    Private Sub Netherlands1ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles Netherlands1MenuItem.Click
        DisplayLabel.Text = "Netherlands"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.20"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other location handlers in this form, this one sends a single ping. Its result
    ''' therefore reflects the first packet, as PingButton's does.
    ''' </summary>
    Private Sub France1ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles France1MenuItem.Click
        DisplayLabel.Text = "Paris"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.21"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    Private Sub England1ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles England1MenuItem.Click
        DisplayLabel.Text = "England"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.22"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Stores New Jersey. If the address cannot be reached at all, the reply status name or the
    ''' exception message is shown instead of a time.
    ''' </summary>
    Private Sub EastCoast1ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles EastCoast1MenuItem.Click
        DisplayLabel.Text = "New Jersey"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.23"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Stores New York, the last of the location handlers here, following the same set, save and
    ''' ping order as the rest.
    ''' </summary>
    Private Sub EastCoast2ToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles EastCoast2MenuItem.Click
        DisplayLabel.Text = "New York"
        My.Settings.display = DisplayLabel.Text
        My.Settings.server = "203.0.113.24"
        My.Settings.Save()
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            reply = PingSender.Send(My.Settings.server)
            reply = PingSender.Send(My.Settings.server)
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As System.EventArgs) Handles CloseButton.Click
        ' Close raises FormClosing, so unlike Cancel_Click's Hide, this path copies display to
        ' Form1's ServerSelectLabel.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Pings the last saved server again with a single send and does not change the stored
    ''' settings. It blocks and reports a failed ping or send the same way as the menu handlers.
    ''' </summary>
    Private Sub PingButton_Click(sender As Object, e As System.EventArgs) Handles PingButton.Click
        ' A fresh Ping is created per click, as in the location handlers.
        Dim PingSender As New Ping()
        Dim reply As PingReply
        Try
            ' server holds whatever a location handler last saved, possibly in an earlier run,
            ' because those handlers call Save.
            reply = PingSender.Send(My.Settings.server)
            ' With a single send, the label shows the outcome of that one packet. The two-send
            ' location handlers show only their second result.
            PingLabel.Text = If(reply.Status = IPStatus.Success, reply.RoundtripTime.ToString(), reply.Status.ToString())
        Catch ex As Exception
            PingLabel.Text = ex.Message
        End Try
    End Sub

End Class
