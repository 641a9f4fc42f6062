<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInfoBS
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			Static fTerminateCalled As Boolean
			If Not fTerminateCalled Then
				fTerminateCalled = True
			End If
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents TxtModop11 As System.Windows.Forms.TextBox
	Public WithEvents TxtModop10 As System.Windows.Forms.TextBox
	Public WithEvents TxtModop9 As System.Windows.Forms.TextBox
	Public WithEvents TxtModop8 As System.Windows.Forms.TextBox
	Public WithEvents TxtModop7 As System.Windows.Forms.TextBox
	Public WithEvents TxtModop4 As System.Windows.Forms.TextBox
	Public WithEvents TxtModop3 As System.Windows.Forms.TextBox
	Public WithEvents TxtModop2 As System.Windows.Forms.TextBox
	Public WithEvents TxtModop0 As System.Windows.Forms.TextBox
	Public WithEvents TxtModop1 As System.Windows.Forms.TextBox
	Public WithEvents TxtModop6 As System.Windows.Forms.TextBox
	Public WithEvents TxtModop5 As System.Windows.Forms.TextBox
	Public WithEvents _TlbBS_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbBS As System.Windows.Forms.ToolStrip
	Public WithEvents LblModop11 As System.Windows.Forms.Label
	Public WithEvents LblModop10 As System.Windows.Forms.Label
	Public WithEvents LblModop9 As System.Windows.Forms.Label
	Public WithEvents LblModop4 As System.Windows.Forms.Label
	Public WithEvents LblModop6 As System.Windows.Forms.Label
	Public WithEvents LblModop2 As System.Windows.Forms.Label
	Public WithEvents LblModop0 As System.Windows.Forms.Label
	Public WithEvents LblModop1 As System.Windows.Forms.Label
	Public WithEvents LblModop5 As System.Windows.Forms.Label
	Public WithEvents LblModop7 As System.Windows.Forms.Label
	Public WithEvents LblModop3 As System.Windows.Forms.Label
	Public WithEvents LblModop8 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInfoBS))
		Me.TxtModop11 = New System.Windows.Forms.TextBox
		Me.TxtModop10 = New System.Windows.Forms.TextBox
		Me.TxtModop9 = New System.Windows.Forms.TextBox
		Me.TxtModop8 = New System.Windows.Forms.TextBox
		Me.TxtModop7 = New System.Windows.Forms.TextBox
		Me.TxtModop4 = New System.Windows.Forms.TextBox
		Me.TxtModop3 = New System.Windows.Forms.TextBox
		Me.TxtModop2 = New System.Windows.Forms.TextBox
		Me.TxtModop0 = New System.Windows.Forms.TextBox
		Me.TxtModop1 = New System.Windows.Forms.TextBox
		Me.TxtModop6 = New System.Windows.Forms.TextBox
		Me.TxtModop5 = New System.Windows.Forms.TextBox
		Me.TlbBS = New System.Windows.Forms.ToolStrip
		Me._TlbBS_Button1 = New System.Windows.Forms.ToolStripButton
		Me.LblModop11 = New System.Windows.Forms.Label
		Me.LblModop10 = New System.Windows.Forms.Label
		Me.LblModop9 = New System.Windows.Forms.Label
		Me.LblModop4 = New System.Windows.Forms.Label
		Me.LblModop6 = New System.Windows.Forms.Label
		Me.LblModop2 = New System.Windows.Forms.Label
		Me.LblModop0 = New System.Windows.Forms.Label
		Me.LblModop1 = New System.Windows.Forms.Label
		Me.LblModop5 = New System.Windows.Forms.Label
		Me.LblModop7 = New System.Windows.Forms.Label
		Me.LblModop3 = New System.Windows.Forms.Label
		Me.LblModop8 = New System.Windows.Forms.Label
		Me.C1FGLignes = New C1.Win.C1FlexGrid.C1FlexGrid
		Me.C1FGHisto = New C1.Win.C1FlexGrid.C1FlexGrid
		Me.lblCCBS = New System.Windows.Forms.Label
		Me.TxtCCBS = New System.Windows.Forms.TextBox
		Me.TlbBS.SuspendLayout()
		CType(Me.C1FGLignes, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.C1FGHisto, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'TxtModop11
		'
		Me.TxtModop11.AcceptsReturn = True
		Me.TxtModop11.BackColor = System.Drawing.SystemColors.Window
		Me.TxtModop11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtModop11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtModop11.Location = New System.Drawing.Point(512, 264)
		Me.TxtModop11.MaxLength = 10
		Me.TxtModop11.Name = "TxtModop11"
		Me.TxtModop11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtModop11.Size = New System.Drawing.Size(177, 20)
		Me.TxtModop11.TabIndex = 25
		'
		'TxtModop10
		'
		Me.TxtModop10.AcceptsReturn = True
		Me.TxtModop10.BackColor = System.Drawing.SystemColors.Window
		Me.TxtModop10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtModop10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtModop10.Location = New System.Drawing.Point(296, 264)
		Me.TxtModop10.MaxLength = 10
		Me.TxtModop10.Name = "TxtModop10"
		Me.TxtModop10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtModop10.Size = New System.Drawing.Size(73, 20)
		Me.TxtModop10.TabIndex = 24
		'
		'TxtModop9
		'
		Me.TxtModop9.AcceptsReturn = True
		Me.TxtModop9.BackColor = System.Drawing.SystemColors.Window
		Me.TxtModop9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtModop9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtModop9.Location = New System.Drawing.Point(112, 264)
		Me.TxtModop9.MaxLength = 10
		Me.TxtModop9.Name = "TxtModop9"
		Me.TxtModop9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtModop9.Size = New System.Drawing.Size(73, 20)
		Me.TxtModop9.TabIndex = 23
		'
		'TxtModop8
		'
		Me.TxtModop8.AcceptsReturn = True
		Me.TxtModop8.BackColor = System.Drawing.SystemColors.Window
		Me.TxtModop8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtModop8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtModop8.Location = New System.Drawing.Point(512, 240)
		Me.TxtModop8.MaxLength = 50
		Me.TxtModop8.Name = "TxtModop8"
		Me.TxtModop8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtModop8.Size = New System.Drawing.Size(73, 20)
		Me.TxtModop8.TabIndex = 18
		'
		'TxtModop7
		'
		Me.TxtModop7.AcceptsReturn = True
		Me.TxtModop7.BackColor = System.Drawing.SystemColors.Window
		Me.TxtModop7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtModop7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtModop7.Location = New System.Drawing.Point(248, 240)
		Me.TxtModop7.MaxLength = 10
		Me.TxtModop7.Name = "TxtModop7"
		Me.TxtModop7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtModop7.Size = New System.Drawing.Size(73, 20)
		Me.TxtModop7.TabIndex = 8
		'
		'TxtModop4
		'
		Me.TxtModop4.AcceptsReturn = True
		Me.TxtModop4.BackColor = System.Drawing.SystemColors.Window
		Me.TxtModop4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtModop4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtModop4.Location = New System.Drawing.Point(112, 144)
		Me.TxtModop4.MaxLength = 50
		Me.TxtModop4.Name = "TxtModop4"
		Me.TxtModop4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtModop4.Size = New System.Drawing.Size(273, 20)
		Me.TxtModop4.TabIndex = 7
		'
		'TxtModop3
		'
		Me.TxtModop3.AcceptsReturn = True
		Me.TxtModop3.BackColor = System.Drawing.SystemColors.Window
		Me.TxtModop3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtModop3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtModop3.Location = New System.Drawing.Point(112, 96)
		Me.TxtModop3.MaxLength = 0
		Me.TxtModop3.Multiline = True
		Me.TxtModop3.Name = "TxtModop3"
		Me.TxtModop3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtModop3.Size = New System.Drawing.Size(554, 43)
		Me.TxtModop3.TabIndex = 6
		'
		'TxtModop2
		'
		Me.TxtModop2.AcceptsReturn = True
		Me.TxtModop2.BackColor = System.Drawing.SystemColors.Window
		Me.TxtModop2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtModop2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtModop2.Location = New System.Drawing.Point(393, 74)
		Me.TxtModop2.MaxLength = 50
		Me.TxtModop2.Name = "TxtModop2"
		Me.TxtModop2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtModop2.Size = New System.Drawing.Size(273, 20)
		Me.TxtModop2.TabIndex = 5
		'
		'TxtModop0
		'
		Me.TxtModop0.AcceptsReturn = True
		Me.TxtModop0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtModop0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtModop0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtModop0.Location = New System.Drawing.Point(112, 48)
		Me.TxtModop0.MaxLength = 50
		Me.TxtModop0.Name = "TxtModop0"
		Me.TxtModop0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtModop0.Size = New System.Drawing.Size(115, 20)
		Me.TxtModop0.TabIndex = 4
		'
		'TxtModop1
		'
		Me.TxtModop1.AcceptsReturn = True
		Me.TxtModop1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtModop1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtModop1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtModop1.Location = New System.Drawing.Point(337, 48)
		Me.TxtModop1.MaxLength = 255
		Me.TxtModop1.Name = "TxtModop1"
		Me.TxtModop1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtModop1.Size = New System.Drawing.Size(329, 20)
		Me.TxtModop1.TabIndex = 3
		'
		'TxtModop6
		'
		Me.TxtModop6.AcceptsReturn = True
		Me.TxtModop6.BackColor = System.Drawing.SystemColors.Window
		Me.TxtModop6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtModop6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtModop6.Location = New System.Drawing.Point(112, 240)
		Me.TxtModop6.MaxLength = 10
		Me.TxtModop6.Name = "TxtModop6"
		Me.TxtModop6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtModop6.Size = New System.Drawing.Size(33, 20)
		Me.TxtModop6.TabIndex = 2
		'
		'TxtModop5
		'
		Me.TxtModop5.AcceptsReturn = True
		Me.TxtModop5.BackColor = System.Drawing.SystemColors.Window
		Me.TxtModop5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtModop5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtModop5.Location = New System.Drawing.Point(112, 168)
		Me.TxtModop5.MaxLength = 0
		Me.TxtModop5.Multiline = True
		Me.TxtModop5.Name = "TxtModop5"
		Me.TxtModop5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtModop5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TxtModop5.Size = New System.Drawing.Size(505, 67)
		Me.TxtModop5.TabIndex = 1
		'
		'TlbBS
		'
		Me.TlbBS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbBS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbBS_Button1})
		Me.TlbBS.Location = New System.Drawing.Point(0, 0)
		Me.TlbBS.Name = "TlbBS"
		Me.TlbBS.Size = New System.Drawing.Size(696, 25)
		Me.TlbBS.TabIndex = 0
		'
		'_TlbBS_Button1
		'
		Me._TlbBS_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbBS_Button1.Name = "_TlbBS_Button1"
		Me._TlbBS_Button1.Size = New System.Drawing.Size(23, 22)
		Me._TlbBS_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'LblModop11
		'
		Me.LblModop11.BackColor = System.Drawing.Color.Transparent
		Me.LblModop11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblModop11.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblModop11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblModop11.Location = New System.Drawing.Point(376, 264)
		Me.LblModop11.Name = "LblModop11"
		Me.LblModop11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblModop11.Size = New System.Drawing.Size(129, 17)
		Me.LblModop11.TabIndex = 22
		Me.LblModop11.Text = "Label1"
		Me.LblModop11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblModop10
		'
		Me.LblModop10.BackColor = System.Drawing.Color.Transparent
		Me.LblModop10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblModop10.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblModop10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblModop10.Location = New System.Drawing.Point(192, 264)
		Me.LblModop10.Name = "LblModop10"
		Me.LblModop10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblModop10.Size = New System.Drawing.Size(97, 17)
		Me.LblModop10.TabIndex = 21
		Me.LblModop10.Text = "Label1"
		Me.LblModop10.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblModop9
		'
		Me.LblModop9.BackColor = System.Drawing.Color.Transparent
		Me.LblModop9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblModop9.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblModop9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblModop9.Location = New System.Drawing.Point(8, 264)
		Me.LblModop9.Name = "LblModop9"
		Me.LblModop9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblModop9.Size = New System.Drawing.Size(97, 17)
		Me.LblModop9.TabIndex = 20
		Me.LblModop9.Text = "Label1"
		Me.LblModop9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblModop4
		'
		Me.LblModop4.BackColor = System.Drawing.Color.Transparent
		Me.LblModop4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblModop4.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblModop4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblModop4.Location = New System.Drawing.Point(8, 144)
		Me.LblModop4.Name = "LblModop4"
		Me.LblModop4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblModop4.Size = New System.Drawing.Size(97, 17)
		Me.LblModop4.TabIndex = 17
		Me.LblModop4.Text = "Label1"
		Me.LblModop4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblModop6
		'
		Me.LblModop6.BackColor = System.Drawing.Color.Transparent
		Me.LblModop6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblModop6.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblModop6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblModop6.Location = New System.Drawing.Point(8, 240)
		Me.LblModop6.Name = "LblModop6"
		Me.LblModop6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblModop6.Size = New System.Drawing.Size(97, 17)
		Me.LblModop6.TabIndex = 16
		Me.LblModop6.Text = "Label1"
		Me.LblModop6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblModop2
		'
		Me.LblModop2.BackColor = System.Drawing.Color.Transparent
		Me.LblModop2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblModop2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblModop2.ForeColor = System.Drawing.Color.Black
		Me.LblModop2.Location = New System.Drawing.Point(289, 74)
		Me.LblModop2.Name = "LblModop2"
		Me.LblModop2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblModop2.Size = New System.Drawing.Size(97, 17)
		Me.LblModop2.TabIndex = 15
		Me.LblModop2.Text = "Label1"
		Me.LblModop2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblModop0
		'
		Me.LblModop0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LblModop0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblModop0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblModop0.ForeColor = System.Drawing.Color.Blue
		Me.LblModop0.Location = New System.Drawing.Point(8, 48)
		Me.LblModop0.Name = "LblModop0"
		Me.LblModop0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblModop0.Size = New System.Drawing.Size(97, 17)
		Me.LblModop0.TabIndex = 14
		Me.LblModop0.Text = "Label1"
		Me.LblModop0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblModop1
		'
		Me.LblModop1.BackColor = System.Drawing.Color.Transparent
		Me.LblModop1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblModop1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblModop1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblModop1.Location = New System.Drawing.Point(233, 48)
		Me.LblModop1.Name = "LblModop1"
		Me.LblModop1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblModop1.Size = New System.Drawing.Size(97, 17)
		Me.LblModop1.TabIndex = 13
		Me.LblModop1.Text = "Label1"
		Me.LblModop1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblModop5
		'
		Me.LblModop5.BackColor = System.Drawing.Color.Transparent
		Me.LblModop5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblModop5.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblModop5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblModop5.Location = New System.Drawing.Point(8, 168)
		Me.LblModop5.Name = "LblModop5"
		Me.LblModop5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblModop5.Size = New System.Drawing.Size(97, 17)
		Me.LblModop5.TabIndex = 12
		Me.LblModop5.Text = "Label1"
		Me.LblModop5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblModop7
		'
		Me.LblModop7.BackColor = System.Drawing.Color.Transparent
		Me.LblModop7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblModop7.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblModop7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblModop7.Location = New System.Drawing.Point(152, 240)
		Me.LblModop7.Name = "LblModop7"
		Me.LblModop7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblModop7.Size = New System.Drawing.Size(89, 17)
		Me.LblModop7.TabIndex = 11
		Me.LblModop7.Text = "Label1"
		Me.LblModop7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblModop3
		'
		Me.LblModop3.BackColor = System.Drawing.Color.Transparent
		Me.LblModop3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblModop3.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblModop3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblModop3.Location = New System.Drawing.Point(8, 96)
		Me.LblModop3.Name = "LblModop3"
		Me.LblModop3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblModop3.Size = New System.Drawing.Size(97, 17)
		Me.LblModop3.TabIndex = 10
		Me.LblModop3.Text = "Label1"
		Me.LblModop3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblModop8
		'
		Me.LblModop8.BackColor = System.Drawing.Color.Transparent
		Me.LblModop8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblModop8.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblModop8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblModop8.Location = New System.Drawing.Point(336, 240)
		Me.LblModop8.Name = "LblModop8"
		Me.LblModop8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblModop8.Size = New System.Drawing.Size(169, 17)
		Me.LblModop8.TabIndex = 9
		Me.LblModop8.Text = "Label1"
		Me.LblModop8.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'C1FGLignes
		'
		Me.C1FGLignes.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
		Me.C1FGLignes.AllowEditing = False
		Me.C1FGLignes.AutoGenerateColumns = False
		Me.C1FGLignes.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
		Me.C1FGLignes.ColumnInfo = resources.GetString("C1FGLignes.ColumnInfo")
		Me.C1FGLignes.Location = New System.Drawing.Point(8, 288)
		Me.C1FGLignes.Name = "C1FGLignes"
		Me.C1FGLignes.Rows.Count = 1
		Me.C1FGLignes.Rows.DefaultSize = 19
		Me.C1FGLignes.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
		Me.C1FGLignes.Size = New System.Drawing.Size(680, 108)
		Me.C1FGLignes.TabIndex = 42
		'
		'C1FGHisto
		'
		Me.C1FGHisto.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
		Me.C1FGHisto.AllowEditing = False
		Me.C1FGHisto.AutoGenerateColumns = False
		Me.C1FGHisto.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
		Me.C1FGHisto.ColumnInfo = resources.GetString("C1FGHisto.ColumnInfo")
		Me.C1FGHisto.Location = New System.Drawing.Point(8, 400)
		Me.C1FGHisto.Name = "C1FGHisto"
		Me.C1FGHisto.Rows.Count = 1
		Me.C1FGHisto.Rows.DefaultSize = 19
		Me.C1FGHisto.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
		Me.C1FGHisto.Size = New System.Drawing.Size(680, 108)
		Me.C1FGHisto.TabIndex = 43
		'
		'lblCCBS
		'
		Me.lblCCBS.BackColor = System.Drawing.Color.Transparent
		Me.lblCCBS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblCCBS.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCCBS.ForeColor = System.Drawing.Color.Black
		Me.lblCCBS.Location = New System.Drawing.Point(8, 74)
		Me.lblCCBS.Name = "lblCCBS"
		Me.lblCCBS.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCCBS.Size = New System.Drawing.Size(97, 17)
		Me.lblCCBS.TabIndex = 44
		Me.lblCCBS.Text = "Label1"
		Me.lblCCBS.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TxtCCBS
		'
		Me.TxtCCBS.AcceptsReturn = True
		Me.TxtCCBS.BackColor = System.Drawing.SystemColors.Window
		Me.TxtCCBS.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtCCBS.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtCCBS.Location = New System.Drawing.Point(112, 74)
		Me.TxtCCBS.MaxLength = 30
		Me.TxtCCBS.Name = "TxtCCBS"
		Me.TxtCCBS.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtCCBS.Size = New System.Drawing.Size(171, 20)
		Me.TxtCCBS.TabIndex = 45
		'
		'FrmInfoBS
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(696, 517)
		Me.ControlBox = False
		Me.Controls.Add(Me.TxtCCBS)
		Me.Controls.Add(Me.lblCCBS)
		Me.Controls.Add(Me.C1FGHisto)
		Me.Controls.Add(Me.C1FGLignes)
		Me.Controls.Add(Me.TxtModop11)
		Me.Controls.Add(Me.TxtModop10)
		Me.Controls.Add(Me.TxtModop9)
		Me.Controls.Add(Me.TxtModop8)
		Me.Controls.Add(Me.TxtModop7)
		Me.Controls.Add(Me.TxtModop4)
		Me.Controls.Add(Me.TxtModop3)
		Me.Controls.Add(Me.TxtModop2)
		Me.Controls.Add(Me.TxtModop0)
		Me.Controls.Add(Me.TxtModop1)
		Me.Controls.Add(Me.TxtModop6)
		Me.Controls.Add(Me.TxtModop5)
		Me.Controls.Add(Me.TlbBS)
		Me.Controls.Add(Me.LblModop11)
		Me.Controls.Add(Me.LblModop10)
		Me.Controls.Add(Me.LblModop9)
		Me.Controls.Add(Me.LblModop4)
		Me.Controls.Add(Me.LblModop6)
		Me.Controls.Add(Me.LblModop2)
		Me.Controls.Add(Me.LblModop0)
		Me.Controls.Add(Me.LblModop1)
		Me.Controls.Add(Me.LblModop5)
		Me.Controls.Add(Me.LblModop7)
		Me.Controls.Add(Me.LblModop3)
		Me.Controls.Add(Me.LblModop8)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(1, 1)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmInfoBS"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.TlbBS.ResumeLayout(False)
		Me.TlbBS.PerformLayout()
		CType(Me.C1FGLignes, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.C1FGHisto, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents C1FGLignes As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGHisto As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents lblCCBS As System.Windows.Forms.Label
	Public WithEvents TxtCCBS As System.Windows.Forms.TextBox
#End Region
End Class
