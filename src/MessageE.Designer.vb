<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class MessageE
	Inherits System.Windows.Forms.Form

	Public WithEvents ContBtn As System.Windows.Forms.Button
    Public WithEvents UserMInfo As System.Windows.Forms.Label
    Public WithEvents UserMHeader As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.ContBtn = New System.Windows.Forms.Button()
        Me.UserMInfo = New System.Windows.Forms.Label()
        Me.UserMHeader = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ContBtn
        '
        Me.ContBtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ContBtn.Cursor = System.Windows.Forms.Cursors.Default
        Me.ContBtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ContBtn.Location = New System.Drawing.Point(100, 232)
        Me.ContBtn.Name = "ContBtn"
        Me.ContBtn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ContBtn.Size = New System.Drawing.Size(117, 25)
        Me.ContBtn.TabIndex = 2
        Me.ContBtn.Text = "Click to Continue"
        Me.ContBtn.UseVisualStyleBackColor = False
        '
        'UserMInfo
        '
        Me.UserMInfo.BackColor = System.Drawing.Color.Transparent
        Me.UserMInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.UserMInfo.ForeColor = System.Drawing.Color.Blue
        Me.UserMInfo.Location = New System.Drawing.Point(8, 32)
        Me.UserMInfo.Name = "UserMInfo"
        Me.UserMInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UserMInfo.Size = New System.Drawing.Size(301, 193)
        Me.UserMInfo.TabIndex = 1
        Me.UserMInfo.Text = "Error Info"
        Me.UserMInfo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UserMHeader
        '
        Me.UserMHeader.BackColor = System.Drawing.Color.Transparent
        Me.UserMHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.UserMHeader.ForeColor = System.Drawing.Color.Red
        Me.UserMHeader.Location = New System.Drawing.Point(8, 4)
        Me.UserMHeader.Name = "UserMHeader"
        Me.UserMHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UserMHeader.Size = New System.Drawing.Size(301, 25)
        Me.UserMHeader.TabIndex = 0
        Me.UserMHeader.Text = "Error"
        Me.UserMHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MessageE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(316, 262)
        Me.Controls.Add(Me.ContBtn)
        Me.Controls.Add(Me.UserMInfo)
        Me.Controls.Add(Me.UserMHeader)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MessageE"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PMP Flash Cards Error"
        Me.ResumeLayout(False)

    End Sub
End Class
