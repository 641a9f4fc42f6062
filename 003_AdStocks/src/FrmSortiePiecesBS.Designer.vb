<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSortiePiecesBS
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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

    Private components As System.ComponentModel.IContainer
    Public WithEvents _TlbLignes_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbLignes As System.Windows.Forms.ToolStrip
    Public WithEvents __TlbFonctions_1_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbFonctions1 As System.Windows.Forms.ToolStrip
    Public WithEvents __TlbFonctions_0_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents __TlbFonctions_0_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents __TlbFonctions_0_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbFonctions0 As System.Windows.Forms.ToolStrip
    Public WithEvents __TlbFonctions_2_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbFonctions2 As System.Windows.Forms.ToolStrip
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSortiePiecesBS))
        Me.TlbLignes = New System.Windows.Forms.ToolStrip
        Me._TlbLignes_Button1 = New System.Windows.Forms.ToolStripButton
        Me.C1FGBS = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.C1FGPGene = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.TlbFonctions1 = New System.Windows.Forms.ToolStrip
        Me.__TlbFonctions_1_Button1 = New System.Windows.Forms.ToolStripButton
        Me.TlbFonctions0 = New System.Windows.Forms.ToolStrip
        Me.__TlbFonctions_0_Button1 = New System.Windows.Forms.ToolStripButton
        Me.__TlbFonctions_0_Button2 = New System.Windows.Forms.ToolStripSeparator
        Me.__TlbFonctions_0_Button3 = New System.Windows.Forms.ToolStripButton
        Me.TlbFonctions2 = New System.Windows.Forms.ToolStrip
        Me.__TlbFonctions_2_Button1 = New System.Windows.Forms.ToolStripButton
        Me.RdbSortir0 = New System.Windows.Forms.RadioButton
        Me.RdbSortir1 = New System.Windows.Forms.RadioButton
        Me.RdbSortir2 = New System.Windows.Forms.RadioButton
        Me.FraOptions = New System.Windows.Forms.GroupBox
        Me.LblPiece = New System.Windows.Forms.Label
        Me.CmdPiece = New System.Windows.Forms.Button
        Me.TxtPieceCh = New System.Windows.Forms.TextBox
        Me.TxtFam1 = New System.Windows.Forms.TextBox
        Me.TxtFam0 = New System.Windows.Forms.TextBox
        Me.TlbImport = New System.Windows.Forms.ToolStrip
        Me.ToolSB_Import = New System.Windows.Forms.ToolStripButton
        Me.RdbFiltre3 = New System.Windows.Forms.RadioButton
        Me.TxtMag0 = New System.Windows.Forms.TextBox
        Me.TxtMag1 = New System.Windows.Forms.TextBox
        Me.CmdMag = New System.Windows.Forms.Button
        Me.CmdFiltre = New System.Windows.Forms.Button
        Me.TxtFiltre = New System.Windows.Forms.TextBox
        Me.RdbFiltre2 = New System.Windows.Forms.RadioButton
        Me.RdbFiltre1 = New System.Windows.Forms.RadioButton
        Me.RdbFiltre0 = New System.Windows.Forms.RadioButton
        Me.CmdGrFam = New System.Windows.Forms.Button
        Me.TlbLignes.SuspendLayout()
        CType(Me.C1FGBS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGPGene, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbFonctions1.SuspendLayout()
        Me.TlbFonctions0.SuspendLayout()
        Me.TlbFonctions2.SuspendLayout()
        Me.FraOptions.SuspendLayout()
        Me.TlbImport.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlbLignes
        '
        Me.TlbLignes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbLignes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbLignes_Button1})
        Me.TlbLignes.Location = New System.Drawing.Point(0, 0)
        Me.TlbLignes.Name = "TlbLignes"
        Me.TlbLignes.Size = New System.Drawing.Size(1117, 25)
        Me.TlbLignes.TabIndex = 10
        '
        '_TlbLignes_Button1
        '
        Me._TlbLignes_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbLignes_Button1.Name = "_TlbLignes_Button1"
        Me._TlbLignes_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbLignes_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'C1FGBS
        '
        Me.C1FGBS.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGBS.AllowEditing = False
        Me.C1FGBS.AutoGenerateColumns = False
        Me.C1FGBS.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGBS.ColumnInfo = resources.GetString("C1FGBS.ColumnInfo")
        Me.C1FGBS.Location = New System.Drawing.Point(1, 352)
        Me.C1FGBS.Name = "C1FGBS"
        Me.C1FGBS.Rows.Count = 1
        Me.C1FGBS.Rows.DefaultSize = 19
        Me.C1FGBS.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGBS.Size = New System.Drawing.Size(780, 106)
        Me.C1FGBS.TabIndex = 10
        '
        'C1FGPGene
        '
        Me.C1FGPGene.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGPGene.AllowEditing = False
        Me.C1FGPGene.AutoGenerateColumns = False
        Me.C1FGPGene.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGPGene.ColumnInfo = resources.GetString("C1FGPGene.ColumnInfo")
        Me.C1FGPGene.Location = New System.Drawing.Point(4, 149)
        Me.C1FGPGene.Name = "C1FGPGene"
        Me.C1FGPGene.Rows.Count = 1
        Me.C1FGPGene.Rows.DefaultSize = 19
        Me.C1FGPGene.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGPGene.Size = New System.Drawing.Size(780, 128)
        Me.C1FGPGene.TabIndex = 8
        '
        'TlbFonctions1
        '
        Me.TlbFonctions1.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFonctions1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFonctions1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.__TlbFonctions_1_Button1})
        Me.TlbFonctions1.Location = New System.Drawing.Point(9, 283)
        Me.TlbFonctions1.Name = "TlbFonctions1"
        Me.TlbFonctions1.Size = New System.Drawing.Size(26, 25)
        Me.TlbFonctions1.TabIndex = 11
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
        Me.TlbFonctions0.Location = New System.Drawing.Point(4, 461)
        Me.TlbFonctions0.Name = "TlbFonctions0"
        Me.TlbFonctions0.Size = New System.Drawing.Size(55, 25)
        Me.TlbFonctions0.TabIndex = 12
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
        'TlbFonctions2
        '
        Me.TlbFonctions2.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFonctions2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFonctions2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.__TlbFonctions_2_Button1})
        Me.TlbFonctions2.Location = New System.Drawing.Point(698, 283)
        Me.TlbFonctions2.Name = "TlbFonctions2"
        Me.TlbFonctions2.Size = New System.Drawing.Size(26, 25)
        Me.TlbFonctions2.TabIndex = 20
        '
        '__TlbFonctions_2_Button1
        '
        Me.__TlbFonctions_2_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.__TlbFonctions_2_Button1.Name = "__TlbFonctions_2_Button1"
        Me.__TlbFonctions_2_Button1.Size = New System.Drawing.Size(23, 22)
        Me.__TlbFonctions_2_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'RdbSortir0
        '
        Me.RdbSortir0.AutoSize = True
        Me.RdbSortir0.Location = New System.Drawing.Point(83, 283)
        Me.RdbSortir0.Name = "RdbSortir0"
        Me.RdbSortir0.Size = New System.Drawing.Size(90, 17)
        Me.RdbSortir0.TabIndex = 99
        Me.RdbSortir0.TabStop = True
        Me.RdbSortir0.Text = "RadioButton1"
        Me.RdbSortir0.UseVisualStyleBackColor = True
        '
        'RdbSortir1
        '
        Me.RdbSortir1.AutoSize = True
        Me.RdbSortir1.Location = New System.Drawing.Point(83, 306)
        Me.RdbSortir1.Name = "RdbSortir1"
        Me.RdbSortir1.Size = New System.Drawing.Size(90, 17)
        Me.RdbSortir1.TabIndex = 100
        Me.RdbSortir1.TabStop = True
        Me.RdbSortir1.Text = "RadioButton1"
        Me.RdbSortir1.UseVisualStyleBackColor = True
        '
        'RdbSortir2
        '
        Me.RdbSortir2.AutoSize = True
        Me.RdbSortir2.Location = New System.Drawing.Point(83, 329)
        Me.RdbSortir2.Name = "RdbSortir2"
        Me.RdbSortir2.Size = New System.Drawing.Size(90, 17)
        Me.RdbSortir2.TabIndex = 101
        Me.RdbSortir2.TabStop = True
        Me.RdbSortir2.Text = "RadioButton1"
        Me.RdbSortir2.UseVisualStyleBackColor = True
        '
        'FraOptions
        '
        Me.FraOptions.Controls.Add(Me.LblPiece)
        Me.FraOptions.Controls.Add(Me.CmdPiece)
        Me.FraOptions.Controls.Add(Me.TxtPieceCh)
        Me.FraOptions.Controls.Add(Me.TxtFam1)
        Me.FraOptions.Controls.Add(Me.TxtFam0)
        Me.FraOptions.Controls.Add(Me.TlbImport)
        Me.FraOptions.Controls.Add(Me.RdbFiltre3)
        Me.FraOptions.Controls.Add(Me.TxtMag0)
        Me.FraOptions.Controls.Add(Me.TxtMag1)
        Me.FraOptions.Controls.Add(Me.CmdMag)
        Me.FraOptions.Controls.Add(Me.CmdFiltre)
        Me.FraOptions.Controls.Add(Me.TxtFiltre)
        Me.FraOptions.Controls.Add(Me.RdbFiltre2)
        Me.FraOptions.Controls.Add(Me.RdbFiltre1)
        Me.FraOptions.Controls.Add(Me.RdbFiltre0)
        Me.FraOptions.Controls.Add(Me.CmdGrFam)
        Me.FraOptions.Location = New System.Drawing.Point(4, 41)
        Me.FraOptions.Name = "FraOptions"
        Me.FraOptions.Size = New System.Drawing.Size(1022, 102)
        Me.FraOptions.TabIndex = 102
        Me.FraOptions.TabStop = False
        '
        'LblPiece
        '
        Me.LblPiece.BackColor = System.Drawing.Color.Transparent
        Me.LblPiece.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPiece.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPiece.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPiece.Location = New System.Drawing.Point(788, 31)
        Me.LblPiece.Name = "LblPiece"
        Me.LblPiece.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPiece.Size = New System.Drawing.Size(213, 17)
        Me.LblPiece.TabIndex = 114
        Me.LblPiece.Text = "Label1"
        Me.LblPiece.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LblPiece.Visible = False
        '
        'CmdPiece
        '
        Me.CmdPiece.BackColor = System.Drawing.SystemColors.Control
        Me.CmdPiece.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdPiece.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdPiece.Location = New System.Drawing.Point(742, 31)
        Me.CmdPiece.Name = "CmdPiece"
        Me.CmdPiece.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdPiece.Size = New System.Drawing.Size(40, 41)
        Me.CmdPiece.TabIndex = 113
        Me.CmdPiece.UseVisualStyleBackColor = False
        '
        'TxtPieceCh
        '
        Me.TxtPieceCh.AcceptsReturn = True
        Me.TxtPieceCh.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieceCh.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieceCh.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieceCh.Location = New System.Drawing.Point(788, 55)
        Me.TxtPieceCh.MaxLength = 0
        Me.TxtPieceCh.Name = "TxtPieceCh"
        Me.TxtPieceCh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieceCh.Size = New System.Drawing.Size(216, 20)
        Me.TxtPieceCh.TabIndex = 112
        Me.TxtPieceCh.TabStop = False
        Me.TxtPieceCh.Visible = False
        '
        'TxtFam1
        '
        Me.TxtFam1.AcceptsReturn = True
        Me.TxtFam1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFam1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFam1.Enabled = False
        Me.TxtFam1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFam1.Location = New System.Drawing.Point(305, 55)
        Me.TxtFam1.MaxLength = 0
        Me.TxtFam1.Name = "TxtFam1"
        Me.TxtFam1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFam1.Size = New System.Drawing.Size(225, 20)
        Me.TxtFam1.TabIndex = 111
        '
        'TxtFam0
        '
        Me.TxtFam0.AcceptsReturn = True
        Me.TxtFam0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFam0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFam0.Enabled = False
        Me.TxtFam0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFam0.Location = New System.Drawing.Point(305, 33)
        Me.TxtFam0.MaxLength = 0
        Me.TxtFam0.Name = "TxtFam0"
        Me.TxtFam0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFam0.Size = New System.Drawing.Size(162, 20)
        Me.TxtFam0.TabIndex = 110
        '
        'TlbImport
        '
        Me.TlbImport.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbImport.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbImport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSB_Import})
        Me.TlbImport.Location = New System.Drawing.Point(10, 55)
        Me.TlbImport.Name = "TlbImport"
        Me.TlbImport.Size = New System.Drawing.Size(26, 25)
        Me.TlbImport.TabIndex = 109
        '
        'ToolSB_Import
        '
        Me.ToolSB_Import.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolSB_Import.Name = "ToolSB_Import"
        Me.ToolSB_Import.Size = New System.Drawing.Size(23, 22)
        Me.ToolSB_Import.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'RdbFiltre3
        '
        Me.RdbFiltre3.BackColor = System.Drawing.SystemColors.Control
        Me.RdbFiltre3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbFiltre3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbFiltre3.Location = New System.Drawing.Point(73, 58)
        Me.RdbFiltre3.Name = "RdbFiltre3"
        Me.RdbFiltre3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbFiltre3.Size = New System.Drawing.Size(164, 17)
        Me.RdbFiltre3.TabIndex = 105
        Me.RdbFiltre3.TabStop = True
        Me.RdbFiltre3.Text = "Option1"
        Me.RdbFiltre3.UseVisualStyleBackColor = False
        '
        'TxtMag0
        '
        Me.TxtMag0.AcceptsReturn = True
        Me.TxtMag0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMag0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMag0.Enabled = False
        Me.TxtMag0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMag0.Location = New System.Drawing.Point(557, 33)
        Me.TxtMag0.MaxLength = 80
        Me.TxtMag0.Name = "TxtMag0"
        Me.TxtMag0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMag0.Size = New System.Drawing.Size(137, 20)
        Me.TxtMag0.TabIndex = 108
        '
        'TxtMag1
        '
        Me.TxtMag1.AcceptsReturn = True
        Me.TxtMag1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMag1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMag1.Enabled = False
        Me.TxtMag1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMag1.Location = New System.Drawing.Point(557, 55)
        Me.TxtMag1.MaxLength = 80
        Me.TxtMag1.Name = "TxtMag1"
        Me.TxtMag1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMag1.Size = New System.Drawing.Size(137, 20)
        Me.TxtMag1.TabIndex = 107
        '
        'CmdMag
        '
        Me.CmdMag.BackColor = System.Drawing.SystemColors.Control
        Me.CmdMag.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdMag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdMag.Location = New System.Drawing.Point(701, 31)
        Me.CmdMag.Name = "CmdMag"
        Me.CmdMag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdMag.Size = New System.Drawing.Size(19, 21)
        Me.CmdMag.TabIndex = 104
        Me.CmdMag.Text = "?"
        Me.CmdMag.UseVisualStyleBackColor = False
        '
        'CmdFiltre
        '
        Me.CmdFiltre.BackColor = System.Drawing.SystemColors.Control
        Me.CmdFiltre.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdFiltre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFiltre.Location = New System.Drawing.Point(265, 31)
        Me.CmdFiltre.Name = "CmdFiltre"
        Me.CmdFiltre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdFiltre.Size = New System.Drawing.Size(19, 21)
        Me.CmdFiltre.TabIndex = 100
        Me.CmdFiltre.Text = "?"
        Me.CmdFiltre.UseVisualStyleBackColor = False
        '
        'TxtFiltre
        '
        Me.TxtFiltre.AcceptsReturn = True
        Me.TxtFiltre.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFiltre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFiltre.Enabled = False
        Me.TxtFiltre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFiltre.Location = New System.Drawing.Point(5, 31)
        Me.TxtFiltre.MaxLength = 0
        Me.TxtFiltre.Name = "TxtFiltre"
        Me.TxtFiltre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFiltre.Size = New System.Drawing.Size(257, 20)
        Me.TxtFiltre.TabIndex = 106
        '
        'RdbFiltre2
        '
        Me.RdbFiltre2.BackColor = System.Drawing.SystemColors.Control
        Me.RdbFiltre2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbFiltre2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbFiltre2.Location = New System.Drawing.Point(557, 11)
        Me.RdbFiltre2.Name = "RdbFiltre2"
        Me.RdbFiltre2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbFiltre2.Size = New System.Drawing.Size(161, 17)
        Me.RdbFiltre2.TabIndex = 103
        Me.RdbFiltre2.TabStop = True
        Me.RdbFiltre2.Text = "Option1"
        Me.RdbFiltre2.UseVisualStyleBackColor = False
        '
        'RdbFiltre1
        '
        Me.RdbFiltre1.BackColor = System.Drawing.SystemColors.Control
        Me.RdbFiltre1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbFiltre1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbFiltre1.Location = New System.Drawing.Point(305, 11)
        Me.RdbFiltre1.Name = "RdbFiltre1"
        Me.RdbFiltre1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbFiltre1.Size = New System.Drawing.Size(233, 17)
        Me.RdbFiltre1.TabIndex = 101
        Me.RdbFiltre1.TabStop = True
        Me.RdbFiltre1.Text = "Option1"
        Me.RdbFiltre1.UseVisualStyleBackColor = False
        '
        'RdbFiltre0
        '
        Me.RdbFiltre0.BackColor = System.Drawing.SystemColors.Control
        Me.RdbFiltre0.Checked = True
        Me.RdbFiltre0.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbFiltre0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbFiltre0.Location = New System.Drawing.Point(5, 11)
        Me.RdbFiltre0.Name = "RdbFiltre0"
        Me.RdbFiltre0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbFiltre0.Size = New System.Drawing.Size(257, 17)
        Me.RdbFiltre0.TabIndex = 99
        Me.RdbFiltre0.TabStop = True
        Me.RdbFiltre0.Text = "Option1"
        Me.RdbFiltre0.UseVisualStyleBackColor = False
        '
        'CmdGrFam
        '
        Me.CmdGrFam.BackColor = System.Drawing.SystemColors.Control
        Me.CmdGrFam.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdGrFam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdGrFam.Location = New System.Drawing.Point(509, 31)
        Me.CmdGrFam.Name = "CmdGrFam"
        Me.CmdGrFam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdGrFam.Size = New System.Drawing.Size(19, 21)
        Me.CmdGrFam.TabIndex = 102
        Me.CmdGrFam.Text = "?"
        Me.CmdGrFam.UseVisualStyleBackColor = False
        '
        'FrmSortiePiecesBS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1117, 512)
        Me.Controls.Add(Me.FraOptions)
        Me.Controls.Add(Me.RdbSortir2)
        Me.Controls.Add(Me.RdbSortir1)
        Me.Controls.Add(Me.RdbSortir0)
        Me.Controls.Add(Me.C1FGPGene)
        Me.Controls.Add(Me.C1FGBS)
        Me.Controls.Add(Me.TlbFonctions2)
        Me.Controls.Add(Me.TlbFonctions1)
        Me.Controls.Add(Me.TlbFonctions0)
        Me.Controls.Add(Me.TlbLignes)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "FrmSortiePiecesBS"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TlbLignes.ResumeLayout(False)
        Me.TlbLignes.PerformLayout()
        CType(Me.C1FGBS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGPGene, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbFonctions1.ResumeLayout(False)
        Me.TlbFonctions1.PerformLayout()
        Me.TlbFonctions0.ResumeLayout(False)
        Me.TlbFonctions0.PerformLayout()
        Me.TlbFonctions2.ResumeLayout(False)
        Me.TlbFonctions2.PerformLayout()
        Me.FraOptions.ResumeLayout(False)
        Me.FraOptions.PerformLayout()
        Me.TlbImport.ResumeLayout(False)
        Me.TlbImport.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1FGPGene As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGBS As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents RdbSortir0 As System.Windows.Forms.RadioButton
    Friend WithEvents RdbSortir1 As System.Windows.Forms.RadioButton
    Friend WithEvents RdbSortir2 As System.Windows.Forms.RadioButton
    Friend WithEvents FraOptions As System.Windows.Forms.GroupBox
    Public WithEvents LblPiece As System.Windows.Forms.Label
    Public WithEvents CmdPiece As System.Windows.Forms.Button
    Public WithEvents TxtPieceCh As System.Windows.Forms.TextBox
    Public WithEvents TxtFam1 As System.Windows.Forms.TextBox
    Public WithEvents TxtFam0 As System.Windows.Forms.TextBox
    Public WithEvents TlbImport As System.Windows.Forms.ToolStrip
    Public WithEvents ToolSB_Import As System.Windows.Forms.ToolStripButton
    Public WithEvents RdbFiltre3 As System.Windows.Forms.RadioButton
    Public WithEvents TxtMag0 As System.Windows.Forms.TextBox
    Public WithEvents TxtMag1 As System.Windows.Forms.TextBox
    Public WithEvents CmdMag As System.Windows.Forms.Button
    Public WithEvents CmdFiltre As System.Windows.Forms.Button
    Public WithEvents TxtFiltre As System.Windows.Forms.TextBox
    Public WithEvents RdbFiltre2 As System.Windows.Forms.RadioButton
    Public WithEvents RdbFiltre1 As System.Windows.Forms.RadioButton
    Public WithEvents RdbFiltre0 As System.Windows.Forms.RadioButton
    Public WithEvents CmdGrFam As System.Windows.Forms.Button
End Class
