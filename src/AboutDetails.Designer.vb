<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class AboutDetails
	Inherits System.Windows.Forms.Form

    Public WithEvents OKBtn As System.Windows.Forms.Button
    Public WithEvents _AboutInfo_2 As System.Windows.Forms.Label
    Public WithEvents _AboutInfo_1 As System.Windows.Forms.Label
    Public WithEvents _AboutInfo_0 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OKBtn = New System.Windows.Forms.Button()
        Me._AboutInfo_2 = New System.Windows.Forms.Label()
        Me._AboutInfo_1 = New System.Windows.Forms.Label()
        Me._AboutInfo_0 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'OKBtn
        '
        Me.OKBtn.BackColor = System.Drawing.Color.Green
        Me.OKBtn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OKBtn.Location = New System.Drawing.Point(136, 112)
        Me.OKBtn.Name = "OKBtn"
        Me.OKBtn.Size = New System.Drawing.Size(49, 25)
        Me.OKBtn.TabIndex = 3
        Me.OKBtn.Text = "OK"
        Me.OKBtn.UseVisualStyleBackColor = False
        '
        '_AboutInfo_2
        '
        Me._AboutInfo_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._AboutInfo_2.ForeColor = System.Drawing.Color.Blue
        Me._AboutInfo_2.Location = New System.Drawing.Point(8, 80)
        Me._AboutInfo_2.Name = "_AboutInfo_2"
        Me._AboutInfo_2.Size = New System.Drawing.Size(305, 21)
        Me._AboutInfo_2.TabIndex = 2
        Me._AboutInfo_2.Text = "AboutInfo2"
        Me._AboutInfo_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_AboutInfo_1
        '
        Me._AboutInfo_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._AboutInfo_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._AboutInfo_1.Location = New System.Drawing.Point(8, 52)
        Me._AboutInfo_1.Name = "_AboutInfo_1"
        Me._AboutInfo_1.Size = New System.Drawing.Size(305, 21)
        Me._AboutInfo_1.TabIndex = 1
        Me._AboutInfo_1.Text = "AboutInfo1"
        Me._AboutInfo_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_AboutInfo_0
        '
        Me._AboutInfo_0.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._AboutInfo_0.ForeColor = System.Drawing.Color.Red
        Me._AboutInfo_0.Location = New System.Drawing.Point(8, 8)
        Me._AboutInfo_0.Name = "_AboutInfo_0"
        Me._AboutInfo_0.Size = New System.Drawing.Size(305, 33)
        Me._AboutInfo_0.TabIndex = 0
        Me._AboutInfo_0.Text = "AboutInfo0"
        Me._AboutInfo_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'AboutDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Yellow
        Me.ClientSize = New System.Drawing.Size(321, 145)
        Me.Controls.Add(Me.OKBtn)
        Me.Controls.Add(Me._AboutInfo_2)
        Me.Controls.Add(Me._AboutInfo_1)
        Me.Controls.Add(Me._AboutInfo_0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About MELBEREN Flash Cards"
        Me.ResumeLayout(False)

    End Sub
End Class
