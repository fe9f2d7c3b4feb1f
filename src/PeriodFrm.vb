''' <summary>
''' Lets the user choose one of three buttons and reports the choice through DialogResult before
''' closing: PeriodCmd gives OK, DotCmd gives No and DecCmd gives Yes, for the caller to read.
''' </summary>
Public Class PeriodFrm

    Private Sub PeriodCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PeriodCmd.Click
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub DotCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DotCmd.Click
        DialogResult = DialogResult.No
        Me.Close()
    End Sub

    Private Sub DecCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecCmd.Click
        DialogResult = DialogResult.Yes
        Me.Close()
    End Sub
End Class
