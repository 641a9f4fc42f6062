<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDestinations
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
	Public ComDFontionsOpen As System.Windows.Forms.OpenFileDialog
	Public WithEvents _TlbMenuElements_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbMenuElements_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbMenuElements_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbMenuElements_Button4 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbMenuElements_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbMenuElements_Button6 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbMenuElements_Button7 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbMenuElements_Button8 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbMenuElements_Button9 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbMenuElements_Button10 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbMenuElements_Button11 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbMenuElements_Button12 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbMenuElements_Button13 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbMenuElements_Button14 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbMenuElements_Button15 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbMenuElements As System.Windows.Forms.ToolStrip
	Public WithEvents _LstvFichiers_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Public WithEvents _LstvFichiers_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
	Public WithEvents LstvFichiers As System.Windows.Forms.ListView
	Public WithEvents _TlbMaj_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbMaj_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbMaj_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbMaj_Button4 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbMaj_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbMaj_Button6 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbMaj_Button7 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbMaj As System.Windows.Forms.ToolStrip
	Public WithEvents LblChEquip18 As System.Windows.Forms.Label
	Public WithEvents FraElements1 As System.Windows.Forms.GroupBox
	Public WithEvents __TlbFonctions_0_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents __TlbFonctions_0_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents __TlbFonctions_0_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbFonctions0 As System.Windows.Forms.ToolStrip
	Public WithEvents __TlbFonctions_1_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbFonctions1 As System.Windows.Forms.ToolStrip
	Public WithEvents TxtChEquip9 As System.Windows.Forms.TextBox
	Public WithEvents TxtChEquip7 As System.Windows.Forms.TextBox
	Public WithEvents TxtChEquip8 As System.Windows.Forms.TextBox
	Public WithEvents CmdFicEq0 As System.Windows.Forms.Button
	Public WithEvents CmdFicEq1 As System.Windows.Forms.Button
	Public WithEvents TxtChEquip4 As System.Windows.Forms.TextBox
	Public WithEvents ChkUtilisable As System.Windows.Forms.CheckBox
	Public WithEvents TxtChEquip3 As System.Windows.Forms.TextBox
	Public WithEvents cboChEquip As System.Windows.Forms.ComboBox
	Public WithEvents TxtChEquip0 As System.Windows.Forms.TextBox
	Public WithEvents TxtChEquip1 As System.Windows.Forms.TextBox
	Public WithEvents TxtChEquip2 As System.Windows.Forms.TextBox
	Public WithEvents TxtChEquip5 As System.Windows.Forms.TextBox
	Public WithEvents TxtChEquip6 As System.Windows.Forms.TextBox
	Public WithEvents CmdFicEq2 As System.Windows.Forms.Button
	Public WithEvents LblChEquip3 As System.Windows.Forms.Label
	Public WithEvents LblChEquip7 As System.Windows.Forms.Label
	Public WithEvents LblChEquip8 As System.Windows.Forms.Label
	Public WithEvents LblChEquip5 As System.Windows.Forms.Label
	Public WithEvents LblChEquip6 As System.Windows.Forms.Label
	Public WithEvents LblChEquip9 As System.Windows.Forms.Label
	Public WithEvents LblChEquip0 As System.Windows.Forms.Label
	Public WithEvents LblChEquip1 As System.Windows.Forms.Label
	Public WithEvents LblChEquip2 As System.Windows.Forms.Label
	Public WithEvents LblChEquip4 As System.Windows.Forms.Label
	Public WithEvents FraElements0 As System.Windows.Forms.GroupBox
	Public WithEvents FraElements2 As System.Windows.Forms.GroupBox
	Friend WithEvents TabCDesti As System.Windows.Forms.TabControl
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
	Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Friend WithEvents _TlbMenuElements_Button16 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents _TlbMenuElements_Button17 As System.Windows.Forms.ToolStripButton
	Friend WithEvents C1FGDesti As C1.Win.C1FlexGrid.C1FlexGrid
	Friend WithEvents C1FGPieces As C1.Win.C1FlexGrid.C1FlexGrid
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDestinations))
		Me.ComDFontionsOpen = New System.Windows.Forms.OpenFileDialog()
		Me.TlbMenuElements = New System.Windows.Forms.ToolStrip()
		Me._TlbMenuElements_Button1 = New System.Windows.Forms.ToolStripButton()
		Me._TlbMenuElements_Button2 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbMenuElements_Button3 = New System.Windows.Forms.ToolStripButton()
		Me._TlbMenuElements_Button4 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbMenuElements_Button5 = New System.Windows.Forms.ToolStripButton()
		Me._TlbMenuElements_Button6 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbMenuElements_Button7 = New System.Windows.Forms.ToolStripButton()
		Me._TlbMenuElements_Button8 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbMenuElements_Button9 = New System.Windows.Forms.ToolStripButton()
		Me._TlbMenuElements_Button10 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbMenuElements_Button11 = New System.Windows.Forms.ToolStripButton()
		Me._TlbMenuElements_Button12 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbMenuElements_Button13 = New System.Windows.Forms.ToolStripButton()
		Me._TlbMenuElements_Button14 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbMenuElements_Button15 = New System.Windows.Forms.ToolStripButton()
		Me._TlbMenuElements_Button16 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbMenuElements_Button17 = New System.Windows.Forms.ToolStripButton()
		Me.TlbFonctions0 = New System.Windows.Forms.ToolStrip()
		Me.__TlbFonctions_0_Button1 = New System.Windows.Forms.ToolStripButton()
		Me.__TlbFonctions_0_Button2 = New System.Windows.Forms.ToolStripSeparator()
		Me.__TlbFonctions_0_Button3 = New System.Windows.Forms.ToolStripButton()
		Me.TlbFonctions1 = New System.Windows.Forms.ToolStrip()
		Me.__TlbFonctions_1_Button1 = New System.Windows.Forms.ToolStripButton()
		Me.FraElements2 = New System.Windows.Forms.GroupBox()
		Me.C1FGPieces = New C1.Win.C1FlexGrid.C1FlexGrid()
		Me.FraElements1 = New System.Windows.Forms.GroupBox()
		Me.LstvFichiers = New System.Windows.Forms.ListView()
		Me._LstvFichiers_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader()
		Me._LstvFichiers_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader()
		Me.TlbMaj = New System.Windows.Forms.ToolStrip()
		Me._TlbMaj_Button1 = New System.Windows.Forms.ToolStripButton()
		Me._TlbMaj_Button2 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbMaj_Button3 = New System.Windows.Forms.ToolStripButton()
		Me._TlbMaj_Button4 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbMaj_Button5 = New System.Windows.Forms.ToolStripButton()
		Me._TlbMaj_Button6 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbMaj_Button7 = New System.Windows.Forms.ToolStripButton()
		Me.LblChEquip18 = New System.Windows.Forms.Label()
		Me.FraElements0 = New System.Windows.Forms.GroupBox()
		Me.TxtChEquip9 = New System.Windows.Forms.TextBox()
		Me.TxtChEquip7 = New System.Windows.Forms.TextBox()
		Me.TxtChEquip8 = New System.Windows.Forms.TextBox()
		Me.CmdFicEq0 = New System.Windows.Forms.Button()
		Me.CmdFicEq1 = New System.Windows.Forms.Button()
		Me.TxtChEquip4 = New System.Windows.Forms.TextBox()
		Me.ChkUtilisable = New System.Windows.Forms.CheckBox()
		Me.TxtChEquip3 = New System.Windows.Forms.TextBox()
		Me.cboChEquip = New System.Windows.Forms.ComboBox()
		Me.TxtChEquip0 = New System.Windows.Forms.TextBox()
		Me.TxtChEquip1 = New System.Windows.Forms.TextBox()
		Me.TxtChEquip2 = New System.Windows.Forms.TextBox()
		Me.TxtChEquip5 = New System.Windows.Forms.TextBox()
		Me.TxtChEquip6 = New System.Windows.Forms.TextBox()
		Me.CmdFicEq2 = New System.Windows.Forms.Button()
		Me.LblChEquip3 = New System.Windows.Forms.Label()
		Me.LblChEquip7 = New System.Windows.Forms.Label()
		Me.LblChEquip8 = New System.Windows.Forms.Label()
		Me.LblChEquip5 = New System.Windows.Forms.Label()
		Me.LblChEquip6 = New System.Windows.Forms.Label()
		Me.LblChEquip9 = New System.Windows.Forms.Label()
		Me.LblChEquip0 = New System.Windows.Forms.Label()
		Me.LblChEquip1 = New System.Windows.Forms.Label()
		Me.LblChEquip2 = New System.Windows.Forms.Label()
		Me.LblChEquip4 = New System.Windows.Forms.Label()
		Me.TabCDesti = New System.Windows.Forms.TabControl()
		Me.TabPage1 = New System.Windows.Forms.TabPage()
		Me.TabPage2 = New System.Windows.Forms.TabPage()
		Me.TabPage3 = New System.Windows.Forms.TabPage()
		Me.CmdVA1 = New System.Windows.Forms.Button()
		Me.CmdVA0 = New System.Windows.Forms.Button()
		Me.C1FGDesti = New C1.Win.C1FlexGrid.C1FlexGrid()
		Me.TlbMenuElements.SuspendLayout()
		Me.TlbFonctions0.SuspendLayout()
		Me.TlbFonctions1.SuspendLayout()
		Me.FraElements2.SuspendLayout()
		CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.FraElements1.SuspendLayout()
		Me.TlbMaj.SuspendLayout()
		Me.FraElements0.SuspendLayout()
		Me.TabCDesti.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.TabPage2.SuspendLayout()
		Me.TabPage3.SuspendLayout()
		CType(Me.C1FGDesti, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'TlbMenuElements
		'
		Me.TlbMenuElements.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbMenuElements.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbMenuElements_Button1, Me._TlbMenuElements_Button2, Me._TlbMenuElements_Button3, Me._TlbMenuElements_Button4, Me._TlbMenuElements_Button5, Me._TlbMenuElements_Button6, Me._TlbMenuElements_Button7, Me._TlbMenuElements_Button8, Me._TlbMenuElements_Button9, Me._TlbMenuElements_Button10, Me._TlbMenuElements_Button11, Me._TlbMenuElements_Button12, Me._TlbMenuElements_Button13, Me._TlbMenuElements_Button14, Me._TlbMenuElements_Button15, Me._TlbMenuElements_Button16, Me._TlbMenuElements_Button17})
		Me.TlbMenuElements.Location = New System.Drawing.Point(0, 0)
		Me.TlbMenuElements.Name = "TlbMenuElements"
		Me.TlbMenuElements.Size = New System.Drawing.Size(757, 25)
		Me.TlbMenuElements.TabIndex = 15
		'
		'_TlbMenuElements_Button1
		'
		Me._TlbMenuElements_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbMenuElements_Button1.Name = "_TlbMenuElements_Button1"
		Me._TlbMenuElements_Button1.Size = New System.Drawing.Size(23, 22)
		Me._TlbMenuElements_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbMenuElements_Button2
		'
		Me._TlbMenuElements_Button2.Name = "_TlbMenuElements_Button2"
		Me._TlbMenuElements_Button2.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbMenuElements_Button3
		'
		Me._TlbMenuElements_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbMenuElements_Button3.Name = "_TlbMenuElements_Button3"
		Me._TlbMenuElements_Button3.Size = New System.Drawing.Size(23, 22)
		Me._TlbMenuElements_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbMenuElements_Button4
		'
		Me._TlbMenuElements_Button4.Name = "_TlbMenuElements_Button4"
		Me._TlbMenuElements_Button4.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbMenuElements_Button5
		'
		Me._TlbMenuElements_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbMenuElements_Button5.Name = "_TlbMenuElements_Button5"
		Me._TlbMenuElements_Button5.Size = New System.Drawing.Size(23, 22)
		Me._TlbMenuElements_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbMenuElements_Button6
		'
		Me._TlbMenuElements_Button6.Name = "_TlbMenuElements_Button6"
		Me._TlbMenuElements_Button6.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbMenuElements_Button7
		'
		Me._TlbMenuElements_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbMenuElements_Button7.Name = "_TlbMenuElements_Button7"
		Me._TlbMenuElements_Button7.Size = New System.Drawing.Size(23, 22)
		Me._TlbMenuElements_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbMenuElements_Button8
		'
		Me._TlbMenuElements_Button8.Name = "_TlbMenuElements_Button8"
		Me._TlbMenuElements_Button8.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbMenuElements_Button9
		'
		Me._TlbMenuElements_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbMenuElements_Button9.Name = "_TlbMenuElements_Button9"
		Me._TlbMenuElements_Button9.Size = New System.Drawing.Size(23, 22)
		Me._TlbMenuElements_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbMenuElements_Button10
		'
		Me._TlbMenuElements_Button10.Name = "_TlbMenuElements_Button10"
		Me._TlbMenuElements_Button10.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbMenuElements_Button11
		'
		Me._TlbMenuElements_Button11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbMenuElements_Button11.Name = "_TlbMenuElements_Button11"
		Me._TlbMenuElements_Button11.Size = New System.Drawing.Size(23, 22)
		Me._TlbMenuElements_Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbMenuElements_Button12
		'
		Me._TlbMenuElements_Button12.Name = "_TlbMenuElements_Button12"
		Me._TlbMenuElements_Button12.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbMenuElements_Button13
		'
		Me._TlbMenuElements_Button13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbMenuElements_Button13.Name = "_TlbMenuElements_Button13"
		Me._TlbMenuElements_Button13.Size = New System.Drawing.Size(23, 22)
		Me._TlbMenuElements_Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbMenuElements_Button14
		'
		Me._TlbMenuElements_Button14.Name = "_TlbMenuElements_Button14"
		Me._TlbMenuElements_Button14.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbMenuElements_Button15
		'
		Me._TlbMenuElements_Button15.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbMenuElements_Button15.Name = "_TlbMenuElements_Button15"
		Me._TlbMenuElements_Button15.Size = New System.Drawing.Size(23, 22)
		Me._TlbMenuElements_Button15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbMenuElements_Button16
		'
		Me._TlbMenuElements_Button16.Name = "_TlbMenuElements_Button16"
		Me._TlbMenuElements_Button16.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbMenuElements_Button17
		'
		Me._TlbMenuElements_Button17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbMenuElements_Button17.Image = CType(resources.GetObject("_TlbMenuElements_Button17.Image"), System.Drawing.Image)
		Me._TlbMenuElements_Button17.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbMenuElements_Button17.ImageTransparentColor = System.Drawing.Color.Magenta
		Me._TlbMenuElements_Button17.Name = "_TlbMenuElements_Button17"
		Me._TlbMenuElements_Button17.Size = New System.Drawing.Size(23, 22)
		Me._TlbMenuElements_Button17.Text = "ToolStripButton1"
		'
		'TlbFonctions0
		'
		Me.TlbFonctions0.Dock = System.Windows.Forms.DockStyle.None
		Me.TlbFonctions0.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbFonctions0.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.__TlbFonctions_0_Button1, Me.__TlbFonctions_0_Button2, Me.__TlbFonctions_0_Button3})
		Me.TlbFonctions0.Location = New System.Drawing.Point(3, 340)
		Me.TlbFonctions0.Name = "TlbFonctions0"
		Me.TlbFonctions0.Size = New System.Drawing.Size(55, 25)
		Me.TlbFonctions0.TabIndex = 18
		'
		'__TlbFonctions_0_Button1
		'
		Me.__TlbFonctions_0_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.__TlbFonctions_0_Button1.Name = "__TlbFonctions_0_Button1"
		Me.__TlbFonctions_0_Button1.Size = New System.Drawing.Size(23, 22)
		Me.__TlbFonctions_0_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'__TlbFonctions_0_Button2
		'
		Me.__TlbFonctions_0_Button2.Name = "__TlbFonctions_0_Button2"
		Me.__TlbFonctions_0_Button2.Size = New System.Drawing.Size(6, 25)
		'
		'__TlbFonctions_0_Button3
		'
		Me.__TlbFonctions_0_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.__TlbFonctions_0_Button3.Name = "__TlbFonctions_0_Button3"
		Me.__TlbFonctions_0_Button3.Size = New System.Drawing.Size(23, 22)
		Me.__TlbFonctions_0_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'TlbFonctions1
		'
		Me.TlbFonctions1.Dock = System.Windows.Forms.DockStyle.None
		Me.TlbFonctions1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbFonctions1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.__TlbFonctions_1_Button1})
		Me.TlbFonctions1.Location = New System.Drawing.Point(3, 340)
		Me.TlbFonctions1.Name = "TlbFonctions1"
		Me.TlbFonctions1.Size = New System.Drawing.Size(26, 25)
		Me.TlbFonctions1.TabIndex = 27
		'
		'__TlbFonctions_1_Button1
		'
		Me.__TlbFonctions_1_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.__TlbFonctions_1_Button1.Name = "__TlbFonctions_1_Button1"
		Me.__TlbFonctions_1_Button1.Size = New System.Drawing.Size(23, 22)
		Me.__TlbFonctions_1_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'FraElements2
		'
		Me.FraElements2.BackColor = System.Drawing.SystemColors.Control
		Me.FraElements2.Controls.Add(Me.C1FGPieces)
		Me.FraElements2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraElements2.Location = New System.Drawing.Point(0, 0)
		Me.FraElements2.Name = "FraElements2"
		Me.FraElements2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraElements2.Size = New System.Drawing.Size(433, 387)
		Me.FraElements2.TabIndex = 25
		Me.FraElements2.TabStop = False
		'
		'C1FGPieces
		'
		Me.C1FGPieces.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
		Me.C1FGPieces.AllowEditing = False
		Me.C1FGPieces.AutoGenerateColumns = False
		Me.C1FGPieces.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
		Me.C1FGPieces.ColumnInfo = "3,0,0,0,0,95,Columns:1{Style:""DataType:System.Single;TextAlign:GeneralCenter;"";}" & vbTab
		Me.C1FGPieces.Location = New System.Drawing.Point(0, 8)
		Me.C1FGPieces.Name = "C1FGPieces"
		Me.C1FGPieces.Rows.DefaultSize = 19
		Me.C1FGPieces.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
		Me.C1FGPieces.Size = New System.Drawing.Size(432, 328)
		Me.C1FGPieces.TabIndex = 33
		'
		'FraElements1
		'
		Me.FraElements1.BackColor = System.Drawing.SystemColors.Control
		Me.FraElements1.Controls.Add(Me.LstvFichiers)
		Me.FraElements1.Controls.Add(Me.TlbMaj)
		Me.FraElements1.Controls.Add(Me.LblChEquip18)
		Me.FraElements1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraElements1.Location = New System.Drawing.Point(0, 0)
		Me.FraElements1.Name = "FraElements1"
		Me.FraElements1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraElements1.Size = New System.Drawing.Size(433, 387)
		Me.FraElements1.TabIndex = 21
		Me.FraElements1.TabStop = False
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
		Me.LstvFichiers.Size = New System.Drawing.Size(417, 249)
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
		Me.TlbMaj.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbMaj_Button1, Me._TlbMaj_Button2, Me._TlbMaj_Button3, Me._TlbMaj_Button4, Me._TlbMaj_Button5, Me._TlbMaj_Button6, Me._TlbMaj_Button7})
		Me.TlbMaj.Location = New System.Drawing.Point(8, 288)
		Me.TlbMaj.Name = "TlbMaj"
		Me.TlbMaj.Size = New System.Drawing.Size(113, 25)
		Me.TlbMaj.TabIndex = 24
		'
		'_TlbMaj_Button1
		'
		Me._TlbMaj_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbMaj_Button1.Name = "_TlbMaj_Button1"
		Me._TlbMaj_Button1.Size = New System.Drawing.Size(23, 22)
		Me._TlbMaj_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbMaj_Button2
		'
		Me._TlbMaj_Button2.Name = "_TlbMaj_Button2"
		Me._TlbMaj_Button2.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbMaj_Button3
		'
		Me._TlbMaj_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbMaj_Button3.Name = "_TlbMaj_Button3"
		Me._TlbMaj_Button3.Size = New System.Drawing.Size(23, 22)
		Me._TlbMaj_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbMaj_Button4
		'
		Me._TlbMaj_Button4.Name = "_TlbMaj_Button4"
		Me._TlbMaj_Button4.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbMaj_Button5
		'
		Me._TlbMaj_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbMaj_Button5.Name = "_TlbMaj_Button5"
		Me._TlbMaj_Button5.Size = New System.Drawing.Size(23, 22)
		Me._TlbMaj_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbMaj_Button6
		'
		Me._TlbMaj_Button6.Name = "_TlbMaj_Button6"
		Me._TlbMaj_Button6.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbMaj_Button7
		'
		Me._TlbMaj_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbMaj_Button7.Name = "_TlbMaj_Button7"
		Me._TlbMaj_Button7.Size = New System.Drawing.Size(23, 22)
		Me._TlbMaj_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
		Me.LblChEquip18.Size = New System.Drawing.Size(417, 17)
		Me.LblChEquip18.TabIndex = 22
		Me.LblChEquip18.Text = "Label1"
		Me.LblChEquip18.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FraElements0
		'
		Me.FraElements0.BackColor = System.Drawing.SystemColors.Control
		Me.FraElements0.Controls.Add(Me.TxtChEquip9)
		Me.FraElements0.Controls.Add(Me.TxtChEquip7)
		Me.FraElements0.Controls.Add(Me.TxtChEquip8)
		Me.FraElements0.Controls.Add(Me.CmdFicEq0)
		Me.FraElements0.Controls.Add(Me.CmdFicEq1)
		Me.FraElements0.Controls.Add(Me.TxtChEquip4)
		Me.FraElements0.Controls.Add(Me.ChkUtilisable)
		Me.FraElements0.Controls.Add(Me.TxtChEquip3)
		Me.FraElements0.Controls.Add(Me.cboChEquip)
		Me.FraElements0.Controls.Add(Me.TxtChEquip0)
		Me.FraElements0.Controls.Add(Me.TxtChEquip1)
		Me.FraElements0.Controls.Add(Me.TxtChEquip2)
		Me.FraElements0.Controls.Add(Me.TxtChEquip5)
		Me.FraElements0.Controls.Add(Me.TxtChEquip6)
		Me.FraElements0.Controls.Add(Me.CmdFicEq2)
		Me.FraElements0.Controls.Add(Me.LblChEquip3)
		Me.FraElements0.Controls.Add(Me.LblChEquip7)
		Me.FraElements0.Controls.Add(Me.LblChEquip8)
		Me.FraElements0.Controls.Add(Me.LblChEquip5)
		Me.FraElements0.Controls.Add(Me.LblChEquip6)
		Me.FraElements0.Controls.Add(Me.LblChEquip9)
		Me.FraElements0.Controls.Add(Me.LblChEquip0)
		Me.FraElements0.Controls.Add(Me.LblChEquip1)
		Me.FraElements0.Controls.Add(Me.LblChEquip2)
		Me.FraElements0.Controls.Add(Me.LblChEquip4)
		Me.FraElements0.Enabled = False
		Me.FraElements0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraElements0.Location = New System.Drawing.Point(0, 0)
		Me.FraElements0.Name = "FraElements0"
		Me.FraElements0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraElements0.Size = New System.Drawing.Size(433, 337)
		Me.FraElements0.TabIndex = 29
		Me.FraElements0.TabStop = False
		'
		'TxtChEquip9
		'
		Me.TxtChEquip9.AcceptsReturn = True
		Me.TxtChEquip9.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChEquip9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChEquip9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChEquip9.Location = New System.Drawing.Point(144, 64)
		Me.TxtChEquip9.MaxLength = 0
		Me.TxtChEquip9.Name = "TxtChEquip9"
		Me.TxtChEquip9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChEquip9.Size = New System.Drawing.Size(281, 20)
		Me.TxtChEquip9.TabIndex = 2
		'
		'TxtChEquip7
		'
		Me.TxtChEquip7.AcceptsReturn = True
		Me.TxtChEquip7.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChEquip7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChEquip7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChEquip7.Location = New System.Drawing.Point(144, 288)
		Me.TxtChEquip7.MaxLength = 0
		Me.TxtChEquip7.Name = "TxtChEquip7"
		Me.TxtChEquip7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChEquip7.Size = New System.Drawing.Size(265, 20)
		Me.TxtChEquip7.TabIndex = 11
		'
		'TxtChEquip8
		'
		Me.TxtChEquip8.AcceptsReturn = True
		Me.TxtChEquip8.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChEquip8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChEquip8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChEquip8.Location = New System.Drawing.Point(144, 312)
		Me.TxtChEquip8.MaxLength = 0
		Me.TxtChEquip8.Name = "TxtChEquip8"
		Me.TxtChEquip8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChEquip8.Size = New System.Drawing.Size(265, 20)
		Me.TxtChEquip8.TabIndex = 13
		'
		'CmdFicEq0
		'
		Me.CmdFicEq0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdFicEq0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdFicEq0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdFicEq0.Location = New System.Drawing.Point(410, 288)
		Me.CmdFicEq0.Name = "CmdFicEq0"
		Me.CmdFicEq0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdFicEq0.Size = New System.Drawing.Size(19, 21)
		Me.CmdFicEq0.TabIndex = 12
		Me.CmdFicEq0.Text = "..."
		Me.CmdFicEq0.UseVisualStyleBackColor = False
		'
		'CmdFicEq1
		'
		Me.CmdFicEq1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdFicEq1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdFicEq1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdFicEq1.Location = New System.Drawing.Point(410, 312)
		Me.CmdFicEq1.Name = "CmdFicEq1"
		Me.CmdFicEq1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdFicEq1.Size = New System.Drawing.Size(19, 21)
		Me.CmdFicEq1.TabIndex = 14
		Me.CmdFicEq1.Text = "..."
		Me.CmdFicEq1.UseVisualStyleBackColor = False
		'
		'TxtChEquip4
		'
		Me.TxtChEquip4.AcceptsReturn = True
		Me.TxtChEquip4.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChEquip4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChEquip4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChEquip4.Location = New System.Drawing.Point(328, 216)
		Me.TxtChEquip4.MaxLength = 0
		Me.TxtChEquip4.Name = "TxtChEquip4"
		Me.TxtChEquip4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChEquip4.Size = New System.Drawing.Size(97, 20)
		Me.TxtChEquip4.TabIndex = 8
		'
		'ChkUtilisable
		'
		Me.ChkUtilisable.BackColor = System.Drawing.SystemColors.Control
		Me.ChkUtilisable.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkUtilisable.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkUtilisable.Location = New System.Drawing.Point(8, 216)
		Me.ChkUtilisable.Name = "ChkUtilisable"
		Me.ChkUtilisable.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChkUtilisable.Size = New System.Drawing.Size(153, 17)
		Me.ChkUtilisable.TabIndex = 7
		Me.ChkUtilisable.Text = "Check1"
		Me.ChkUtilisable.UseVisualStyleBackColor = False
		'
		'TxtChEquip3
		'
		Me.TxtChEquip3.AcceptsReturn = True
		Me.TxtChEquip3.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChEquip3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChEquip3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChEquip3.Location = New System.Drawing.Point(144, 240)
		Me.TxtChEquip3.MaxLength = 0
		Me.TxtChEquip3.Name = "TxtChEquip3"
		Me.TxtChEquip3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChEquip3.Size = New System.Drawing.Size(185, 20)
		Me.TxtChEquip3.TabIndex = 9
		'
		'cboChEquip
		'
		Me.cboChEquip.BackColor = System.Drawing.SystemColors.Window
		Me.cboChEquip.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboChEquip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboChEquip.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboChEquip.Location = New System.Drawing.Point(144, 264)
		Me.cboChEquip.Name = "cboChEquip"
		Me.cboChEquip.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboChEquip.Size = New System.Drawing.Size(177, 21)
		Me.cboChEquip.TabIndex = 10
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
		Me.TxtChEquip0.TabIndex = 0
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
		Me.TxtChEquip1.Size = New System.Drawing.Size(281, 20)
		Me.TxtChEquip1.TabIndex = 1
		'
		'TxtChEquip2
		'
		Me.TxtChEquip2.AcceptsReturn = True
		Me.TxtChEquip2.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChEquip2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChEquip2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChEquip2.Location = New System.Drawing.Point(144, 88)
		Me.TxtChEquip2.MaxLength = 0
		Me.TxtChEquip2.Multiline = True
		Me.TxtChEquip2.Name = "TxtChEquip2"
		Me.TxtChEquip2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChEquip2.Size = New System.Drawing.Size(281, 75)
		Me.TxtChEquip2.TabIndex = 3
		'
		'TxtChEquip5
		'
		Me.TxtChEquip5.AcceptsReturn = True
		Me.TxtChEquip5.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChEquip5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChEquip5.Enabled = False
		Me.TxtChEquip5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChEquip5.Location = New System.Drawing.Point(144, 168)
		Me.TxtChEquip5.MaxLength = 0
		Me.TxtChEquip5.Name = "TxtChEquip5"
		Me.TxtChEquip5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChEquip5.Size = New System.Drawing.Size(185, 20)
		Me.TxtChEquip5.TabIndex = 4
		'
		'TxtChEquip6
		'
		Me.TxtChEquip6.AcceptsReturn = True
		Me.TxtChEquip6.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChEquip6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChEquip6.Enabled = False
		Me.TxtChEquip6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChEquip6.Location = New System.Drawing.Point(144, 192)
		Me.TxtChEquip6.MaxLength = 0
		Me.TxtChEquip6.Name = "TxtChEquip6"
		Me.TxtChEquip6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChEquip6.Size = New System.Drawing.Size(185, 20)
		Me.TxtChEquip6.TabIndex = 5
		'
		'CmdFicEq2
		'
		Me.CmdFicEq2.BackColor = System.Drawing.SystemColors.Control
		Me.CmdFicEq2.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdFicEq2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdFicEq2.Location = New System.Drawing.Point(336, 168)
		Me.CmdFicEq2.Name = "CmdFicEq2"
		Me.CmdFicEq2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdFicEq2.Size = New System.Drawing.Size(19, 21)
		Me.CmdFicEq2.TabIndex = 6
		Me.CmdFicEq2.Text = "..."
		Me.CmdFicEq2.UseVisualStyleBackColor = False
		'
		'LblChEquip3
		'
		Me.LblChEquip3.BackColor = System.Drawing.Color.Transparent
		Me.LblChEquip3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblChEquip3.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChEquip3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblChEquip3.Location = New System.Drawing.Point(8, 64)
		Me.LblChEquip3.Name = "LblChEquip3"
		Me.LblChEquip3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChEquip3.Size = New System.Drawing.Size(129, 17)
		Me.LblChEquip3.TabIndex = 39
		Me.LblChEquip3.Text = "Label1"
		Me.LblChEquip3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblChEquip7
		'
		Me.LblChEquip7.BackColor = System.Drawing.Color.Transparent
		Me.LblChEquip7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblChEquip7.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChEquip7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblChEquip7.Location = New System.Drawing.Point(8, 288)
		Me.LblChEquip7.Name = "LblChEquip7"
		Me.LblChEquip7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChEquip7.Size = New System.Drawing.Size(129, 17)
		Me.LblChEquip7.TabIndex = 38
		Me.LblChEquip7.Text = "Label1"
		Me.LblChEquip7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblChEquip8
		'
		Me.LblChEquip8.BackColor = System.Drawing.Color.Transparent
		Me.LblChEquip8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblChEquip8.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChEquip8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblChEquip8.Location = New System.Drawing.Point(8, 312)
		Me.LblChEquip8.Name = "LblChEquip8"
		Me.LblChEquip8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChEquip8.Size = New System.Drawing.Size(129, 17)
		Me.LblChEquip8.TabIndex = 37
		Me.LblChEquip8.Text = "Label1"
		Me.LblChEquip8.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblChEquip5
		'
		Me.LblChEquip5.BackColor = System.Drawing.Color.Transparent
		Me.LblChEquip5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblChEquip5.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChEquip5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblChEquip5.Location = New System.Drawing.Point(192, 216)
		Me.LblChEquip5.Name = "LblChEquip5"
		Me.LblChEquip5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChEquip5.Size = New System.Drawing.Size(129, 17)
		Me.LblChEquip5.TabIndex = 36
		Me.LblChEquip5.Text = "Label1"
		'
		'LblChEquip6
		'
		Me.LblChEquip6.BackColor = System.Drawing.Color.Transparent
		Me.LblChEquip6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblChEquip6.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChEquip6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblChEquip6.Location = New System.Drawing.Point(8, 240)
		Me.LblChEquip6.Name = "LblChEquip6"
		Me.LblChEquip6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChEquip6.Size = New System.Drawing.Size(129, 17)
		Me.LblChEquip6.TabIndex = 35
		Me.LblChEquip6.Text = "Label1"
		Me.LblChEquip6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblChEquip9
		'
		Me.LblChEquip9.BackColor = System.Drawing.Color.Transparent
		Me.LblChEquip9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblChEquip9.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChEquip9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblChEquip9.Location = New System.Drawing.Point(8, 264)
		Me.LblChEquip9.Name = "LblChEquip9"
		Me.LblChEquip9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChEquip9.Size = New System.Drawing.Size(129, 17)
		Me.LblChEquip9.TabIndex = 34
		Me.LblChEquip9.Text = "Label1"
		Me.LblChEquip9.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
		Me.LblChEquip0.TabIndex = 33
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
		Me.LblChEquip1.TabIndex = 32
		Me.LblChEquip1.Text = "Label1"
		Me.LblChEquip1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblChEquip2
		'
		Me.LblChEquip2.BackColor = System.Drawing.Color.Transparent
		Me.LblChEquip2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblChEquip2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChEquip2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblChEquip2.Location = New System.Drawing.Point(8, 88)
		Me.LblChEquip2.Name = "LblChEquip2"
		Me.LblChEquip2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChEquip2.Size = New System.Drawing.Size(129, 17)
		Me.LblChEquip2.TabIndex = 31
		Me.LblChEquip2.Text = "Label1"
		Me.LblChEquip2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblChEquip4
		'
		Me.LblChEquip4.BackColor = System.Drawing.Color.Transparent
		Me.LblChEquip4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblChEquip4.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChEquip4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblChEquip4.Location = New System.Drawing.Point(8, 168)
		Me.LblChEquip4.Name = "LblChEquip4"
		Me.LblChEquip4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChEquip4.Size = New System.Drawing.Size(129, 17)
		Me.LblChEquip4.TabIndex = 30
		Me.LblChEquip4.Text = "Label1"
		Me.LblChEquip4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TabCDesti
		'
		Me.TabCDesti.Alignment = System.Windows.Forms.TabAlignment.Bottom
		Me.TabCDesti.Controls.Add(Me.TabPage1)
		Me.TabCDesti.Controls.Add(Me.TabPage2)
		Me.TabCDesti.Controls.Add(Me.TabPage3)
		Me.TabCDesti.Location = New System.Drawing.Point(311, 41)
		Me.TabCDesti.Name = "TabCDesti"
		Me.TabCDesti.SelectedIndex = 0
		Me.TabCDesti.Size = New System.Drawing.Size(448, 416)
		Me.TabCDesti.TabIndex = 29
		'
		'TabPage1
		'
		Me.TabPage1.Controls.Add(Me.FraElements0)
		Me.TabPage1.Controls.Add(Me.TlbFonctions0)
		Me.TabPage1.Location = New System.Drawing.Point(4, 4)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage1.Size = New System.Drawing.Size(440, 390)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "TabPage1"
		Me.TabPage1.UseVisualStyleBackColor = True
		'
		'TabPage2
		'
		Me.TabPage2.Controls.Add(Me.FraElements1)
		Me.TabPage2.Location = New System.Drawing.Point(4, 4)
		Me.TabPage2.Name = "TabPage2"
		Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage2.Size = New System.Drawing.Size(440, 390)
		Me.TabPage2.TabIndex = 1
		Me.TabPage2.Text = "TabPage2"
		Me.TabPage2.UseVisualStyleBackColor = True
		'
		'TabPage3
		'
		Me.TabPage3.Controls.Add(Me.TlbFonctions1)
		Me.TabPage3.Controls.Add(Me.FraElements2)
		Me.TabPage3.Location = New System.Drawing.Point(4, 4)
		Me.TabPage3.Name = "TabPage3"
		Me.TabPage3.Size = New System.Drawing.Size(440, 390)
		Me.TabPage3.TabIndex = 2
		Me.TabPage3.Text = "TabPage3"
		Me.TabPage3.UseVisualStyleBackColor = True
		'
		'CmdVA1
		'
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(537, 465)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 31
		Me.CmdVA1.UseVisualStyleBackColor = False
		Me.CmdVA1.Visible = False
		'
		'CmdVA0
		'
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(459, 465)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 30
		Me.CmdVA0.UseVisualStyleBackColor = False
		Me.CmdVA0.Visible = False
		'
		'C1FGDesti
		'
		Me.C1FGDesti.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
		Me.C1FGDesti.AllowEditing = False
		Me.C1FGDesti.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
		Me.C1FGDesti.AutoGenerateColumns = False
		Me.C1FGDesti.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
		Me.C1FGDesti.ColumnInfo = "2,0,0,0,0,95,Columns:"
		Me.C1FGDesti.Location = New System.Drawing.Point(0, 40)
		Me.C1FGDesti.Name = "C1FGDesti"
		Me.C1FGDesti.Rows.DefaultSize = 19
		Me.C1FGDesti.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
		Me.C1FGDesti.Size = New System.Drawing.Size(308, 488)
		Me.C1FGDesti.TabIndex = 32
		'
		'FrmDestinations
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(757, 530)
		Me.Controls.Add(Me.C1FGDesti)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.TabCDesti)
		Me.Controls.Add(Me.TlbMenuElements)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "FrmDestinations"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Form1"
		Me.TlbMenuElements.ResumeLayout(False)
		Me.TlbMenuElements.PerformLayout()
		Me.TlbFonctions0.ResumeLayout(False)
		Me.TlbFonctions0.PerformLayout()
		Me.TlbFonctions1.ResumeLayout(False)
		Me.TlbFonctions1.PerformLayout()
		Me.FraElements2.ResumeLayout(False)
		CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).EndInit()
		Me.FraElements1.ResumeLayout(False)
		Me.FraElements1.PerformLayout()
		Me.TlbMaj.ResumeLayout(False)
		Me.TlbMaj.PerformLayout()
		Me.FraElements0.ResumeLayout(False)
		Me.FraElements0.PerformLayout()
		Me.TabCDesti.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.TabPage1.PerformLayout()
		Me.TabPage2.ResumeLayout(False)
		Me.TabPage3.ResumeLayout(False)
		Me.TabPage3.PerformLayout()
		CType(Me.C1FGDesti, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
