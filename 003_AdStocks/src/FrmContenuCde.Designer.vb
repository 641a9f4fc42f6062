<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmContenuCde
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
	Public WithEvents _TlbLignes_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbLignes_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbLignes_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbLignes As System.Windows.Forms.ToolStrip
	Public WithEvents RdbFiltre3 As System.Windows.Forms.RadioButton
	Public WithEvents RdbFiltre2 As System.Windows.Forms.RadioButton
	Public WithEvents RdbFiltre1 As System.Windows.Forms.RadioButton
	Public WithEvents RdbFiltre0 As System.Windows.Forms.RadioButton
	Public WithEvents TxtFam1 As System.Windows.Forms.TextBox
	Public WithEvents TxtFam0 As System.Windows.Forms.TextBox
	Public WithEvents FraFam As System.Windows.Forms.GroupBox
	Public WithEvents CmdGrFam1 As System.Windows.Forms.Button
	Public WithEvents CmdGrFam0 As System.Windows.Forms.Button
	Public WithEvents __TlbFonctions_1_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbFonctions1 As System.Windows.Forms.ToolStrip
	Public WithEvents __TlbFonctions_0_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents __TlbFonctions_0_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents __TlbFonctions_0_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents __TlbFonctions_0_Button4 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents __TlbFonctions_0_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbFonctions0 As System.Windows.Forms.ToolStrip
	Public WithEvents __TlbFonctions_2_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbFonctions2 As System.Windows.Forms.ToolStrip
	Public WithEvents FraCde As System.Windows.Forms.GroupBox
    Friend WithEvents C1FGPGene As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGLignes As C1.Win.C1FlexGrid.C1FlexGrid
	Public WithEvents LblPiece As System.Windows.Forms.Label
	Public WithEvents CmdPiece As System.Windows.Forms.Button
	Public WithEvents TxtPieceCh As System.Windows.Forms.TextBox
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  Ne la modifiez
    'pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmContenuCde))
        Me.TlbLignes = New System.Windows.Forms.ToolStrip()
        Me._TlbLignes_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbLignes_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbLignes_Button3 = New System.Windows.Forms.ToolStripButton()
        Me.RdbFiltre3 = New System.Windows.Forms.RadioButton()
        Me.RdbFiltre2 = New System.Windows.Forms.RadioButton()
        Me.RdbFiltre1 = New System.Windows.Forms.RadioButton()
        Me.RdbFiltre0 = New System.Windows.Forms.RadioButton()
        Me.FraFam = New System.Windows.Forms.GroupBox()
        Me.TxtFam1 = New System.Windows.Forms.TextBox()
        Me.TxtFam0 = New System.Windows.Forms.TextBox()
        Me.CmdGrFam1 = New System.Windows.Forms.Button()
        Me.CmdGrFam0 = New System.Windows.Forms.Button()
        Me.FraCde = New System.Windows.Forms.GroupBox()
        Me.C1FGLignes = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1FGPGene = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TlbFonctions1 = New System.Windows.Forms.ToolStrip()
        Me.__TlbFonctions_1_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.TlbFonctions0 = New System.Windows.Forms.ToolStrip()
        Me.__TlbFonctions_0_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.__TlbFonctions_0_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me.__TlbFonctions_0_Button3 = New System.Windows.Forms.ToolStripButton()
        Me.__TlbFonctions_0_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me.__TlbFonctions_0_Button5 = New System.Windows.Forms.ToolStripButton()
        Me.TlbFonctions2 = New System.Windows.Forms.ToolStrip()
        Me.__TlbFonctions_2_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.LblPiece = New System.Windows.Forms.Label()
        Me.CmdPiece = New System.Windows.Forms.Button()
        Me.TxtPieceCh = New System.Windows.Forms.TextBox()
        Me.TlbLignes.SuspendLayout()
        Me.FraFam.SuspendLayout()
        Me.FraCde.SuspendLayout()
        CType(Me.C1FGLignes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGPGene, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbFonctions1.SuspendLayout()
        Me.TlbFonctions0.SuspendLayout()
        Me.TlbFonctions2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlbLignes
        '
        Me.TlbLignes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbLignes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbLignes_Button1, Me._TlbLignes_Button2, Me._TlbLignes_Button3})
        Me.TlbLignes.Location = New System.Drawing.Point(0, 0)
        Me.TlbLignes.Name = "TlbLignes"
        Me.TlbLignes.Size = New System.Drawing.Size(1003, 25)
        Me.TlbLignes.TabIndex = 12
        '
        '_TlbLignes_Button1
        '
        Me._TlbLignes_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbLignes_Button1.Name = "_TlbLignes_Button1"
        Me._TlbLignes_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbLignes_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbLignes_Button2
        '
        Me._TlbLignes_Button2.Name = "_TlbLignes_Button2"
        Me._TlbLignes_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbLignes_Button3
        '
        Me._TlbLignes_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbLignes_Button3.Name = "_TlbLignes_Button3"
        Me._TlbLignes_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbLignes_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'RdbFiltre3
        '
        Me.RdbFiltre3.BackColor = System.Drawing.SystemColors.Control
        Me.RdbFiltre3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbFiltre3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbFiltre3.Location = New System.Drawing.Point(424, 72)
        Me.RdbFiltre3.Name = "RdbFiltre3"
        Me.RdbFiltre3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbFiltre3.Size = New System.Drawing.Size(187, 17)
        Me.RdbFiltre3.TabIndex = 11
        Me.RdbFiltre3.TabStop = True
        Me.RdbFiltre3.Text = "Option1"
        Me.RdbFiltre3.UseVisualStyleBackColor = False
        '
        'RdbFiltre2
        '
        Me.RdbFiltre2.BackColor = System.Drawing.SystemColors.Control
        Me.RdbFiltre2.Checked = True
        Me.RdbFiltre2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbFiltre2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbFiltre2.Location = New System.Drawing.Point(424, 48)
        Me.RdbFiltre2.Name = "RdbFiltre2"
        Me.RdbFiltre2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbFiltre2.Size = New System.Drawing.Size(121, 17)
        Me.RdbFiltre2.TabIndex = 10
        Me.RdbFiltre2.TabStop = True
        Me.RdbFiltre2.Text = "Option1"
        Me.RdbFiltre2.UseVisualStyleBackColor = False
        '
        'RdbFiltre1
        '
        Me.RdbFiltre1.BackColor = System.Drawing.SystemColors.Control
        Me.RdbFiltre1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbFiltre1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbFiltre1.Location = New System.Drawing.Point(288, 72)
        Me.RdbFiltre1.Name = "RdbFiltre1"
        Me.RdbFiltre1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbFiltre1.Size = New System.Drawing.Size(121, 17)
        Me.RdbFiltre1.TabIndex = 9
        Me.RdbFiltre1.TabStop = True
        Me.RdbFiltre1.Text = "Option1"
        Me.RdbFiltre1.UseVisualStyleBackColor = False
        '
        'RdbFiltre0
        '
        Me.RdbFiltre0.BackColor = System.Drawing.SystemColors.Control
        Me.RdbFiltre0.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbFiltre0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbFiltre0.Location = New System.Drawing.Point(288, 48)
        Me.RdbFiltre0.Name = "RdbFiltre0"
        Me.RdbFiltre0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbFiltre0.Size = New System.Drawing.Size(121, 17)
        Me.RdbFiltre0.TabIndex = 8
        Me.RdbFiltre0.TabStop = True
        Me.RdbFiltre0.Text = "Option1"
        Me.RdbFiltre0.UseVisualStyleBackColor = False
        '
        'FraFam
        '
        Me.FraFam.BackColor = System.Drawing.SystemColors.Control
        Me.FraFam.Controls.Add(Me.TxtFam1)
        Me.FraFam.Controls.Add(Me.TxtFam0)
        Me.FraFam.Enabled = False
        Me.FraFam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraFam.Location = New System.Drawing.Point(0, 40)
        Me.FraFam.Name = "FraFam"
        Me.FraFam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraFam.Size = New System.Drawing.Size(232, 62)
        Me.FraFam.TabIndex = 4
        Me.FraFam.TabStop = False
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
        Me.TxtFam1.TabIndex = 6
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
        Me.TxtFam0.TabIndex = 5
        '
        'CmdGrFam1
        '
        Me.CmdGrFam1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdGrFam1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdGrFam1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdGrFam1.Location = New System.Drawing.Point(243, 80)
        Me.CmdGrFam1.Name = "CmdGrFam1"
        Me.CmdGrFam1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdGrFam1.Size = New System.Drawing.Size(22, 19)
        Me.CmdGrFam1.TabIndex = 3
        Me.CmdGrFam1.Text = "..."
        Me.CmdGrFam1.UseVisualStyleBackColor = False
        '
        'CmdGrFam0
        '
        Me.CmdGrFam0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdGrFam0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdGrFam0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdGrFam0.Location = New System.Drawing.Point(243, 48)
        Me.CmdGrFam0.Name = "CmdGrFam0"
        Me.CmdGrFam0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdGrFam0.Size = New System.Drawing.Size(22, 19)
        Me.CmdGrFam0.TabIndex = 2
        Me.CmdGrFam0.Text = "?"
        Me.CmdGrFam0.UseVisualStyleBackColor = False
        '
        'FraCde
        '
        Me.FraCde.BackColor = System.Drawing.SystemColors.Control
        Me.FraCde.Controls.Add(Me.C1FGLignes)
        Me.FraCde.Controls.Add(Me.C1FGPGene)
        Me.FraCde.Controls.Add(Me.TlbFonctions1)
        Me.FraCde.Controls.Add(Me.TlbFonctions0)
        Me.FraCde.Controls.Add(Me.TlbFonctions2)
        Me.FraCde.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraCde.Location = New System.Drawing.Point(0, 96)
        Me.FraCde.Margin = New System.Windows.Forms.Padding(1)
        Me.FraCde.Name = "FraCde"
        Me.FraCde.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraCde.Size = New System.Drawing.Size(791, 427)
        Me.FraCde.TabIndex = 0
        Me.FraCde.TabStop = False
        '
        'C1FGLignes
        '
        Me.C1FGLignes.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGLignes.AllowEditing = False
        Me.C1FGLignes.AutoGenerateColumns = False
        Me.C1FGLignes.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGLignes.ColumnInfo = resources.GetString("C1FGLignes.ColumnInfo")
        Me.C1FGLignes.Location = New System.Drawing.Point(0, 220)
        Me.C1FGLignes.Name = "C1FGLignes"
        Me.C1FGLignes.Rows.Count = 1
        Me.C1FGLignes.Rows.DefaultSize = 19
        Me.C1FGLignes.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGLignes.Size = New System.Drawing.Size(788, 164)
        Me.C1FGLignes.TabIndex = 42
        '
        'C1FGPGene
        '
        Me.C1FGPGene.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGPGene.AllowEditing = False
        Me.C1FGPGene.AutoGenerateColumns = False
        Me.C1FGPGene.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGPGene.ColumnInfo = resources.GetString("C1FGPGene.ColumnInfo")
        Me.C1FGPGene.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
        Me.C1FGPGene.Location = New System.Drawing.Point(0, 8)
        Me.C1FGPGene.Name = "C1FGPGene"
        Me.C1FGPGene.Rows.Count = 1
        Me.C1FGPGene.Rows.DefaultSize = 19
        Me.C1FGPGene.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGPGene.Size = New System.Drawing.Size(788, 164)
        Me.C1FGPGene.TabIndex = 41
        '
        'TlbFonctions1
        '
        Me.TlbFonctions1.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFonctions1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFonctions1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.__TlbFonctions_1_Button1})
        Me.TlbFonctions1.Location = New System.Drawing.Point(8, 176)
        Me.TlbFonctions1.Name = "TlbFonctions1"
        Me.TlbFonctions1.Size = New System.Drawing.Size(26, 25)
        Me.TlbFonctions1.TabIndex = 13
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
        Me.TlbFonctions0.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.__TlbFonctions_0_Button1, Me.__TlbFonctions_0_Button2, Me.__TlbFonctions_0_Button3, Me.__TlbFonctions_0_Button4, Me.__TlbFonctions_0_Button5})
        Me.TlbFonctions0.Location = New System.Drawing.Point(8, 384)
        Me.TlbFonctions0.Name = "TlbFonctions0"
        Me.TlbFonctions0.Size = New System.Drawing.Size(84, 25)
        Me.TlbFonctions0.TabIndex = 14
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
        '__TlbFonctions_0_Button4
        '
        Me.__TlbFonctions_0_Button4.Name = "__TlbFonctions_0_Button4"
        Me.__TlbFonctions_0_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '__TlbFonctions_0_Button5
        '
        Me.__TlbFonctions_0_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.__TlbFonctions_0_Button5.Name = "__TlbFonctions_0_Button5"
        Me.__TlbFonctions_0_Button5.Size = New System.Drawing.Size(23, 22)
        Me.__TlbFonctions_0_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TlbFonctions2
        '
        Me.TlbFonctions2.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFonctions2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFonctions2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.__TlbFonctions_2_Button1})
        Me.TlbFonctions2.Location = New System.Drawing.Point(656, 176)
        Me.TlbFonctions2.Name = "TlbFonctions2"
        Me.TlbFonctions2.Size = New System.Drawing.Size(26, 25)
        Me.TlbFonctions2.TabIndex = 15
        '
        '__TlbFonctions_2_Button1
        '
        Me.__TlbFonctions_2_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.__TlbFonctions_2_Button1.Name = "__TlbFonctions_2_Button1"
        Me.__TlbFonctions_2_Button1.Size = New System.Drawing.Size(23, 22)
        Me.__TlbFonctions_2_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'LblPiece
        '
        Me.LblPiece.BackColor = System.Drawing.Color.Transparent
        Me.LblPiece.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPiece.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPiece.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPiece.Location = New System.Drawing.Point(663, 51)
        Me.LblPiece.Name = "LblPiece"
        Me.LblPiece.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPiece.Size = New System.Drawing.Size(213, 17)
        Me.LblPiece.TabIndex = 95
        Me.LblPiece.Text = "Label1"
        Me.LblPiece.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LblPiece.Visible = False
        '
        'CmdPiece
        '
        Me.CmdPiece.BackColor = System.Drawing.SystemColors.Control
        Me.CmdPiece.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdPiece.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdPiece.Location = New System.Drawing.Point(617, 51)
        Me.CmdPiece.Name = "CmdPiece"
        Me.CmdPiece.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdPiece.Size = New System.Drawing.Size(40, 41)
        Me.CmdPiece.TabIndex = 94
        Me.CmdPiece.UseVisualStyleBackColor = False
        '
        'TxtPieceCh
        '
        Me.TxtPieceCh.AcceptsReturn = True
        Me.TxtPieceCh.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieceCh.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieceCh.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieceCh.Location = New System.Drawing.Point(663, 75)
        Me.TxtPieceCh.MaxLength = 0
        Me.TxtPieceCh.Name = "TxtPieceCh"
        Me.TxtPieceCh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieceCh.Size = New System.Drawing.Size(216, 20)
        Me.TxtPieceCh.TabIndex = 93
        Me.TxtPieceCh.TabStop = False
        Me.TxtPieceCh.Visible = False
        '
        'FrmContenuCde
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1003, 526)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblPiece)
        Me.Controls.Add(Me.CmdPiece)
        Me.Controls.Add(Me.TxtPieceCh)
        Me.Controls.Add(Me.RdbFiltre3)
        Me.Controls.Add(Me.RdbFiltre2)
        Me.Controls.Add(Me.RdbFiltre1)
        Me.Controls.Add(Me.RdbFiltre0)
        Me.Controls.Add(Me.FraFam)
        Me.Controls.Add(Me.CmdGrFam1)
        Me.Controls.Add(Me.CmdGrFam0)
        Me.Controls.Add(Me.FraCde)
        Me.Controls.Add(Me.TlbLignes)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "FrmContenuCde"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TlbLignes.ResumeLayout(False)
        Me.TlbLignes.PerformLayout()
        Me.FraFam.ResumeLayout(False)
        Me.FraFam.PerformLayout()
        Me.FraCde.ResumeLayout(False)
        Me.FraCde.PerformLayout()
        CType(Me.C1FGLignes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGPGene, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbFonctions1.ResumeLayout(False)
        Me.TlbFonctions1.PerformLayout()
        Me.TlbFonctions0.ResumeLayout(False)
        Me.TlbFonctions0.PerformLayout()
        Me.TlbFonctions2.ResumeLayout(False)
        Me.TlbFonctions2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
