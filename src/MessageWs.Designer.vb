<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class MessageWs
	Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents ContBtn As System.Windows.Forms.Button
    Public WithEvents UserMInfo As System.Windows.Forms.Label
    Public WithEvents UserMHeader As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MessageWs))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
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
        Me.ContBtn.Location = New System.Drawing.Point(64, 104)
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
        Me.UserMInfo.Size = New System.Drawing.Size(233, 65)
        Me.UserMInfo.TabIndex = 1
        Me.UserMInfo.Text = "Warning Info"
        Me.UserMInfo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'UserMHeader
        '
        Me.UserMHeader.BackColor = System.Drawing.Color.Transparent
        Me.UserMHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.UserMHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UserMHeader.Location = New System.Drawing.Point(8, 4)
        Me.UserMHeader.Name = "UserMHeader"
        Me.UserMHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UserMHeader.Size = New System.Drawing.Size(233, 25)
        Me.UserMHeader.TabIndex = 0
        Me.UserMHeader.Text = "Warning"
        Me.UserMHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MessageWs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Yellow
        Me.ClientSize = New System.Drawing.Size(248, 134)
        Me.Controls.Add(Me.ContBtn)
        Me.Controls.Add(Me.UserMInfo)
        Me.Controls.Add(Me.UserMHeader)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MessageWs"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PMP Flash Cards Warning"
        Me.ResumeLayout(False)

    End Sub
End Class
