Imports System.Collections.ObjectModel

''' <summary>
''' Main radiogram form. The window title is the mode: idle, Create, Receive or Edit/Read.
''' </summary>
Public Class NtsFrm
    ''' <summary>
    ''' Previous key typed in MsgTxt. It is used to collapse spaces and to drop the leading space
    ''' after a line break.
    ''' </summary>
    Private LastChar As Char
    'This routine makes sure that all illegal Characters have been removed from a word before it is placed
    ' into a Text Box
    Private Sub MsgTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                Handles MsgTxt.KeyPress
        ' Every symbol case trims trailing spaces first. It then appends its word at the end of
        ' the text, whatever the caret position. Handled stops the typed symbol itself from being
        ' inserted.
        Select Case e.KeyChar
            Case " " 'If the previous character was a space do not add another one
                ' A second space in a row trims and re-adds one space, so a run of spaces leaves
                ' exactly one.
                If LastChar = " "c Then
                    MsgTxt.Text = RTrim(MsgTxt.Text)
                    MsgTxt.AppendText(" ")
                    e.Handled = True
                End If
            Case vbCr 'If carriage return print CR
                ' Handled stops the TextBox adding its own line break, so each Enter gives one
                ' CRLF with no spaces before it.
                MsgTxt.Text = RTrim(MsgTxt.Text)
                MsgTxt.AppendText(vbCrLf)
                e.Handled = True
            Case "." 'If period show the user a form to ask if an X, DOT or R should be printed
                MsgTxt.Text = RTrim(MsgTxt.Text)
                PeriodFrm.ShowDialog()
                ' Any result other than OK, No or Yes leaves Handled false, so the period itself
                ' is inserted after the trim. Yes appends R with no space before it.
                Select Case PeriodFrm.DialogResult
                    Case Windows.Forms.DialogResult.OK
                        MsgTxt.AppendText(" X")
                        e.Handled = True
                    Case Windows.Forms.DialogResult.No
                        MsgTxt.AppendText(" DOT")
                        e.Handled = True
                    Case Windows.Forms.DialogResult.Yes
                        MsgTxt.AppendText("R")
                        e.Handled = True
                End Select
            Case "!" 'Translate an ! to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                MsgTxt.AppendText(" EXPLANATION POINT")
                e.Handled = True
            Case "@" 'Translate a @ to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                MsgTxt.AppendText(" ATSIGN")
                e.Handled = True
            Case "#" 'Translate a # to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                ' After a line break the word is added without a leading space. Only #, $, %, (,
                ' +, {, [, the quote and the slash Yes choice do this.
                If LastChar = vbCr Then
                    MsgTxt.AppendText("NUMBER SIGN")
                Else
                    MsgTxt.AppendText(" NUMBER SIGN")
                End If
                e.Handled = True
            Case "$" 'Translate a $ to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                If LastChar = vbCr Then
                    MsgTxt.AppendText("DOLLAR SIGN")
                Else
                    MsgTxt.AppendText(" DOLLAR SIGN")
                End If
                e.Handled = True
            Case "%" 'Translate a % to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                If LastChar = vbCr Then
                    MsgTxt.AppendText("PERCENT SIGN")
                Else
                    MsgTxt.AppendText(" PERCENT SIGN")
                End If
                e.Handled = True
            Case "&" 'Translate a & to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                MsgTxt.AppendText(" AND SIGN")
                e.Handled = True
            Case "*" 'Translate a * to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                MsgTxt.AppendText(" ASTERISK")
                e.Handled = True
            Case "(" 'Translate a ( to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                If LastChar = vbCr Then
                    MsgTxt.AppendText("OPEN PARENTHESIS")
                Else
                    MsgTxt.AppendText(" OPEN PARENTHESIS")
                End If
                e.Handled = True
            Case ")" 'Translate a ) to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                MsgTxt.AppendText(" CLOSE PARENTHESIS")
                e.Handled = True
            Case "-" 'Translate a - to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                MsgTxt.AppendText(" DASH")
                e.Handled = True
            Case "_" 'Translate a _ to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                MsgTxt.AppendText(" UNDERSCORE")
                e.Handled = True
            Case "+" 'Translate a + to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                If LastChar = vbCr Then
                    MsgTxt.AppendText("PLUS")
                Else
                    MsgTxt.AppendText(" PLUS")
                End If
                e.Handled = True
            Case "=" 'Translate a = to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                MsgTxt.AppendText(" EQUALS")
                e.Handled = True
            Case "~" 'Translate a ~ to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                MsgTxt.AppendText(" TILDE")
                e.Handled = True
            Case "{" 'Translate a { to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                If LastChar = vbCr Then
                    MsgTxt.AppendText("OPEN BRACE")
                Else
                    MsgTxt.AppendText(" OPEN BRACE")
                End If
                e.Handled = True
            Case "}" 'Translate a } to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                MsgTxt.AppendText(" CLOSE BRACE")
                e.Handled = True
            Case "[" 'Translate a [ to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                If LastChar = vbCr Then
                    MsgTxt.AppendText("OPEN BRACKET")
                Else
                    MsgTxt.AppendText(" OPEN BRACKET")
                End If
                e.Handled = True
            Case "]" 'Translate a ] to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                MsgTxt.AppendText(" CLOSE BRACKET")
                e.Handled = True
            Case "\" 'Translate a \ to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                MsgTxt.AppendText(" BACKSLASH")
                e.Handled = True
            Case ":" 'Translate a : to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                MsgTxt.AppendText(" COLON")
                e.Handled = True
            Case ";" 'Translate a ; to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                MsgTxt.AppendText(" SEMICOLON")
                e.Handled = True
            Case """" 'Translate a " to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                If LastChar = vbCr Then
                    MsgTxt.AppendText("QUOTE")
                Else
                    MsgTxt.AppendText(" QUOTE")
                End If
                e.Handled = True
            Case "," 'Translate a , to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                MsgTxt.AppendText(" COMMA")
                e.Handled = True
            Case "<" 'Translate a < to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                MsgTxt.AppendText(" LESS THAN SIGN")
                e.Handled = True
            Case ">" 'Translate a > to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                MsgTxt.AppendText(" GREATER THAN SIGN")
                e.Handled = True
            Case "/" 'If / show the user a form to ask if a / or the word SLASH should be printed
                MsgTxt.Text = RTrim(MsgTxt.Text)
                SlashFrm.ShowDialog()
                ' OK appends a bare slash. As with the period, any other result inserts the typed
                ' slash.
                Select Case SlashFrm.DialogResult
                    Case Windows.Forms.DialogResult.OK
                        MsgTxt.AppendText("/")
                        e.Handled = True
                    Case Windows.Forms.DialogResult.No
                        MsgTxt.AppendText(" SLASH")
                        e.Handled = True
                    Case Windows.Forms.DialogResult.Yes
                        If LastChar = vbCr Then
                            MsgTxt.AppendText("/")
                        Else
                            MsgTxt.AppendText(" /")
                        End If
                        e.Handled = True
                End Select
            Case "?" 'Translate a ? to it spelt out form
                MsgTxt.Text = RTrim(MsgTxt.Text)
                MsgTxt.AppendText(" QUERY")
                e.Handled = True
        End Select
        ' Updated for every key, including ones replaced above, so after Enter it holds vbCr.
        LastChar = e.KeyChar
    End Sub
    Private Sub MsgTxt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
                                 Handles MsgTxt.LostFocus
        ' An empty message is set to a plain 0 here, without the ARL prefix CheckCompute keeps.
        If MsgTxt.TextLength = 0 Then
            CheckTxt.Text = "0"
        Else
            CheckCompute()
        End If
    End Sub
    Private Sub RadioGramsLst_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) _
                                          Handles RadioGramsLst.DoubleClick
        Dim strRadioGramItem As String = Nothing

        ' The case index must follow the order of the RadioGramsLst items set in the designer.
        ' After index 25 the numbering jumps to FORTY SIX. Inserting or moving a list item shifts
        ' every later number.
        Select Case RadioGramsLst.SelectedIndex
            Case 0
                strRadioGramItem = "ARL ONE "
            Case 1
                strRadioGramItem = "ARL TWO "
            Case 2
                strRadioGramItem = "ARL THREE "
            Case 3
                strRadioGramItem = "ARL FOUR "
            Case 4
                strRadioGramItem = "ARL FIVE "
            Case 5
                strRadioGramItem = "ARL SIX "
            Case 6
                strRadioGramItem = "ARL SEVEN "
            Case 7
                strRadioGramItem = "ARL EIGHT "
            Case 8
                strRadioGramItem = "ARL NINE "
            Case 9
                strRadioGramItem = "ARL TEN "
            Case 10
                strRadioGramItem = "ARL ELEVEN "
            Case 11
                strRadioGramItem = "ARL TWELVE "
            Case 12
                strRadioGramItem = "ARL THIRTEEN "
            Case 13
                strRadioGramItem = "ARL FOURTEEN "
            Case 14
                strRadioGramItem = "ARL FIFTEEN "
            Case 15
                strRadioGramItem = "ARL SIXTEEN "
            Case 16
                strRadioGramItem = "ARL SEVENTEEN "
            Case 17
                strRadioGramItem = "ARL EIGHTEEN "
            Case 18
                strRadioGramItem = "ARL NINETEEN "
            Case 19
                strRadioGramItem = "ARL TWENTY "
            Case 20
                strRadioGramItem = "ARL TWENTY ONE "
            Case 21
                strRadioGramItem = "ARL TWENTY TWO "
            Case 22
                strRadioGramItem = "ARL TWENTY THREE "
            Case 23
                strRadioGramItem = "ARL TWENTY FOUR "
            Case 24
                strRadioGramItem = "ARL TWENTY FIVE "
            Case 25
                strRadioGramItem = "ARL TWENTY SIX "
            Case 26
                strRadioGramItem = "ARL FORTY SIX "
            Case 27
                strRadioGramItem = "ARL FORTY SEVEN "
            Case 28
                strRadioGramItem = "ARL FIFTY "
            Case 29
                strRadioGramItem = "ARL FIFTY ONE "
            Case 30
                strRadioGramItem = "ARL FIFTY TWO "
            Case 31
                strRadioGramItem = "ARL FIFTY THREE "
            Case 32
                strRadioGramItem = "ARL FIFTY FOUR "
            Case 33
                strRadioGramItem = "ARL FIFTY FIVE "
            Case 34
                strRadioGramItem = "ARL FIFTY SIX "
            Case 35
                strRadioGramItem = "ARL FIFTY SEVEN "
            Case 36
                strRadioGramItem = "ARL FIFTY EIGHT "
            Case 37
                strRadioGramItem = "ARL FIFTY NINE "
            Case 38
                strRadioGramItem = "ARL SIXTY "
            Case 39
                strRadioGramItem = "ARL SIXTY ONE "
            Case 40
                strRadioGramItem = "ARL SIXTY TWO "
            Case 41
                strRadioGramItem = "ARL SIXTY THREE "
            Case 42
                strRadioGramItem = "ARL SIXTY FOUR "
            Case 43
                strRadioGramItem = "ARL SIXTY FIVE "
            Case 44
                strRadioGramItem = "ARL SIXTY SIX "
            Case 45
                strRadioGramItem = "ARL SIXTY SEVEN "
            Case 46
                strRadioGramItem = "ARL SIXTY EIGHT "
            Case 47
                strRadioGramItem = "ARL SIXTY NINE "
        End Select
        MsgTxt.AppendText(strRadioGramItem)
        ' Setting the prefix first makes CheckCompute take its ARL branch. Example: an empty
        ' message plus "ARL ONE " gives a check of "ARL 2".
        CheckTxt.Text = "ARL "
        CheckCompute()
    End Sub
    'This routine is used to compute the number of words in the message body
    Sub CheckCompute()
        ' SpaceArray(1) has two elements. The second keeps its default ChrW(0), so that character
        ' also splits words.
        Dim SpaceArray(1) As Char
        SpaceArray(0) = " "

        Dim MyMsg As String = MsgTxt.Text
        MyMsg = MyMsg.Replace(vbCrLf, " ")
        MyMsg = Trim(MyMsg)
        MyMsg = MyMsg & Space(1)

        ' Empty elements, from the trailing space added above or from an empty line between two
        ' lines, are dropped. Example: "HELLO" & vbCrLf & vbCrLf & "WORLD" gives 2.
        Dim words() = MyMsg.Split(SpaceArray, StringSplitOptions.RemoveEmptyEntries) ' Split the string into words.

        ' Keeps an "ARL " prefix already in the check field, giving for example "ARL 2" instead of
        ' "2".
        If InStr(CheckTxt.Text, "ARL") Then
            CheckTxt.Text = "ARL " & Trim(Str(words.Length)) 'Count words in array
        Else
            ' Str puts a leading space before a positive number, hence the Trim.
            CheckTxt.Text = Trim(Str(words.Length)) 'Count words in array
        End If
    End Sub
    'This is the form load routine
    Private Sub NtsFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load
        Dim FileNum As Integer
        Dim Value As String
        Dim Prompt As String = Nothing
        Dim Margin As Printing.Margins

        'Check to see if data directory path and sub directories exsit
        If My.Computer.FileSystem.DirectoryExists(DataDirPath) = False Then
            ' DataDirPath and both folders must exist before GetNewMsgNum lists formsgout at the
            ' end of this routine.
            My.Computer.FileSystem.CreateDirectory(DataDirPath)
        End If
        If My.Computer.FileSystem.DirectoryExists(DataDirPath & "\formsgin") = False Then
            My.Computer.FileSystem.CreateDirectory(DataDirPath & "\formsgin")
        End If
        If My.Computer.FileSystem.DirectoryExists(DataDirPath & "\formsgout") = False Then
            My.Computer.FileSystem.CreateDirectory(DataDirPath & "\formsgout")
        End If

        'Check to see if an old RadioGram.ini file exists
        If My.Computer.FileSystem.FileExists(DataDirPath & "\RadioGram.ini") = True Then
            ' RadioGram.ini holds the format marker "006", then the call sign, then the place of
            ' origin. UpdateMenu_Click writes the same three lines.
            FileNum = FreeFile() ' Get unused file number.
            FileOpen(FileNum, DataDirPath & "\RadioGram.ini", OpenMode.Input) ' Open file for input.
            'Load Data from above file
            Value = LineInput(FileNum)
            FileClose(FileNum)
            'Delete bad .ini file
            If Value <> "006" Then 'Delete bad .ini file
                ' Any other marker deletes the file, so the setup questions below run again.
                Kill(DataDirPath & "\RadioGram.ini")
                MsgBox("RadioGram has found an old RadioGram.ini file." & vbCrLf & _
" The most likely cause is I have changed the format of the .ini file." & vbCrLf & _
"RadioGram will now delete the old non valid .ini file" & _
" and the setup questions will be asked again.", MsgBoxStyle.Information, _
 "RadioGram old .ini file found")
            End If
        End If

        'Check to see if RadioGram.ini file does NOT exist and ask questions
        If My.Computer.FileSystem.FileExists(DataDirPath & "\RadioGram.ini") = False Then
            'Ask for the setup data
            Prompt = InputBox("Please enter your Call Sign", "RadioGram Call Sign input")
            ' InputBox returns an empty string on Cancel, and an empty string equals Nothing here.
            ' Cancel and a blank entry both stop the start.
            If Prompt = Nothing Then
                MsgBox("You have to enter a Call Sign. Since you have not RadioGram" & _
                        " will not start. Please restart RadioGram and try again", MsgBoxStyle.Critical, _
                        "RadioGram Call Sign start Error")
                ' Exit Sub skips the ini write and the printer setup.
                Me.Dispose()
                Exit Sub
            Else
                MyCall = UCase(Prompt)
            End If
            Prompt = Nothing
            Prompt = InputBox("Please enter your Place of Origin", "RadioGram Place Of Origin input")
            If Prompt = Nothing Then
                MsgBox("You have to enter a Place Of Origin. Since you have not RadioGram" & _
                        " will not start. Please restart RadioGram and try again", MsgBoxStyle.Critical, _
                        "RadioGram Place Of Origin start Error")
                Me.Dispose()
                Exit Sub
            Else
                PlaceOfOrg = UCase(Prompt)
            End If
            FileNum = FreeFile() ' Get unused file number.
            FileOpen(FileNum, DataDirPath & "\RadioGram.ini", OpenMode.Output) ' Open file for output.
            'Store Data to Above File
            PrintLine(FileNum, "006")
            PrintLine(FileNum, MyCall)
            PrintLine(FileNum, PlaceOfOrg)
            FileClose(FileNum)
        Else
            FileNum = FreeFile() ' Get unused file number.
            FileOpen(FileNum, DataDirPath & "\RadioGram.ini", OpenMode.Input) ' Open file for input.
            'Load Data from above file
            Value = LineInput(FileNum)
            ' A file with fewer than three lines makes LineInput raise an end-of-file error.
            MyCall = LineInput(FileNum)
            PlaceOfOrg = LineInput(FileNum)
            FileClose(FileNum)
        End If

        'Set Page Margins
        Margin = New Printing.Margins(20, 20, 20, 20)
        ' Margins are in hundredths of an inch, so 20 is one fifth of an inch on each side.
        PrintForm1.PrinterSettings.DefaultPageSettings.Margins = Margin

        PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True

        'Get and Set Starting NR
        GetNewMsgNum()
    End Sub
    'Clear Error COndtions and Erase all fields 
    Private Sub CancelMenu_Click(ByVal sender As System.Object, _
ByVal e As System.EventArgs) Handles CancelMenu.Click
        'Reset message number and Erase all Fields
        GetNewMsgNum()
        MyErase()
        CheckTxt.ReadOnly = False
        Me.Text = "RadioGram By SELLARIX"
    End Sub
    'This routine will check if everything has been filled in and if so Save
    '  the message data to a file.
    Private Sub SaveMenu_Click(ByVal sender As System.Object, _
ByVal e As System.EventArgs) Handles SaveMenu.Click
        Dim FileNum As Short
        Dim FileTxt As Short
        Dim MsgNumExists As String = Nothing
        Dim ans, ans2 As MsgBoxResult
        Dim FileNameTxt As String
        Dim FileName, Precedence As String

        '************************************ start of new msg number check and increment
        If Me.Text = "RadioGram By SELLARIX" Then
            ans = MsgBox("Did you Create this Radio Gram?" & vbCrLf & _
                         "Answer Yes if you created this Radio Gram" & vbCrLf & _
                         "Answer No it you Received this Radio Gram" & vbCrLf & vbCrLf & _
                         "In the future please click on the Create or Receive menu item before you fill in any fields on the Radio Gram form.", MsgBoxStyle.YesNo, "RadioGram Create/Receive Not clicked on Error")
            If ans = MsgBoxResult.Yes Then
                'Signal user if the message number already exists in the directory
                MsgNumExists = MsgNumCheck(DataDirPath & "\formsgout\")
                ' Only formsgout is checked here. Answering No returns with the title still idle,
                ' so the questions are asked again on the next save.
                If MsgNumExists = "Yes" Then
                    ans2 = MsgBox("The message Number already exists." & vbCrLf & _
                                     "Do you want to over write the already stored Radio Gram" & vbCrLf & vbCrLf & _
                                     "Answer Yes if you want to over write the Radio Gram" & vbCrLf & _
                                     "Answer No it you want to change the message number" & vbCrLf & vbCrLf & _
                                     "In the future you can eliminate all these error messages if you click on the Create Button First.", MsgBoxStyle.YesNo, "RadioGram Create Not clicked on Error")
                    If ans2 = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
                ' From here on the Create branch of the Select Case below is used.
                Me.Text = "Create Formated Message"
                'If the Radio Gram has not been given a time put the current time UTC in the Time field.
                'If the Radio Gram has not been given a Month put the current Current Month in the Month field.
                'If the Radio Gram has not been given a Day put the current Day in the Day field.
                Dim MonthArray(12) As Object
                ' Index 0 is unused, so UtcNow.Month, 1 to 12, indexes the array directly.
                MonthArray(1) = "JAN"
                MonthArray(2) = "FEB"
                MonthArray(3) = "MAR"
                MonthArray(4) = "APR"
                MonthArray(5) = "MAY"
                MonthArray(6) = "JUN"
                MonthArray(7) = "JUL"
                MonthArray(8) = "AUG"
                MonthArray(9) = "SEP"
                MonthArray(10) = "OCT"
                MonthArray(11) = "NOV"
                MonthArray(12) = "DEC"

                ' If any one of time, month or day is blank, all three are refilled from the
                ' current UTC time. The time here includes seconds, while CreateMenu_Click writes
                ' hours and minutes only.
                If TimeTxt.Text = "" Then 'Check if Time is in the Time field
                    Dim HrStr, MinStr, SecStr As String
                    HrStr = CStr(System.DateTime.UtcNow.Hour)
                    If Len(HrStr) = 1 Then
                        HrStr = "0" & HrStr
                    End If
                    MinStr = CStr(System.DateTime.UtcNow.Minute)
                    If Len(MinStr) = 1 Then
                        MinStr = "0" & MinStr
                    End If
                    SecStr = CStr(System.DateTime.UtcNow.Second)
                    If Len(SecStr) = 1 Then
                        SecStr = "0" & SecStr
                    End If
                    TimeTxt.Text = HrStr & ":" & MinStr & ":" & SecStr
                    MonthTxt.Text = MonthArray(System.DateTime.UtcNow.Month)
                    Dim DayStr As String
                    DayStr = CStr(System.DateTime.UtcNow.Day)
                    If Len(DayStr) = 1 Then
                        DayStr = "0" & DayStr
                    End If
                    DayTxt.Text = DayStr
                End If
                ' Same refill as above. If the time block already ran, the month is no longer
                ' blank and this block is skipped. The same holds for the day block below.
                If MonthTxt.Text = "" Then 'Check if Month is in the Month field
                    Dim HrStr, MinStr, SecStr As String
                    HrStr = CStr(System.DateTime.UtcNow.Hour)
                    If Len(HrStr) = 1 Then
                        HrStr = "0" & HrStr
                    End If
                    MinStr = CStr(System.DateTime.UtcNow.Minute)
                    If Len(MinStr) = 1 Then
                        MinStr = "0" & MinStr
                    End If
                    SecStr = CStr(System.DateTime.UtcNow.Second)
                    If Len(SecStr) = 1 Then
                        SecStr = "0" & SecStr
                    End If
                    TimeTxt.Text = HrStr & ":" & MinStr & ":" & SecStr
                    MonthTxt.Text = MonthArray(System.DateTime.UtcNow.Month)
                    Dim DayStr As String
                    DayStr = CStr(System.DateTime.UtcNow.Day)
                    If Len(DayStr) = 1 Then
                        DayStr = "0" & DayStr
                    End If
                    DayTxt.Text = DayStr
                End If
                If DayTxt.Text = "" Then 'Check if Day is in the Day field
                    Dim HrStr, MinStr, SecStr As String
                    HrStr = CStr(System.DateTime.UtcNow.Hour)
                    If Len(HrStr) = 1 Then
                        HrStr = "0" & HrStr
                    End If
                    MinStr = CStr(System.DateTime.UtcNow.Minute)
                    If Len(MinStr) = 1 Then
                        MinStr = "0" & MinStr
                    End If
                    SecStr = CStr(System.DateTime.UtcNow.Second)
                    If Len(SecStr) = 1 Then
                        SecStr = "0" & SecStr
                    End If
                    TimeTxt.Text = HrStr & ":" & MinStr & ":" & SecStr
                    MonthTxt.Text = MonthArray(System.DateTime.UtcNow.Month)
                    Dim DayStr As String
                    DayStr = CStr(System.DateTime.UtcNow.Day)
                    If Len(DayStr) = 1 Then
                        DayStr = "0" & DayStr
                    End If
                    DayTxt.Text = DayStr
                End If

                '*********************************** end of message number check and increment
            Else
                Me.Text = "Receive Formated Message"
            End If
        End If
        'Error checking routine
        If NrTxt.Text = "" Then
            ' The same checks run in PrintMenu_Click. They come after the mode questions, so a
            ' failed check leaves the title already set to Create or Receive.
            MsgBox("You first have to enter the message number." & " Please do so now and try again.", MsgBoxStyle.Information, "RadioGram Message Number missing")
            Exit Sub
        End If
        If PrecCombo.SelectedIndex = -1 Then
            MsgBox("You first have to Select a Precedence for this Radio Gram." & " Please do so now by clicking on the Prec Down Arrow and try again.", MsgBoxStyle.Information, "RadioGram Precedence missing")
            Exit Sub
        End If
        If StnOrigTxt.Text = "" Then
            MsgBox("You first have to enter your call sign in the STN-ORIG field." & " Please do so now and try again.", MsgBoxStyle.Information, "RadioGram Place of Orgin missing")
            Exit Sub
        End If
        If PlaceOrigTxt.Text = "" Then
            MsgBox("You first have to enter a place of orgin. Please do so now and try again.", MsgBoxStyle.Information, "RadioGram Place of Orgin missing")
            Exit Sub
        End If
        ' The placeholder "TO: NAME" counts as no name.
        If ToNameTxt.Text = "" Or ToNameTxt.Text = "TO: NAME" Then
            MsgBox("You first have to enter a To Name. Please do so now and try again.", MsgBoxStyle.Information, "RadioGram To Name missing")
            Exit Sub
        End If

        If MsgTxt.Text = "" Then
            MsgBox("You first have to enter a Message. Please do so now and try again.", MsgBoxStyle.Information, "RadioGram Message missing")
            Exit Sub
        End If

        If SignatureTxt.Text = "" Then
            MsgBox("You first have to enter a Signature. Please do so now and try again.", MsgBoxStyle.Information, "RadioGram Message missing")
            Exit Sub
        End If

        ' The .nts file holds every field so the message can be reopened. The .txt file holds the
        ' message in sending form. Both stay open until the end of this routine.
        FileNum = FreeFile() ' Get unused file number.
        ' The window title doubles as the save mode. Only the three titles matched here open any
        ' file, so renaming a title in CreateMenu_Click, ReceiveMenu_Click, OpenMenu_Click or the
        ' branch above changes where, or whether, a message is saved.
        Select Case Me.Text
            Case "Edit/Read Formated Message"
                ' Only the file name is kept. Example: a path ending "\formsgout\07.nts"
                ' gives "07.nts".
                FileName = Mid(MyFileName, InStrRev(MyFileName, IO.Path.DirectorySeparatorChar) + 1) 'get file name
                'If NR field does not equal file name then save under the new Nr field name
                If FileName <> NrTxt.Text & ".nts" Then
                    'Signal user if the message number already exists in the directory
                    MsgNumExists = MsgNumCheck(Mid(MyFileName, 1, InStrRev(MyFileName, IO.Path.DirectorySeparatorChar)))
                    If MsgNumExists = "Yes" Then
                        ans2 = MsgBox("The message Number already exists." & vbCrLf & _
                                     "Do you want to over write the already stored Radio Gram" & vbCrLf & vbCrLf & _
                                     "Answer Yes if you want to over write the Radio Gram" & vbCrLf & _
                                     "Answer No it you want to change the message number" & vbCrLf & vbCrLf & _
                                     "In the future you can eliminate all these error messages if you click on the Create Button First.", MsgBoxStyle.YesNo, "RadioGram Create Not clicked on Error")
                        If ans2 = MsgBoxResult.No Then
                            Exit Sub
                        End If
                    End If
                    ' A changed NR saves to a new file in the same folder. The file under the old
                    ' number stays.
                    MyFileName = Mid(MyFileName, 1, InStrRev(MyFileName, IO.Path.DirectorySeparatorChar)) & NrTxt.Text & ".nts"
                End If
                FileOpen(FileNum, MyFileName, OpenMode.Output)
                FileTxt = FreeFile() ' Get unused file number.
                ' The .txt path is the .nts path up to its last dot. Example:
                ' "...\formsgout\07.nts" gives "...\formsgout\07.txt".
                FileNameTxt = Mid(MyFileName, 1, InStrRev(MyFileName, ".") - 1) & ".txt"
                FileOpen(FileTxt, FileNameTxt, OpenMode.Output)
            Case "Create Formated Message"
                ' Created messages go to formsgout, the folder GetNewMsgNum scans for the next
                ' number.
                FileOpen(FileNum, DataDirPath & "\formsgout\" & NrTxt.Text & ".nts", OpenMode.Output)
                FileTxt = FreeFile() ' Get unused file number.
                FileOpen(FileTxt, DataDirPath & "\formsgout\" & NrTxt.Text & ".txt", OpenMode.Output) ' Open file for output.
            Case "Receive Formated Message"
                ' Received messages get one folder per station of origin, created on first use.
                If My.Computer.FileSystem.DirectoryExists(DataDirPath & "\formsgin\" & StnOrigTxt.Text) = False Then
                    My.Computer.FileSystem.CreateDirectory(DataDirPath & "\formsgin\" & StnOrigTxt.Text)
                End If
                FileOpen(FileNum, DataDirPath & "\formsgin\" & StnOrigTxt.Text & "\" & NrTxt.Text & ".nts", OpenMode.Output)
                FileTxt = FreeFile() ' Get unused file number.
                FileOpen(FileTxt, DataDirPath & "\formsgin\" & StnOrigTxt.Text & "\" & NrTxt.Text & ".txt", OpenMode.Output) ' Open file for output.
        End Select

        'Write form data to nts file
        'File line #1
        PrintLine(FileNum, NrTxt.Text)

        'File line #2
        PrintLine(FileNum, PrecCombo.Items(PrecCombo.SelectedIndex))

        'File line #3
        PrintLine(FileNum, HandTxt.Text)

        'File line #4
        PrintLine(FileNum, StnOrigTxt.Text)

        'File line #5
        PrintLine(FileNum, CheckTxt.Text)

        'File line #6
        PrintLine(FileNum, PlaceOrigTxt.Text)

        'File line #7
        PrintLine(FileNum, TimeTxt.Text)

        'File line #8
        PrintLine(FileNum, MonthTxt.Text)

        'File line #9
        PrintLine(FileNum, DayTxt.Text)

        'Write form data to txt file

        Select Case PrecCombo.SelectedIndex
            ' Only PRIORITY, WELFARE and ROUTINE are shortened to one letter. EMERGENCY and the
            ' test entries are written in full.
            Case 1 : Precedence = "P"
            Case 2 : Precedence = "W"
            Case 3 : Precedence = "R"
            Case Else : Precedence = PrecCombo.Items(PrecCombo.SelectedIndex)
        End Select
        'File line #4 stn from if statment if valuse are setup for ham radio ST type radio network.
        If ZipTxt.Text <> "" And ZipTxt.Text <> "ZIP 5 CHAR" And _
           CityTxt.Text <> "" And CityTxt.Text <> "CITY" And _
           TelTxt.Text <> "" And TelTxt.Text <> "TEL: 555-555-555" And _
           Len(TelTxt.Text) >= 7 And StateTxt.Text <> "" And StateTxt.Text <> "STATE 2 CHAR" Then
            'File line #1
            PrintLine(FileTxt, "ST " & ZipTxt.Text & "@NTS" & UCase(StateTxt.Text))
            'File line #2
            PrintLine(FileTxt, UCase(CityTxt.Text) & " " & UCase(Mid(TelTxt.Text, 1, 7)))
        End If

        'File line #4 if HAND is not "NONE" use follwing print line
        If HandTxt.Text <> "NONE" Then
            ' The ST lines above are written only when zip, city, state and a phone of at least 7
            ' characters are all real entries. The phone is cut to its first 7 characters.
            ' Example: zip 12345 and state XX give "ST 12345@NTSXX". The handling field is left
            ' out of the NR line when it is NONE.
            PrintLine(FileTxt, "NR " & NrTxt.Text & " " & Precedence & " " & HandTxt.Text & " " & _
                    UCase(StnOrigTxt.Text) & " " & _
                    UCase(CheckTxt.Text) & " " & UCase(PlaceOrigTxt.Text) & " " & _
                    TimeTxt.Text & " " & UCase(MonthTxt.Text) & " " & DayTxt.Text)

        Else 'if HAND is "NONE" use follwing print line
            PrintLine(FileTxt, "NR " & NrTxt.Text & " " & Precedence & " " & _
                    UCase(StnOrigTxt.Text) & " " & _
                    UCase(CheckTxt.Text) & " " & UCase(PlaceOrigTxt.Text) & " " & _
                    TimeTxt.Text & " " & UCase(MonthTxt.Text) & " " & DayTxt.Text)
        End If

        'File line #10
        PrintLine(FileNum, ToNameTxt.Text)

        'File line #11
        If AddLin1Txt.Text = "" Then
            ' Blank address fields are stored as their placeholder text, so they reopen showing
            ' the placeholder.
            PrintLine(FileNum, "ADDRESS LINE 1")
        Else
            PrintLine(FileNum, AddLin1Txt.Text)
        End If

        'File line #12
        If AddLin2Txt.Text = "" Then
            PrintLine(FileNum, "ADDRESS LINE 2")
        Else
            PrintLine(FileNum, AddLin2Txt.Text)
        End If

        'File line #13
        If CityTxt.Text = "" Then
            PrintLine(FileNum, "CITY")
        Else
            PrintLine(FileNum, CityTxt.Text)
        End If

        'File line #14
        If StateTxt.Text = "" Then
            PrintLine(FileNum, "STATE 2 CHAR")
        Else
            PrintLine(FileNum, StateTxt.Text)
        End If

        'File line #15
        If ZipTxt.Text = "" Then
            PrintLine(FileNum, "ZIP 5 CHAR")
        Else
            PrintLine(FileNum, ZipTxt.Text)
        End If

        'File line #16
        If TelTxt.Text = "" Then
            PrintLine(FileNum, "TEL: 555-555-555")
        Else
            PrintLine(FileNum, TelTxt.Text)
        End If

        'Print line for txt file
        PrintLine(FileTxt, UCase(ToNameTxt.Text))

        ' Placeholder and blank address lines are left out of the .txt copy.
        If AddLin1Txt.Text <> "ADDRESS LINE 1" And AddLin1Txt.Text <> "" Then
            PrintLine(FileTxt, UCase(AddLin1Txt.Text))
        End If
        If AddLin2Txt.Text <> "ADDRESS LINE 2" And AddLin2Txt.Text <> "" Then
            PrintLine(FileTxt, UCase(AddLin2Txt.Text))
        End If
        If CityTxt.Text <> "CITY" And CityTxt.Text <> "" Then
            PrintLine(FileTxt, UCase(CityTxt.Text))
        End If
        If StateTxt.Text <> "STATE 2 CHAR" And StateTxt.Text <> "" Then
            PrintLine(FileTxt, UCase(StateTxt.Text))
        End If
        If ZipTxt.Text <> "ZIP 5 CHAR" And ZipTxt.Text <> "" Then
            PrintLine(FileTxt, ZipTxt.Text)
        End If
        If TelTxt.Text <> "TEL: 555-555-555" And TelTxt.Text <> "" Then
            PrintLine(FileTxt, TelTxt.Text)
        End If

        'File line #17
        ' The message is stored as a line count followed by the text. OpenMenu_Click reads exactly
        ' that many lines back, so the count must directly precede the text.
        PrintLine(FileNum, MsgTxt.Lines.Length)
        PrintLine(FileNum, MsgTxt.Text)

        'Write form data to TXT File
        PrintLine(FileTxt, "BT")
        PrintLine(FileTxt, UCase(MsgTxt.Text))
        PrintLine(FileTxt, "BT")

        'File line #18
        PrintLine(FileNum, SignatureTxt.Lines.Length)
        PrintLine(FileNum, SignatureTxt.Text)

        'Write form data to TXT File
        PrintLine(FileTxt, UCase(SignatureTxt.Text))
        ' The .txt body is framed as BT, message, BT, signature, AR, /EX in this order.
        PrintLine(FileTxt, "AR")
        PrintLine(FileTxt, "/EX")
        'File line #19
        If RecFromTxt.Text = "" Then
            PrintLine(FileNum, "NONE")
        Else
            PrintLine(FileNum, RecFromTxt.Text)
        End If

        'File line #20
        If RecNetTxt.Text = "" Then
            PrintLine(FileNum, "NONE")
        Else
            PrintLine(FileNum, RecNetTxt.Text)
        End If

        'File line #21
        If RecDateTxt.Text = "" Then
            PrintLine(FileNum, "NONE")
        Else
            PrintLine(FileNum, RecDateTxt.Text)
        End If

        'File line #22
        If SentToTxt.Text = "" Then
            PrintLine(FileNum, "NONE")
        Else
            PrintLine(FileNum, SentToTxt.Text)
        End If

        'File line #23
        If SentNetTxt.Text = "" Then
            PrintLine(FileNum, "NONE")
        Else
            PrintLine(FileNum, SentNetTxt.Text)
        End If

        'File line #24
        If SentDateTxt.Text = "" Then
            PrintLine(FileNum, "NONE")
        Else
            PrintLine(FileNum, SentDateTxt.Text)
        End If

        'File line #25
        If OrgInfoTxt.Text = "" Then
            ' PrintLine writes a positive number with a leading space, so the literal " 1" matches
            ' what Lines.Length would have written. OpenMenu_Click reads it as a count of one
            ' followed by the NONE line.
            PrintLine(FileNum, " 1")
            PrintLine(FileNum, "NONE")
        Else
            PrintLine(FileNum, OrgInfoTxt.Lines.Length)
            PrintLine(FileNum, OrgInfoTxt.Text)
        End If

        'File line #26
        If DlvdTxt.Text = "" Then
            PrintLine(FileNum, " 1")
            PrintLine(FileNum, "NONE")
        Else
            PrintLine(FileNum, DlvdTxt.Lines.Length)
            PrintLine(FileNum, DlvdTxt.Text)
        End If

        FileClose(FileNum)
        FileClose(FileTxt)

        'Erase all Fields
        MyErase()
        ' MyErase leaves CheckTxt.ReadOnly and the title alone, so both are reset here. The next
        ' save then asks again about create or receive.
        CheckTxt.ReadOnly = False
        Me.Text = "RadioGram By SELLARIX"
    End Sub
    'Print out form per print menu
    Private Sub PrintMenu_Click(ByVal sender As System.Object, _
ByVal e As System.EventArgs) Handles PrintMenu.Click
        'Error checking routine
        If NrTxt.Text = "" Then
            MsgBox("You first have to enter the message number." & " Please do so now and try again.", MsgBoxStyle.Information, "RadioGram Message Number missing")
            Exit Sub
        End If
        If PrecCombo.SelectedIndex = -1 Then
            MsgBox("You first have to Select a Precedence for this Radio Gram." & " Please do so now by clicking on the Prec Down Arrow and try again.", MsgBoxStyle.Information, "RadioGram Precedence missing")
            Exit Sub
        End If
        If StnOrigTxt.Text = "" Then
            MsgBox("You first have to enter your call sign in the STN-ORIG field." & " Please do so now and try again.", MsgBoxStyle.Information, "RadioGram Place of Orgin missing")
            Exit Sub
        End If
        If PlaceOrigTxt.Text = "" Then
            MsgBox("You first have to enter a place of orgin. Please do so now and try again.", MsgBoxStyle.Information, "RadioGram Place of Orgin missing")
            Exit Sub
        End If
        If ToNameTxt.Text = "" Or ToNameTxt.Text = "TO: NAME" Then
            MsgBox("You first have to enter a To Name. Please do so now and try again.", MsgBoxStyle.Information, "RadioGram To Name missing")
            Exit Sub
        End If

        If MsgTxt.Text = "" Then
            MsgBox("You first have to enter a Message. Please do so now and try again.", MsgBoxStyle.Information, "RadioGram Message missing")
            Exit Sub
        End If

        If SignatureTxt.Text = "" Then
            MsgBox("You first have to enter a Signature. Please do so now and try again.", MsgBoxStyle.Information, "RadioGram Message missing")
            Exit Sub
        End If

        Try
            ' Printer errors are shown to the user and the form is left as it is.
            PrintForm1.Print()
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "Please fix the printer error and try to print again", _
                   MsgBoxStyle.Critical, _
                    "RadioGram Printer Error")
        End Try
    End Sub
    'Open File and Fill in Form
    Private Sub OpenMenu_Click(ByVal sender As System.Object, _
ByVal e As System.EventArgs) Handles OpenMenu.Click
        Dim FileNum As Short
        Dim Value As String
        Dim OrgLst, DlvdLst As Boolean
        OrgLst = False

        'Open Dialog Box
        OpenFileDialog1.Title = "RadioGram Open NTS Message"
        OpenFileDialog1.Filter = "NTS Messages|*.nts"
        OpenFileDialog1.ValidateNames = True
        OpenFileDialog1.InitialDirectory = DataDirPath
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            'Erase all fields on form
            MyErase()

            FileNum = FreeFile() ' Get unused file number.
            ' Lines are read in exactly the order SaveMenu_Click writes them, so a change to the
            ' layout must be made in both places. FindStringExact returns -1 for a precedence not
            ' in the list, which leaves none selected.
            FileOpen(FileNum, OpenFileDialog1.FileName, OpenMode.Input) ' Open file for input.

            'File line #1
            NrTxt.Text = LineInput(FileNum)

            'File line #2
            PrecCombo.SelectedIndex = PrecCombo.FindStringExact(LineInput(FileNum))

            'File line #3
            HandTxt.Text = LineInput(FileNum)

            'File line #4
            StnOrigTxt.Text = LineInput(FileNum)

            'File line #5
            CheckTxt.Text = LineInput(FileNum)

            'File line #6
            PlaceOrigTxt.Text = LineInput(FileNum)

            'File line #7
            TimeTxt.Text = LineInput(FileNum)

            'File line #8
            MonthTxt.Text = LineInput(FileNum)

            'File line #9
            DayTxt.Text = LineInput(FileNum)

            'File line #10
            ToNameTxt.Text = LineInput(FileNum)

            'File line #11
            AddLin1Txt.Text = LineInput(FileNum)

            'File line #12
            AddLin2Txt.Text = LineInput(FileNum)

            'File line #13
            CityTxt.Text = LineInput(FileNum)

            'File line #14
            StateTxt.Text = LineInput(FileNum)

            'File line #15
            ZipTxt.Text = LineInput(FileNum)

            'File line #16
            TelTxt.Text = LineInput(FileNum)

            'File line #17

            Dim count As Long
            ' The count line is converted from text to a number, so the leading space PrintLine
            ' wrote does not matter. Save refuses an empty message, so the count is at least 1.
            For count = 1 To LineInput(FileNum)
                MsgTxt.AppendText(LineInput(FileNum) & vbCrLf)
            Next count
            ' Removes the CRLF appended after the last line.
            MsgTxt.Text = Mid(MsgTxt.Text, 1, Len(MsgTxt.Text) - 2)

            'File line #18
            For count = 1 To LineInput(FileNum)
                SignatureTxt.AppendText(LineInput(FileNum) & vbCrLf)
            Next count
            SignatureTxt.Text = Mid(SignatureTxt.Text, 1, Len(SignatureTxt.Text) - 2)

            'File line #19
            Value = LineInput(FileNum)
            ' A blank field is saved as NONE, so NONE reads back as blank. A field whose text
            ' really was NONE also opens blank.
            If Value <> "NONE" Then
                RecFromTxt.Text = Value
            End If
            'File line #20
            Value = LineInput(FileNum)
            If Value <> "NONE" Then
                RecNetTxt.Text = Value
            End If

            'File line #21
            Value = LineInput(FileNum)
            If Value <> "NONE" Then
                RecDateTxt.Text = Value
            End If

            'File line #22
            Value = LineInput(FileNum)
            If Value <> "NONE" Then
                SentToTxt.Text = Value
            End If

            'File line #23
            Value = LineInput(FileNum)
            If Value <> "NONE" Then
                SentNetTxt.Text = Value
            End If

            'File line #24
            Value = LineInput(FileNum)
            If Value <> "NONE" Then
                SentDateTxt.Text = Value
            End If

            'File line #25
            Dim count1 As Long
            ' NONE lines are skipped, so a blank field saved as " 1" and "NONE" opens blank again.
            ' OrgLst records whether anything was added, so the trailing CRLF is cut only from
            ' real text.
            For count1 = 1 To LineInput(FileNum)
                Value = LineInput(FileNum)
                If Value <> "NONE" Then
                    OrgInfoTxt.AppendText(Value & vbCrLf)
                    OrgLst = True
                End If
            Next count1
            If OrgLst = True Then
                OrgInfoTxt.Text = Mid(OrgInfoTxt.Text, 1, Len(OrgInfoTxt.Text) - 2)
            End If

            'File line #26
            count1 = LineInput(FileNum)
            DlvdLst = False
            ' The To bound is evaluated once, before count1 is set to 1, so reusing count1 as both
            ' the line count and the loop variable still runs the loop count1 times.
            For count1 = 1 To count1
                Value = LineInput(FileNum)
                If Value <> "NONE" Then
                    DlvdTxt.AppendText(Value & vbCrLf)
                    DlvdLst = True
                End If
            Next count1
            If DlvdLst = True Then
                DlvdTxt.Text = Mid(DlvdTxt.Text, 1, Len(DlvdTxt.Text) - 2)
            End If

            FileClose(FileNum)
            ' This title makes SaveMenu_Click write back to MyFileName.
            Me.Text = "Edit/Read Formated Message"
            MyFileName = OpenFileDialog1.FileName
            ' The check was saved with the message and is not recomputed while editing.
            CheckTxt.ReadOnly = True
            ' Received messages are saved under formsgin in a folder named after the station of
            ' origin, so that field is locked for them. MyErase unlocks it again.
            If InStr(MyFileName.ToLower, "formsgin") <> 0 Then
                StnOrigTxt.ReadOnly = True
            End If
        End If
    End Sub
    'Set form up for Create option
    Private Sub CreateMenu_Click(ByVal sender As System.Object, _
ByVal e As System.EventArgs) Handles CreateMenu.Click
        Dim MonthArray(12) As Object
        MyErase()
        MonthArray(1) = "JAN"
        MonthArray(2) = "FEB"
        MonthArray(3) = "MAR"
        MonthArray(4) = "APR"
        MonthArray(5) = "MAY"
        MonthArray(6) = "JUN"
        MonthArray(7) = "JUL"
        MonthArray(8) = "AUG"
        MonthArray(9) = "SEP"
        MonthArray(10) = "OCT"
        MonthArray(11) = "NOV"
        MonthArray(12) = "DEC"
        ' MsgNumber is the highest number found in formsgout, and the new message gets the next
        ' one. Example: a highest file of 07.nts gives NR "08". An empty folder gives "01".
        GetNewMsgNum()
        'Set New NR number
        MsgNumber = MsgNumber + 1
        NrTxt.Text = Trim(Str(MsgNumber))
        ' Two-digit padding keeps names 01 to 99 in numeric order when they are sorted as text.
        If Len(NrTxt.Text) < 2 Then
            NrTxt.Text = "0" & NrTxt.Text
        End If
        ' This title selects the Create branch on save. The default precedence set next, index 3,
        ' is ROUTINE.
        Me.Text = "Create Formated Message"
        'Set default prec
        PrecCombo.SelectedIndex = 3
        'Set default HAND
        HandTxt.Text = "NONE"
        'Time stamp
        Dim HrStr, MinStr As String
        HrStr = CStr(System.DateTime.UtcNow.Hour)
        If Len(HrStr) = 1 Then
            HrStr = "0" & HrStr
        End If
        MinStr = CStr(System.DateTime.UtcNow.Minute)
        If Len(MinStr) = 1 Then
            MinStr = "0" & MinStr
        End If
        TimeTxt.Text = HrStr & ":" & MinStr
        MonthTxt.Text = MonthArray(System.DateTime.UtcNow.Month)
        Dim DayStr As String
        DayStr = CStr(System.DateTime.UtcNow.Day)
        If Len(DayStr) = 1 Then
            DayStr = "0" & DayStr
        End If
        DayTxt.Text = DayStr
        StnOrigTxt.Text = MyCall
        PlaceOrigTxt.Text = PlaceOfOrg
        ' The check is filled by CheckCompute when the message loses focus, not typed.
        CheckTxt.ReadOnly = True
    End Sub
    'Erase all fields to initial condtion
    Private Sub MyErase()
        ' Restores the placeholders that the save checks and the .txt copy treat as empty.
        ' CheckTxt.ReadOnly and the title are left to the caller.
        NrTxt.Text = Nothing
        PrecCombo.SelectedIndex = -1
        HandTxt.Text = "NONE"
        StnOrigTxt.ReadOnly = False
        StnOrigTxt.Text = Nothing
        CheckTxt.Text = Nothing
        PlaceOrigTxt.Text = Nothing
        TimeTxt.Text = Nothing
        MonthTxt.Text = Nothing
        DayTxt.Text = Nothing
        ToNameTxt.Text = "TO: NAME"
        AddLin1Txt.Text = "ADDRESS LINE 1"
        AddLin2Txt.Text = "ADDRESS LINE 2"
        CityTxt.Text = "CITY"
        StateTxt.Text = "STATE 2 CHAR"
        ZipTxt.Text = "ZIP 5 CHAR"
        TelTxt.Text = "TEL: 555-555-555"
        MsgTxt.Text = Nothing
        SignatureTxt.Text = Nothing
        RecFromTxt.Text = Nothing
        RecNetTxt.Text = Nothing
        RecDateTxt.Text = Nothing
        OrgInfoTxt.Text = Nothing
        SentToTxt.Text = Nothing
        SentNetTxt.Text = Nothing
        SentDateTxt.Text = Nothing
        DlvdTxt.Text = Nothing
    End Sub
    'Set form up for Recieve option
    Private Sub ReceiveMenu_Click(ByVal sender As System.Object, _
ByVal e As System.EventArgs) Handles ReceiveMenu.Click
        CheckTxt.ReadOnly = False
        Me.Text = "Receive Formated Message"
        MyErase()
    End Sub
    'Check data entered and alow only entries of Numers
    Private Sub NrTxt_KeyPress(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles NrTxt.KeyPress
        ' Control characters such as Backspace pass, so the field stays editable.
        If Char.IsControl(e.KeyChar) Then Return
        ' Allow only digits - Escape all else
        If Not Char.IsDigit(e.KeyChar) Then
            MsgBox("Only 0 thru 9 is valid entry", MsgBoxStyle.Critical, _
                    "RadioGram Message Number Input Error")
            e.Handled = True
        End If
    End Sub
    'Format NR field entry
    Private Sub NrTxt_LostFocus(ByVal sender As Object, ByVal e As EventArgs) _
                                Handles NrTxt.LostFocus
        If NrTxt.Text = Nothing Then
            Exit Sub
        End If
        ' Example: "7" becomes "07", the same padding CreateMenu_Click uses.
        If Len(NrTxt.Text) < 2 Then
            NrTxt.Text = "0" & Trim(NrTxt.Text)
        End If
    End Sub
    'Get the last message number from the outgoing message folder
    Private Sub GetNewMsgNum()
        Dim lstNumArray As New ListBox
        Dim FoundFile As String
        Dim FileListNum As ReadOnlyCollection(Of String)
        ' Sorted as text, "99.nts" comes after "100.nts", so every name is read below.
        lstNumArray.Sorted = True
        FileListNum = My.Computer.FileSystem.GetFiles(DataDirPath & "\formsgout\")
        For Each FoundFile In FileListNum
            lstNumArray.Items.Add(FoundFile)
        Next
        If lstNumArray.Items.Count <> 0 Then
            Dim FileName As String
            MsgNumber = 0
            For Each FileName In lstNumArray.Items
                FileName = Mid(FileName, InStrRev(FileName, IO.Path.DirectorySeparatorChar) + 1)
                ' Val reads the leading digits and stops at the extension, so "07.nts" and "07.txt"
                ' both give 7. A name without leading digits gives 0. The highest number is kept.
                If Val(FileName) > MsgNumber Then MsgNumber = Val(FileName)
            Next
        Else
            MsgNumber = 0
        End If
        lstNumArray.Dispose()
    End Sub
    'Display About box
    Private Sub AboutMenu_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles AboutMenu.Click
        MsgBox("RadioGram Version 0.1.0" & vbCrLf & _
               "By Pat SELLARIX" & vbCrLf & _
               "Thank You for using RadioGram." & vbCrLf & _
               "Please send all comments to" & vbCrLf & _
               "radiogram@mail.example", MsgBoxStyle.ApplicationModal, _
                "RadioGram About")
    End Sub
    'Display radiogram help
    Private Sub HelpMenu_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles HelpMenu.Click
        'Open the Help From
        HelpFrm.ShowDialog()
    End Sub
    'check for existing message number
    Private Function MsgNumCheck(ByVal MsgDir As String) As String
        Dim FoundFile As String
        Dim MsgNumExists As Boolean
        Dim lstNumArray As New ListBox
        Dim FileName As String
        Dim FileList As ReadOnlyCollection(Of String)
        Dim RetStr As String
        MsgNumExists = False
        lstNumArray.Sorted = True
        ' Only the top level of MsgDir is listed, not its subfolders.
        FileList = My.Computer.FileSystem.GetFiles(MsgDir)
        For Each FoundFile In FileList
            lstNumArray.Items.Add(FoundFile)
        Next
        If lstNumArray.Items.Count <> 0 Then
            Dim count As Long
            For count = 0 To lstNumArray.Items.Count - 1
                FileName = lstNumArray.Items(count)
                FileName = Mid(FileName, InStrRev(FileName, IO.Path.DirectorySeparatorChar) + 1)

                ' The match is exact and case-sensitive: only NR plus ".nts" in lower case counts.
                If FileName = NrTxt.Text & ".nts" Then
                    MsgNumExists = True
                    Exit For
                End If
            Next count
        End If
        ' Callers test for the string "Yes".
        If MsgNumExists = True Then
            RetStr = "Yes"
        Else
            RetStr = "No"
        End If
        lstNumArray.Dispose()
        Return (RetStr)
    End Function
#Region "DoubleClick function"
    'Select to fields when the object is double clicked
    Private Sub ToNameTxt_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
                                Handles ToNameTxt.DoubleClick
        ' Selecting the whole field lets a placeholder be typed over in one go.
        ToNameTxt.SelectAll()
    End Sub
    Private Sub AddLin1Txt_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
                           Handles AddLin1Txt.DoubleClick
        AddLin1Txt.SelectAll()
    End Sub
    Private Sub AddLin2Txt_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
                           Handles AddLin2Txt.DoubleClick
        AddLin2Txt.SelectAll()
    End Sub
    Private Sub CityTxt_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
                           Handles CityTxt.DoubleClick
        CityTxt.SelectAll()
    End Sub
    Private Sub StateTxt_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
                           Handles StateTxt.DoubleClick
        StateTxt.SelectAll()
    End Sub
    Private Sub TelTxt_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
                           Handles TelTxt.DoubleClick
        TelTxt.SelectAll()
    End Sub
    Private Sub ZipTxt_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
                           Handles ZipTxt.DoubleClick
        ZipTxt.SelectAll()
    End Sub
    Private Sub HandTxt_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
                            Handles HandTxt.DoubleClick
        HandTxt.SelectAll()
    End Sub
#End Region
    Private Sub UpdateMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateMenu.Click
        Dim Prompt As String = Nothing
        Dim FileNum As Integer

        Prompt = InputBox("Please enter the new Call Sign." & vbCrLf & _
                     "If you do not want to change the Call Sign" & vbCrLf & _
                     "please leave the Call Sign field blank and click on the Cancel button instead.", _
                     "RadioGram Call Sign input")
        ' Cancel and a blank entry both keep the current value.
        If Prompt = Nothing Then
            MsgBox("The Call Sign has not been changed ", MsgBoxStyle.Information, "RadioGram Call Sign change")
        Else
            MyCall = UCase(Prompt)
            MsgBox("Call Sign Changed.", MsgBoxStyle.Information, "Call Sign successfully changed")
        End If
        Prompt = Nothing
        Prompt = InputBox("Please enter new Place of Origin." & vbCrLf & _
                            "If you do not want to change the Place of Origin" & vbCrLf & _
                            "please leave the Place of Origin field blank and click on the Cancel button instead", _
                            "RadioGram Place Of Origin input")
        If Prompt = Nothing Then
            MsgBox("The Place Of Origin has not been changed.", MsgBoxStyle.Information, "RadioGram Place Of Origin change")
        Else
            PlaceOfOrg = UCase(Prompt)

            MsgBox("Place of Origin Changed.", MsgBoxStyle.Information, "Place of Origin successfully changed")
        End If
        ' The ini file is rewritten with both values either way, using the "006" marker
        ' NtsFrm_Load requires.
        FileNum = FreeFile() ' Get unused file number.
        FileOpen(FileNum, DataDirPath & "\RadioGram.ini", OpenMode.Output) ' Open file for output.
        'Store Data to Above File
        PrintLine(FileNum, "006")
        PrintLine(FileNum, MyCall)
        PrintLine(FileNum, PlaceOfOrg)
        FileClose(FileNum)

    End Sub

    ''' <summary>
    ''' Selecting all on entry lets typing replace the default NONE.
    ''' </summary>
    Private Sub HandTxt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles HandTxt.Enter
        HandTxt.SelectAll()
    End Sub
End Class
