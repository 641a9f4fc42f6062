<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmInformationEquip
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
	Public WithEvents _TlbEquip_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbEquip_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbEquip_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbEquip As System.Windows.Forms.ToolStrip
	Public WithEvents _LstvFichiers_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Public WithEvents _LstvFichiers_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
	Public WithEvents LstvFichiers As System.Windows.Forms.ListView
	Public WithEvents _TlbMaj_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbMaj As System.Windows.Forms.ToolStrip
	Public WithEvents LblChEquip18 As System.Windows.Forms.Label
	Public WithEvents FraEquip1 As System.Windows.Forms.GroupBox
	Public WithEvents TxtChEquip2 As System.Windows.Forms.TextBox
	Public WithEvents TxtChEquip18 As System.Windows.Forms.TextBox
	Public WithEvents TxtChEquip12 As System.Windows.Forms.TextBox
	Public WithEvents TxtChEquip13 As System.Windows.Forms.TextBox
	Public WithEvents TxtChEquip6 As System.Windows.Forms.TextBox
	Public WithEvents TxtChEquip8 As System.Windows.Forms.TextBox
	Public WithEvents TxtChEquip0 As System.Windows.Forms.TextBox
	Public WithEvents TxtChEquip1 As System.Windows.Forms.TextBox
	Public WithEvents TxtChEquip3 As System.Windows.Forms.TextBox
	Public WithEvents TxtChEquip14 As System.Windows.Forms.TextBox
	Public WithEvents TxtChEquip15 As System.Windows.Forms.TextBox
	Public WithEvents LblChEquip2 As System.Windows.Forms.Label
	Public WithEvents LblChEquip16 As System.Windows.Forms.Label
	Public WithEvents LblChEquip17 As System.Windows.Forms.Label
	Public WithEvents LblChEquip9 As System.Windows.Forms.Label
	Public WithEvents LblChEquip11 As System.Windows.Forms.Label
	Public WithEvents LblChEquip12 As System.Windows.Forms.Label
	Public WithEvents LblChEquip0 As System.Windows.Forms.Label
	Public WithEvents LblChEquip1 As System.Windows.Forms.Label
	Public WithEvents LblChEquip3 As System.Windows.Forms.Label
	Public WithEvents LblChEquip6 As System.Windows.Forms.Label
	Public WithEvents FraEquip0 As System.Windows.Forms.GroupBox
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInformationEquip))
		Me.TlbEquip = New System.Windows.Forms.ToolStrip()
		Me._TlbEquip_Button1 = New System.Windows.Forms.ToolStripButton()
		Me._TlbEquip_Button2 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbEquip_Button3 = New System.Windows.Forms.ToolStripButton()
		Me.FraEquip1 = New System.Windows.Forms.GroupBox()
		Me.LstvFichiers = New System.Windows.Forms.ListView()
		Me._LstvFichiers_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader()
		Me._LstvFichiers_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader()
		Me.TlbMaj = New System.Windows.Forms.ToolStrip()
		Me._TlbMaj_Button1 = New System.Windows.Forms.ToolStripButton()
		Me.LblChEquip18 = New System.Windows.Forms.Label()
		Me.FraEquip0 = New System.Windows.Forms.GroupBox()
		Me.TxtChEquip2 = New System.Windows.Forms.TextBox()
		Me.TxtChEquip18 = New System.Windows.Forms.TextBox()
		Me.TxtChEquip12 = New System.Windows.Forms.TextBox()
		Me.TxtChEquip13 = New System.Windows.Forms.TextBox()
		Me.TxtChEquip6 = New System.Windows.Forms.TextBox()
		Me.TxtChEquip8 = New System.Windows.Forms.TextBox()
		Me.TxtChEquip0 = New System.Windows.Forms.TextBox()
		Me.TxtChEquip1 = New System.Windows.Forms.TextBox()
		Me.TxtChEquip3 = New System.Windows.Forms.TextBox()
		Me.TxtChEquip14 = New System.Windows.Forms.TextBox()
		Me.TxtChEquip15 = New System.Windows.Forms.TextBox()
		Me.LblChEquip2 = New System.Windows.Forms.Label()
		Me.LblChEquip16 = New System.Windows.Forms.Label()
		Me.LblChEquip17 = New System.Windows.Forms.Label()
		Me.LblChEquip9 = New System.Windows.Forms.Label()
		Me.LblChEquip11 = New System.Windows.Forms.Label()
		Me.LblChEquip12 = New System.Windows.Forms.Label()
		Me.LblChEquip0 = New System.Windows.Forms.Label()
		Me.LblChEquip1 = New System.Windows.Forms.Label()
		Me.LblChEquip3 = New System.Windows.Forms.Label()
		Me.LblChEquip6 = New System.Windows.Forms.Label()
		Me.TabCTiers = New System.Windows.Forms.TabControl()
		Me.TabPage1 = New System.Windows.Forms.TabPage()
		Me.TabPage2 = New System.Windows.Forms.TabPage()
		Me.TabPage3 = New System.Windows.Forms.TabPage()
		Me.C1FGPieces = New C1.Win.C1FlexGrid.C1FlexGrid()
		Me.TabPage4 = New System.Windows.Forms.TabPage()
		Me.C1FGDS = New C1.Win.C1FlexGrid.C1FlexGrid()
		Me.TabPage5 = New System.Windows.Forms.TabPage()
		Me.C1FGBS = New C1.Win.C1FlexGrid.C1FlexGrid()
		Me.TlbEquip.SuspendLayout()
		Me.FraEquip1.SuspendLayout()
		Me.TlbMaj.SuspendLayout()
		Me.FraEquip0.SuspendLayout()
		Me.TabCTiers.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.TabPage2.SuspendLayout()
		Me.TabPage3.SuspendLayout()
		CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabPage4.SuspendLayout()
		CType(Me.C1FGDS, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabPage5.SuspendLayout()
		CType(Me.C1FGBS, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'TlbEquip
		'
		Me.TlbEquip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbEquip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbEquip_Button1, Me._TlbEquip_Button2, Me._TlbEquip_Button3})
		Me.TlbEquip.Location = New System.Drawing.Point(0, 0)
		Me.TlbEquip.Name = "TlbEquip"
		Me.TlbEquip.Size = New System.Drawing.Size(593, 25)
		Me.TlbEquip.TabIndex = 0
		'
		'_TlbEquip_Button1
		'
		Me._TlbEquip_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbEquip_Button1.Name = "_TlbEquip_Button1"
		Me._TlbEquip_Button1.Size = New System.Drawing.Size(23, 22)
		Me._TlbEquip_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbEquip_Button2
		'
		Me._TlbEquip_Button2.Name = "_TlbEquip_Button2"
		Me._TlbEquip_Button2.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbEquip_Button3
		'
		Me._TlbEquip_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbEquip_Button3.Name = "_TlbEquip_Button3"
		Me._TlbEquip_Button3.Size = New System.Drawing.Size(23, 22)
		Me._TlbEquip_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'FraEquip1
		'
		Me.FraEquip1.BackColor = System.Drawing.SystemColors.Control
		Me.FraEquip1.Controls.Add(Me.LstvFichiers)
		Me.FraEquip1.Controls.Add(Me.TlbMaj)
		Me.FraEquip1.Controls.Add(Me.LblChEquip18)
		Me.FraEquip1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraEquip1.Location = New System.Drawing.Point(0, 0)
		Me.FraEquip1.Name = "FraEquip1"
		Me.FraEquip1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraEquip1.Size = New System.Drawing.Size(577, 409)
		Me.FraEquip1.TabIndex = 22
		Me.FraEquip1.TabStop = False
		'
		'LstvFichiers
		'
		Me.LstvFichiers.BackColor = System.Drawing.SystemColors.Window
		Me.LstvFichiers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._LstvFichiers_ColumnHeader_1, Me._LstvFichiers_ColumnHeader_2})
		Me.LstvFichiers.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LstvFichiers.FullRowSelect = True
		Me.LstvFichiers.HideSelection = False
		Me.LstvFichiers.Location = New System.Drawing.Point(8, 40)
		Me.LstvFichiers.MultiSelect = False
		Me.LstvFichiers.Name = "LstvFichiers"
		Me.LstvFichiers.Size = New System.Drawing.Size(561, 249)
		Me.LstvFichiers.TabIndex = 23
		Me.LstvFichiers.UseCompatibleStateImageBehavior = False
		Me.LstvFichiers.View = System.Windows.Forms.View.Details
		'
		'_LstvFichiers_ColumnHeader_1
		'
		Me._LstvFichiers_ColumnHeader_1.Width = 259
		'
		'_LstvFichiers_ColumnHeader_2
		'
		Me._LstvFichiers_ColumnHeader_2.Width = 706
		'
		'TlbMaj
		'
		Me.TlbMaj.Dock = System.Windows.Forms.DockStyle.None
		Me.TlbMaj.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbMaj.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbMaj_Button1})
		Me.TlbMaj.Location = New System.Drawing.Point(8, 288)
		Me.TlbMaj.Name = "TlbMaj"
		Me.TlbMaj.Size = New System.Drawing.Size(26, 25)
		Me.TlbMaj.TabIndex = 24
		'
		'_TlbMaj_Button1
		'
		Me._TlbMaj_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbMaj_Button1.Name = "_TlbMaj_Button1"
		Me._TlbMaj_Button1.Size = New System.Drawing.Size(23, 22)
		Me._TlbMaj_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'LblChEquip18
		'
		Me.LblChEquip18.BackColor = System.Drawing.Color.Transparent
		Me.LblChEquip18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblChEquip18.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChEquip18.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblChEquip18.Location = New System.Drawing.Point(8, 16)
		Me.LblChEquip18.Name = "LblChEquip18"
		Me.LblChEquip18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChEquip18.Size = New System.Drawing.Size(561, 17)
		Me.LblChEquip18.TabIndex = 25
		Me.LblChEquip18.Text = "Label1"
		Me.LblChEquip18.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FraEquip0
		'
		Me.FraEquip0.BackColor = System.Drawing.SystemColors.Control
		Me.FraEquip0.Controls.Add(Me.TxtChEquip2)
		Me.FraEquip0.Controls.Add(Me.TxtChEquip18)
		Me.FraEquip0.Controls.Add(Me.TxtChEquip12)
		Me.FraEquip0.Controls.Add(Me.TxtChEquip13)
		Me.FraEquip0.Controls.Add(Me.TxtChEquip6)
		Me.FraEquip0.Controls.Add(Me.TxtChEquip8)
		Me.FraEquip0.Controls.Add(Me.TxtChEquip0)
		Me.FraEquip0.Controls.Add(Me.TxtChEquip1)
		Me.FraEquip0.Controls.Add(Me.TxtChEquip3)
		Me.FraEquip0.Controls.Add(Me.TxtChEquip14)
		Me.FraEquip0.Controls.Add(Me.TxtChEquip15)
		Me.FraEquip0.Controls.Add(Me.LblChEquip2)
		Me.FraEquip0.Controls.Add(Me.LblChEquip16)
		Me.FraEquip0.Controls.Add(Me.LblChEquip17)
		Me.FraEquip0.Controls.Add(Me.LblChEquip9)
		Me.FraEquip0.Controls.Add(Me.LblChEquip11)
		Me.FraEquip0.Controls.Add(Me.LblChEquip12)
		Me.FraEquip0.Controls.Add(Me.LblChEquip0)
		Me.FraEquip0.Controls.Add(Me.LblChEquip1)
		Me.FraEquip0.Controls.Add(Me.LblChEquip3)
		Me.FraEquip0.Controls.Add(Me.LblChEquip6)
		Me.FraEquip0.Enabled = False
		Me.FraEquip0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraEquip0.Location = New System.Drawing.Point(0, 0)
		Me.FraEquip0.Name = "FraEquip0"
		Me.FraEquip0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraEquip0.Size = New System.Drawing.Size(577, 409)
		Me.FraEquip0.TabIndex = 2
		Me.FraEquip0.TabStop = False
		'
		'TxtChEquip2
		'
		Me.TxtChEquip2.AcceptsReturn = True
		Me.TxtChEquip2.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChEquip2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChEquip2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChEquip2.Location = New System.Drawing.Point(144, 64)
		Me.TxtChEquip2.MaxLength = 0
		Me.TxtChEquip2.Name = "TxtChEquip2"
		Me.TxtChEquip2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChEquip2.Size = New System.Drawing.Size(281, 20)
		Me.TxtChEquip2.TabIndex = 29
		'
		'TxtChEquip18
		'
		Me.TxtChEquip18.AcceptsReturn = True
		Me.TxtChEquip18.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChEquip18.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChEquip18.Enabled = False
		Me.TxtChEquip18.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChEquip18.Location = New System.Drawing.Point(144, 240)
		Me.TxtChEquip18.MaxLength = 0
		Me.TxtChEquip18.Name = "TxtChEquip18"
		Me.TxtChEquip18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChEquip18.Size = New System.Drawing.Size(185, 20)
		Me.TxtChEquip18.TabIndex = 21
		'
		'TxtChEquip12
		'
		Me.TxtChEquip12.AcceptsReturn = True
		Me.TxtChEquip12.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChEquip12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChEquip12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChEquip12.Location = New System.Drawing.Point(144, 264)
		Me.TxtChEquip12.MaxLength = 0
		Me.TxtChEquip12.Name = "TxtChEquip12"
		Me.TxtChEquip12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChEquip12.Size = New System.Drawing.Size(265, 20)
		Me.TxtChEquip12.TabIndex = 18
		'
		'TxtChEquip13
		'
		Me.TxtChEquip13.AcceptsReturn = True
		Me.TxtChEquip13.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChEquip13.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChEquip13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChEquip13.Location = New System.Drawing.Point(144, 288)
		Me.TxtChEquip13.MaxLength = 0
		Me.TxtChEquip13.Name = "TxtChEquip13"
		Me.TxtChEquip13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChEquip13.Size = New System.Drawing.Size(265, 20)
		Me.TxtChEquip13.TabIndex = 17
		'
		'TxtChEquip6
		'
		Me.TxtChEquip6.AcceptsReturn = True
		Me.TxtChEquip6.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChEquip6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChEquip6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChEquip6.Location = New System.Drawing.Point(144, 192)
		Me.TxtChEquip6.MaxLength = 0
		Me.TxtChEquip6.Name = "TxtChEquip6"
		Me.TxtChEquip6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChEquip6.Size = New System.Drawing.Size(73, 20)
		Me.TxtChEquip6.TabIndex = 13
		'
		'TxtChEquip8
		'
		Me.TxtChEquip8.AcceptsReturn = True
		Me.TxtChEquip8.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChEquip8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChEquip8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChEquip8.Location = New System.Drawing.Point(144, 216)
		Me.TxtChEquip8.MaxLength = 0
		Me.TxtChEquip8.Name = "TxtChEquip8"
		Me.TxtChEquip8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChEquip8.Size = New System.Drawing.Size(185, 20)
		Me.TxtChEquip8.TabIndex = 12
		'
		'TxtChEquip0
		'
		Me.TxtChEquip0.AcceptsReturn = True
		Me.TxtChEquip0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChEquip0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChEquip0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChEquip0.Location = New System.Drawing.Point(144, 16)
		Me.TxtChEquip0.MaxLength = 0
		Me.TxtChEquip0.Name = "TxtChEquip0"
		Me.TxtChEquip0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChEquip0.Size = New System.Drawing.Size(281, 20)
		Me.TxtChEquip0.TabIndex = 7
		'
		'TxtChEquip1
		'
		Me.TxtChEquip1.AcceptsReturn = True
		Me.TxtChEquip1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChEquip1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChEquip1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChEquip1.Location = New System.Drawing.Point(144, 40)
		Me.TxtChEquip1.MaxLength = 0
		Me.TxtChEquip1.Name = "TxtChEquip1"
		Me.TxtChEquip1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChEquip1.Size = New System.Drawing.Size(425, 20)
		Me.TxtChEquip1.TabIndex = 6
		'
		'TxtChEquip3
		'
		Me.TxtChEquip3.AcceptsReturn = True
		Me.TxtChEquip3.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChEquip3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChEquip3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChEquip3.Location = New System.Drawing.Point(144, 88)
		Me.TxtChEquip3.MaxLength = 0
		Me.TxtChEquip3.Multiline = True
		Me.TxtChEquip3.Name = "TxtChEquip3"
		Me.TxtChEquip3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChEquip3.Size = New System.Drawing.Size(425, 75)
		Me.TxtChEquip3.TabIndex = 5
		'
		'TxtChEquip14
		'
		Me.TxtChEquip14.AcceptsReturn = True
		Me.TxtChEquip14.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChEquip14.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChEquip14.Enabled = False
		Me.TxtChEquip14.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChEquip14.Location = New System.Drawing.Point(144, 168)
		Me.TxtChEquip14.MaxLength = 0
		Me.TxtChEquip14.Name = "TxtChEquip14"
		Me.TxtChEquip14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChEquip14.Size = New System.Drawing.Size(185, 20)
		Me.TxtChEquip14.TabIndex = 4
		'
		'TxtChEquip15
		'
		Me.TxtChEquip15.AcceptsReturn = True
		Me.TxtChEquip15.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChEquip15.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChEquip15.Enabled = False
		Me.TxtChEquip15.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChEquip15.Location = New System.Drawing.Point(336, 168)
		Me.TxtChEquip15.MaxLength = 0
		Me.TxtChEquip15.Name = "TxtChEquip15"
		Me.TxtChEquip15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChEquip15.Size = New System.Drawing.Size(185, 20)
		Me.TxtChEquip15.TabIndex = 3
		'
		'LblChEquip2
		'
		Me.LblChEquip2.BackColor = System.Drawing.Color.Transparent
		Me.LblChEquip2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblChEquip2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChEquip2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblChEquip2.Location = New System.Drawing.Point(8, 64)
		Me.LblChEquip2.Name = "LblChEquip2"
		Me.LblChEquip2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChEquip2.Size = New System.Drawing.Size(129, 17)
		Me.LblChEquip2.TabIndex = 28
		Me.LblChEquip2.Text = "Label1"
		Me.LblChEquip2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblChEquip16
		'
		Me.LblChEquip16.BackColor = System.Drawing.Color.Transparent
		Me.LblChEquip16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblChEquip16.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChEquip16.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblChEquip16.Location = New System.Drawing.Point(8, 264)
		Me.LblChEquip16.Name = "LblChEquip16"
		Me.LblChEquip16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChEquip16.Size = New System.Drawing.Size(129, 17)
		Me.LblChEquip16.TabIndex = 20
		Me.LblChEquip16.Text = "Label1"
		Me.LblChEquip16.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblChEquip17
		'
		Me.LblChEquip17.BackColor = System.Drawing.Color.Transparent
		Me.LblChEquip17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblChEquip17.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChEquip17.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblChEquip17.Location = New System.Drawing.Point(8, 288)
		Me.LblChEquip17.Name = "LblChEquip17"
		Me.LblChEquip17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChEquip17.Size = New System.Drawing.Size(129, 17)
		Me.LblChEquip17.TabIndex = 19
		Me.LblChEquip17.Text = "Label1"
		Me.LblChEquip17.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblChEquip9
		'
		Me.LblChEquip9.BackColor = System.Drawing.Color.Transparent
		Me.LblChEquip9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblChEquip9.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChEquip9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblChEquip9.Location = New System.Drawing.Point(8, 192)
		Me.LblChEquip9.Name = "LblChEquip9"
		Me.LblChEquip9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChEquip9.Size = New System.Drawing.Size(129, 17)
		Me.LblChEquip9.TabIndex = 16
		Me.LblChEquip9.Text = "Label1"
		'
		'LblChEquip11
		'
		Me.LblChEquip11.BackColor = System.Drawing.Color.Transparent
		Me.LblChEquip11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblChEquip11.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChEquip11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblChEquip11.Location = New System.Drawing.Point(8, 216)
		Me.LblChEquip11.Name = "LblChEquip11"
		Me.LblChEquip11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChEquip11.Size = New System.Drawing.Size(129, 17)
		Me.LblChEquip11.TabIndex = 15
		Me.LblChEquip11.Text = "Label1"
		Me.LblChEquip11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblChEquip12
		'
		Me.LblChEquip12.BackColor = System.Drawing.Color.Transparent
		Me.LblChEquip12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblChEquip12.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChEquip12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblChEquip12.Location = New System.Drawing.Point(8, 240)
		Me.LblChEquip12.Name = "LblChEquip12"
		Me.LblChEquip12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChEquip12.Size = New System.Drawing.Size(129, 17)
		Me.LblChEquip12.TabIndex = 14
		Me.LblChEquip12.Text = "Label1"
		Me.LblChEquip12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblChEquip0
		'
		Me.LblChEquip0.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me.LblChEquip0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblChEquip0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChEquip0.ForeColor = System.Drawing.Color.Blue
		Me.LblChEquip0.Location = New System.Drawing.Point(8, 16)
		Me.LblChEquip0.Name = "LblChEquip0"
		Me.LblChEquip0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChEquip0.Size = New System.Drawing.Size(129, 17)
		Me.LblChEquip0.TabIndex = 11
		Me.LblChEquip0.Text = "Label1"
		Me.LblChEquip0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblChEquip1
		'
		Me.LblChEquip1.BackColor = System.Drawing.Color.Transparent
		Me.LblChEquip1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblChEquip1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChEquip1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblChEquip1.Location = New System.Drawing.Point(8, 40)
		Me.LblChEquip1.Name = "LblChEquip1"
		Me.LblChEquip1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChEquip1.Size = New System.Drawing.Size(129, 17)
		Me.LblChEquip1.TabIndex = 10
		Me.LblChEquip1.Text = "Label1"
		Me.LblChEquip1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblChEquip3
		'
		Me.LblChEquip3.BackColor = System.Drawing.Color.Transparent
		Me.LblChEquip3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblChEquip3.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChEquip3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblChEquip3.Location = New System.Drawing.Point(8, 88)
		Me.LblChEquip3.Name = "LblChEquip3"
		Me.LblChEquip3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChEquip3.Size = New System.Drawing.Size(129, 17)
		Me.LblChEquip3.TabIndex = 9
		Me.LblChEquip3.Text = "Label1"
		Me.LblChEquip3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblChEquip6
		'
		Me.LblChEquip6.BackColor = System.Drawing.Color.Transparent
		Me.LblChEquip6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblChEquip6.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChEquip6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblChEquip6.Location = New System.Drawing.Point(8, 168)
		Me.LblChEquip6.Name = "LblChEquip6"
		Me.LblChEquip6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChEquip6.Size = New System.Drawing.Size(129, 17)
		Me.LblChEquip6.TabIndex = 8
		Me.LblChEquip6.Text = "Label1"
		Me.LblChEquip6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TabCTiers
		'
		Me.TabCTiers.Alignment = System.Windows.Forms.TabAlignment.Bottom
		Me.TabCTiers.Controls.Add(Me.TabPage1)
		Me.TabCTiers.Controls.Add(Me.TabPage2)
		Me.TabCTiers.Controls.Add(Me.TabPage3)
		Me.TabCTiers.Controls.Add(Me.TabPage4)
		Me.TabCTiers.Controls.Add(Me.TabPage5)
		Me.TabCTiers.Location = New System.Drawing.Point(0, 43)
		Me.TabCTiers.Name = "TabCTiers"
		Me.TabCTiers.SelectedIndex = 0
		Me.TabCTiers.Size = New System.Drawing.Size(593, 438)
		Me.TabCTiers.TabIndex = 33
		'
		'TabPage1
		'
		Me.TabPage1.Controls.Add(Me.FraEquip0)
		Me.TabPage1.Location = New System.Drawing.Point(4, 4)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage1.Size = New System.Drawing.Size(585, 412)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "TabPage1"
		Me.TabPage1.UseVisualStyleBackColor = True
		'
		'TabPage2
		'
		Me.TabPage2.Controls.Add(Me.FraEquip1)
		Me.TabPage2.Location = New System.Drawing.Point(4, 4)
		Me.TabPage2.Name = "TabPage2"
		Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage2.Size = New System.Drawing.Size(585, 412)
		Me.TabPage2.TabIndex = 1
		Me.TabPage2.Text = "TabPage2"
		Me.TabPage2.UseVisualStyleBackColor = True
		'
		'TabPage3
		'
		Me.TabPage3.Controls.Add(Me.C1FGPieces)
		Me.TabPage3.Location = New System.Drawing.Point(4, 4)
		Me.TabPage3.Name = "TabPage3"
		Me.TabPage3.Size = New System.Drawing.Size(585, 412)
		Me.TabPage3.TabIndex = 2
		Me.TabPage3.Text = "TabPage3"
		Me.TabPage3.UseVisualStyleBackColor = True
		'
		'C1FGPieces
		'
		Me.C1FGPieces.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
		Me.C1FGPieces.AllowEditing = False
		Me.C1FGPieces.AutoGenerateColumns = False
		Me.C1FGPieces.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
		Me.C1FGPieces.ColumnInfo = "3,0,0,0,0,95,Columns:0{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & vbTab & "1{Style:""DataType:System.Single;TextAlign:GeneralCenter;"";}" & vbTab & "2{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & vbTab
		Me.C1FGPieces.Location = New System.Drawing.Point(0, 0)
		Me.C1FGPieces.Name = "C1FGPieces"
		Me.C1FGPieces.Rows.Count = 1
		Me.C1FGPieces.Rows.DefaultSize = 19
		Me.C1FGPieces.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
		Me.C1FGPieces.Size = New System.Drawing.Size(584, 408)
		Me.C1FGPieces.TabIndex = 41
		'
		'TabPage4
		'
		Me.TabPage4.Controls.Add(Me.C1FGDS)
		Me.TabPage4.Location = New System.Drawing.Point(4, 4)
		Me.TabPage4.Name = "TabPage4"
		Me.TabPage4.Size = New System.Drawing.Size(585, 412)
		Me.TabPage4.TabIndex = 3
		Me.TabPage4.Text = "TabPage4"
		Me.TabPage4.UseVisualStyleBackColor = True
		'
		'C1FGDS
		'
		Me.C1FGDS.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
		Me.C1FGDS.AllowEditing = False
		Me.C1FGDS.AutoGenerateColumns = False
		Me.C1FGDS.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
		Me.C1FGDS.ColumnInfo = resources.GetString("C1FGDS.ColumnInfo")
		Me.C1FGDS.Location = New System.Drawing.Point(0, 2)
		Me.C1FGDS.Name = "C1FGDS"
		Me.C1FGDS.Rows.Count = 1
		Me.C1FGDS.Rows.DefaultSize = 19
		Me.C1FGDS.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
		Me.C1FGDS.Size = New System.Drawing.Size(584, 408)
		Me.C1FGDS.TabIndex = 42
		'
		'TabPage5
		'
		Me.TabPage5.Controls.Add(Me.C1FGBS)
		Me.TabPage5.Location = New System.Drawing.Point(4, 4)
		Me.TabPage5.Name = "TabPage5"
		Me.TabPage5.Size = New System.Drawing.Size(585, 412)
		Me.TabPage5.TabIndex = 4
		Me.TabPage5.Text = "TabPage5"
		Me.TabPage5.UseVisualStyleBackColor = True
		'
		'C1FGBS
		'
		Me.C1FGBS.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
		Me.C1FGBS.AllowEditing = False
		Me.C1FGBS.AutoGenerateColumns = False
		Me.C1FGBS.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
		Me.C1FGBS.ColumnInfo = resources.GetString("C1FGBS.ColumnInfo")
		Me.C1FGBS.Location = New System.Drawing.Point(0, 2)
		Me.C1FGBS.Name = "C1FGBS"
		Me.C1FGBS.Rows.Count = 1
		Me.C1FGBS.Rows.DefaultSize = 19
		Me.C1FGBS.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
		Me.C1FGBS.Size = New System.Drawing.Size(584, 408)
		Me.C1FGBS.TabIndex = 43
		'
		'FrmInformationEquip
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(593, 491)
		Me.ControlBox = False
		Me.Controls.Add(Me.TabCTiers)
		Me.Controls.Add(Me.TlbEquip)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(6, 50)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmInformationEquip"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.TlbEquip.ResumeLayout(False)
		Me.TlbEquip.PerformLayout()
		Me.FraEquip1.ResumeLayout(False)
		Me.FraEquip1.PerformLayout()
		Me.TlbMaj.ResumeLayout(False)
		Me.TlbMaj.PerformLayout()
		Me.FraEquip0.ResumeLayout(False)
		Me.FraEquip0.PerformLayout()
		Me.TabCTiers.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.TabPage2.ResumeLayout(False)
		Me.TabPage3.ResumeLayout(False)
		CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabPage4.ResumeLayout(False)
		CType(Me.C1FGDS, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabPage5.ResumeLayout(False)
		CType(Me.C1FGBS, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Friend WithEvents TabCTiers As System.Windows.Forms.TabControl
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents C1FGPieces As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGDS As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGBS As C1.Win.C1FlexGrid.C1FlexGrid
#End Region 
End Class
