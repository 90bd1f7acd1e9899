<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Purchase
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents _PurchaseInfo_8 As Label
    Public WithEvents _PurchaseInfo_7 As Label
    Public WithEvents _PurchaseInfo_6 As Label
    Public WithEvents _PurchaseInfo_5 As Label
    Public WithEvents _PurchaseInfo_4 As Label
    Public WithEvents _PurchaseInfo_3 As Label
    Public WithEvents _PurchaseInfo_2 As Label
    Public WithEvents _PurchaseInfo_1 As Label
    Public WithEvents _PurchaseInfo_0 As Label
    Public WithEvents PurchaseHeader As Label
    'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Purchase))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContBtn = New System.Windows.Forms.Button()
        Me._PurchaseInfo_8 = New System.Windows.Forms.Label()
        Me._PurchaseInfo_7 = New System.Windows.Forms.Label()
        Me._PurchaseInfo_6 = New System.Windows.Forms.Label()
        Me._PurchaseInfo_5 = New System.Windows.Forms.Label()
        Me._PurchaseInfo_4 = New System.Windows.Forms.Label()
        Me._PurchaseInfo_3 = New System.Windows.Forms.Label()
        Me._PurchaseInfo_2 = New System.Windows.Forms.Label()
        Me._PurchaseInfo_1 = New System.Windows.Forms.Label()
        Me._PurchaseInfo_0 = New System.Windows.Forms.Label()
        Me.PurchaseHeader = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ContBtn
        '
        Me.ContBtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ContBtn.Cursor = System.Windows.Forms.Cursors.Default
        Me.ContBtn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContBtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ContBtn.Location = New System.Drawing.Point(158, 468)
        Me.ContBtn.Name = "ContBtn"
        Me.ContBtn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ContBtn.Size = New System.Drawing.Size(131, 25)
        Me.ContBtn.TabIndex = 2
        Me.ContBtn.Text = "Click to Continue"
        Me.ContBtn.UseVisualStyleBackColor = False
        '
        '_PurchaseInfo_8
        '
        Me._PurchaseInfo_8.BackColor = System.Drawing.Color.White
        Me._PurchaseInfo_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._PurchaseInfo_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._PurchaseInfo_8.ForeColor = System.Drawing.Color.Blue
        Me._PurchaseInfo_8.Location = New System.Drawing.Point(8, 440)
        Me._PurchaseInfo_8.Name = "_PurchaseInfo_8"
        Me._PurchaseInfo_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PurchaseInfo_8.Size = New System.Drawing.Size(433, 17)
        Me._PurchaseInfo_8.TabIndex = 10
        Me._PurchaseInfo_8.Text = "PurchaseInfo8"
        Me._PurchaseInfo_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_PurchaseInfo_7
        '
        Me._PurchaseInfo_7.BackColor = System.Drawing.Color.White
        Me._PurchaseInfo_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._PurchaseInfo_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._PurchaseInfo_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._PurchaseInfo_7.Location = New System.Drawing.Point(8, 420)
        Me._PurchaseInfo_7.Name = "_PurchaseInfo_7"
        Me._PurchaseInfo_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PurchaseInfo_7.Size = New System.Drawing.Size(433, 17)
        Me._PurchaseInfo_7.TabIndex = 9
        Me._PurchaseInfo_7.Text = "PurchaseInfo7"
        Me._PurchaseInfo_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_PurchaseInfo_6
        '
        Me._PurchaseInfo_6.BackColor = System.Drawing.Color.White
        Me._PurchaseInfo_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._PurchaseInfo_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._PurchaseInfo_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._PurchaseInfo_6.Location = New System.Drawing.Point(8, 400)
        Me._PurchaseInfo_6.Name = "_PurchaseInfo_6"
        Me._PurchaseInfo_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PurchaseInfo_6.Size = New System.Drawing.Size(433, 17)
        Me._PurchaseInfo_6.TabIndex = 8
        Me._PurchaseInfo_6.Text = "PurchaseInfo6"
        Me._PurchaseInfo_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_PurchaseInfo_5
        '
        Me._PurchaseInfo_5.BackColor = System.Drawing.Color.White
        Me._PurchaseInfo_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._PurchaseInfo_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._PurchaseInfo_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._PurchaseInfo_5.Location = New System.Drawing.Point(8, 296)
        Me._PurchaseInfo_5.Name = "_PurchaseInfo_5"
        Me._PurchaseInfo_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PurchaseInfo_5.Size = New System.Drawing.Size(433, 97)
        Me._PurchaseInfo_5.TabIndex = 7
        Me._PurchaseInfo_5.Text = "PurchaseInfo5"
        Me._PurchaseInfo_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_PurchaseInfo_4
        '
        Me._PurchaseInfo_4.BackColor = System.Drawing.Color.White
        Me._PurchaseInfo_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._PurchaseInfo_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._PurchaseInfo_4.ForeColor = System.Drawing.Color.Blue
        Me._PurchaseInfo_4.Location = New System.Drawing.Point(8, 276)
        Me._PurchaseInfo_4.Name = "_PurchaseInfo_4"
        Me._PurchaseInfo_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PurchaseInfo_4.Size = New System.Drawing.Size(433, 17)
        Me._PurchaseInfo_4.TabIndex = 6
        Me._PurchaseInfo_4.Text = "PurchaseInfo4"
        Me._PurchaseInfo_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_PurchaseInfo_3
        '
        Me._PurchaseInfo_3.BackColor = System.Drawing.Color.White
        Me._PurchaseInfo_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._PurchaseInfo_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._PurchaseInfo_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._PurchaseInfo_3.Location = New System.Drawing.Point(8, 258)
        Me._PurchaseInfo_3.Name = "_PurchaseInfo_3"
        Me._PurchaseInfo_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PurchaseInfo_3.Size = New System.Drawing.Size(433, 17)
        Me._PurchaseInfo_3.TabIndex = 5
        Me._PurchaseInfo_3.Text = "PurchaseInfo3"
        Me._PurchaseInfo_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_PurchaseInfo_2
        '
        Me._PurchaseInfo_2.BackColor = System.Drawing.Color.White
        Me._PurchaseInfo_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._PurchaseInfo_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._PurchaseInfo_2.ForeColor = System.Drawing.Color.Blue
        Me._PurchaseInfo_2.Location = New System.Drawing.Point(8, 240)
        Me._PurchaseInfo_2.Name = "_PurchaseInfo_2"
        Me._PurchaseInfo_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PurchaseInfo_2.Size = New System.Drawing.Size(433, 17)
        Me._PurchaseInfo_2.TabIndex = 4
        Me._PurchaseInfo_2.Text = "PurchaseInfo2"
        Me._PurchaseInfo_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_PurchaseInfo_1
        '
        Me._PurchaseInfo_1.BackColor = System.Drawing.Color.White
        Me._PurchaseInfo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._PurchaseInfo_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._PurchaseInfo_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._PurchaseInfo_1.Location = New System.Drawing.Point(8, 152)
        Me._PurchaseInfo_1.Name = "_PurchaseInfo_1"
        Me._PurchaseInfo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PurchaseInfo_1.Size = New System.Drawing.Size(433, 89)
        Me._PurchaseInfo_1.TabIndex = 3
        Me._PurchaseInfo_1.Text = "PurchaseInfo1"
        Me._PurchaseInfo_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_PurchaseInfo_0
        '
        Me._PurchaseInfo_0.BackColor = System.Drawing.Color.White
        Me._PurchaseInfo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._PurchaseInfo_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._PurchaseInfo_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._PurchaseInfo_0.Location = New System.Drawing.Point(8, 48)
        Me._PurchaseInfo_0.Name = "_PurchaseInfo_0"
        Me._PurchaseInfo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PurchaseInfo_0.Size = New System.Drawing.Size(433, 105)
        Me._PurchaseInfo_0.TabIndex = 1
        Me._PurchaseInfo_0.Text = "PurchaseInfo0"
        Me._PurchaseInfo_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PurchaseHeader
        '
        Me.PurchaseHeader.BackColor = System.Drawing.Color.White
        Me.PurchaseHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PurchaseHeader.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PurchaseHeader.ForeColor = System.Drawing.Color.Blue
        Me.PurchaseHeader.Location = New System.Drawing.Point(8, 8)
        Me.PurchaseHeader.Name = "PurchaseHeader"
        Me.PurchaseHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PurchaseHeader.Size = New System.Drawing.Size(433, 33)
        Me.PurchaseHeader.TabIndex = 0
        Me.PurchaseHeader.Text = "Obtain PMP Flash Cards"
        Me.PurchaseHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Purchase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(449, 497)
        Me.Controls.Add(Me.ContBtn)
        Me.Controls.Add(Me._PurchaseInfo_8)
        Me.Controls.Add(Me._PurchaseInfo_7)
        Me.Controls.Add(Me._PurchaseInfo_6)
        Me.Controls.Add(Me._PurchaseInfo_5)
        Me.Controls.Add(Me._PurchaseInfo_4)
        Me.Controls.Add(Me._PurchaseInfo_3)
        Me.Controls.Add(Me._PurchaseInfo_2)
        Me.Controls.Add(Me._PurchaseInfo_1)
        Me.Controls.Add(Me._PurchaseInfo_0)
        Me.Controls.Add(Me.PurchaseHeader)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Purchase"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Purchase PMP Flash Cards"
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
