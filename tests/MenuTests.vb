''' <summary>
''' Checks that Receive and Cancel reset every field to its placeholder, each with its own caption.
''' Also checks that About reports the version and that Update rewrites the ini through a series of
''' input boxes. The address and handling fields are checked to select their whole text on a
''' double-click or on focus.
''' </summary>
Public Class MenuTests
    ''' <summary>
    ''' After an erase the address fields show placeholder texts and handling shows "NONE". Number,
    ''' station, time, message and signature are empty, no precedence is selected, and CheckTxt is
    ''' editable again.
    ''' </summary>
    Private Shared Sub AssertErased(ByVal Frm As NtsFrm)
        Assert.Equal({"", "NONE", "", "", "TO: NAME", "ADDRESS LINE 1", "CITY", "ZIP 5 CHAR", "TEL: 555-555-555", "", ""},
                     {Frm.NrTxt.Text, Frm.HandTxt.Text, Frm.StnOrigTxt.Text, Frm.TimeTxt.Text, Frm.ToNameTxt.Text,
                      Frm.AddLin1Txt.Text, Frm.CityTxt.Text, Frm.ZipTxt.Text, Frm.TelTxt.Text, Frm.MsgTxt.Text, Frm.SignatureTxt.Text})
        Assert.Equal(-1, Frm.PrecCombo.SelectedIndex)
        Assert.False(Frm.CheckTxt.ReadOnly)
    End Sub

    <Fact>
    Public Sub ReceiveErasesTheFormForAReceivedMessage()
        Run(Sub()
                ' Starts from a filled-in created message, so the erase has fields to clear.
                Dim Frm As NtsFrm = SaveTests.Created()
                Frm.ReceiveMenu.PerformClick()
                Assert.Equal("Receive Formated Message", Frm.Text)
                AssertErased(Frm)
            End Sub)
    End Sub

    <Fact>
    Public Sub CancelErasesTheFormAndGoesIdle()
        Run(Sub()
                Dim Frm As NtsFrm = SaveTests.Created()
                Frm.CancelMenu.PerformClick()
                Assert.Equal("RadioGram By SELLARIX", Frm.Text)
                AssertErased(Frm)
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersion()
        Run(Sub()
                ' Exactly one box is expected, and it is answered with the default OK.
                Start("006", "W1AW", "NEWINGTON CT").AboutMenu.PerformClick()
                Assert.StartsWith("RadioGram About: RadioGram Version 0.1.0", Assert.Single(Seen))
            End Sub)
    End Sub

    <Fact>
    Public Sub UpdateRewritesTheIniAndBlankKeepsAValue()
        Run(Sub()
                Dim Frm As NtsFrm = Start("006", "W1AW", "NEWINGTON CT")
                ' The four boxes come in this order: the call sign input typed in lower case, its
                ' confirmation, the place input cancelled, and the notice that the place was kept.
                ' Seen(1) and Seen(3) are the two notices.
                Answer("OK:k1abc", "OK", "Cancel", "OK")
                Frm.UpdateMenu.PerformClick()
                Assert.Equal("Call Sign successfully changed: Call Sign Changed.", Seen(1))
                Assert.Equal("RadioGram Place Of Origin change: The Place Of Origin has not been changed.", Seen(3))
                ' The call sign is stored in capitals, and the cancelled place keeps its old line.
                Assert.Equal({"006", "K1ABC", "NEWINGTON CT"}, ReadLines("RadioGram.ini"))
                ' A later Create reads the updated call sign into StnOrigTxt.
                Frm.CreateMenu.PerformClick()
                Assert.Equal("K1ABC", Frm.StnOrigTxt.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub AddressFieldsAndHandSelectAll()
        Run(Sub()
                Dim Frm As NtsFrm = Start("006", "W1AW", "NEWINGTON CT")
                For Each Field As TextBox In {Frm.ToNameTxt, Frm.AddLin1Txt, Frm.AddLin2Txt, Frm.CityTxt, Frm.StateTxt, Frm.ZipTxt, Frm.TelTxt, Frm.HandTxt}
                    ' The caret is cleared first, so a full selection can only come from the
                    ' double-click handling.
                    Field.Select(0, 0)
                    Raise(Field, "DoubleClick")
                    Assert.Equal(Field.Text, Field.SelectedText)
                Next
                ' HandTxt also selects its text when it gains focus, so moving focus away and back
                ' is enough.
                Frm.HandTxt.Select(0, 0)
                Frm.NrTxt.Focus()
                Frm.HandTxt.Focus()
                Assert.Equal("NONE", Frm.HandTxt.SelectedText)
            End Sub)
    End Sub
End Class
