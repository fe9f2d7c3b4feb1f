''' <summary>
''' Checks saving a message. A created message is written to formsgout as an .nts file with one
''' field per line and a .txt copy in the sent layout. A received message goes under formsgin, in a
''' folder named after its station. Each required field stops the save with its own box, and a save
''' without Create or Receive asks first and may overwrite a stored number. Created and SaveReceived
''' build these states and are shared with the menu and typing tests.
''' </summary>
Public Class SaveTests
    ''' <summary>
    ''' Create, then the fields a user fills in, with a fixed time.
    ''' </summary>
    Friend Shared Function Created() As NtsFrm
        Dim Frm As NtsFrm = Start("006", "W1AW", "NEWINGTON CT")
        Frm.CreateMenu.PerformClick()
        ' The fixed time, month and day keep the saved lines predictable, and a check of 2 matches
        ' the two words of the message.
        Frm.TimeTxt.Text = "14:05"
        Frm.MonthTxt.Text = "DEC"
        Frm.DayTxt.Text = "15"
        Frm.ToNameTxt.Text = "JOE SMITH"
        TypeKeys(Frm.MsgTxt, "arrived safely")
        TypeKeys(Frm.SignatureTxt, "PAT")
        Frm.CheckTxt.Text = "2"
        Return Frm
    End Function

    ''' <summary>
    ''' Receive, the fields of a received message, then Save.
    ''' </summary>
    Friend Shared Sub SaveReceived(ByVal Frm As NtsFrm)
        ' Receive erases the form, so every field the save needs is filled again.
        Frm.ReceiveMenu.PerformClick()
        Frm.NrTxt.Text = "05"
        ' Index 2 of PrecCombo shows as W in the received .txt line.
        Frm.PrecCombo.SelectedIndex = 2
        Frm.StnOrigTxt.Text = "K1ABC"
        Frm.PlaceOrigTxt.Text = "BOSTON MA"
        Frm.CheckTxt.Text = "3"
        Frm.ToNameTxt.Text = "ANN LEE"
        Frm.MsgTxt.Text = "HAPPY BIRTHDAY MOM"
        Frm.SignatureTxt.Text = "BOB"
        Frm.SaveMenu.PerformClick()
    End Sub

    <Fact>
    Public Sub CreatedMessageIsWrittenAsNtsAndTxt()
        Run(Sub()
                Dim Frm As NtsFrm = Created()
                Frm.AddLin1Txt.Text = "1 MAIN ST"
                Frm.AddLin2Txt.Text = ""
                Frm.CityTxt.Text = "HARTFORD"
                Frm.StateTxt.Text = "CT"
                Frm.ZipTxt.Text = "06101"
                Frm.TelTxt.Text = "860-555-1234"
                ' The .nts line order is number, precedence, handling, station, check, place,
                ' time, month, day, then the address fields. An empty second address line goes
                ' back to its placeholder. The message and signature each follow a " 1 " line, and
                ' a fixed run of NONE and " 1" lines ends the file.
                Frm.SaveMenu.PerformClick()
                ' A complete form saves without any box.
                Assert.Empty(Seen)
                Assert.Equal({"01", "ROUTINE", "NONE", "W1AW", "2", "NEWINGTON CT", "14:05", "DEC", "15", "JOE SMITH",
                              "1 MAIN ST", "ADDRESS LINE 2", "HARTFORD", "CT", "06101", "860-555-1234",
                              " 1 ", "ARRIVED SAFELY", " 1 ", "PAT", "NONE", "NONE", "NONE", "NONE", "NONE", "NONE",
                              " 1", "NONE", " 1", "NONE"}, ReadLines("formsgout", "01.nts"))
                ' The .txt copy starts with two header lines built from the zip, state, city and
                ' the first seven characters of the phone. Then come the NR line, with R for
                ' ROUTINE and no NONE handling, and the address lines without the placeholder. The
                ' message and signature follow between BT lines, and AR and /EX close it.
                Assert.Equal({"ST 06101@NTSCT", "HARTFORD 860-555", "NR 01 R W1AW 2 NEWINGTON CT 14:05 DEC 15",
                              "JOE SMITH", "1 MAIN ST", "HARTFORD", "CT", "06101", "860-555-1234",
                              "BT", "ARRIVED SAFELY", "BT", "PAT", "AR", "/EX"}, ReadLines("formsgout", "01.txt"))
                ' The form is erased for the next message.
                Assert.Equal("RadioGram By SELLARIX", Frm.Text)
                ' After a save the number is cleared and the placeholders come back, as after
                ' Cancel.
                Assert.Equal("", Frm.NrTxt.Text)
                Assert.Equal("TO: NAME", Frm.ToNameTxt.Text)
                Assert.False(Frm.CheckTxt.ReadOnly)
            End Sub)
    End Sub

    <Fact>
    Public Sub TxtCopyFollowsHandlingPrecedenceAndAddress()
        Run(Sub()
                Dim Frm As NtsFrm = Created()
                ' Handling HXG appears in the NR line after the precedence letter. With only a zip
                ' set, the header lines and the placeholder address lines are left out.
                Frm.HandTxt.Text = "HXG"
                Frm.PrecCombo.SelectedIndex = 1
                Frm.ZipTxt.Text = "06101"
                Frm.SaveMenu.PerformClick()
                Assert.Equal({"NR 01 P HXG W1AW 2 NEWINGTON CT 14:05 DEC 15", "JOE SMITH", "06101",
                              "BT", "ARRIVED SAFELY", "BT", "PAT", "AR", "/EX"}, ReadLines("formsgout", "01.txt"))
                ' A fresh Created starts in a new folder, so number 01 is used again.
                Frm = Created()
                ' Index 0 writes EMERGENCY in full where index 1 writes P and the default writes
                ' R.
                Frm.PrecCombo.SelectedIndex = 0
                Frm.SaveMenu.PerformClick()
                Assert.Equal("NR 01 EMERGENCY W1AW 2 NEWINGTON CT 14:05 DEC 15", ReadLines("formsgout", "01.txt")(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub ReceivedMessageIsWrittenUnderItsStation()
        Run(Sub()
                Dim Frm As NtsFrm = Created()
                SaveReceived(Frm)
                Assert.Empty(Seen)
                ' Index 3 of the .nts lines holds the station, which also names the folder under
                ' formsgin.
                Assert.Equal("K1ABC", ReadLines("formsgin", "K1ABC", "05.nts")(3))
                ' The received NR line has no handling and ends in three spaces, with no time or
                ' date after the place.
                Assert.Equal("NR 05 W K1ABC 3 BOSTON MA   ", ReadLines("formsgin", "K1ABC", "05.txt")(0))
                ' A received save writes nothing to formsgout.
                Assert.Empty(IO.Directory.GetFiles(IO.Path.Combine(DataDirPath, "formsgout")))
            End Sub)
    End Sub

    <Fact>
    Public Sub EachMissingFieldStopsTheSave()
        Run(Sub()
                Dim Frm As NtsFrm = Created()
                Dim Missing As New Dictionary(Of TextBox, String) From {
                    {Frm.NrTxt, "RadioGram Message Number missing: You first have to enter the message number."},
                    {Frm.StnOrigTxt, "RadioGram Place of Orgin missing: You first have to enter your call sign in the STN-ORIG field."},
                    {Frm.PlaceOrigTxt, "RadioGram Place of Orgin missing: You first have to enter a place of orgin."},
                    {Frm.ToNameTxt, "RadioGram To Name missing: You first have to enter a To Name."},
                    {Frm.MsgTxt, "RadioGram Message missing: You first have to enter a Message."},
                    {Frm.SignatureTxt, "RadioGram Message missing: You first have to enter a Signature."}}
                ' Each field is blanked, saved and restored in turn, so only one field is missing
                ' at a time and Seen.Last is that field's box.
                For Each Field As KeyValuePair(Of TextBox, String) In Missing
                    Dim Kept As String = Field.Key.Text
                    Field.Key.Text = ""
                    Frm.SaveMenu.PerformClick()
                    Assert.StartsWith(Field.Value, Seen.Last())
                    Field.Key.Text = Kept
                Next
                ' The "TO: NAME" placeholder counts as missing.
                Frm.ToNameTxt.Text = "TO: NAME"
                Frm.SaveMenu.PerformClick()
                Assert.StartsWith("RadioGram To Name missing: ", Seen.Last())
                Frm.ToNameTxt.Text = "JOE SMITH"
                ' Having no precedence selected stops the save too. The six fields plus these two
                ' give 8 boxes, and no file is written.
                Frm.PrecCombo.SelectedIndex = -1
                Frm.SaveMenu.PerformClick()
                Assert.StartsWith("RadioGram Precedence missing: You first have to Select a Precedence", Seen.Last())
                Assert.Equal(8, Seen.Count)
                Assert.Empty(IO.Directory.GetFiles(IO.Path.Combine(DataDirPath, "formsgout")))
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveFromIdleAsksAndNoKeepsTheStoredMessage()
        Run(Sub()
                Dim Frm As NtsFrm = Created()
                ' Cancel leaves the form idle, so the save below runs without Create or Receive.
                Frm.CancelMenu.PerformClick()
                Dim Stored As String = IO.Path.Combine(DataDirPath, "formsgout", "01.nts")
                ' A stored 01.nts that the save will collide with.
                IO.File.WriteAllText(Stored, "stored")
                Frm.NrTxt.Text = "01"
                Frm.PrecCombo.SelectedIndex = 3
                Frm.StnOrigTxt.Text = "W1AW"
                Frm.PlaceOrigTxt.Text = "NEWINGTON CT"
                Frm.ToNameTxt.Text = "JOE SMITH"
                Frm.MsgTxt.Text = "ARRIVED SAFELY"
                Frm.SignatureTxt.Text = "PAT"
                ' Yes to "Did you Create", then No to overwriting the existing number. The stored
                ' file stays untouched and the form goes idle.
                Answer("Yes", "No")
                Frm.SaveMenu.PerformClick()
                Assert.StartsWith("RadioGram Create/Receive Not clicked on Error: Did you Create this Radio Gram?", Seen(0))
                Assert.StartsWith("RadioGram Create Not clicked on Error: The message Number already exists.", Seen(1))
                Assert.Equal("stored", IO.File.ReadAllText(Stored))
                Assert.Equal("RadioGram By SELLARIX", Frm.Text)
                ' Yes overwrites it, with the current time, month and day filled in.
                Answer("Yes", "Yes")
                Frm.SaveMenu.PerformClick()
                Dim Saved() As String = IO.File.ReadAllLines(Stored)
                ' On this path the time line holds seconds (HH:mm:ss), unlike the HH:mm that
                ' Create fills in.
                Assert.Matches("^\d\d:\d\d:\d\d$", Saved(6))
                Assert.Equal(Date.UtcNow.ToString("dd"), Saved(8))
                ' Each save attempt here raises two boxes, so there are 4 in all.
                Assert.Equal(4, Seen.Count)
            End Sub)
    End Sub
End Class
