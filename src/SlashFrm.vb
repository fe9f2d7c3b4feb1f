''' <summary>
''' Offers three buttons, each setting a distinct DialogResult and closing the form so the caller
''' can tell them apart: NotUrlCmd returns OK, UrlCmd returns No and WordGroupCmd returns Yes.
''' </summary>
Public Class SlashFrm

    Private Sub NotUrlCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotUrlCmd.Click
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub UrlCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UrlCmd.Click
        DialogResult = DialogResult.No
        Me.Close()
    End Sub

    Private Sub WordGroupCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WordGroupCmd.Click
        DialogResult = DialogResult.Yes
        Me.Close()
    End Sub
End Class
