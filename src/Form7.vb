''' <summary>
''' Loads the gmedet and dvrset string settings into two checkboxes, and on each click writes the
''' box's state back as "True" or "False", saves it, shows a message and closes Form2.
''' </summary>
Public Class Form7

    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Only the exact text "True" ticks a box; any other stored value leaves the box at its
        ' designer default.
        If My.Settings.gmedet = "True" Then
            Me.GmeCheckBox.Checked = True
        End If
        If My.Settings.dvrset = "True" Then
            Me.CheckBox1dvr.Checked = True
        End If
    End Sub
    'Click Events' -
    Private Sub GmeCheckBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GmeCheckBox.Click
        ' Click is raised after the box toggles, so CheckState is already the new state; an
        ' Indeterminate state matches neither If, so nothing is saved, though Form2 still closes.
        If GmeCheckBox.CheckState = CheckState.Checked Then
            My.Settings.gmedet = "True"
            My.Settings.Save()
            MessageBox.Show("BrateRio Game Event Detection On")
        End If
        If GmeCheckBox.CheckState = CheckState.Unchecked Then
            My.Settings.gmedet = "False"
            My.Settings.Save()
            MessageBox.Show("BrateRio Game Event Detection On")
        End If
        Form2.Close()
    End Sub

    Private Sub CheckBox1dvr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1dvr.Click
        ' Same pattern as the game event box, but this one persists dvrset.
        If CheckBox1dvr.CheckState = CheckState.Checked Then
            My.Settings.dvrset = "True"
            My.Settings.Save()
            MessageBox.Show("BrateRio Game Event Detection On")
        End If
        If CheckBox1dvr.CheckState = CheckState.Unchecked Then
            My.Settings.dvrset = "False"
            My.Settings.Save()
            MessageBox.Show("BrateRio Game Event Detection On")
        End If
        Form2.Close()
    End Sub
End Class
