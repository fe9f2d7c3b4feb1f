Public Class HelpTests
    <Fact>
    Public Sub HelpShowsTheHelpTextAndCloseClosesIt()
        Run(Sub()
                ' Under the test host the entry assembly is not RadioGram.exe, so HelpFileDirPath is
                ' pointed where RadioGram.exe has it: the folder the build copies the help file to.
                Dim Program As FileVersionInfo = FileVersionInfo.GetVersionInfo(GetType(NtsFrm).Assembly.Location)
                HelpFileDirPath = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData),
                                                  Program.CompanyName, Program.ProductName, Program.ProductVersion)
                Dim Frm As NtsFrm = Start("006", "W1AW", "NEWINGTON CT")
                Answer("Close", "Close")
                Frm.HelpMenu.PerformClick()
                Frm.HelpMenu.PerformClick()
                Assert.Equal(2, Seen.Count)
                Assert.All(Seen, Sub(Shown) Assert.StartsWith("HelpFrm: RadioGram Help", Shown))
                Assert.Contains("Save", Seen(1))
                Assert.True(Frm.Enabled)
            End Sub)
    End Sub
End Class
