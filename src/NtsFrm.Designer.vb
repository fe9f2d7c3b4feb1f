<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NtsFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NtsFrm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.NrTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PrecCombo = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.HandTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.StnOrigTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CheckTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.PlaceOrigTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TimeTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.MonthTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.DayTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.MsgTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.RecFromTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.RecNetTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.RecDateTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.SentToTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.SentNetTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.SentDateTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.OrgInfoTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.DlvdTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.RadioGramsLst = New System.Windows.Forms.ListBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SignatureTxt = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CreateMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReceiveMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancelMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToNameTxt = New System.Windows.Forms.TextBox()
        Me.AddLin1Txt = New System.Windows.Forms.TextBox()
        Me.AddLin2Txt = New System.Windows.Forms.TextBox()
        Me.CityTxt = New System.Windows.Forms.TextBox()
        Me.StateTxt = New System.Windows.Forms.TextBox()
        Me.ZipTxt = New System.Windows.Forms.TextBox()
        Me.TelTxt = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.NrTxt)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(50, 44)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "NR"
        '
        'NrTxt
        '
        Me.NrTxt.Location = New System.Drawing.Point(6, 17)
        Me.NrTxt.Name = "NrTxt"
        Me.NrTxt.Size = New System.Drawing.Size(35, 20)
        Me.NrTxt.TabIndex = 0
        Me.NrTxt.WordWrap = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PrecCombo)
        Me.GroupBox2.Location = New System.Drawing.Point(60, 26)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(111, 44)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Prec"
        '
        'PrecCombo
        '
        Me.PrecCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PrecCombo.FormattingEnabled = True
        Me.PrecCombo.Items.AddRange(New Object() {"EMERGENCY", "PRIORITY", "WELFARE", "ROUTINE", "Test EMERGENCY", "Test Piority", "Test Welfare", "Test Routine", ""})
        Me.PrecCombo.Location = New System.Drawing.Point(12, 16)
        Me.PrecCombo.Name = "PrecCombo"
        Me.PrecCombo.Size = New System.Drawing.Size(89, 21)
        Me.PrecCombo.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.HandTxt)
        Me.GroupBox3.Location = New System.Drawing.Point(177, 26)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(69, 44)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "[Handling]"
        '
        'HandTxt
        '
        Me.HandTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.HandTxt.Location = New System.Drawing.Point(6, 17)
        Me.HandTxt.Name = "HandTxt"
        Me.HandTxt.Size = New System.Drawing.Size(63, 20)
        Me.HandTxt.TabIndex = 0
        Me.HandTxt.Text = "NONE"
        Me.HandTxt.WordWrap = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.StnOrigTxt)
        Me.GroupBox4.Location = New System.Drawing.Point(252, 26)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(111, 34)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Stn-Orig"
        '
        'StnOrigTxt
        '
        Me.StnOrigTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.StnOrigTxt.Location = New System.Drawing.Point(10, 16)
        Me.StnOrigTxt.Name = "StnOrigTxt"
        Me.StnOrigTxt.Size = New System.Drawing.Size(83, 20)
        Me.StnOrigTxt.TabIndex = 0
        Me.StnOrigTxt.WordWrap = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheckTxt)
        Me.GroupBox5.Location = New System.Drawing.Point(369, 26)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(75, 44)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Check"
        '
        'CheckTxt
        '
        Me.CheckTxt.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CheckTxt.Location = New System.Drawing.Point(6, 16)
        Me.CheckTxt.Name = "CheckTxt"
        Me.CheckTxt.Size = New System.Drawing.Size(64, 20)
        Me.CheckTxt.TabIndex = 0
        Me.CheckTxt.WordWrap = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.PlaceOrigTxt)
        Me.GroupBox6.Location = New System.Drawing.Point(450, 26)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(111, 34)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Place-Of-Orig"
        '
        'PlaceOrigTxt
        '
        Me.PlaceOrigTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PlaceOrigTxt.Location = New System.Drawing.Point(12, 16)
        Me.PlaceOrigTxt.Name = "PlaceOrigTxt"
        Me.PlaceOrigTxt.Size = New System.Drawing.Size(93, 20)
        Me.PlaceOrigTxt.TabIndex = 0
        Me.PlaceOrigTxt.WordWrap = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TimeTxt)
        Me.GroupBox7.Location = New System.Drawing.Point(567, 26)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(111, 44)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Time-Field"
        '
        'TimeTxt
        '
        Me.TimeTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TimeTxt.Location = New System.Drawing.Point(6, 16)
        Me.TimeTxt.Name = "TimeTxt"
        Me.TimeTxt.Size = New System.Drawing.Size(88, 20)
        Me.TimeTxt.TabIndex = 0
        Me.TimeTxt.WordWrap = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.MonthTxt)
        Me.GroupBox8.Location = New System.Drawing.Point(684, 26)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(85, 44)
        Me.GroupBox8.TabIndex = 7
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Month"
        '
        'MonthTxt
        '
        Me.MonthTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MonthTxt.Location = New System.Drawing.Point(6, 16)
        Me.MonthTxt.Name = "MonthTxt"
        Me.MonthTxt.Size = New System.Drawing.Size(48, 20)
        Me.MonthTxt.TabIndex = 0
        Me.MonthTxt.WordWrap = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.DayTxt)
        Me.GroupBox9.Location = New System.Drawing.Point(775, 26)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(75, 37)
        Me.GroupBox9.TabIndex = 8
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Day"
        '
        'DayTxt
        '
        Me.DayTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DayTxt.Location = New System.Drawing.Point(6, 16)
        Me.DayTxt.Name = "DayTxt"
        Me.DayTxt.Size = New System.Drawing.Size(55, 20)
        Me.DayTxt.TabIndex = 0
        Me.DayTxt.WordWrap = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox12.Controls.Add(Me.MsgTxt)
        Me.GroupBox12.Location = New System.Drawing.Point(14, 180)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(838, 122)
        Me.GroupBox12.TabIndex = 17
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "MESSAGE TEXT"
        '
        'MsgTxt
        '
        Me.MsgTxt.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MsgTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MsgTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MsgTxt.Location = New System.Drawing.Point(13, 15)
        Me.MsgTxt.Multiline = True
        Me.MsgTxt.Name = "MsgTxt"
        Me.MsgTxt.Size = New System.Drawing.Size(820, 107)
        Me.MsgTxt.TabIndex = 0
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.RecFromTxt)
        Me.GroupBox13.Location = New System.Drawing.Point(14, 375)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(116, 46)
        Me.GroupBox13.TabIndex = 19
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "RCVD FROM"
        '
        'RecFromTxt
        '
        Me.RecFromTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RecFromTxt.Location = New System.Drawing.Point(14, 16)
        Me.RecFromTxt.Name = "RecFromTxt"
        Me.RecFromTxt.Size = New System.Drawing.Size(105, 20)
        Me.RecFromTxt.TabIndex = 0
        Me.RecFromTxt.WordWrap = False
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.RecNetTxt)
        Me.GroupBox14.Location = New System.Drawing.Point(143, 375)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(78, 46)
        Me.GroupBox14.TabIndex = 20
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "NET"
        '
        'RecNetTxt
        '
        Me.RecNetTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RecNetTxt.Location = New System.Drawing.Point(9, 16)
        Me.RecNetTxt.Name = "RecNetTxt"
        Me.RecNetTxt.Size = New System.Drawing.Size(58, 20)
        Me.RecNetTxt.TabIndex = 0
        Me.RecNetTxt.WordWrap = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.RecDateTxt)
        Me.GroupBox15.Location = New System.Drawing.Point(227, 375)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(90, 46)
        Me.GroupBox15.TabIndex = 21
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "DATE/TIME"
        '
        'RecDateTxt
        '
        Me.RecDateTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RecDateTxt.Location = New System.Drawing.Point(8, 16)
        Me.RecDateTxt.Name = "RecDateTxt"
        Me.RecDateTxt.Size = New System.Drawing.Size(67, 20)
        Me.RecDateTxt.TabIndex = 0
        Me.RecDateTxt.WordWrap = False
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.SentToTxt)
        Me.GroupBox16.Location = New System.Drawing.Point(422, 373)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(107, 47)
        Me.GroupBox16.TabIndex = 23
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "SENT TO"
        '
        'SentToTxt
        '
        Me.SentToTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SentToTxt.Location = New System.Drawing.Point(14, 16)
        Me.SentToTxt.Name = "SentToTxt"
        Me.SentToTxt.Size = New System.Drawing.Size(67, 20)
        Me.SentToTxt.TabIndex = 0
        Me.SentToTxt.WordWrap = False
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.SentNetTxt)
        Me.GroupBox17.Location = New System.Drawing.Point(520, 373)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(79, 47)
        Me.GroupBox17.TabIndex = 24
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "NET"
        '
        'SentNetTxt
        '
        Me.SentNetTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SentNetTxt.Location = New System.Drawing.Point(6, 16)
        Me.SentNetTxt.Name = "SentNetTxt"
        Me.SentNetTxt.Size = New System.Drawing.Size(56, 20)
        Me.SentNetTxt.TabIndex = 0
        Me.SentNetTxt.WordWrap = False
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.SentDateTxt)
        Me.GroupBox18.Location = New System.Drawing.Point(605, 373)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(90, 47)
        Me.GroupBox18.TabIndex = 25
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "DATE/TIME"
        '
        'SentDateTxt
        '
        Me.SentDateTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SentDateTxt.Location = New System.Drawing.Point(12, 19)
        Me.SentDateTxt.Name = "SentDateTxt"
        Me.SentDateTxt.Size = New System.Drawing.Size(58, 20)
        Me.SentDateTxt.TabIndex = 0
        Me.SentDateTxt.WordWrap = False
        '
        'GroupBox19
        '
        Me.GroupBox19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox19.Controls.Add(Me.OrgInfoTxt)
        Me.GroupBox19.Location = New System.Drawing.Point(14, 427)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(394, 88)
        Me.GroupBox19.TabIndex = 22
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "ORIG - FROM (DATE/TIME/Name/Address/City/Tel ) one per line"
        '
        'OrgInfoTxt
        '
        Me.OrgInfoTxt.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OrgInfoTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.OrgInfoTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrgInfoTxt.Location = New System.Drawing.Point(13, 19)
        Me.OrgInfoTxt.Multiline = True
        Me.OrgInfoTxt.Name = "OrgInfoTxt"
        Me.OrgInfoTxt.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.OrgInfoTxt.Size = New System.Drawing.Size(367, 63)
        Me.OrgInfoTxt.TabIndex = 0
        Me.OrgInfoTxt.WordWrap = False
        '
        'GroupBox20
        '
        Me.GroupBox20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox20.Controls.Add(Me.DlvdTxt)
        Me.GroupBox20.Location = New System.Drawing.Point(422, 427)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(394, 88)
        Me.GroupBox20.TabIndex = 26
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "DLVD - TO (DATE/TIME/Name/Address/City/Tel ) one per line"
        '
        'DlvdTxt
        '
        Me.DlvdTxt.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DlvdTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DlvdTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DlvdTxt.Location = New System.Drawing.Point(14, 24)
        Me.DlvdTxt.Multiline = True
        Me.DlvdTxt.Name = "DlvdTxt"
        Me.DlvdTxt.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.DlvdTxt.Size = New System.Drawing.Size(362, 58)
        Me.DlvdTxt.TabIndex = 0
        Me.DlvdTxt.WordWrap = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.Controls.Add(Me.RadioGramsLst)
        Me.GroupBox10.Location = New System.Drawing.Point(536, 85)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(319, 88)
        Me.GroupBox10.TabIndex = 16
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "RadioGrams"
        '
        'RadioGramsLst
        '
        Me.RadioGramsLst.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadioGramsLst.FormattingEnabled = True
        Me.RadioGramsLst.Items.AddRange(New Object() {"Everyone safe here. Please don't worry.", _
            "Coming home as soon as possible.", _
            "Am in _____ hospital. Receiving excellent care.", _
            "Only slight property damage here. Do not be concerned about disaster reports.", _
            "Am moving to new location. Send no further mail or communication.Will inform you of new address when relocated.", _
            "Will contact you as soon as possible.", _
            "Please reply by Amateur Radio. Through the amateur delivering this message. This is a free public service.", _
            "Need additional _____ mobile or portable equipment for immediate emergency use.", _
            "Additional _____ radio operators needed to assist with emergency at this location.", _
            "Please contact _____. Advise to standby and provide further emergency information, instructions, or assistance.", _
            "Establish Amateur Radio emergency communications with _____ on _____ MHz", _
            "Anxious to hear from you. No word in some time. Please contact me as soon as possible.", _
            "Medical emergency situation exists here.", _
            "Situation here becoming critical. Losses and damage from _____ increasing.", _
            "Please advise your condition and what help is needed.", _
            "Property damage very severe in this area.", _
            "REACT communications services also available. Establish REACT communication with _____ on channel _____.", _
            "Please contact me as soon as possible. at ________.", _
            "Request health and welfare report on _____. (State name, address and telephone number.)", _
            "Temporarily stranded. Will need some assistance. Please contact me at _____.", _
            "Search and Rescue assistance is needed by local authorities here. Advise availability.", _
            "Need accurate information on the extent and type of conditions now existing at your location. Please furnish this information and reply without delay.", _
            "Report at once the accessibility and best way to reach your location.", _
            "Evacuation of residents from this area urgently needed. Advise plans for help.", _
            "Furnish as soon as possible the weather conditions at your locaton.", _
            "Help and care for evacuation of sick and injured from this location needed at once.", _
            "Greetings on your birthday and best wishes for many more to come.", _
            "Reference your message number _____ to _____ delivered on _____ at _____ UTC.", _
            "Greetings by Amateur Radio.", _
            "Greetings by Amateur Radio. This message is sent as a free public service by ham radio operators at _____. Am having a wonderful time.", _
            "Really enjoyed being with you. Looking forward to getting together again.", _
            "Received your _____. It’s appreciated; many thanks.", _
            "Many thanks for your good wishes.", _
            "Good news is always welcome. Very delighted to hear about yours.", _
            "Congratulations on your _____, a most worthy and deserved achievement.", _
            "Wish we could be together.", _
            "Have a wonderful time. Let us know when you return.", _
            "Congratulations on the new arrival. Hope mother and child are well.", _
            "Wishing you the best of everything on _____.", _
            "Wishing you a very Merry Christmas and a Happy New Year.", _
            "Greetings and best wishes to you for a pleasant _____ holiday season.", _
            "Victory or defeat, our best wishes are with you. Hope you win.", _
            "Arrived safely at _____.", _
            "Arriving _____ on _____. Please arrange to meet me there.", _
            "DX QSLs are on hand for you at the _____ QSL Bureau. Send _____ self addressed envelopes.", _
            "Your message number _____ undeliverable because of _____. Please advise.", _
            "Sorry to hear you are ill. Best wishes for a speedy recovery.", _
            "Welcome to the _____. We are glad to have you with us and hope you will enjoy the fun and fellowship of the organization."})
        Me.RadioGramsLst.Location = New System.Drawing.Point(6, 21)
        Me.RadioGramsLst.Name = "RadioGramsLst"
        Me.RadioGramsLst.Size = New System.Drawing.Size(303, 56)
        Me.RadioGramsLst.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.RadioGramsLst, "Double Click Radio Gram  Item to put into Message Text")
        '
        'SignatureTxt
        '
        Me.SignatureTxt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SignatureTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.SignatureTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SignatureTxt.Location = New System.Drawing.Point(14, 323)
        Me.SignatureTxt.Multiline = True
        Me.SignatureTxt.Name = "SignatureTxt"
        Me.SignatureTxt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SignatureTxt.Size = New System.Drawing.Size(822, 36)
        Me.SignatureTxt.TabIndex = 18
        Me.SignatureTxt.WordWrap = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 306)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Signature"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateMenu, Me.ReceiveMenu, Me.OpenMenu, Me.SaveMenu, Me.CancelMenu, Me.PrintMenu, Me.AboutMenu, Me.UpdateMenu, Me.HelpMenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(866, 24)
        Me.MenuStrip1.TabIndex = 25
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CreateMenu
        '
        Me.CreateMenu.Name = "CreateMenu"
        Me.CreateMenu.Size = New System.Drawing.Size(53, 20)
        Me.CreateMenu.Text = "&Create"
        '
        'ReceiveMenu
        '
        Me.ReceiveMenu.Name = "ReceiveMenu"
        Me.ReceiveMenu.Size = New System.Drawing.Size(59, 20)
        Me.ReceiveMenu.Text = "&Receive"
        '
        'OpenMenu
        '
        Me.OpenMenu.Name = "OpenMenu"
        Me.OpenMenu.Size = New System.Drawing.Size(48, 20)
        Me.OpenMenu.Text = "&Open"
        '
        'SaveMenu
        '
        Me.SaveMenu.Name = "SaveMenu"
        Me.SaveMenu.Size = New System.Drawing.Size(43, 20)
        Me.SaveMenu.Text = "&Save"
        '
        'CancelMenu
        '
        Me.CancelMenu.Name = "CancelMenu"
        Me.CancelMenu.Size = New System.Drawing.Size(55, 20)
        Me.CancelMenu.Text = "&Cancel"
        '
        'PrintMenu
        '
        Me.PrintMenu.Name = "PrintMenu"
        Me.PrintMenu.Size = New System.Drawing.Size(44, 20)
        Me.PrintMenu.Text = "&Print"
        '
        'AboutMenu
        '
        Me.AboutMenu.Name = "AboutMenu"
        Me.AboutMenu.Size = New System.Drawing.Size(52, 20)
        Me.AboutMenu.Text = "&About"
        '
        'UpdateMenu
        '
        Me.UpdateMenu.Name = "UpdateMenu"
        Me.UpdateMenu.Size = New System.Drawing.Size(57, 20)
        Me.UpdateMenu.Text = "&Update"
        '
        'HelpMenu
        '
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenu.Text = "&Help"
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ToNameTxt
        '
        Me.ToNameTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ToNameTxt.Location = New System.Drawing.Point(10, 86)
        Me.ToNameTxt.Margin = New System.Windows.Forms.Padding(2)
        Me.ToNameTxt.Name = "ToNameTxt"
        Me.ToNameTxt.Size = New System.Drawing.Size(429, 20)
        Me.ToNameTxt.TabIndex = 9
        Me.ToNameTxt.Text = "TO: NAME"
        Me.ToNameTxt.WordWrap = False
        '
        'AddLin1Txt
        '
        Me.AddLin1Txt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.AddLin1Txt.Location = New System.Drawing.Point(10, 107)
        Me.AddLin1Txt.Margin = New System.Windows.Forms.Padding(2)
        Me.AddLin1Txt.Name = "AddLin1Txt"
        Me.AddLin1Txt.Size = New System.Drawing.Size(429, 20)
        Me.AddLin1Txt.TabIndex = 10
        Me.AddLin1Txt.Text = "ADDRESS LINE 1"
        Me.AddLin1Txt.WordWrap = False
        '
        'AddLin2Txt
        '
        Me.AddLin2Txt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.AddLin2Txt.Location = New System.Drawing.Point(10, 130)
        Me.AddLin2Txt.Margin = New System.Windows.Forms.Padding(2)
        Me.AddLin2Txt.Name = "AddLin2Txt"
        Me.AddLin2Txt.Size = New System.Drawing.Size(423, 20)
        Me.AddLin2Txt.TabIndex = 11
        Me.AddLin2Txt.Text = "ADDRESS LINE 2"
        Me.AddLin2Txt.WordWrap = False
        '
        'CityTxt
        '
        Me.CityTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CityTxt.Location = New System.Drawing.Point(10, 153)
        Me.CityTxt.Margin = New System.Windows.Forms.Padding(2)
        Me.CityTxt.Name = "CityTxt"
        Me.CityTxt.Size = New System.Drawing.Size(521, 20)
        Me.CityTxt.TabIndex = 12
        Me.CityTxt.Text = "CITY"
        Me.CityTxt.WordWrap = False
        '
        'StateTxt
        '
        Me.StateTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.StateTxt.Location = New System.Drawing.Point(443, 86)
        Me.StateTxt.Margin = New System.Windows.Forms.Padding(2)
        Me.StateTxt.Name = "StateTxt"
        Me.StateTxt.Size = New System.Drawing.Size(83, 20)
        Me.StateTxt.TabIndex = 13
        Me.StateTxt.Text = "STATE 2 CHAR"
        Me.StateTxt.WordWrap = False
        '
        'ZipTxt
        '
        Me.ZipTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ZipTxt.Location = New System.Drawing.Point(443, 106)
        Me.ZipTxt.Margin = New System.Windows.Forms.Padding(2)
        Me.ZipTxt.Name = "ZipTxt"
        Me.ZipTxt.Size = New System.Drawing.Size(76, 20)
        Me.ZipTxt.TabIndex = 14
        Me.ZipTxt.Text = "ZIP 5 CHAR"
        Me.ZipTxt.WordWrap = False
        '
        'TelTxt
        '
        Me.TelTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TelTxt.Location = New System.Drawing.Point(439, 129)
        Me.TelTxt.Margin = New System.Windows.Forms.Padding(2)
        Me.TelTxt.Name = "TelTxt"
        Me.TelTxt.Size = New System.Drawing.Size(98, 20)
        Me.TelTxt.TabIndex = 15
        Me.TelTxt.Text = "TEL: 555-555-555"
        Me.TelTxt.WordWrap = False
        '
        'NtsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(866, 531)
        Me.Controls.Add(Me.TelTxt)
        Me.Controls.Add(Me.ZipTxt)
        Me.Controls.Add(Me.StateTxt)
        Me.Controls.Add(Me.CityTxt)
        Me.Controls.Add(Me.AddLin2Txt)
        Me.Controls.Add(Me.AddLin1Txt)
        Me.Controls.Add(Me.ToNameTxt)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SignatureTxt)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox20)
        Me.Controls.Add(Me.GroupBox19)
        Me.Controls.Add(Me.GroupBox18)
        Me.Controls.Add(Me.GroupBox17)
        Me.Controls.Add(Me.GroupBox16)
        Me.Controls.Add(Me.GroupBox15)
        Me.Controls.Add(Me.GroupBox14)
        Me.Controls.Add(Me.GroupBox13)
        Me.Controls.Add(Me.GroupBox12)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(882, 569)
        Me.Name = "NtsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "RadioGram By SELLARIX"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NrTxt As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PrecCombo As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents StnOrigTxt As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckTxt As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents PlaceOrigTxt As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TimeTxt As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents DayTxt As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents MsgTxt As System.Windows.Forms.TextBox
    Friend WithEvents MonthTxt As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents RecFromTxt As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents RecNetTxt As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents RecDateTxt As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents SentNetTxt As System.Windows.Forms.TextBox
    Friend WithEvents SentToTxt As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents SentDateTxt As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents OrgInfoTxt As System.Windows.Forms.TextBox
    Friend WithEvents DlvdTxt As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioGramsLst As System.Windows.Forms.ListBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SignatureTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents CreateMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceiveMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancelMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents StateTxt As System.Windows.Forms.TextBox
    Friend WithEvents CityTxt As System.Windows.Forms.TextBox
    Friend WithEvents AddLin2Txt As System.Windows.Forms.TextBox
    Friend WithEvents AddLin1Txt As System.Windows.Forms.TextBox
    Friend WithEvents ToNameTxt As System.Windows.Forms.TextBox
    Friend WithEvents TelTxt As System.Windows.Forms.TextBox
    Friend WithEvents ZipTxt As System.Windows.Forms.TextBox
    Friend WithEvents UpdateMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HandTxt As System.Windows.Forms.TextBox

End Class
