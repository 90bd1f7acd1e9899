<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FlashCard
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
	Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents ColourSet As System.Windows.Forms.Button
	Public WithEvents Timer2 As System.Windows.Forms.Timer
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents _TimerChoice_2 As System.Windows.Forms.RadioButton
	Public WithEvents _TimerChoice_1 As System.Windows.Forms.RadioButton
	Public WithEvents _TimerChoice_0 As System.Windows.Forms.RadioButton
	Public WithEvents HeadInstruc As System.Windows.Forms.RichTextBox
	Public WithEvents CardItem As System.Windows.Forms.RichTextBox
	Public WithEvents FootInstruc As System.Windows.Forms.RichTextBox
	Public WithEvents ImageResized As System.Windows.Forms.Label
	Public WithEvents ItemImage As System.Windows.Forms.PictureBox
	Public WithEvents TimeUp As System.Windows.Forms.Label
	Public WithEvents SizeTest As System.Windows.Forms.Label
	Public WithEvents CardBack2 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Public WithEvents CardBack1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents CardFrame As System.Windows.Forms.Panel
	Public WithEvents FileLoad As System.Windows.Forms.Button
	Public WithEvents FlipCard As System.Windows.Forms.Button
	Public WithEvents LastCard As System.Windows.Forms.Button
	Public WithEvents NextCard As System.Windows.Forms.Button
	Public WithEvents RandomOnOff As System.Windows.Forms.CheckBox
	Public WithEvents _CardNo_0 As System.Windows.Forms.Label
	Public WithEvents _CardNo_1 As System.Windows.Forms.Label
	Public WithEvents _CardNo_2 As System.Windows.Forms.Label
	Public WithEvents _CardNo_3 As System.Windows.Forms.Label
	Public WithEvents CardNoBack As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents ControlFrame As System.Windows.Forms.Panel
	Public WithEvents DemoInfo As System.Windows.Forms.Label
	Public WithEvents TimerFill As System.Windows.Forms.Label
	Public WithEvents TimerBorder As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents TimerHeader As System.Windows.Forms.Label
	Public WithEvents Header1 As System.Windows.Forms.Label
	Public WithEvents Header2 As System.Windows.Forms.Label
	Public WithEvents FileHeader As System.Windows.Forms.Label
	Public WithEvents Shape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents HeadBorder As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Public WithEvents MainFrame As System.Windows.Forms.Panel
	Public WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	Public WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FlashCard))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
		Me.CardNoBack = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
		Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
		Me.CardBack2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.CardBack1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
		Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
		Me.TimerBorder = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
		Me.Shape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
		Me.HeadBorder = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
		Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuSearch = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
		Me.MainFrame = New System.Windows.Forms.Panel()
		Me.ColourSet = New System.Windows.Forms.Button()
		Me._TimerChoice_2 = New System.Windows.Forms.RadioButton()
		Me._TimerChoice_1 = New System.Windows.Forms.RadioButton()
		Me._TimerChoice_0 = New System.Windows.Forms.RadioButton()
		Me.CardFrame = New System.Windows.Forms.Panel()
		Me.HeadInstruc = New System.Windows.Forms.RichTextBox()
		Me.CardItem = New System.Windows.Forms.RichTextBox()
		Me.FootInstruc = New System.Windows.Forms.RichTextBox()
		Me.ImageResized = New System.Windows.Forms.Label()
		Me.ItemImage = New System.Windows.Forms.PictureBox()
		Me.TimeUp = New System.Windows.Forms.Label()
		Me.SizeTest = New System.Windows.Forms.Label()
		Me.ControlFrame = New System.Windows.Forms.Panel()
		Me.FileLoad = New System.Windows.Forms.Button()
		Me.FlipCard = New System.Windows.Forms.Button()
		Me.LastCard = New System.Windows.Forms.Button()
		Me.NextCard = New System.Windows.Forms.Button()
		Me.RandomOnOff = New System.Windows.Forms.CheckBox()
		Me._CardNo_0 = New System.Windows.Forms.Label()
		Me._CardNo_1 = New System.Windows.Forms.Label()
		Me._CardNo_2 = New System.Windows.Forms.Label()
		Me._CardNo_3 = New System.Windows.Forms.Label()
		Me.DemoInfo = New System.Windows.Forms.Label()
		Me.TimerFill = New System.Windows.Forms.Label()
		Me.TimerHeader = New System.Windows.Forms.Label()
		Me.Header1 = New System.Windows.Forms.Label()
		Me.Header2 = New System.Windows.Forms.Label()
		Me.FileHeader = New System.Windows.Forms.Label()
		Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
		Me.mnuPurchase = New System.Windows.Forms.ToolStripMenuItem()
		Me.MainMenu1.SuspendLayout()
		Me.MainFrame.SuspendLayout()
		Me.CardFrame.SuspendLayout()
		CType(Me.ItemImage, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ControlFrame.SuspendLayout()
		Me.SuspendLayout()
		'
		'ShapeContainer3
		'
		Me.ShapeContainer3.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer3.Name = "ShapeContainer3"
		Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.CardNoBack})
		Me.ShapeContainer3.Size = New System.Drawing.Size(833, 81)
		Me.ShapeContainer3.TabIndex = 11
		Me.ShapeContainer3.TabStop = False
		'
		'CardNoBack
		'
		Me.CardNoBack.BackColor = System.Drawing.SystemColors.Window
		Me.CardNoBack.BorderColor = System.Drawing.Color.Blue
		Me.CardNoBack.BorderWidth = 4
		Me.CardNoBack.CornerRadius = 7
		Me.CardNoBack.FillColor = System.Drawing.Color.Cyan
		Me.CardNoBack.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.CardNoBack.Location = New System.Drawing.Point(648, 8)
		Me.CardNoBack.Name = "CardNoBack"
		Me.CardNoBack.Size = New System.Drawing.Size(113, 57)
		'
		'ShapeContainer2
		'
		Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer2.Name = "ShapeContainer2"
		Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.CardBack2, Me.CardBack1})
		Me.ShapeContainer2.Size = New System.Drawing.Size(769, 457)
		Me.ShapeContainer2.TabIndex = 28
		Me.ShapeContainer2.TabStop = False
		'
		'CardBack2
		'
		Me.CardBack2.BackColor = System.Drawing.SystemColors.Window
		Me.CardBack2.BorderColor = System.Drawing.Color.Red
		Me.CardBack2.BorderWidth = 8
		Me.CardBack2.FillColor = System.Drawing.Color.Red
		Me.CardBack2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.CardBack2.Location = New System.Drawing.Point(7, 35)
		Me.CardBack2.Name = "CardBack2"
		Me.CardBack2.Size = New System.Drawing.Size(33, 377)
		'
		'CardBack1
		'
		Me.CardBack1.BackColor = System.Drawing.Color.White
		Me.CardBack1.BorderColor = System.Drawing.Color.Red
		Me.CardBack1.BorderWidth = 8
		Me.CardBack1.CornerRadius = 52
		Me.CardBack1.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.CardBack1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.CardBack1.Location = New System.Drawing.Point(16, 8)
		Me.CardBack1.Name = "CardBack1"
		Me.CardBack1.Size = New System.Drawing.Size(737, 433)
		'
		'ShapeContainer1
		'
		Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer1.Name = "ShapeContainer1"
		Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.TimerBorder, Me.Shape1, Me.HeadBorder})
		Me.ShapeContainer1.Size = New System.Drawing.Size(854, 640)
		Me.ShapeContainer1.TabIndex = 28
		Me.ShapeContainer1.TabStop = False
		'
		'TimerBorder
		'
		Me.TimerBorder.BackColor = System.Drawing.Color.White
		Me.TimerBorder.BorderColor = System.Drawing.Color.Blue
		Me.TimerBorder.BorderWidth = 4
		Me.TimerBorder.CornerRadius = 3
		Me.TimerBorder.FillColor = System.Drawing.Color.Cyan
		Me.TimerBorder.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.TimerBorder.Location = New System.Drawing.Point(803, 212)
		Me.TimerBorder.Name = "TimerBorder"
		Me.TimerBorder.Size = New System.Drawing.Size(25, 337)
		'
		'Shape1
		'
		Me.Shape1.BackColor = System.Drawing.SystemColors.Window
		Me.Shape1.BorderColor = System.Drawing.Color.Blue
		Me.Shape1.BorderWidth = 4
		Me.Shape1.CornerRadius = 4
		Me.Shape1.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Shape1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.Shape1.Location = New System.Drawing.Point(32, 64)
		Me.Shape1.Name = "Shape1"
		Me.Shape1.Size = New System.Drawing.Size(737, 33)
		'
		'HeadBorder
		'
		Me.HeadBorder.BackColor = System.Drawing.Color.Yellow
		Me.HeadBorder.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.HeadBorder.BorderColor = System.Drawing.Color.Red
		Me.HeadBorder.BorderWidth = 4
		Me.HeadBorder.CornerRadius = 6
		Me.HeadBorder.FillColor = System.Drawing.Color.Black
		Me.HeadBorder.Location = New System.Drawing.Point(4, 3)
		Me.HeadBorder.Name = "HeadBorder"
		Me.HeadBorder.Size = New System.Drawing.Size(846, 49)
		'
		'MainMenu1
		'
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuHelp})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(854, 24)
		Me.MainMenu1.TabIndex = 1
		'
		'mnuFile
		'
		Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExit})
		Me.mnuFile.Name = "mnuFile"
		Me.mnuFile.Size = New System.Drawing.Size(37, 20)
		Me.mnuFile.Text = "&File"
		'
		'mnuExit
		'
		Me.mnuExit.Name = "mnuExit"
		Me.mnuExit.Size = New System.Drawing.Size(93, 22)
		Me.mnuExit.Text = "E&xit"
		'
		'mnuHelp
		'
		Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSearch, Me.mnuPurchase, Me.mnuAbout})
		Me.mnuHelp.Name = "mnuHelp"
		Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
		Me.mnuHelp.Text = "&Help"
		'
		'mnuSearch
		'
		Me.mnuSearch.Name = "mnuSearch"
		Me.mnuSearch.Size = New System.Drawing.Size(223, 22)
		Me.mnuSearch.Text = "Search for Help On..."
		'
		'mnuAbout
		'
		Me.mnuAbout.Name = "mnuAbout"
		Me.mnuAbout.Size = New System.Drawing.Size(223, 22)
		Me.mnuAbout.Text = "&About MELBEREN Flash Cards"
		'
		'MainFrame
		'
		Me.MainFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.MainFrame.Controls.Add(Me.ColourSet)
		Me.MainFrame.Controls.Add(Me._TimerChoice_2)
		Me.MainFrame.Controls.Add(Me._TimerChoice_1)
		Me.MainFrame.Controls.Add(Me._TimerChoice_0)
		Me.MainFrame.Controls.Add(Me.CardFrame)
		Me.MainFrame.Controls.Add(Me.ControlFrame)
		Me.MainFrame.Controls.Add(Me.DemoInfo)
		Me.MainFrame.Controls.Add(Me.TimerFill)
		Me.MainFrame.Controls.Add(Me.TimerHeader)
		Me.MainFrame.Controls.Add(Me.Header1)
		Me.MainFrame.Controls.Add(Me.Header2)
		Me.MainFrame.Controls.Add(Me.FileHeader)
		Me.MainFrame.Controls.Add(Me.ShapeContainer1)
		Me.MainFrame.Cursor = System.Windows.Forms.Cursors.Default
		Me.MainFrame.Dock = System.Windows.Forms.DockStyle.Fill
		Me.MainFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MainFrame.Location = New System.Drawing.Point(0, 24)
		Me.MainFrame.Name = "MainFrame"
		Me.MainFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MainFrame.Size = New System.Drawing.Size(854, 640)
		Me.MainFrame.TabIndex = 0
		Me.MainFrame.Text = "Frame1"
		'
		'ColourSet
		'
		Me.ColourSet.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ColourSet.Cursor = System.Windows.Forms.Cursors.Default
		Me.ColourSet.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ColourSet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ColourSet.Location = New System.Drawing.Point(789, 61)
		Me.ColourSet.Name = "ColourSet"
		Me.ColourSet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ColourSet.Size = New System.Drawing.Size(57, 41)
		Me.ColourSet.TabIndex = 23
		Me.ColourSet.Text = "Set Colours"
		Me.ColourSet.UseVisualStyleBackColor = False
		'
		'_TimerChoice_2
		'
		Me._TimerChoice_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._TimerChoice_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._TimerChoice_2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._TimerChoice_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._TimerChoice_2.Location = New System.Drawing.Point(791, 184)
		Me._TimerChoice_2.Name = "_TimerChoice_2"
		Me._TimerChoice_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._TimerChoice_2.Size = New System.Drawing.Size(53, 20)
		Me._TimerChoice_2.TabIndex = 17
		Me._TimerChoice_2.TabStop = True
		Me._TimerChoice_2.Text = "10 s"
		Me._TimerChoice_2.UseVisualStyleBackColor = False
		'
		'_TimerChoice_1
		'
		Me._TimerChoice_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._TimerChoice_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._TimerChoice_1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._TimerChoice_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._TimerChoice_1.Location = New System.Drawing.Point(791, 164)
		Me._TimerChoice_1.Name = "_TimerChoice_1"
		Me._TimerChoice_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._TimerChoice_1.Size = New System.Drawing.Size(49, 20)
		Me._TimerChoice_1.TabIndex = 16
		Me._TimerChoice_1.TabStop = True
		Me._TimerChoice_1.Text = "5 s"
		Me._TimerChoice_1.UseVisualStyleBackColor = False
		'
		'_TimerChoice_0
		'
		Me._TimerChoice_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._TimerChoice_0.Checked = True
		Me._TimerChoice_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._TimerChoice_0.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._TimerChoice_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._TimerChoice_0.Location = New System.Drawing.Point(791, 144)
		Me._TimerChoice_0.Name = "_TimerChoice_0"
		Me._TimerChoice_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._TimerChoice_0.Size = New System.Drawing.Size(49, 20)
		Me._TimerChoice_0.TabIndex = 15
		Me._TimerChoice_0.TabStop = True
		Me._TimerChoice_0.Text = "Off"
		Me._TimerChoice_0.UseVisualStyleBackColor = False
		'
		'CardFrame
		'
		Me.CardFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.CardFrame.Controls.Add(Me.HeadInstruc)
		Me.CardFrame.Controls.Add(Me.CardItem)
		Me.CardFrame.Controls.Add(Me.FootInstruc)
		Me.CardFrame.Controls.Add(Me.ImageResized)
		Me.CardFrame.Controls.Add(Me.ItemImage)
		Me.CardFrame.Controls.Add(Me.TimeUp)
		Me.CardFrame.Controls.Add(Me.SizeTest)
		Me.CardFrame.Controls.Add(Me.ShapeContainer2)
		Me.CardFrame.Cursor = System.Windows.Forms.Cursors.Default
		Me.CardFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CardFrame.Location = New System.Drawing.Point(16, 108)
		Me.CardFrame.Name = "CardFrame"
		Me.CardFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CardFrame.Size = New System.Drawing.Size(769, 457)
		Me.CardFrame.TabIndex = 11
		Me.CardFrame.Text = "Frame1"
		'
		'HeadInstruc
		'
		Me.HeadInstruc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.HeadInstruc.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.HeadInstruc.Font = New System.Drawing.Font("Arial Narrow", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.HeadInstruc.Location = New System.Drawing.Point(48, 24)
		Me.HeadInstruc.Name = "HeadInstruc"
		Me.HeadInstruc.ReadOnly = True
		Me.HeadInstruc.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Horizontal
		Me.HeadInstruc.Size = New System.Drawing.Size(664, 57)
		Me.HeadInstruc.TabIndex = 25
		Me.HeadInstruc.Text = "Please load a flash card file."
		'
		'CardItem
		'
		Me.CardItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.CardItem.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.CardItem.Font = New System.Drawing.Font("Arial", 54.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CardItem.Location = New System.Drawing.Point(48, 88)
		Me.CardItem.MaximumSize = New System.Drawing.Size(664, 278)
		Me.CardItem.Name = "CardItem"
		Me.CardItem.ReadOnly = True
		Me.CardItem.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
		Me.CardItem.Size = New System.Drawing.Size(216, 278)
		Me.CardItem.TabIndex = 24
		Me.CardItem.Text = "Blank 1Il"
		'
		'FootInstruc
		'
		Me.FootInstruc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.FootInstruc.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.FootInstruc.Font = New System.Drawing.Font("Arial Narrow", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FootInstruc.Location = New System.Drawing.Point(48, 368)
		Me.FootInstruc.Name = "FootInstruc"
		Me.FootInstruc.ReadOnly = True
		Me.FootInstruc.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Horizontal
		Me.FootInstruc.Size = New System.Drawing.Size(664, 57)
		Me.FootInstruc.TabIndex = 26
		Me.FootInstruc.Text = "Click 'Load File' and select a flash card file."
		'
		'ImageResized
		'
		Me.ImageResized.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ImageResized.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ImageResized.Cursor = System.Windows.Forms.Cursors.Default
		Me.ImageResized.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ImageResized.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.ImageResized.Location = New System.Drawing.Point(666, 326)
		Me.ImageResized.Name = "ImageResized"
		Me.ImageResized.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ImageResized.Size = New System.Drawing.Size(49, 35)
		Me.ImageResized.TabIndex = 22
		Me.ImageResized.Text = "Image reduced"
		Me.ImageResized.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.ImageResized.Visible = False
		'
		'ItemImage
		'
		Me.ItemImage.Cursor = System.Windows.Forms.Cursors.Default
		Me.ItemImage.Location = New System.Drawing.Point(320, 80)
		Me.ItemImage.Name = "ItemImage"
		Me.ItemImage.Size = New System.Drawing.Size(121, 105)
		Me.ItemImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.ItemImage.TabIndex = 27
		Me.ItemImage.TabStop = False
		Me.ItemImage.Visible = False
		'
		'TimeUp
		'
		Me.TimeUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.TimeUp.Cursor = System.Windows.Forms.Cursors.Default
		Me.TimeUp.Font = New System.Drawing.Font("Arial", 54.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TimeUp.ForeColor = System.Drawing.Color.Red
		Me.TimeUp.Location = New System.Drawing.Point(218, 184)
		Me.TimeUp.Name = "TimeUp"
		Me.TimeUp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TimeUp.Size = New System.Drawing.Size(333, 84)
		Me.TimeUp.TabIndex = 21
		Me.TimeUp.Text = "Time up!"
		'
		'SizeTest
		'
		Me.SizeTest.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.SizeTest.Cursor = System.Windows.Forms.Cursors.Default
		Me.SizeTest.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SizeTest.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SizeTest.Location = New System.Drawing.Point(48, 272)
		Me.SizeTest.Name = "SizeTest"
		Me.SizeTest.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SizeTest.Size = New System.Drawing.Size(664, 18)
		Me.SizeTest.TabIndex = 20
		Me.SizeTest.Text = "Item Size Test"
		Me.SizeTest.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.SizeTest.Visible = False
		'
		'ControlFrame
		'
		Me.ControlFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ControlFrame.Controls.Add(Me.FileLoad)
		Me.ControlFrame.Controls.Add(Me.FlipCard)
		Me.ControlFrame.Controls.Add(Me.LastCard)
		Me.ControlFrame.Controls.Add(Me.NextCard)
		Me.ControlFrame.Controls.Add(Me.RandomOnOff)
		Me.ControlFrame.Controls.Add(Me._CardNo_0)
		Me.ControlFrame.Controls.Add(Me._CardNo_1)
		Me.ControlFrame.Controls.Add(Me._CardNo_2)
		Me.ControlFrame.Controls.Add(Me._CardNo_3)
		Me.ControlFrame.Controls.Add(Me.ShapeContainer3)
		Me.ControlFrame.Cursor = System.Windows.Forms.Cursors.Default
		Me.ControlFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ControlFrame.Location = New System.Drawing.Point(8, 560)
		Me.ControlFrame.Name = "ControlFrame"
		Me.ControlFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ControlFrame.Size = New System.Drawing.Size(833, 81)
		Me.ControlFrame.TabIndex = 1
		Me.ControlFrame.Text = "Frame2"
		'
		'FileLoad
		'
		Me.FileLoad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.FileLoad.Cursor = System.Windows.Forms.Cursors.Default
		Me.FileLoad.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FileLoad.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FileLoad.Location = New System.Drawing.Point(24, 8)
		Me.FileLoad.Name = "FileLoad"
		Me.FileLoad.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FileLoad.Size = New System.Drawing.Size(105, 57)
		Me.FileLoad.TabIndex = 6
		Me.FileLoad.Text = "&Load File"
		Me.FileLoad.UseVisualStyleBackColor = False
		'
		'FlipCard
		'
		Me.FlipCard.BackColor = System.Drawing.Color.Green
		Me.FlipCard.Cursor = System.Windows.Forms.Cursors.Default
		Me.FlipCard.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FlipCard.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FlipCard.Location = New System.Drawing.Point(340, 8)
		Me.FlipCard.Name = "FlipCard"
		Me.FlipCard.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FlipCard.Size = New System.Drawing.Size(105, 57)
		Me.FlipCard.TabIndex = 5
		Me.FlipCard.Text = "&Flip Card"
		Me.FlipCard.UseVisualStyleBackColor = False
		'
		'LastCard
		'
		Me.LastCard.BackColor = System.Drawing.Color.Yellow
		Me.LastCard.Cursor = System.Windows.Forms.Cursors.Default
		Me.LastCard.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LastCard.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LastCard.Location = New System.Drawing.Point(244, 8)
		Me.LastCard.Name = "LastCard"
		Me.LastCard.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LastCard.Size = New System.Drawing.Size(81, 57)
		Me.LastCard.TabIndex = 4
		Me.LastCard.Text = "<"
		Me.LastCard.UseVisualStyleBackColor = False
		'
		'NextCard
		'
		Me.NextCard.BackColor = System.Drawing.Color.Yellow
		Me.NextCard.Cursor = System.Windows.Forms.Cursors.Default
		Me.NextCard.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.NextCard.ForeColor = System.Drawing.SystemColors.ControlText
		Me.NextCard.Location = New System.Drawing.Point(460, 8)
		Me.NextCard.Name = "NextCard"
		Me.NextCard.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.NextCard.Size = New System.Drawing.Size(81, 57)
		Me.NextCard.TabIndex = 3
		Me.NextCard.Text = ">"
		Me.NextCard.UseVisualStyleBackColor = False
		'
		'RandomOnOff
		'
		Me.RandomOnOff.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.RandomOnOff.Cursor = System.Windows.Forms.Cursors.Default
		Me.RandomOnOff.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RandomOnOff.ForeColor = System.Drawing.Color.Yellow
		Me.RandomOnOff.Location = New System.Drawing.Point(144, 16)
		Me.RandomOnOff.Name = "RandomOnOff"
		Me.RandomOnOff.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RandomOnOff.Size = New System.Drawing.Size(81, 45)
		Me.RandomOnOff.TabIndex = 2
		Me.RandomOnOff.Text = "Random order"
		Me.RandomOnOff.UseVisualStyleBackColor = False
		'
		'_CardNo_0
		'
		Me._CardNo_0.BackColor = System.Drawing.Color.Cyan
		Me._CardNo_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._CardNo_0.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._CardNo_0.ForeColor = System.Drawing.Color.Red
		Me._CardNo_0.Location = New System.Drawing.Point(670, 14)
		Me._CardNo_0.Name = "_CardNo_0"
		Me._CardNo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CardNo_0.Size = New System.Drawing.Size(41, 21)
		Me._CardNo_0.TabIndex = 10
		Me._CardNo_0.Text = "Card"
		Me._CardNo_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'_CardNo_1
		'
		Me._CardNo_1.BackColor = System.Drawing.Color.Cyan
		Me._CardNo_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._CardNo_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._CardNo_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._CardNo_1.Location = New System.Drawing.Point(712, 15)
		Me._CardNo_1.Name = "_CardNo_1"
		Me._CardNo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CardNo_1.Size = New System.Drawing.Size(41, 21)
		Me._CardNo_1.TabIndex = 9
		Me._CardNo_1.Text = "0"
		Me._CardNo_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_CardNo_2
		'
		Me._CardNo_2.BackColor = System.Drawing.Color.Cyan
		Me._CardNo_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._CardNo_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._CardNo_2.ForeColor = System.Drawing.Color.Red
		Me._CardNo_2.Location = New System.Drawing.Point(670, 39)
		Me._CardNo_2.Name = "_CardNo_2"
		Me._CardNo_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CardNo_2.Size = New System.Drawing.Size(25, 21)
		Me._CardNo_2.TabIndex = 8
		Me._CardNo_2.Text = "of"
		Me._CardNo_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'_CardNo_3
		'
		Me._CardNo_3.BackColor = System.Drawing.Color.Cyan
		Me._CardNo_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._CardNo_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._CardNo_3.ForeColor = System.Drawing.Color.Red
		Me._CardNo_3.Location = New System.Drawing.Point(712, 39)
		Me._CardNo_3.Name = "_CardNo_3"
		Me._CardNo_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._CardNo_3.Size = New System.Drawing.Size(41, 21)
		Me._CardNo_3.TabIndex = 7
		Me._CardNo_3.Text = "0"
		Me._CardNo_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'DemoInfo
		'
		Me.DemoInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.DemoInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.DemoInfo.Cursor = System.Windows.Forms.Cursors.Default
		Me.DemoInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DemoInfo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.DemoInfo.Location = New System.Drawing.Point(12, 10)
		Me.DemoInfo.Name = "DemoInfo"
		Me.DemoInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DemoInfo.Size = New System.Drawing.Size(81, 35)
		Me.DemoInfo.TabIndex = 27
		Me.DemoInfo.Text = "Demo Version"
		Me.DemoInfo.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.DemoInfo.Visible = False
		'
		'TimerFill
		'
		Me.TimerFill.BackColor = System.Drawing.Color.Green
		Me.TimerFill.Cursor = System.Windows.Forms.Cursors.Default
		Me.TimerFill.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TimerFill.Location = New System.Drawing.Point(805, 215)
		Me.TimerFill.Name = "TimerFill"
		Me.TimerFill.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TimerFill.Size = New System.Drawing.Size(21, 334)
		Me.TimerFill.TabIndex = 19
		'
		'TimerHeader
		'
		Me.TimerHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.TimerHeader.Cursor = System.Windows.Forms.Cursors.Default
		Me.TimerHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TimerHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.TimerHeader.Location = New System.Drawing.Point(791, 120)
		Me.TimerHeader.Name = "TimerHeader"
		Me.TimerHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TimerHeader.Size = New System.Drawing.Size(49, 25)
		Me.TimerHeader.TabIndex = 18
		Me.TimerHeader.Text = "Timer"
		'
		'Header1
		'
		Me.Header1.BackColor = System.Drawing.Color.Yellow
		Me.Header1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Header1.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Header1.ForeColor = System.Drawing.Color.Red
		Me.Header1.Location = New System.Drawing.Point(264, 9)
		Me.Header1.Name = "Header1"
		Me.Header1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Header1.Size = New System.Drawing.Size(318, 37)
		Me.Header1.TabIndex = 14
		Me.Header1.Text = "MELBEREN Flash Cards"
		Me.Header1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Header2
		'
		Me.Header2.BackColor = System.Drawing.Color.Yellow
		Me.Header2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Header2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Header2.ForeColor = System.Drawing.Color.Blue
		Me.Header2.Location = New System.Drawing.Point(720, 15)
		Me.Header2.Name = "Header2"
		Me.Header2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Header2.Size = New System.Drawing.Size(122, 33)
		Me.Header2.TabIndex = 13
		Me.Header2.Text = "© J.Q.Sample 27.02.07"
		Me.Header2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FileHeader
		'
		Me.FileHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.FileHeader.Cursor = System.Windows.Forms.Cursors.Default
		Me.FileHeader.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FileHeader.ForeColor = System.Drawing.Color.Blue
		Me.FileHeader.Location = New System.Drawing.Point(40, 72)
		Me.FileHeader.Name = "FileHeader"
		Me.FileHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FileHeader.Size = New System.Drawing.Size(721, 17)
		Me.FileHeader.TabIndex = 12
		Me.FileHeader.Text = "No flash card file loaded"
		Me.FileHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Timer2
		'
		Me.Timer2.Enabled = True
		Me.Timer2.Interval = 500
		'
		'Timer1
		'
		Me.Timer1.Interval = 1
		'
		'mnuPurchase
		'
		Me.mnuPurchase.Name = "mnuPurchase"
		Me.mnuPurchase.Size = New System.Drawing.Size(223, 22)
		Me.mnuPurchase.Text = "MELBEREN Flash Cards full version"
		'
		'FlashCard
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(854, 664)
		Me.Controls.Add(Me.MainFrame)
		Me.Controls.Add(Me.MainMenu1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(15, 49)
		Me.Name = "FlashCard"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "MELBEREN Flash Cards"
		Me.MainMenu1.ResumeLayout(false)
		Me.MainMenu1.PerformLayout
		Me.MainFrame.ResumeLayout(false)
		Me.CardFrame.ResumeLayout(false)
		Me.CardFrame.PerformLayout
		CType(Me.ItemImage,System.ComponentModel.ISupportInitialize).EndInit
		Me.ControlFrame.ResumeLayout(false)
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Friend WithEvents mnuSearch As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
	Friend WithEvents mnuPurchase As System.Windows.Forms.ToolStripMenuItem
#End Region 
End Class
