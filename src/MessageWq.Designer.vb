<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class MessageWq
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
    Public WithEvents No As System.Windows.Forms.Button
    Public WithEvents Yes As System.Windows.Forms.Button
    Public WithEvents UserMInfo As System.Windows.Forms.Label
    Public WithEvents UserMHeader As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MessageWq))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.No = New System.Windows.Forms.Button()
        Me.Yes = New System.Windows.Forms.Button()
        Me.UserMInfo = New System.Windows.Forms.Label()
        Me.UserMHeader = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        ' 
        ' ToolTip1
        ' 
        Me.ToolTip1.Active = True
        ' 
        ' MessageWq
        ' 
        Me.BackColor = System.Drawing.Color.Yellow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Text = "PMP Flash Cards Warning"
        Me.ClientSize = New System.Drawing.Size(278, 198)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.Icon = CType(resources.GetObject("MessageWq.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "MessageWq"
        ' 
        ' No
        ' 
        Me.No.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.No.BackColor = System.Drawing.Color.Red
        Me.No.Text = "No"
        Me.No.Size = New System.Drawing.Size(45, 25)
        Me.No.Location = New System.Drawing.Point(152, 168)
        Me.No.TabIndex = 3
        Me.No.CausesValidation = True
        Me.No.Enabled = True
        Me.No.ForeColor = System.Drawing.SystemColors.ControlText
        Me.No.Cursor = System.Windows.Forms.Cursors.Default
        Me.No.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.No.TabStop = True
        Me.No.Name = "No"
        ' 
        ' Yes
        ' 
        Me.Yes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Yes.BackColor = System.Drawing.Color.Green
        Me.Yes.Text = "Yes"
        Me.Yes.Size = New System.Drawing.Size(45, 25)
        Me.Yes.Location = New System.Drawing.Point(88, 168)
        Me.Yes.TabIndex = 2
        Me.Yes.CausesValidation = True
        Me.Yes.Enabled = True
        Me.Yes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Yes.Cursor = System.Windows.Forms.Cursors.Default
        Me.Yes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Yes.TabStop = True
        Me.Yes.Name = "Yes"
        ' 
        ' UserMInfo
        ' 
        Me.UserMInfo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.UserMInfo.BackColor = System.Drawing.Color.Transparent
        Me.UserMInfo.Text = "Warning Info"
        Me.UserMInfo.ForeColor = System.Drawing.Color.Blue
        Me.UserMInfo.Size = New System.Drawing.Size(265, 121)
        Me.UserMInfo.Location = New System.Drawing.Point(8, 40)
        Me.UserMInfo.TabIndex = 1
        Me.UserMInfo.Enabled = True
        Me.UserMInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.UserMInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UserMInfo.UseMnemonic = True
        Me.UserMInfo.Visible = True
        Me.UserMInfo.AutoSize = False
        Me.UserMInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UserMInfo.Name = "UserMInfo"
        ' 
        ' UserMHeader
        ' 
        Me.UserMHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.UserMHeader.BackColor = System.Drawing.Color.Transparent
        Me.UserMHeader.Text = "Warning"
        Me.UserMHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UserMHeader.Size = New System.Drawing.Size(265, 25)
        Me.UserMHeader.Location = New System.Drawing.Point(8, 4)
        Me.UserMHeader.TabIndex = 0
        Me.UserMHeader.Enabled = True
        Me.UserMHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.UserMHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UserMHeader.UseMnemonic = True
        Me.UserMHeader.Visible = True
        Me.UserMHeader.AutoSize = False
        Me.UserMHeader.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UserMHeader.Name = "UserMHeader"
        Me.Controls.Add(Me.No)
        Me.Controls.Add(Me.Yes)
        Me.Controls.Add(Me.UserMInfo)
        Me.Controls.Add(Me.UserMHeader)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
