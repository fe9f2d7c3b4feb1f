<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SlashFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SlashFrm))
        Me.NotUrlCmd = New System.Windows.Forms.Button()
        Me.UrlCmd = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.WordGroupCmd = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'NotUrlCmd
        '
        Me.NotUrlCmd.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.NotUrlCmd.Location = New System.Drawing.Point(100, 89)
        Me.NotUrlCmd.Name = "NotUrlCmd"
        Me.NotUrlCmd.Size = New System.Drawing.Size(175, 23)
        Me.NotUrlCmd.TabIndex = 0
        Me.NotUrlCmd.Text = "Separate Char Within A Group"
        '
        'UrlCmd
        '
        Me.UrlCmd.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.UrlCmd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.UrlCmd.Location = New System.Drawing.Point(100, 118)
        Me.UrlCmd.Name = "UrlCmd"
        Me.UrlCmd.Size = New System.Drawing.Size(175, 23)
        Me.UrlCmd.TabIndex = 1
        Me.UrlCmd.Text = "URL or Email or Packet Address"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(333, 52)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'WordGroupCmd
        '
        Me.WordGroupCmd.Location = New System.Drawing.Point(100, 147)
        Me.WordGroupCmd.Name = "WordGroupCmd"
        Me.WordGroupCmd.Size = New System.Drawing.Size(175, 23)
        Me.WordGroupCmd.TabIndex = 3
        Me.WordGroupCmd.Text = "Word Group"
        Me.WordGroupCmd.UseVisualStyleBackColor = True
        '
        'SlashFrm
        '
        Me.AcceptButton = Me.NotUrlCmd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.UrlCmd
        Me.ClientSize = New System.Drawing.Size(435, 182)
        Me.Controls.Add(Me.WordGroupCmd)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.UrlCmd)
        Me.Controls.Add(Me.NotUrlCmd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SlashFrm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SlashFrm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NotUrlCmd As System.Windows.Forms.Button
    Friend WithEvents UrlCmd As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WordGroupCmd As System.Windows.Forms.Button
End Class
