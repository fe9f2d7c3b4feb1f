''' <summary>
''' Shows rich-text help from RadioGramHelp.rtf, read at load from the folder in HelpFileDirPath set
''' in Constants; the OK button closes the form.
''' </summary>
Public Class HelpFrm

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

    Private Sub HelpFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HelpRichTxt.LoadFile(HelpFileDirPath & "\RadioGramHelp.rtf", RichTextBoxStreamType.RichText)
    End Sub
End Class
