''' <summary>
''' Checks the first start. Without an ini the program asks for a call sign and a place, stores them
''' in capitals after the line "006", and makes the formsgin and formsgout folders. A blank call
''' sign ends the start without writing an ini. An ini whose first line differs is reported, and the
''' questions are asked again.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub FirstRunAsksCallSignAndPlaceAndWritesIni()
        Run(Sub()
                Answer("OK:w1aw", "OK:Newington ct")
                Dim Frm As NtsFrm = Start()
                Assert.Equal({"006", "W1AW", "NEWINGTON CT"}, ReadLines("RadioGram.ini"))
                Assert.True(IO.Directory.Exists(IO.Path.Combine(DataDirPath, "formsgin")))
                Assert.True(IO.Directory.Exists(IO.Path.Combine(DataDirPath, "formsgout")))
                Assert.False(Frm.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub BlankCallSignStopsTheStart()
        Run(Sub()
                ' A blank call sign, then OK on the error box, which is Seen(1).
                Answer("OK:", "OK")
                Dim Frm As NtsFrm = Start()
                ' The form is already disposed when Start returns.
                Assert.True(Frm.IsDisposed)
                Assert.StartsWith("RadioGram Call Sign start Error: You have to enter a Call Sign.", Seen(1))
                Assert.False(IO.File.Exists(IO.Path.Combine(DataDirPath, "RadioGram.ini")))
            End Sub)
    End Sub

    <Fact>
    Public Sub OldIniIsDeletedAndTheQuestionsAskedAgain()
        Run(Sub()
                ' OK on the old-ini notice, then the two new answers typed in lower case.
                Answer("OK", "OK:k1abc", "OK:boston ma")
                Start("005", "W1AW", "NEWINGTON CT")
                Assert.StartsWith("RadioGram old .ini file found: RadioGram has found an old RadioGram.ini file.", Seen(0))
                ' The replacement ini has the current first line and the new answers in capitals.
                Assert.Equal({"006", "K1ABC", "BOSTON MA"}, ReadLines("RadioGram.ini"))
            End Sub)
    End Sub
End Class
