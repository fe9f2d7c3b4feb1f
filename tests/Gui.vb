Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test's steps on one UI thread, starts NtsFrm there as My.Application does, and
''' answers the modal boxes the program opens, as a user would.
''' </summary>
Module Gui
    Private Runner As Control
    Private ReadOnly Answers As New Queue(Of String)
    ''' <summary>
    ''' "caption: message" of every box answered, in order.
    ''' </summary>
    Public ReadOnly Seen As New List(Of String)
    ''' <summary>
    ''' Called with each box before it is answered, to look at it as shown.
    ''' </summary>
    Public Looking As Action(Of Form)

    Sub Run(ByVal Steps As Action)
        If Runner Is Nothing Then
            Dim Ready As New Threading.ManualResetEvent(False)
            Dim UiThread As New Threading.Thread(
                Sub()
                    Runner = New Control()
                    Runner.CreateControl()
                    Dim Watch As New Timer With {.Interval = 50}
                    AddHandler Watch.Tick, AddressOf AnswerBox
                    Watch.Start()
                    Ready.Set()
                    Application.Run()
                End Sub)
            UiThread.IsBackground = True
            UiThread.SetApartmentState(Threading.ApartmentState.STA)
            UiThread.Start()
            Ready.WaitOne()
        End If
        Dim Done As IAsyncResult = Runner.BeginInvoke(New Action(
            Sub()
                Answers.Clear()
                Seen.Clear()
                Looking = Nothing
                Try
                    Steps()
                Finally
                    For Each Frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                        Frm.Dispose()
                    Next
                End Try
            End Sub))
        If Not Done.AsyncWaitHandle.WaitOne(60000) Then
            Throw New TimeoutException("The program did not come back from a box: " & String.Join(" | ", Seen))
        End If
        Runner.EndInvoke(Done)
    End Sub

    ''' <summary>
    ''' Starts the program with DataDirPath in a new folder holding RadioGram.ini with these lines,
    ''' or no ini at all when none are given.
    ''' </summary>
    Function Start(ByVal ParamArray IniLines() As String) As NtsFrm
        DataDirPath = IO.Path.Combine(IO.Path.GetTempPath(), "RadioGramTest", IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(DataDirPath)
        If IniLines.Length > 0 Then
            IO.File.WriteAllLines(IO.Path.Combine(DataDirPath, "RadioGram.ini"), IniLines)
        End If
        Dim Frm As New NtsFrm()
        Frm.Show()
        Return Frm
    End Function

    ''' <summary>
    ''' Queues the answers for the next boxes: a button's text, "OK:text" to type into an input
    ''' box first, or "Esc".
    ''' </summary>
    Sub Answer(ByVal ParamArray Replies() As String)
        For Each Reply As String In Replies
            Answers.Enqueue(Reply)
        Next
    End Sub

    Private Sub AnswerBox(ByVal sender As Object, ByVal e As EventArgs)
        Dim Box As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If Box Is Nothing Then Return
        Dim Message As PropertyInfo = Box.GetType().GetProperty("UIAMessage", BindingFlags.NonPublic Or BindingFlags.Instance)
        If Looking IsNot Nothing Then Looking(Box)
        Dim Controls As List(Of Control) = AllControls(Box)
        Seen.Add(Box.Text & ": " & If(Message IsNot Nothing, Message.GetValue(Box),
                                      Controls.OfType(Of TextBoxBase).Select(Function(t) t.Text).FirstOrDefault()))
        Dim Reply As String = If(Answers.Count > 0, Answers.Dequeue(), "OK")
        If Reply = "Esc" Then
            GetType(Form).GetMethod("ProcessDialogKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Box, {Keys.Escape})
            Return
        End If
        Dim Parts() As String = Reply.Split({":"c}, 2)
        If Parts.Length = 2 Then
            Controls.First(Function(c) TypeOf c Is TextBox OrElse
                               (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)).Text = Parts(1)
        End If
        CType(Controls.First(Function(c) TypeOf c Is Button AndAlso c.Text.Replace("&", "") = Parts(0)), Button).PerformClick()
    End Sub

    Private Function AllControls(ByVal Parent As Control) As List(Of Control)
        Dim Found As New List(Of Control)
        For Each Child As Control In Parent.Controls
            Found.Add(Child)
            Found.AddRange(AllControls(Child))
        Next
        Return Found
    End Function

    ''' <summary>
    ''' Types the keys into the box one at a time, through the box's own key handling.
    ''' </summary>
    Sub TypeKeys(ByVal Box As TextBox, ByVal Keys As String)
        Box.Focus()
        Dim WndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each Key As Char In Keys
            WndProc.Invoke(Box, {Message.Create(Box.Handle, &H102, New IntPtr(AscW(Key)), IntPtr.Zero)})
        Next
    End Sub

    ''' <summary>
    ''' Raises a control's event the way a user does, for example "DoubleClick".
    ''' </summary>
    Sub Raise(ByVal Target As Control, ByVal EventName As String)
        GetType(Control).GetMethod("On" & EventName, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {EventArgs.Empty})
    End Sub

    Function ReadLines(ByVal ParamArray PathParts() As String) As String()
        Return IO.File.ReadAllLines(IO.Path.Combine({DataDirPath}.Concat(PathParts).ToArray()))
    End Function
End Module
