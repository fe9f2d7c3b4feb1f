''' <summary>
''' Checks that the Print menu writes a picture of the filled-in form to a PostScript file through
''' PrintForm1. A missing signature stops the print with a box before any file is written.
''' </summary>
Public Class PrintTests
    ''' <summary>
    ''' Builds a created message with the name, message and signature filled in, and points
    ''' PrintForm1 at a file instead of a printer.
    ''' </summary>
    Private Function FilledIn() As NtsFrm
        Dim Frm As NtsFrm = Start("006", "W1AW", "NEWINGTON CT")
        ' Each new window opens further down the screen; the print shows what is on it.
        Frm.Location = Point.Empty
        Frm.CreateMenu.PerformClick()
        Frm.ToNameTxt.Text = "JOE SMITH"
        TypeKeys(Frm.MsgTxt, "arrived safely")
        TypeKeys(Frm.SignatureTxt, "PAT")
        ' With PrintToFile, Print sets PrinterSettings.PrintToFile and copies PrintFileName into
        ' the settings.
        Frm.PrintForm1.PrintAction = Drawing.Printing.PrintAction.PrintToFile
        Return Frm
    End Function

    <Fact>
    Public Sub PrintPrintsTheFilledInForm()
        Run(Sub()
                Dim Frm As NtsFrm = FilledIn()
                Frm.PrintForm1.PrintFileName = IO.Path.Combine(DataDirPath, "print.ps")
                Frm.PrintMenu.PerformClick()
                Assert.Empty(Seen)
                ' Print draws one screen capture, scaled down to fit the margins, so the file must
                ' hold one page with an image.
                Dim Page As String = IO.File.ReadAllText(Frm.PrintForm1.PrintFileName)
                Assert.Contains("%%Pages: 1", Page)
                Assert.Contains("image", Page)
            End Sub)
    End Sub

    <Fact>
    Public Sub MissingFieldStopsThePrint()
        Run(Sub()
                Dim Frm As NtsFrm = FilledIn()
                Frm.PrintForm1.PrintFileName = IO.Path.Combine(DataDirPath, "print.ps")
                Frm.SignatureTxt.Text = ""
                Frm.PrintMenu.PerformClick()
                ' Only the signature box is raised, and no file is created.
                Assert.Equal({"RadioGram Message missing: You first have to enter a Signature. Please do so now and try again."}, Seen)
                Assert.False(IO.File.Exists(Frm.PrintForm1.PrintFileName))
            End Sub)
    End Sub
End Class
