<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PeriodFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PeriodCmd = New System.Windows.Forms.Button()
        Me.DotCmd = New System.Windows.Forms.Button()
        Me.DecCmd = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(553, 34)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Is this a period  or a dot in an Email address or a dot in a URL or is this a dec" & _
            "imal point" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Chose below what type o" & _
            "f character this is."
        '
        'PeriodCmd
        '
        Me.PeriodCmd.Location = New System.Drawing.Point(145, 54)
        Me.PeriodCmd.Name = "PeriodCmd"
        Me.PeriodCmd.Size = New System.Drawing.Size(221, 23)
        Me.PeriodCmd.TabIndex = 1
        Me.PeriodCmd.Text = "Period at the end of a sentance"
        Me.PeriodCmd.UseVisualStyleBackColor = True
        '
        'DotCmd
        '
        Me.DotCmd.Location = New System.Drawing.Point(145, 94)
        Me.DotCmd.Name = "DotCmd"
        Me.DotCmd.Size = New System.Drawing.Size(221, 23)
        Me.DotCmd.TabIndex = 2
        Me.DotCmd.Text = "Dot in URL or Email Address"
        Me.DotCmd.UseVisualStyleBackColor = True
        '
        'DecCmd
        '
        Me.DecCmd.Location = New System.Drawing.Point(145, 137)
        Me.DecCmd.Name = "DecCmd"
        Me.DecCmd.Size = New System.Drawing.Size(221, 23)
        Me.DecCmd.TabIndex = 3
        Me.DecCmd.Text = "Decimal Point"
        Me.DecCmd.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(145, 54)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(221, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Period at the end of a sentance"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PeriodFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 200)
        Me.Controls.Add(Me.DecCmd)
        Me.Controls.Add(Me.DotCmd)
        Me.Controls.Add(Me.PeriodCmd)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PeriodFrm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PeriodFrm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PeriodCmd As System.Windows.Forms.Button
    Friend WithEvents DotCmd As System.Windows.Forms.Button
    Friend WithEvents DecCmd As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
