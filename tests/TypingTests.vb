''' <summary>
''' Checks the key handling of MsgTxt and NrTxt when keys arrive one at a time through TypeKeys.
''' Message text is turned to capitals, runs of spaces and Enter are collapsed, and symbols are
''' spelt out as words. A period or a slash opens a box of choices that decides how it is written.
''' Leaving MsgTxt recounts the check, and NrTxt refuses anything but digits and pads to two.
''' </summary>
Public Class TypingTests
    <Fact>
    Public Sub SpacesAndEnterAreCollapsed()
        Run(Sub()
                Dim Frm As NtsFrm = SaveTests.Created()
                Frm.MsgTxt.Text = ""
                ' Three spaces become one, the spaces before Enter are dropped, and Enter becomes
                ' a CRLF. The "!" is spelt out after its space.
                TypeKeys(Frm.MsgTxt, "go   now  " & vbCr & "ok !")
                Assert.Equal("GO NOW" & vbCrLf & "OK EXPLANATION POINT", Frm.MsgTxt.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SymbolsAreSpeltOut()
        Run(Sub()
                Dim Frm As NtsFrm = SaveTests.Created()
                Dim Spelt As New Dictionary(Of Char, String) From {
                    {"@"c, " ATSIGN"}, {"#"c, " NUMBER SIGN"}, {"$"c, " DOLLAR SIGN"}, {"%"c, " PERCENT SIGN"},
                    {"&"c, " AND SIGN"}, {"*"c, " ASTERISK"}, {"("c, " OPEN PARENTHESIS"}, {")"c, " CLOSE PARENTHESIS"},
                    {"-"c, " DASH"}, {"_"c, " UNDERSCORE"}, {"+"c, " PLUS"}, {"="c, " EQUALS"}, {"~"c, " TILDE"},
                    {"{"c, " OPEN BRACE"}, {"}"c, " CLOSE BRACE"}, {"["c, " OPEN BRACKET"}, {"]"c, " CLOSE BRACKET"},
                    {"\"c, " BACKSLASH"}, {":"c, " COLON"}, {";"c, " SEMICOLON"}, {""""c, " QUOTE"}, {","c, " COMMA"},
                    {"<"c, " LESS THAN SIGN"}, {">"c, " GREATER THAN SIGN"}, {"?"c, " QUERY"}, {"!"c, " EXPLANATION POINT"}}
                ' After a line break these start without a space; the others keep theirs.
                Dim NoSpaceAfterBreak As String = "#$%(+{["""
                ' Each symbol is typed once after "a " and once at the start of a line. The word
                ' replaces the symbol and keeps the space before it, so "a @" gives "A ATSIGN".
                For Each Symbol As KeyValuePair(Of Char, String) In Spelt
                    Frm.MsgTxt.Text = ""
                    TypeKeys(Frm.MsgTxt, "a " & Symbol.Key)
                    Assert.Equal("A" & Symbol.Value, Frm.MsgTxt.Text)
                    Frm.MsgTxt.Text = ""
                    TypeKeys(Frm.MsgTxt, vbCr & Symbol.Key)
                    ' After a line break, symbols in NoSpaceAfterBreak give the bare word: a CR
                    ' then "#" gives a CRLF and "NUMBER SIGN". A CR then "@" gives a CRLF and "
                    ' ATSIGN".
                    Assert.Equal(vbCrLf & If(NoSpaceAfterBreak.Contains(Symbol.Key), Symbol.Value.TrimStart(), Symbol.Value), Frm.MsgTxt.Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub PeriodChoices()
        Run(Sub()
                Dim Frm As NtsFrm = SaveTests.Created()
                Frm.MsgTxt.Text = ""
                ' Three periods raise three boxes, answered in order. The sentence end writes X,
                ' the URL dot writes DOT joined to the next word, and the decimal point writes R,
                ' so "3.5" becomes "3R5".
                Answer("Period at the end of a sentance", "Dot in URL or Email Address", "Decimal Point")
                ' Mono draws no text in a button too short for it: each choice must show some dark
                ' pixels inside its border and focus rectangle.
                Dim Blank As New List(Of String)
                Looking = Sub(Box)
                              For Each Choice As Button In Box.Controls.OfType(Of Button)()
                                  Using Shot As New Bitmap(Choice.Width, Choice.Height)
                                      Choice.DrawToBitmap(Shot, New Rectangle(Point.Empty, Choice.Size))
                                      ' Scans each button inside a 6-pixel band at every edge for
                                      ' a pixel with brightness under 0.3. Finding none counts
                                      ' that choice as blank.
                                      If Not (From X In Enumerable.Range(6, Choice.Width - 12) From Y In Enumerable.Range(6, Choice.Height - 12)
                                              Where Shot.GetPixel(X, Y).GetBrightness() < 0.3).Any() Then Blank.Add(Choice.Text)
                                  End Using
                              Next
                          End Sub
                TypeKeys(Frm.MsgTxt, "end. www.arrl 3.5")
                Assert.Equal("END X WWW DOTARRL 3R5", Frm.MsgTxt.Text)
                Assert.Equal(3, Seen.Count)
                Assert.Empty(Blank)
            End Sub)
    End Sub

    <Fact>
    Public Sub SlashChoices()
        Run(Sub()
                Dim Frm As NtsFrm = SaveTests.Created()
                Frm.MsgTxt.Text = ""
                ' Of the five slashes, "within a group" keeps "1/2". The URL choice gives
                ' "SLASHB", and Esc gives the same "SLASHD". "Word Group" puts a space before the
                ' slash, but none at the start of a line.
                Answer("Separate Char Within A Group", "URL or Email or Packet Address", "Esc", "Word Group", "Word Group")
                TypeKeys(Frm.MsgTxt, "1/2 a/b c/d and/or" & vbCr & "/")
                Assert.Equal("1/2 A SLASHB C SLASHD AND /OR" & vbCrLf & "/", Frm.MsgTxt.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CheckCountsTheWordsOnLeavingTheMessage()
        Run(Sub()
                Dim Frm As NtsFrm = SaveTests.Created()
                Frm.MsgTxt.Text = ""
                ' Leaving MsgTxt for NrTxt sets CheckTxt to the word count, which counts across
                ' the line break: 3.
                TypeKeys(Frm.MsgTxt, "one two" & vbCr & "three")
                Frm.NrTxt.Focus()
                Assert.Equal("3", Frm.CheckTxt.Text)
                ' An empty message counts 0. Focus has to enter and leave MsgTxt for the recount.
                Frm.MsgTxt.Text = ""
                Frm.MsgTxt.Focus()
                Frm.NrTxt.Focus()
                Assert.Equal("0", Frm.CheckTxt.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub NrTakesOnlyDigitsAndIsPadded()
        Run(Sub()
                Dim Frm As NtsFrm = SaveTests.Created()
                Frm.NrTxt.Text = ""
                ' ChrW(8) is backspace. Only "x" raises the digits-only box, so backspace is let
                ' through.
                TypeKeys(Frm.NrTxt, "7x" & ChrW(8))
                Assert.Equal({"RadioGram Message Number Input Error: Only 0 thru 9 is valid entry"}, Seen)
                ' Leaving NrTxt pads a single digit with a leading zero, so "7" gives "07".
                Frm.NrTxt.Text = "7"
                Frm.NrTxt.Focus()
                Frm.MsgTxt.Focus()
                Assert.Equal("07", Frm.NrTxt.Text)
            End Sub)
    End Sub
End Class
