<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class MessageQs
	Inherits System.Windows.Forms.Form

    Public WithEvents No As System.Windows.Forms.Button
    Public WithEvents Yes As System.Windows.Forms.Button
    Public WithEvents UserMInfo As System.Windows.Forms.Label
    Public WithEvents UserMHeader As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.No = New System.Windows.Forms.Button()
        Me.Yes = New System.Windows.Forms.Button()
        Me.UserMInfo = New System.Windows.Forms.Label()
        Me.UserMHeader = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'No
        '
        Me.No.BackColor = System.Drawing.Color.Red
        Me.No.Location = New System.Drawing.Point(136, 96)
        Me.No.Name = "No"
        Me.No.Size = New System.Drawing.Size(45, 25)
        Me.No.TabIndex = 3
        Me.No.Text = "No"
        Me.No.UseVisualStyleBackColor = False
        '
        'Yes
        '
        Me.Yes.BackColor = System.Drawing.Color.Green
        Me.Yes.Location = New System.Drawing.Point(72, 96)
        Me.Yes.Name = "Yes"
        Me.Yes.Size = New System.Drawing.Size(45, 25)
        Me.Yes.TabIndex = 2
        Me.Yes.Text = "Yes"
        Me.Yes.UseVisualStyleBackColor = False
        '
        'UserMInfo
        '
        Me.UserMInfo.BackColor = System.Drawing.Color.Transparent
        Me.UserMInfo.ForeColor = System.Drawing.Color.Blue
        Me.UserMInfo.Location = New System.Drawing.Point(8, 40)
        Me.UserMInfo.Name = "UserMInfo"
        Me.UserMInfo.Size = New System.Drawing.Size(233, 49)
        Me.UserMInfo.TabIndex = 1
        Me.UserMInfo.Text = "Question Info"
        Me.UserMInfo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UserMHeader
        '
        Me.UserMHeader.BackColor = System.Drawing.Color.Transparent
        Me.UserMHeader.ForeColor = System.Drawing.Color.Green
        Me.UserMHeader.Location = New System.Drawing.Point(8, 4)
        Me.UserMHeader.Name = "UserMHeader"
        Me.UserMHeader.Size = New System.Drawing.Size(233, 25)
        Me.UserMHeader.TabIndex = 0
        Me.UserMHeader.Text = "Question"
        Me.UserMHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MessageQs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(248, 130)
        Me.Controls.Add(Me.No)
        Me.Controls.Add(Me.Yes)
        Me.Controls.Add(Me.UserMInfo)
        Me.Controls.Add(Me.UserMHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MessageQs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PMP Flash Cards Question"
        Me.ResumeLayout(False)

    End Sub
End Class
