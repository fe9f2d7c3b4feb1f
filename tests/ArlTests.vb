''' <summary>
''' Checks that double-clicking an entry of RadioGramsLst after Create appends that entry's text and
''' a space to MsgTxt, and that CheckTxt then shows an ARL count.
''' </summary>
Public Class ArlTests
    <Fact>
    Public Sub DoubleClickAppendsTheArlTextAndCountsIt()
        Run(Sub()
                Dim Frm As NtsFrm = Start("006", "W1AW", "NEWINGTON CT")
                Frm.CreateMenu.PerformClick()
                ' The expected "ARL 4" matches the four words now in MsgTxt, not the two
                ' double-clicks.
                For Each Item As Integer In {3, 4}
                    Frm.RadioGramsLst.SelectedIndex = Item
                    Raise(Frm.RadioGramsLst, "DoubleClick")
                Next
                Assert.Equal("ARL FOUR ARL FIVE ", Frm.MsgTxt.Text)
                Assert.Equal("ARL 4", Frm.CheckTxt.Text)
                ' Clearing MsgTxt first means the text for index 16 is appended on its own.
                Frm.MsgTxt.Text = ""
                Frm.RadioGramsLst.SelectedIndex = 16
                Raise(Frm.RadioGramsLst, "DoubleClick")
                Assert.Equal("ARL SEVENTEEN ", Frm.MsgTxt.Text)
            End Sub)
    End Sub
End Class
