''' <summary>
''' Checks what the Create menu puts into the form. It sets the caption, the first message number,
''' the default precedence and handling, and the station and place from the ini's second and third
''' lines. It also fills in the current UTC time, month and day, and takes the next number from the
''' files already in formsgout.
''' </summary>
Public Class CreateTests
    <Fact>
    Public Sub CreateFillsTheNewMessage()
        Run(Sub()
                Dim Frm As NtsFrm = Start("006", "KA1XYZ", "HARTFORD CT")
                ' Taken before the click, so the HH:mm check can only fail if the minute turns
                ' over between the two.
                Dim Now As Date = Date.UtcNow
                Frm.CreateMenu.PerformClick()
                Assert.Equal("Create Formated Message", Frm.Text)
                Assert.Equal("01", Frm.NrTxt.Text)
                Assert.Equal("ROUTINE", Frm.PrecCombo.Text)
                Assert.Equal("NONE", Frm.HandTxt.Text)
                Assert.Equal("KA1XYZ", Frm.StnOrigTxt.Text)
                Assert.Equal("HARTFORD CT", Frm.PlaceOrigTxt.Text)
                Assert.Equal(Now.ToString("HH:mm"), Frm.TimeTxt.Text)
                ' The month is expected as the invariant three-letter abbreviation in capitals, so
                ' December gives "DEC".
                Assert.Equal(Now.ToString("MMM", Globalization.CultureInfo.InvariantCulture).ToUpper(), Frm.MonthTxt.Text)
                Assert.Equal(Now.ToString("dd"), Frm.DayTxt.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CreateTakesTheNumberAfterTheHighestSaved()
        Run(Sub()
                Dim Frm As NtsFrm = Start("006", "W1AW", "NEWINGTON CT")
                ' Only .nts names count: with 03 and 07 saved the next number is 08, and 07.txt
                ' changes nothing.
                For Each Name As String In {"03.nts", "07.nts", "07.txt"}
                    IO.File.WriteAllText(IO.Path.Combine(DataDirPath, "formsgout", Name), "")
                Next
                Frm.CreateMenu.PerformClick()
                Assert.Equal("08", Frm.NrTxt.Text)
                ' The highest number is compared as a number, not as text. 100 beats 99, so 101
                ' follows, and numbers of three digits are kept as they are.
                For Each Name As String In {"99.nts", "100.nts"}
                    IO.File.WriteAllText(IO.Path.Combine(DataDirPath, "formsgout", Name), "")
                Next
                Frm.CreateMenu.PerformClick()
                Assert.Equal("101", Frm.NrTxt.Text)
            End Sub)
    End Sub
End Class
