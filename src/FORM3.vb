''' <summary>
''' The activation window: the product key goes to the licence, and a refusal is shown.
''' </summary>
Public Class FORM3

    Private Sub activatebutton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles activatebutton.Click
        Try
            Session.ActivateUser(keybox.Text)
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
