<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColourSettings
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
    Public WithEvents ColSetClose As System.Windows.Forms.Button
    Public WithEvents _ColourSet_3 As System.Windows.Forms.Button
    Public WithEvents _ColourSet_1 As System.Windows.Forms.Button
    Public WithEvents _ColourSet_0 As System.Windows.Forms.Button
    Public WithEvents _ColourSet_2 As System.Windows.Forms.Button
    Public WithEvents _ColourSet_4 As System.Windows.Forms.Button
    '**************************************************************
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ColourSettings))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ColSetClose = New System.Windows.Forms.Button()
        Me._ColourSet_3 = New System.Windows.Forms.Button()
        Me._ColourSet_1 = New System.Windows.Forms.Button()
        Me._ColourSet_0 = New System.Windows.Forms.Button()
        Me._ColourSet_2 = New System.Windows.Forms.Button()
        Me._ColourSet_4 = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.SuspendLayout()
        '
        'ColSetClose
        '
        Me.ColSetClose.BackColor = System.Drawing.Color.Green
        Me.ColSetClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.ColSetClose.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColSetClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ColSetClose.Location = New System.Drawing.Point(56, 132)
        Me.ColSetClose.Name = "ColSetClose"
        Me.ColSetClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ColSetClose.Size = New System.Drawing.Size(41, 33)
        Me.ColSetClose.TabIndex = 5
        Me.ColSetClose.Text = "OK"
        Me.ColSetClose.UseVisualStyleBackColor = False
        '
        '_ColourSet_3
        '
        Me._ColourSet_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._ColourSet_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._ColourSet_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ColourSet_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ColourSet_3.Location = New System.Drawing.Point(16, 103)
        Me._ColourSet_3.Name = "_ColourSet_3"
        Me._ColourSet_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ColourSet_3.Size = New System.Drawing.Size(121, 25)
        Me._ColourSet_3.TabIndex = 4
        Me._ColourSet_3.Text = "Card back border"
        Me._ColourSet_3.UseVisualStyleBackColor = False
        '
        '_ColourSet_1
        '
        Me._ColourSet_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ColourSet_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._ColourSet_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ColourSet_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ColourSet_1.Location = New System.Drawing.Point(16, 55)
        Me._ColourSet_1.Name = "_ColourSet_1"
        Me._ColourSet_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ColourSet_1.Size = New System.Drawing.Size(121, 25)
        Me._ColourSet_1.TabIndex = 3
        Me._ColourSet_1.Text = "Card front border"
        Me._ColourSet_1.UseVisualStyleBackColor = False
        '
        '_ColourSet_0
        '
        Me._ColourSet_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ColourSet_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._ColourSet_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ColourSet_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ColourSet_0.Location = New System.Drawing.Point(16, 32)
        Me._ColourSet_0.Name = "_ColourSet_0"
        Me._ColourSet_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ColourSet_0.Size = New System.Drawing.Size(121, 25)
        Me._ColourSet_0.TabIndex = 2
        Me._ColourSet_0.Text = "Card front"
        Me._ColourSet_0.UseVisualStyleBackColor = False
        '
        '_ColourSet_2
        '
        Me._ColourSet_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._ColourSet_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._ColourSet_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ColourSet_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ColourSet_2.Location = New System.Drawing.Point(16, 79)
        Me._ColourSet_2.Name = "_ColourSet_2"
        Me._ColourSet_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ColourSet_2.Size = New System.Drawing.Size(121, 25)
        Me._ColourSet_2.TabIndex = 1
        Me._ColourSet_2.Text = "Card back"
        Me._ColourSet_2.UseVisualStyleBackColor = False
        '
        '_ColourSet_4
        '
        Me._ColourSet_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._ColourSet_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._ColourSet_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ColourSet_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ColourSet_4.Location = New System.Drawing.Point(16, 8)
        Me._ColourSet_4.Name = "_ColourSet_4"
        Me._ColourSet_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ColourSet_4.Size = New System.Drawing.Size(121, 25)
        Me._ColourSet_4.TabIndex = 0
        Me._ColourSet_4.Text = "Default Colours"
        Me._ColourSet_4.UseVisualStyleBackColor = False
        '
        'ColourSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(153, 171)
        Me.Controls.Add(Me.ColSetClose)
        Me.Controls.Add(Me._ColourSet_3)
        Me.Controls.Add(Me._ColourSet_1)
        Me.Controls.Add(Me._ColourSet_0)
        Me.Controls.Add(Me._ColourSet_2)
        Me.Controls.Add(Me._ColourSet_4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ColourSettings"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Colour Settings"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
#End Region 
End Class
