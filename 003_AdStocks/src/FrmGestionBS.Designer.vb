<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmGestionBS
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
    Public WithEvents _TlbFonctions_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbFonctions As System.Windows.Forms.ToolStrip
    Public WithEvents FraDetail As System.Windows.Forms.GroupBox
    Public WithEvents CmdLigne As System.Windows.Forms.Button
    Public WithEvents TxtFiltreCache As System.Windows.Forms.TextBox
    Public WithEvents ChkEtat2 As System.Windows.Forms.CheckBox
    Public WithEvents ChkEtat1 As System.Windows.Forms.CheckBox
    Public WithEvents ChkEtat0 As System.Windows.Forms.CheckBox
    Public WithEvents TxtDate0 As System.Windows.Forms.TextBox
    Public WithEvents TxtDate1 As System.Windows.Forms.TextBox
    Public WithEvents TxtFiltreVisible As System.Windows.Forms.TextBox
    Public WithEvents CmdFiltre As System.Windows.Forms.Button
    Public WithEvents LblDate0 As System.Windows.Forms.Label
    Public WithEvents LblDate1 As System.Windows.Forms.Label
    Public WithEvents FraFiltres As System.Windows.Forms.GroupBox
    Public WithEvents _TlbOTs_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbOTs_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbOTs_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbOTs_Button4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbOTs_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbOTs_Button6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbOTs_Button7 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbOTs_Button8 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbOTs_Button9 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbOTs_Button10 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbOTs_Button11 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbOTs_Button12 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbOTs_Button13 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbOTs_Button14 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbOTs_Button15 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbOTs_Button16 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbOTs_Button17 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbOTs_Button18 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbOTs_Button19 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbOTs As System.Windows.Forms.ToolStrip

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGestionBS))
        Me.C1FGPieces = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1FGBS = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FraDetail = New System.Windows.Forms.GroupBox()
        Me.TlbFonctions = New System.Windows.Forms.ToolStrip()
        Me._TlbFonctions_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.CmdLigne = New System.Windows.Forms.Button()
        Me.FraFiltres = New System.Windows.Forms.GroupBox()
        Me.C1Cbo_Dem = New C1.Win.C1List.C1Combo()
        Me.TxtFiltreCache = New System.Windows.Forms.TextBox()
        Me.ChkEtat2 = New System.Windows.Forms.CheckBox()
        Me.ChkEtat1 = New System.Windows.Forms.CheckBox()
        Me.ChkEtat0 = New System.Windows.Forms.CheckBox()
        Me.TxtDate0 = New System.Windows.Forms.TextBox()
        Me.TxtDate1 = New System.Windows.Forms.TextBox()
        Me.TxtFiltreVisible = New System.Windows.Forms.TextBox()
        Me.CmdFiltre = New System.Windows.Forms.Button()
        Me.LblDate0 = New System.Windows.Forms.Label()
        Me.LblDate1 = New System.Windows.Forms.Label()
        Me.TlbOTs = New System.Windows.Forms.ToolStrip()
        Me._TlbOTs_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbOTs_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbOTs_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbOTs_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbOTs_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._TlbOTs_Button6 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbOTs_Button7 = New System.Windows.Forms.ToolStripButton()
        Me._TlbOTs_Button8 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbOTs_Button9 = New System.Windows.Forms.ToolStripButton()
        Me._TlbOTs_Button10 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbOTs_Button11 = New System.Windows.Forms.ToolStripButton()
        Me._TlbOTs_Button12 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbOTs_Button13 = New System.Windows.Forms.ToolStripButton()
        Me._TlbOTs_Button14 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbOTs_Button15 = New System.Windows.Forms.ToolStripButton()
        Me._TlbOTs_Button16 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbOTs_Button17 = New System.Windows.Forms.ToolStripButton()
        Me._TlbOTs_Button18 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbOTs_Button19 = New System.Windows.Forms.ToolStripButton()
        CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGBS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraDetail.SuspendLayout()
        Me.TlbFonctions.SuspendLayout()
        Me.FraFiltres.SuspendLayout()
        CType(Me.C1Cbo_Dem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbOTs.SuspendLayout()
        Me.SuspendLayout()
        '
        'C1FGPieces
        '
        Me.C1FGPieces.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGPieces.AllowEditing = False
        Me.C1FGPieces.AutoGenerateColumns = False
        Me.C1FGPieces.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGPieces.ColumnInfo = resources.GetString("C1FGPieces.ColumnInfo")
        Me.C1FGPieces.Location = New System.Drawing.Point(0, 8)
        Me.C1FGPieces.Name = "C1FGPieces"
        Me.C1FGPieces.Rows.Count = 1
        Me.C1FGPieces.Rows.DefaultSize = 19
        Me.C1FGPieces.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGPieces.Size = New System.Drawing.Size(748, 204)
        Me.C1FGPieces.TabIndex = 42
        '
        'C1FGBS
        '
        Me.C1FGBS.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGBS.AllowEditing = False
        Me.C1FGBS.AutoGenerateColumns = False
        Me.C1FGBS.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGBS.ColumnInfo = resources.GetString("C1FGBS.ColumnInfo")
        Me.C1FGBS.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
        Me.C1FGBS.Location = New System.Drawing.Point(28, 132)
        Me.C1FGBS.Name = "C1FGBS"
        Me.C1FGBS.Rows.Count = 1
        Me.C1FGBS.Rows.DefaultSize = 19
        Me.C1FGBS.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGBS.Size = New System.Drawing.Size(740, 156)
        Me.C1FGBS.TabIndex = 43
        '
        'FraDetail
        '
        Me.FraDetail.BackColor = System.Drawing.SystemColors.Control
        Me.FraDetail.Controls.Add(Me.C1FGPieces)
        Me.FraDetail.Controls.Add(Me.TlbFonctions)
        Me.FraDetail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraDetail.Location = New System.Drawing.Point(28, 288)
        Me.FraDetail.Name = "FraDetail"
        Me.FraDetail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraDetail.Size = New System.Drawing.Size(753, 265)
        Me.FraDetail.TabIndex = 13
        Me.FraDetail.TabStop = False
        Me.FraDetail.Visible = False
        '
        'TlbFonctions
        '
        Me.TlbFonctions.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFonctions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFonctions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbFonctions_Button1})
        Me.TlbFonctions.Location = New System.Drawing.Point(8, 216)
        Me.TlbFonctions.Name = "TlbFonctions"
        Me.TlbFonctions.Size = New System.Drawing.Size(26, 25)
        Me.TlbFonctions.TabIndex = 17
        '
        '_TlbFonctions_Button1
        '
        Me._TlbFonctions_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button1.Name = "_TlbFonctions_Button1"
        Me._TlbFonctions_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbFonctions_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CmdLigne
        '
        Me.CmdLigne.BackColor = System.Drawing.Color.Gold
        Me.CmdLigne.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdLigne.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdLigne.Location = New System.Drawing.Point(0, 152)
        Me.CmdLigne.Name = "CmdLigne"
        Me.CmdLigne.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdLigne.Size = New System.Drawing.Size(25, 25)
        Me.CmdLigne.TabIndex = 12
        Me.CmdLigne.Text = ">>"
        Me.CmdLigne.UseVisualStyleBackColor = False
        '
        'FraFiltres
        '
        Me.FraFiltres.BackColor = System.Drawing.SystemColors.Control
        Me.FraFiltres.Controls.Add(Me.C1Cbo_Dem)
        Me.FraFiltres.Controls.Add(Me.TxtFiltreCache)
        Me.FraFiltres.Controls.Add(Me.ChkEtat2)
        Me.FraFiltres.Controls.Add(Me.ChkEtat1)
        Me.FraFiltres.Controls.Add(Me.ChkEtat0)
        Me.FraFiltres.Controls.Add(Me.TxtDate0)
        Me.FraFiltres.Controls.Add(Me.TxtDate1)
        Me.FraFiltres.Controls.Add(Me.TxtFiltreVisible)
        Me.FraFiltres.Controls.Add(Me.CmdFiltre)
        Me.FraFiltres.Controls.Add(Me.LblDate0)
        Me.FraFiltres.Controls.Add(Me.LblDate1)
        Me.FraFiltres.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraFiltres.Location = New System.Drawing.Point(0, 48)
        Me.FraFiltres.Name = "FraFiltres"
        Me.FraFiltres.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraFiltres.Size = New System.Drawing.Size(785, 81)
        Me.FraFiltres.TabIndex = 0
        Me.FraFiltres.TabStop = False
        '
        'C1Cbo_Dem
        '
        Me.C1Cbo_Dem.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_Dem.Caption = ""
        Me.C1Cbo_Dem.CaptionHeight = 17
        Me.C1Cbo_Dem.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_Dem.ColumnCaptionHeight = 17
        Me.C1Cbo_Dem.ColumnFooterHeight = 17
        Me.C1Cbo_Dem.ContentHeight = 15
        Me.C1Cbo_Dem.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_Dem.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_Dem.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_Dem.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_Dem.EditorHeight = 15
        Me.C1Cbo_Dem.Images.Add(CType(resources.GetObject("C1Cbo_Dem.Images"), System.Drawing.Image))
        Me.C1Cbo_Dem.ItemHeight = 15
        Me.C1Cbo_Dem.Location = New System.Drawing.Point(376, 48)
        Me.C1Cbo_Dem.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Dem.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Dem.MaxLength = 32767
        Me.C1Cbo_Dem.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Dem.Name = "C1Cbo_Dem"
        Me.C1Cbo_Dem.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Dem.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Dem.Size = New System.Drawing.Size(265, 21)
        Me.C1Cbo_Dem.TabIndex = 25
        Me.C1Cbo_Dem.Text = "C1Combo1"
        Me.C1Cbo_Dem.PropBag = resources.GetString("C1Cbo_Dem.PropBag")
        '
        'TxtFiltreCache
        '
        Me.TxtFiltreCache.AcceptsReturn = True
        Me.TxtFiltreCache.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFiltreCache.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFiltreCache.Enabled = False
        Me.TxtFiltreCache.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFiltreCache.Location = New System.Drawing.Point(8, 8)
        Me.TxtFiltreCache.MaxLength = 0
        Me.TxtFiltreCache.Name = "TxtFiltreCache"
        Me.TxtFiltreCache.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFiltreCache.Size = New System.Drawing.Size(265, 20)
        Me.TxtFiltreCache.TabIndex = 15
        Me.TxtFiltreCache.Visible = False
        '
        'ChkEtat2
        '
        Me.ChkEtat2.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat2.Location = New System.Drawing.Point(272, 48)
        Me.ChkEtat2.Name = "ChkEtat2"
        Me.ChkEtat2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat2.Size = New System.Drawing.Size(105, 17)
        Me.ChkEtat2.TabIndex = 11
        Me.ChkEtat2.Text = "Check1"
        Me.ChkEtat2.UseVisualStyleBackColor = False
        '
        'ChkEtat1
        '
        Me.ChkEtat1.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat1.Checked = True
        Me.ChkEtat1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkEtat1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat1.Location = New System.Drawing.Point(136, 48)
        Me.ChkEtat1.Name = "ChkEtat1"
        Me.ChkEtat1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat1.Size = New System.Drawing.Size(105, 17)
        Me.ChkEtat1.TabIndex = 10
        Me.ChkEtat1.Text = "Check1"
        Me.ChkEtat1.UseVisualStyleBackColor = False
        '
        'ChkEtat0
        '
        Me.ChkEtat0.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat0.Checked = True
        Me.ChkEtat0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkEtat0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat0.Location = New System.Drawing.Point(8, 48)
        Me.ChkEtat0.Name = "ChkEtat0"
        Me.ChkEtat0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat0.Size = New System.Drawing.Size(105, 17)
        Me.ChkEtat0.TabIndex = 9
        Me.ChkEtat0.Text = "Check1"
        Me.ChkEtat0.UseVisualStyleBackColor = False
        '
        'TxtDate0
        '
        Me.TxtDate0.AcceptsReturn = True
        Me.TxtDate0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDate0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDate0.Location = New System.Drawing.Point(480, 16)
        Me.TxtDate0.MaxLength = 0
        Me.TxtDate0.Name = "TxtDate0"
        Me.TxtDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate0.Size = New System.Drawing.Size(65, 20)
        Me.TxtDate0.TabIndex = 6
        Me.TxtDate0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDate1
        '
        Me.TxtDate1.AcceptsReturn = True
        Me.TxtDate1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDate1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDate1.Location = New System.Drawing.Point(672, 16)
        Me.TxtDate1.MaxLength = 0
        Me.TxtDate1.Name = "TxtDate1"
        Me.TxtDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate1.Size = New System.Drawing.Size(65, 20)
        Me.TxtDate1.TabIndex = 5
        Me.TxtDate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtFiltreVisible
        '
        Me.TxtFiltreVisible.AcceptsReturn = True
        Me.TxtFiltreVisible.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFiltreVisible.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFiltreVisible.Enabled = False
        Me.TxtFiltreVisible.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFiltreVisible.Location = New System.Drawing.Point(8, 16)
        Me.TxtFiltreVisible.MaxLength = 0
        Me.TxtFiltreVisible.Name = "TxtFiltreVisible"
        Me.TxtFiltreVisible.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFiltreVisible.Size = New System.Drawing.Size(265, 20)
        Me.TxtFiltreVisible.TabIndex = 2
        '
        'CmdFiltre
        '
        Me.CmdFiltre.BackColor = System.Drawing.SystemColors.Control
        Me.CmdFiltre.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdFiltre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFiltre.Location = New System.Drawing.Point(280, 16)
        Me.CmdFiltre.Name = "CmdFiltre"
        Me.CmdFiltre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdFiltre.Size = New System.Drawing.Size(22, 19)
        Me.CmdFiltre.TabIndex = 1
        Me.CmdFiltre.Text = "?"
        Me.CmdFiltre.UseVisualStyleBackColor = False
        '
        'LblDate0
        '
        Me.LblDate0.BackColor = System.Drawing.Color.Transparent
        Me.LblDate0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDate0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDate0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblDate0.Location = New System.Drawing.Point(376, 16)
        Me.LblDate0.Name = "LblDate0"
        Me.LblDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDate0.Size = New System.Drawing.Size(97, 17)
        Me.LblDate0.TabIndex = 8
        Me.LblDate0.Text = "Label1"
        Me.LblDate0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDate1
        '
        Me.LblDate1.BackColor = System.Drawing.Color.Transparent
        Me.LblDate1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDate1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDate1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblDate1.Location = New System.Drawing.Point(568, 16)
        Me.LblDate1.Name = "LblDate1"
        Me.LblDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDate1.Size = New System.Drawing.Size(97, 17)
        Me.LblDate1.TabIndex = 7
        Me.LblDate1.Text = "Label1"
        Me.LblDate1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TlbOTs
        '
        Me.TlbOTs.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbOTs.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbOTs_Button1, Me._TlbOTs_Button2, Me._TlbOTs_Button3, Me._TlbOTs_Button4, Me._TlbOTs_Button5, Me._TlbOTs_Button6, Me._TlbOTs_Button7, Me._TlbOTs_Button8, Me._TlbOTs_Button9, Me._TlbOTs_Button10, Me._TlbOTs_Button11, Me._TlbOTs_Button12, Me._TlbOTs_Button13, Me._TlbOTs_Button14, Me._TlbOTs_Button15, Me._TlbOTs_Button16, Me._TlbOTs_Button17, Me._TlbOTs_Button18, Me._TlbOTs_Button19})
        Me.TlbOTs.Location = New System.Drawing.Point(0, 0)
        Me.TlbOTs.Name = "TlbOTs"
        Me.TlbOTs.Size = New System.Drawing.Size(777, 25)
        Me.TlbOTs.TabIndex = 4
        '
        '_TlbOTs_Button1
        '
        Me._TlbOTs_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbOTs_Button1.Name = "_TlbOTs_Button1"
        Me._TlbOTs_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbOTs_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbOTs_Button2
        '
        Me._TlbOTs_Button2.Name = "_TlbOTs_Button2"
        Me._TlbOTs_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbOTs_Button3
        '
        Me._TlbOTs_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbOTs_Button3.Name = "_TlbOTs_Button3"
        Me._TlbOTs_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbOTs_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbOTs_Button4
        '
        Me._TlbOTs_Button4.Name = "_TlbOTs_Button4"
        Me._TlbOTs_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbOTs_Button5
        '
        Me._TlbOTs_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbOTs_Button5.Name = "_TlbOTs_Button5"
        Me._TlbOTs_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbOTs_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbOTs_Button6
        '
        Me._TlbOTs_Button6.Name = "_TlbOTs_Button6"
        Me._TlbOTs_Button6.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbOTs_Button7
        '
        Me._TlbOTs_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbOTs_Button7.Name = "_TlbOTs_Button7"
        Me._TlbOTs_Button7.Size = New System.Drawing.Size(23, 22)
        Me._TlbOTs_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbOTs_Button8
        '
        Me._TlbOTs_Button8.Name = "_TlbOTs_Button8"
        Me._TlbOTs_Button8.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbOTs_Button9
        '
        Me._TlbOTs_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbOTs_Button9.Name = "_TlbOTs_Button9"
        Me._TlbOTs_Button9.Size = New System.Drawing.Size(23, 22)
        Me._TlbOTs_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbOTs_Button10
        '
        Me._TlbOTs_Button10.Name = "_TlbOTs_Button10"
        Me._TlbOTs_Button10.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbOTs_Button11
        '
        Me._TlbOTs_Button11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbOTs_Button11.Name = "_TlbOTs_Button11"
        Me._TlbOTs_Button11.Size = New System.Drawing.Size(23, 22)
        Me._TlbOTs_Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbOTs_Button12
        '
        Me._TlbOTs_Button12.Name = "_TlbOTs_Button12"
        Me._TlbOTs_Button12.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbOTs_Button13
        '
        Me._TlbOTs_Button13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbOTs_Button13.Name = "_TlbOTs_Button13"
        Me._TlbOTs_Button13.Size = New System.Drawing.Size(23, 22)
        Me._TlbOTs_Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbOTs_Button14
        '
        Me._TlbOTs_Button14.Name = "_TlbOTs_Button14"
        Me._TlbOTs_Button14.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbOTs_Button15
        '
        Me._TlbOTs_Button15.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbOTs_Button15.Name = "_TlbOTs_Button15"
        Me._TlbOTs_Button15.Size = New System.Drawing.Size(23, 22)
        Me._TlbOTs_Button15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbOTs_Button16
        '
        Me._TlbOTs_Button16.Name = "_TlbOTs_Button16"
        Me._TlbOTs_Button16.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbOTs_Button17
        '
        Me._TlbOTs_Button17.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbOTs_Button17.Name = "_TlbOTs_Button17"
        Me._TlbOTs_Button17.Size = New System.Drawing.Size(23, 22)
        Me._TlbOTs_Button17.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbOTs_Button18
        '
        Me._TlbOTs_Button18.Name = "_TlbOTs_Button18"
        Me._TlbOTs_Button18.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbOTs_Button19
        '
        Me._TlbOTs_Button19.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbOTs_Button19.Name = "_TlbOTs_Button19"
        Me._TlbOTs_Button19.Size = New System.Drawing.Size(23, 22)
        Me._TlbOTs_Button19.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'FrmGestionBS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(777, 557)
        Me.Controls.Add(Me.C1FGBS)
        Me.Controls.Add(Me.FraDetail)
        Me.Controls.Add(Me.CmdLigne)
        Me.Controls.Add(Me.FraFiltres)
        Me.Controls.Add(Me.TlbOTs)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "FrmGestionBS"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGBS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraDetail.ResumeLayout(False)
        Me.FraDetail.PerformLayout()
        Me.TlbFonctions.ResumeLayout(False)
        Me.TlbFonctions.PerformLayout()
        Me.FraFiltres.ResumeLayout(False)
        Me.FraFiltres.PerformLayout()
        CType(Me.C1Cbo_Dem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbOTs.ResumeLayout(False)
        Me.TlbOTs.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1Cbo_Dem As C1.Win.C1List.C1Combo
    Friend WithEvents C1FGPieces As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGBS As C1.Win.C1FlexGrid.C1FlexGrid
#End Region
End Class
