Partial Class FrmChoixGrille
    Inherits System.Windows.Forms.Form
#Region "Code généré par le Concepteur Windows Form "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmChoixGrille))
        Me.TlbFonctions1 = New System.Windows.Forms.ToolStrip()
        Me.__TlbFonctions_1_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.TlbFonctions0 = New System.Windows.Forms.ToolStrip()
        Me.__TlbFonctions_0_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.__TlbFonctions_0_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me.__TlbFonctions_0_Button3 = New System.Windows.Forms.ToolStripButton()
        Me.FraChoixG1 = New System.Windows.Forms.GroupBox()
        Me.C1FGPieces = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1FGPGene = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TlbChoixG = New System.Windows.Forms.ToolStrip()
        Me._TlbChoixG_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.CmdFiltre = New System.Windows.Forms.Button()
        Me.TxtFiltre = New System.Windows.Forms.TextBox()
        Me.FraFam = New System.Windows.Forms.GroupBox()
        Me.TxtFam1 = New System.Windows.Forms.TextBox()
        Me.TxtFam0 = New System.Windows.Forms.TextBox()
        Me.CmdGrFam1 = New System.Windows.Forms.Button()
        Me.CmdGrFam0 = New System.Windows.Forms.Button()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.FraChoixG0 = New System.Windows.Forms.GroupBox()
        Me.C1FGPDS = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1FGPG0 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FraChoixG3 = New System.Windows.Forms.GroupBox()
        Me.C1FGPiEquip = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1FGEquip = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FraChoixG4 = New System.Windows.Forms.GroupBox()
        Me.C1FGFourni = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1FGFoConnus = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FraChoixG2 = New System.Windows.Forms.GroupBox()
        Me.C1FGPDAM = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1FGPG1 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1Cbo_Metiers = New C1.Win.C1List.C1Combo()
        Me.FraCherchePiece = New System.Windows.Forms.GroupBox()
        Me.LblPiece = New System.Windows.Forms.Label()
        Me.CmdPiece = New System.Windows.Forms.Button()
        Me.TxtPieceCh = New System.Windows.Forms.TextBox()
        Me.TlbFonctions1.SuspendLayout()
        Me.TlbFonctions0.SuspendLayout()
        Me.FraChoixG1.SuspendLayout()
        CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGPGene, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbChoixG.SuspendLayout()
        Me.FraFam.SuspendLayout()
        Me.FraChoixG0.SuspendLayout()
        CType(Me.C1FGPDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGPG0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraChoixG3.SuspendLayout()
        CType(Me.C1FGPiEquip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGEquip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraChoixG4.SuspendLayout()
        CType(Me.C1FGFourni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGFoConnus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraChoixG2.SuspendLayout()
        CType(Me.C1FGPDAM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGPG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Cbo_Metiers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraCherchePiece.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlbFonctions1
        '
        Me.TlbFonctions1.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFonctions1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFonctions1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.__TlbFonctions_1_Button1})
        Me.TlbFonctions1.Location = New System.Drawing.Point(8, 224)
        Me.TlbFonctions1.Name = "TlbFonctions1"
        Me.TlbFonctions1.Size = New System.Drawing.Size(26, 25)
        Me.TlbFonctions1.TabIndex = 6
        '
        '__TlbFonctions_1_Button1
        '
        Me.__TlbFonctions_1_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.__TlbFonctions_1_Button1.Name = "__TlbFonctions_1_Button1"
        Me.__TlbFonctions_1_Button1.Size = New System.Drawing.Size(23, 22)
        Me.__TlbFonctions_1_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TlbFonctions0
        '
        Me.TlbFonctions0.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFonctions0.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFonctions0.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.__TlbFonctions_0_Button1, Me.__TlbFonctions_0_Button2, Me.__TlbFonctions_0_Button3})
        Me.TlbFonctions0.Location = New System.Drawing.Point(8, 428)
        Me.TlbFonctions0.Name = "TlbFonctions0"
        Me.TlbFonctions0.Size = New System.Drawing.Size(55, 25)
        Me.TlbFonctions0.TabIndex = 5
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
        'FraChoixG1
        '
        Me.FraChoixG1.BackColor = System.Drawing.SystemColors.Control
        Me.FraChoixG1.Controls.Add(Me.C1FGPieces)
        Me.FraChoixG1.Controls.Add(Me.C1FGPGene)
        Me.FraChoixG1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraChoixG1.Location = New System.Drawing.Point(0, 58)
        Me.FraChoixG1.Name = "FraChoixG1"
        Me.FraChoixG1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraChoixG1.Size = New System.Drawing.Size(721, 417)
        Me.FraChoixG1.TabIndex = 3
        Me.FraChoixG1.TabStop = False
        Me.FraChoixG1.Visible = False
        '
        'C1FGPieces
        '
        Me.C1FGPieces.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGPieces.AllowEditing = False
        Me.C1FGPieces.AutoGenerateColumns = False
        Me.C1FGPieces.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGPieces.ColumnInfo = resources.GetString("C1FGPieces.ColumnInfo")
        Me.C1FGPieces.Location = New System.Drawing.Point(0, 216)
        Me.C1FGPieces.Name = "C1FGPieces"
        Me.C1FGPieces.Rows.Count = 1
        Me.C1FGPieces.Rows.DefaultSize = 19
        Me.C1FGPieces.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGPieces.Size = New System.Drawing.Size(716, 156)
        Me.C1FGPieces.TabIndex = 41
        '
        'C1FGPGene
        '
        Me.C1FGPGene.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGPGene.AllowEditing = False
        Me.C1FGPGene.AutoGenerateColumns = False
        Me.C1FGPGene.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGPGene.ColumnInfo = resources.GetString("C1FGPGene.ColumnInfo")
        Me.C1FGPGene.Location = New System.Drawing.Point(0, 8)
        Me.C1FGPGene.Name = "C1FGPGene"
        Me.C1FGPGene.Rows.Count = 1
        Me.C1FGPGene.Rows.DefaultSize = 19
        Me.C1FGPGene.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGPGene.Size = New System.Drawing.Size(716, 156)
        Me.C1FGPGene.TabIndex = 40
        '
        'TlbChoixG
        '
        Me.TlbChoixG.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbChoixG.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbChoixG.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbChoixG_Button1})
        Me.TlbChoixG.Location = New System.Drawing.Point(650, 224)
        Me.TlbChoixG.Name = "TlbChoixG"
        Me.TlbChoixG.Size = New System.Drawing.Size(26, 25)
        Me.TlbChoixG.TabIndex = 0
        '
        '_TlbChoixG_Button1
        '
        Me._TlbChoixG_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbChoixG_Button1.Name = "_TlbChoixG_Button1"
        Me._TlbChoixG_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbChoixG_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CmdFiltre
        '
        Me.CmdFiltre.BackColor = System.Drawing.SystemColors.Control
        Me.CmdFiltre.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdFiltre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFiltre.Location = New System.Drawing.Point(272, 8)
        Me.CmdFiltre.Name = "CmdFiltre"
        Me.CmdFiltre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdFiltre.Size = New System.Drawing.Size(22, 19)
        Me.CmdFiltre.TabIndex = 15
        Me.CmdFiltre.Text = "?"
        Me.CmdFiltre.UseVisualStyleBackColor = False
        Me.CmdFiltre.Visible = False
        '
        'TxtFiltre
        '
        Me.TxtFiltre.AcceptsReturn = True
        Me.TxtFiltre.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFiltre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFiltre.Enabled = False
        Me.TxtFiltre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFiltre.Location = New System.Drawing.Point(0, 8)
        Me.TxtFiltre.MaxLength = 0
        Me.TxtFiltre.Name = "TxtFiltre"
        Me.TxtFiltre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFiltre.Size = New System.Drawing.Size(265, 20)
        Me.TxtFiltre.TabIndex = 14
        Me.TxtFiltre.Visible = False
        '
        'FraFam
        '
        Me.FraFam.BackColor = System.Drawing.SystemColors.Control
        Me.FraFam.Controls.Add(Me.TxtFam1)
        Me.FraFam.Controls.Add(Me.TxtFam0)
        Me.FraFam.Enabled = False
        Me.FraFam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraFam.Location = New System.Drawing.Point(8, 0)
        Me.FraFam.Name = "FraFam"
        Me.FraFam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraFam.Size = New System.Drawing.Size(232, 62)
        Me.FraFam.TabIndex = 10
        Me.FraFam.TabStop = False
        Me.FraFam.Visible = False
        '
        'TxtFam1
        '
        Me.TxtFam1.AcceptsReturn = True
        Me.TxtFam1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFam1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFam1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFam1.Location = New System.Drawing.Point(3, 35)
        Me.TxtFam1.MaxLength = 0
        Me.TxtFam1.Name = "TxtFam1"
        Me.TxtFam1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFam1.Size = New System.Drawing.Size(225, 20)
        Me.TxtFam1.TabIndex = 12
        '
        'TxtFam0
        '
        Me.TxtFam0.AcceptsReturn = True
        Me.TxtFam0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFam0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFam0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFam0.Location = New System.Drawing.Point(4, 13)
        Me.TxtFam0.MaxLength = 0
        Me.TxtFam0.Name = "TxtFam0"
        Me.TxtFam0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFam0.Size = New System.Drawing.Size(162, 20)
        Me.TxtFam0.TabIndex = 11
        '
        'CmdGrFam1
        '
        Me.CmdGrFam1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdGrFam1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdGrFam1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdGrFam1.Location = New System.Drawing.Point(243, 33)
        Me.CmdGrFam1.Name = "CmdGrFam1"
        Me.CmdGrFam1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdGrFam1.Size = New System.Drawing.Size(22, 19)
        Me.CmdGrFam1.TabIndex = 9
        Me.CmdGrFam1.Text = "..."
        Me.CmdGrFam1.UseVisualStyleBackColor = False
        Me.CmdGrFam1.Visible = False
        '
        'CmdGrFam0
        '
        Me.CmdGrFam0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdGrFam0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdGrFam0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdGrFam0.Location = New System.Drawing.Point(243, 8)
        Me.CmdGrFam0.Name = "CmdGrFam0"
        Me.CmdGrFam0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdGrFam0.Size = New System.Drawing.Size(22, 19)
        Me.CmdGrFam0.TabIndex = 8
        Me.CmdGrFam0.Text = "?"
        Me.CmdGrFam0.UseVisualStyleBackColor = False
        Me.CmdGrFam0.Visible = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(408, 480)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 2
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(264, 480)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 1
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'FraChoixG0
        '
        Me.FraChoixG0.BackColor = System.Drawing.SystemColors.Control
        Me.FraChoixG0.Controls.Add(Me.C1FGPDS)
        Me.FraChoixG0.Controls.Add(Me.C1FGPG0)
        Me.FraChoixG0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraChoixG0.Location = New System.Drawing.Point(0, 58)
        Me.FraChoixG0.Name = "FraChoixG0"
        Me.FraChoixG0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraChoixG0.Size = New System.Drawing.Size(721, 417)
        Me.FraChoixG0.TabIndex = 22
        Me.FraChoixG0.TabStop = False
        Me.FraChoixG0.Visible = False
        '
        'C1FGPDS
        '
        Me.C1FGPDS.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGPDS.AllowEditing = False
        Me.C1FGPDS.AutoGenerateColumns = False
        Me.C1FGPDS.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGPDS.ColumnInfo = resources.GetString("C1FGPDS.ColumnInfo")
        Me.C1FGPDS.Location = New System.Drawing.Point(0, 212)
        Me.C1FGPDS.Name = "C1FGPDS"
        Me.C1FGPDS.Rows.Count = 1
        Me.C1FGPDS.Rows.DefaultSize = 19
        Me.C1FGPDS.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGPDS.Size = New System.Drawing.Size(716, 160)
        Me.C1FGPDS.TabIndex = 41
        '
        'C1FGPG0
        '
        Me.C1FGPG0.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGPG0.AllowEditing = False
        Me.C1FGPG0.AutoGenerateColumns = False
        Me.C1FGPG0.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGPG0.ColumnInfo = resources.GetString("C1FGPG0.ColumnInfo")
        Me.C1FGPG0.Location = New System.Drawing.Point(0, 8)
        Me.C1FGPG0.Name = "C1FGPG0"
        Me.C1FGPG0.Rows.Count = 1
        Me.C1FGPG0.Rows.DefaultSize = 19
        Me.C1FGPG0.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGPG0.Size = New System.Drawing.Size(716, 160)
        Me.C1FGPG0.TabIndex = 40
        '
        'FraChoixG3
        '
        Me.FraChoixG3.BackColor = System.Drawing.SystemColors.Control
        Me.FraChoixG3.Controls.Add(Me.C1FGPiEquip)
        Me.FraChoixG3.Controls.Add(Me.C1FGEquip)
        Me.FraChoixG3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraChoixG3.Location = New System.Drawing.Point(0, 32)
        Me.FraChoixG3.Name = "FraChoixG3"
        Me.FraChoixG3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraChoixG3.Size = New System.Drawing.Size(721, 425)
        Me.FraChoixG3.TabIndex = 19
        Me.FraChoixG3.TabStop = False
        Me.FraChoixG3.Visible = False
        '
        'C1FGPiEquip
        '
        Me.C1FGPiEquip.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGPiEquip.AllowEditing = False
        Me.C1FGPiEquip.AutoGenerateColumns = False
        Me.C1FGPiEquip.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGPiEquip.ColumnInfo = "3,0,0,0,0,95,Columns:0{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & vbTab &
    "1{Style:""DataType:System.Single;TextAlign:GeneralCenter;"";}" & vbTab & "2{Style:""DataType" &
    ":System.String;TextAlign:LeftCenter;"";}" & vbTab
        Me.C1FGPiEquip.Location = New System.Drawing.Point(4, 220)
        Me.C1FGPiEquip.Name = "C1FGPiEquip"
        Me.C1FGPiEquip.Rows.Count = 1
        Me.C1FGPiEquip.Rows.DefaultSize = 19
        Me.C1FGPiEquip.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGPiEquip.Size = New System.Drawing.Size(712, 156)
        Me.C1FGPiEquip.TabIndex = 41
        '
        'C1FGEquip
        '
        Me.C1FGEquip.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGEquip.AllowEditing = False
        Me.C1FGEquip.AutoGenerateColumns = False
        Me.C1FGEquip.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGEquip.ColumnInfo = "2,0,0,0,0,95,Columns:0{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & vbTab &
    "1{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & vbTab
        Me.C1FGEquip.Location = New System.Drawing.Point(4, 8)
        Me.C1FGEquip.Name = "C1FGEquip"
        Me.C1FGEquip.Rows.Count = 1
        Me.C1FGEquip.Rows.DefaultSize = 19
        Me.C1FGEquip.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGEquip.Size = New System.Drawing.Size(712, 164)
        Me.C1FGEquip.TabIndex = 40
        '
        'FraChoixG4
        '
        Me.FraChoixG4.BackColor = System.Drawing.SystemColors.Control
        Me.FraChoixG4.Controls.Add(Me.C1FGFourni)
        Me.FraChoixG4.Controls.Add(Me.C1FGFoConnus)
        Me.FraChoixG4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraChoixG4.Location = New System.Drawing.Point(0, 32)
        Me.FraChoixG4.Name = "FraChoixG4"
        Me.FraChoixG4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraChoixG4.Size = New System.Drawing.Size(713, 441)
        Me.FraChoixG4.TabIndex = 16
        Me.FraChoixG4.TabStop = False
        Me.FraChoixG4.Visible = False
        '
        'C1FGFourni
        '
        Me.C1FGFourni.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGFourni.AllowEditing = False
        Me.C1FGFourni.AutoGenerateColumns = False
        Me.C1FGFourni.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGFourni.ColumnInfo = "3,0,0,0,0,95,Columns:0{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & vbTab &
    "1{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & vbTab & "2{Style:""DataType" &
    ":System.String;TextAlign:LeftCenter;"";}" & vbTab
        Me.C1FGFourni.Location = New System.Drawing.Point(4, 8)
        Me.C1FGFourni.Name = "C1FGFourni"
        Me.C1FGFourni.Rows.Count = 1
        Me.C1FGFourni.Rows.DefaultSize = 19
        Me.C1FGFourni.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGFourni.Size = New System.Drawing.Size(704, 180)
        Me.C1FGFourni.TabIndex = 41
        '
        'C1FGFoConnus
        '
        Me.C1FGFoConnus.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGFoConnus.AllowEditing = False
        Me.C1FGFoConnus.AutoGenerateColumns = False
        Me.C1FGFoConnus.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGFoConnus.ColumnInfo = resources.GetString("C1FGFoConnus.ColumnInfo")
        Me.C1FGFoConnus.Location = New System.Drawing.Point(4, 240)
        Me.C1FGFoConnus.Name = "C1FGFoConnus"
        Me.C1FGFoConnus.Rows.Count = 1
        Me.C1FGFoConnus.Rows.DefaultSize = 19
        Me.C1FGFoConnus.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGFoConnus.Size = New System.Drawing.Size(704, 152)
        Me.C1FGFoConnus.TabIndex = 40
        '
        'FraChoixG2
        '
        Me.FraChoixG2.BackColor = System.Drawing.SystemColors.Control
        Me.FraChoixG2.Controls.Add(Me.C1FGPDAM)
        Me.FraChoixG2.Controls.Add(Me.C1FGPG1)
        Me.FraChoixG2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraChoixG2.Location = New System.Drawing.Point(0, 58)
        Me.FraChoixG2.Name = "FraChoixG2"
        Me.FraChoixG2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraChoixG2.Size = New System.Drawing.Size(721, 417)
        Me.FraChoixG2.TabIndex = 25
        Me.FraChoixG2.TabStop = False
        Me.FraChoixG2.Visible = False
        '
        'C1FGPDAM
        '
        Me.C1FGPDAM.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGPDAM.AllowEditing = False
        Me.C1FGPDAM.AutoGenerateColumns = False
        Me.C1FGPDAM.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGPDAM.ColumnInfo = resources.GetString("C1FGPDAM.ColumnInfo")
        Me.C1FGPDAM.Location = New System.Drawing.Point(0, 212)
        Me.C1FGPDAM.Name = "C1FGPDAM"
        Me.C1FGPDAM.Rows.Count = 1
        Me.C1FGPDAM.Rows.DefaultSize = 19
        Me.C1FGPDAM.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGPDAM.Size = New System.Drawing.Size(720, 156)
        Me.C1FGPDAM.TabIndex = 41
        '
        'C1FGPG1
        '
        Me.C1FGPG1.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGPG1.AllowEditing = False
        Me.C1FGPG1.AutoGenerateColumns = False
        Me.C1FGPG1.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGPG1.ColumnInfo = resources.GetString("C1FGPG1.ColumnInfo")
        Me.C1FGPG1.Location = New System.Drawing.Point(0, 8)
        Me.C1FGPG1.Name = "C1FGPG1"
        Me.C1FGPG1.Rows.Count = 1
        Me.C1FGPG1.Rows.DefaultSize = 19
        Me.C1FGPG1.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGPG1.Size = New System.Drawing.Size(720, 156)
        Me.C1FGPG1.TabIndex = 40
        '
        'C1Cbo_Metiers
        '
        Me.C1Cbo_Metiers.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_Metiers.Caption = ""
        Me.C1Cbo_Metiers.CaptionHeight = 17
        Me.C1Cbo_Metiers.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_Metiers.ColumnCaptionHeight = 17
        Me.C1Cbo_Metiers.ColumnFooterHeight = 17
        Me.C1Cbo_Metiers.ContentHeight = 15
        Me.C1Cbo_Metiers.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_Metiers.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_Metiers.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_Metiers.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_Metiers.EditorHeight = 15
        Me.C1Cbo_Metiers.Images.Add(CType(resources.GetObject("C1Cbo_Metiers.Images"), System.Drawing.Image))
        Me.C1Cbo_Metiers.ItemHeight = 15
        Me.C1Cbo_Metiers.Location = New System.Drawing.Point(5, 6)
        Me.C1Cbo_Metiers.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Metiers.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Metiers.MaxLength = 32767
        Me.C1Cbo_Metiers.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Metiers.Name = "C1Cbo_Metiers"
        Me.C1Cbo_Metiers.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Metiers.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Metiers.Size = New System.Drawing.Size(265, 21)
        Me.C1Cbo_Metiers.TabIndex = 69
        Me.C1Cbo_Metiers.Text = "C1Combo1"
        Me.C1Cbo_Metiers.Visible = False
        Me.C1Cbo_Metiers.PropBag = resources.GetString("C1Cbo_Metiers.PropBag")
        '
        'FraCherchePiece
        '
        Me.FraCherchePiece.Controls.Add(Me.LblPiece)
        Me.FraCherchePiece.Controls.Add(Me.CmdPiece)
        Me.FraCherchePiece.Controls.Add(Me.TxtPieceCh)
        Me.FraCherchePiece.Location = New System.Drawing.Point(310, 0)
        Me.FraCherchePiece.Name = "FraCherchePiece"
        Me.FraCherchePiece.Size = New System.Drawing.Size(289, 62)
        Me.FraCherchePiece.TabIndex = 99
        Me.FraCherchePiece.TabStop = False
        '
        'LblPiece
        '
        Me.LblPiece.BackColor = System.Drawing.Color.Transparent
        Me.LblPiece.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPiece.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPiece.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPiece.Location = New System.Drawing.Point(69, 17)
        Me.LblPiece.Name = "LblPiece"
        Me.LblPiece.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPiece.Size = New System.Drawing.Size(213, 17)
        Me.LblPiece.TabIndex = 101
        Me.LblPiece.Text = "Label1"
        Me.LblPiece.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmdPiece
        '
        Me.CmdPiece.BackColor = System.Drawing.SystemColors.Control
        Me.CmdPiece.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdPiece.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdPiece.Location = New System.Drawing.Point(6, 14)
        Me.CmdPiece.Name = "CmdPiece"
        Me.CmdPiece.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdPiece.Size = New System.Drawing.Size(45, 42)
        Me.CmdPiece.TabIndex = 100
        Me.CmdPiece.UseVisualStyleBackColor = False
        '
        'TxtPieceCh
        '
        Me.TxtPieceCh.AcceptsReturn = True
        Me.TxtPieceCh.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieceCh.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieceCh.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieceCh.Location = New System.Drawing.Point(70, 36)
        Me.TxtPieceCh.MaxLength = 0
        Me.TxtPieceCh.Name = "TxtPieceCh"
        Me.TxtPieceCh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieceCh.Size = New System.Drawing.Size(213, 20)
        Me.TxtPieceCh.TabIndex = 99
        Me.TxtPieceCh.TabStop = False
        '
        'FrmChoixGrille
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1288, 519)
        Me.Controls.Add(Me.FraCherchePiece)
        Me.Controls.Add(Me.C1Cbo_Metiers)
        Me.Controls.Add(Me.TlbFonctions1)
        Me.Controls.Add(Me.TlbFonctions0)
        Me.Controls.Add(Me.TlbChoixG)
        Me.Controls.Add(Me.CmdFiltre)
        Me.Controls.Add(Me.TxtFiltre)
        Me.Controls.Add(Me.FraFam)
        Me.Controls.Add(Me.CmdGrFam1)
        Me.Controls.Add(Me.CmdGrFam0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.FraChoixG1)
        Me.Controls.Add(Me.FraChoixG4)
        Me.Controls.Add(Me.FraChoixG2)
        Me.Controls.Add(Me.FraChoixG0)
        Me.Controls.Add(Me.FraChoixG3)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(1, 1)
        Me.Name = "FrmChoixGrille"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TlbFonctions1.ResumeLayout(False)
        Me.TlbFonctions1.PerformLayout()
        Me.TlbFonctions0.ResumeLayout(False)
        Me.TlbFonctions0.PerformLayout()
        Me.FraChoixG1.ResumeLayout(False)
        CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGPGene, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbChoixG.ResumeLayout(False)
        Me.TlbChoixG.PerformLayout()
        Me.FraFam.ResumeLayout(False)
        Me.FraFam.PerformLayout()
        Me.FraChoixG0.ResumeLayout(False)
        CType(Me.C1FGPDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGPG0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraChoixG3.ResumeLayout(False)
        CType(Me.C1FGPiEquip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGEquip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraChoixG4.ResumeLayout(False)
        CType(Me.C1FGFourni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGFoConnus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraChoixG2.ResumeLayout(False)
        CType(Me.C1FGPDAM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGPG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Cbo_Metiers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraCherchePiece.ResumeLayout(False)
        Me.FraCherchePiece.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
'+
'+ Fin du code généré pour "Frm_ChoixGrille.designer.VB"
'+
