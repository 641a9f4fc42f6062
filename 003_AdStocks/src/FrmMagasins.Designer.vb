<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMagasins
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
	Public WithEvents TxtMag1 As System.Windows.Forms.TextBox
	Public WithEvents TxtMag0 As System.Windows.Forms.TextBox
	Public WithEvents CboZMag As System.Windows.Forms.ComboBox
	Public WithEvents LblMag1 As System.Windows.Forms.Label
	Public WithEvents LblMag0 As System.Windows.Forms.Label
	Public WithEvents LblMag2 As System.Windows.Forms.Label
	Public WithEvents LblExplique As System.Windows.Forms.Label
	Public WithEvents FraMagasins As System.Windows.Forms.GroupBox
	Public WithEvents _TlbFonctions_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbFonctions_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbFonctions_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbFonctions_Button4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbFonctions_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbFonctions_Button6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbFonctions_Button7 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbFonctions_Button8 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbFonctions_Button9 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbFonctions_Button10 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbFonctions_Button11 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbFonctions As System.Windows.Forms.ToolStrip
    Public WithEvents ImlDArbo As System.Windows.Forms.ImageList
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents _TlbMagasins_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbMagasins_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbMagasins_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbMagasins_Button4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbMagasins_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbMagasins_Button6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbMagasins_Button7 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbMagasins_Button8 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbMagasins_Button9 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbMagasins_Button10 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbMagasins_Button11 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbMagasins_Button12 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbMagasins_Button13 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbMagasins As System.Windows.Forms.ToolStrip
	Public WithEvents TRVMagasins As System.Windows.Forms.TreeView
    '-Menu couché Fonctions
    '-Menu couché Magasins
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Peut être modifiée à l'aide du Concepteur Windows Form.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMagasins))
        Me.FraMagasins = New System.Windows.Forms.GroupBox()
        Me.TxtMag1 = New System.Windows.Forms.TextBox()
        Me.TxtMag0 = New System.Windows.Forms.TextBox()
        Me.CboZMag = New System.Windows.Forms.ComboBox()
        Me.LblMag1 = New System.Windows.Forms.Label()
        Me.LblMag0 = New System.Windows.Forms.Label()
        Me.LblMag2 = New System.Windows.Forms.Label()
        Me.LblExplique = New System.Windows.Forms.Label()
        Me.TlbFonctions = New System.Windows.Forms.ToolStrip()
        Me._TlbFonctions_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbFonctions_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbFonctions_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbFonctions_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbFonctions_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._TlbFonctions_Button6 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbFonctions_Button7 = New System.Windows.Forms.ToolStripButton()
        Me._TlbFonctions_Button8 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbFonctions_Button9 = New System.Windows.Forms.ToolStripButton()
        Me._TlbFonctions_Button10 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbFonctions_Button11 = New System.Windows.Forms.ToolStripButton()
        Me._TlbFonctions_Button12 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbFonctions_Button13 = New System.Windows.Forms.ToolStripButton()
        Me.ImlDArbo = New System.Windows.Forms.ImageList(Me.components)
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.TlbMagasins = New System.Windows.Forms.ToolStrip()
        Me._TlbMagasins_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbMagasins_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbMagasins_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbMagasins_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbMagasins_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._TlbMagasins_Button6 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbMagasins_Button7 = New System.Windows.Forms.ToolStripButton()
        Me._TlbMagasins_Button8 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbMagasins_Button9 = New System.Windows.Forms.ToolStripButton()
        Me._TlbMagasins_Button10 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbMagasins_Button11 = New System.Windows.Forms.ToolStripButton()
        Me._TlbMagasins_Button12 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbMagasins_Button13 = New System.Windows.Forms.ToolStripButton()
        Me.TRVMagasins = New System.Windows.Forms.TreeView()
        Me.C1Cbo_ZMag = New C1.Win.C1List.C1Combo()
        Me.C1FGStocks = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1FGAbsents = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FraMagasins.SuspendLayout()
        Me.TlbFonctions.SuspendLayout()
        Me.TlbMagasins.SuspendLayout()
        CType(Me.C1Cbo_ZMag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGStocks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGAbsents, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FraMagasins
        '
        Me.FraMagasins.BackColor = System.Drawing.SystemColors.Control
        Me.FraMagasins.Controls.Add(Me.TxtMag1)
        Me.FraMagasins.Controls.Add(Me.TxtMag0)
        Me.FraMagasins.Controls.Add(Me.CboZMag)
        Me.FraMagasins.Controls.Add(Me.LblMag1)
        Me.FraMagasins.Controls.Add(Me.LblMag0)
        Me.FraMagasins.Controls.Add(Me.LblMag2)
        Me.FraMagasins.Controls.Add(Me.LblExplique)
        Me.FraMagasins.Enabled = False
        Me.FraMagasins.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraMagasins.Location = New System.Drawing.Point(264, 48)
        Me.FraMagasins.Name = "FraMagasins"
        Me.FraMagasins.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraMagasins.Size = New System.Drawing.Size(497, 97)
        Me.FraMagasins.TabIndex = 5
        Me.FraMagasins.TabStop = False
        '
        'TxtMag1
        '
        Me.TxtMag1.AcceptsReturn = True
        Me.TxtMag1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMag1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMag1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMag1.Location = New System.Drawing.Point(112, 40)
        Me.TxtMag1.MaxLength = 50
        Me.TxtMag1.Name = "TxtMag1"
        Me.TxtMag1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMag1.Size = New System.Drawing.Size(321, 20)
        Me.TxtMag1.TabIndex = 8
        '
        'TxtMag0
        '
        Me.TxtMag0.AcceptsReturn = True
        Me.TxtMag0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMag0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMag0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMag0.Location = New System.Drawing.Point(112, 16)
        Me.TxtMag0.MaxLength = 20
        Me.TxtMag0.Name = "TxtMag0"
        Me.TxtMag0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMag0.Size = New System.Drawing.Size(273, 20)
        Me.TxtMag0.TabIndex = 7
        '
        'CboZMag
        '
        Me.CboZMag.BackColor = System.Drawing.SystemColors.Window
        Me.CboZMag.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboZMag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboZMag.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboZMag.Location = New System.Drawing.Point(112, 64)
        Me.CboZMag.Name = "CboZMag"
        Me.CboZMag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboZMag.Size = New System.Drawing.Size(161, 21)
        Me.CboZMag.TabIndex = 6
        '
        'LblMag1
        '
        Me.LblMag1.BackColor = System.Drawing.Color.Transparent
        Me.LblMag1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMag1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMag1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblMag1.Location = New System.Drawing.Point(8, 40)
        Me.LblMag1.Name = "LblMag1"
        Me.LblMag1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMag1.Size = New System.Drawing.Size(97, 17)
        Me.LblMag1.TabIndex = 11
        Me.LblMag1.Text = "Label1"
        Me.LblMag1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblMag0
        '
        Me.LblMag0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblMag0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMag0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMag0.ForeColor = System.Drawing.Color.Blue
        Me.LblMag0.Location = New System.Drawing.Point(8, 16)
        Me.LblMag0.Name = "LblMag0"
        Me.LblMag0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMag0.Size = New System.Drawing.Size(97, 17)
        Me.LblMag0.TabIndex = 10
        Me.LblMag0.Text = "Label1"
        Me.LblMag0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblMag2
        '
        Me.LblMag2.BackColor = System.Drawing.Color.Transparent
        Me.LblMag2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMag2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMag2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblMag2.Location = New System.Drawing.Point(8, 64)
        Me.LblMag2.Name = "LblMag2"
        Me.LblMag2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMag2.Size = New System.Drawing.Size(97, 17)
        Me.LblMag2.TabIndex = 9
        Me.LblMag2.Text = "Label1"
        Me.LblMag2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblExplique
        '
        Me.LblExplique.BackColor = System.Drawing.SystemColors.Control
        Me.LblExplique.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblExplique.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblExplique.Location = New System.Drawing.Point(8, 72)
        Me.LblExplique.Name = "LblExplique"
        Me.LblExplique.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblExplique.Size = New System.Drawing.Size(481, 17)
        Me.LblExplique.TabIndex = 13
        Me.LblExplique.Text = "Explique"
        Me.LblExplique.Visible = False
        '
        'TlbFonctions
        '
        Me.TlbFonctions.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFonctions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFonctions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbFonctions_Button1, Me._TlbFonctions_Button2, Me._TlbFonctions_Button3, Me._TlbFonctions_Button4, Me._TlbFonctions_Button5, Me._TlbFonctions_Button6, Me._TlbFonctions_Button7, Me._TlbFonctions_Button8, Me._TlbFonctions_Button9, Me._TlbFonctions_Button10, Me._TlbFonctions_Button11, Me._TlbFonctions_Button12, Me._TlbFonctions_Button13})
        Me.TlbFonctions.Location = New System.Drawing.Point(264, 412)
        Me.TlbFonctions.Name = "TlbFonctions"
        Me.TlbFonctions.Size = New System.Drawing.Size(200, 25)
        Me.TlbFonctions.TabIndex = 12
        '
        '_TlbFonctions_Button1
        '
        Me._TlbFonctions_Button1.CheckOnClick = True
        Me._TlbFonctions_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button1.Name = "_TlbFonctions_Button1"
        Me._TlbFonctions_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbFonctions_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbFonctions_Button2
        '
        Me._TlbFonctions_Button2.Name = "_TlbFonctions_Button2"
        Me._TlbFonctions_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbFonctions_Button3
        '
        Me._TlbFonctions_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button3.Name = "_TlbFonctions_Button3"
        Me._TlbFonctions_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbFonctions_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbFonctions_Button4
        '
        Me._TlbFonctions_Button4.Name = "_TlbFonctions_Button4"
        Me._TlbFonctions_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbFonctions_Button5
        '
        Me._TlbFonctions_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button5.Name = "_TlbFonctions_Button5"
        Me._TlbFonctions_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbFonctions_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbFonctions_Button6
        '
        Me._TlbFonctions_Button6.Name = "_TlbFonctions_Button6"
        Me._TlbFonctions_Button6.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbFonctions_Button7
        '
        Me._TlbFonctions_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button7.Name = "_TlbFonctions_Button7"
        Me._TlbFonctions_Button7.Size = New System.Drawing.Size(23, 22)
        Me._TlbFonctions_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbFonctions_Button8
        '
        Me._TlbFonctions_Button8.Name = "_TlbFonctions_Button8"
        Me._TlbFonctions_Button8.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbFonctions_Button9
        '
        Me._TlbFonctions_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button9.Name = "_TlbFonctions_Button9"
        Me._TlbFonctions_Button9.Size = New System.Drawing.Size(23, 22)
        Me._TlbFonctions_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbFonctions_Button10
        '
        Me._TlbFonctions_Button10.Name = "_TlbFonctions_Button10"
        Me._TlbFonctions_Button10.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbFonctions_Button11
        '
        Me._TlbFonctions_Button11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button11.Name = "_TlbFonctions_Button11"
        Me._TlbFonctions_Button11.Size = New System.Drawing.Size(23, 22)
        Me._TlbFonctions_Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbFonctions_Button12
        '
        Me._TlbFonctions_Button12.Name = "_TlbFonctions_Button12"
        Me._TlbFonctions_Button12.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbFonctions_Button13
        '
        Me._TlbFonctions_Button13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button13.ImageTransparentColor = System.Drawing.Color.White
        Me._TlbFonctions_Button13.Name = "_TlbFonctions_Button13"
        Me._TlbFonctions_Button13.Size = New System.Drawing.Size(23, 22)
        Me._TlbFonctions_Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ImlDArbo
        '
        Me.ImlDArbo.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImlDArbo.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImlDArbo.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(448, 440)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 2
        Me.CmdVA0.UseVisualStyleBackColor = False
        Me.CmdVA0.Visible = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(520, 440)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 1
        Me.CmdVA1.UseVisualStyleBackColor = False
        Me.CmdVA1.Visible = False
        '
        'TlbMagasins
        '
        Me.TlbMagasins.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbMagasins.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbMagasins_Button1, Me._TlbMagasins_Button2, Me._TlbMagasins_Button3, Me._TlbMagasins_Button4, Me._TlbMagasins_Button5, Me._TlbMagasins_Button6, Me._TlbMagasins_Button7, Me._TlbMagasins_Button8, Me._TlbMagasins_Button9, Me._TlbMagasins_Button10, Me._TlbMagasins_Button11, Me._TlbMagasins_Button12, Me._TlbMagasins_Button13})
        Me.TlbMagasins.Location = New System.Drawing.Point(0, 0)
        Me.TlbMagasins.Name = "TlbMagasins"
        Me.TlbMagasins.Size = New System.Drawing.Size(775, 25)
        Me.TlbMagasins.TabIndex = 0
        '
        '_TlbMagasins_Button1
        '
        Me._TlbMagasins_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbMagasins_Button1.Name = "_TlbMagasins_Button1"
        Me._TlbMagasins_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbMagasins_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbMagasins_Button2
        '
        Me._TlbMagasins_Button2.Name = "_TlbMagasins_Button2"
        Me._TlbMagasins_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbMagasins_Button3
        '
        Me._TlbMagasins_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbMagasins_Button3.Name = "_TlbMagasins_Button3"
        Me._TlbMagasins_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbMagasins_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbMagasins_Button4
        '
        Me._TlbMagasins_Button4.Name = "_TlbMagasins_Button4"
        Me._TlbMagasins_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbMagasins_Button5
        '
        Me._TlbMagasins_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbMagasins_Button5.Name = "_TlbMagasins_Button5"
        Me._TlbMagasins_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbMagasins_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbMagasins_Button6
        '
        Me._TlbMagasins_Button6.Name = "_TlbMagasins_Button6"
        Me._TlbMagasins_Button6.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbMagasins_Button7
        '
        Me._TlbMagasins_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbMagasins_Button7.Name = "_TlbMagasins_Button7"
        Me._TlbMagasins_Button7.Size = New System.Drawing.Size(23, 22)
        Me._TlbMagasins_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbMagasins_Button8
        '
        Me._TlbMagasins_Button8.Name = "_TlbMagasins_Button8"
        Me._TlbMagasins_Button8.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbMagasins_Button9
        '
        Me._TlbMagasins_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbMagasins_Button9.Name = "_TlbMagasins_Button9"
        Me._TlbMagasins_Button9.Size = New System.Drawing.Size(23, 22)
        Me._TlbMagasins_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbMagasins_Button10
        '
        Me._TlbMagasins_Button10.Name = "_TlbMagasins_Button10"
        Me._TlbMagasins_Button10.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbMagasins_Button11
        '
        Me._TlbMagasins_Button11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbMagasins_Button11.Name = "_TlbMagasins_Button11"
        Me._TlbMagasins_Button11.Size = New System.Drawing.Size(23, 22)
        Me._TlbMagasins_Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbMagasins_Button12
        '
        Me._TlbMagasins_Button12.Name = "_TlbMagasins_Button12"
        Me._TlbMagasins_Button12.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbMagasins_Button13
        '
        Me._TlbMagasins_Button13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbMagasins_Button13.Name = "_TlbMagasins_Button13"
        Me._TlbMagasins_Button13.Size = New System.Drawing.Size(23, 22)
        Me._TlbMagasins_Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TRVMagasins
        '
        Me.TRVMagasins.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TRVMagasins.HideSelection = False
        Me.TRVMagasins.Indent = 24
        Me.TRVMagasins.Location = New System.Drawing.Point(0, 75)
        Me.TRVMagasins.Name = "TRVMagasins"
        Me.TRVMagasins.ShowRootLines = False
        Me.TRVMagasins.Size = New System.Drawing.Size(257, 405)
        Me.TRVMagasins.TabIndex = 4
        '
        'C1Cbo_ZMag
        '
        Me.C1Cbo_ZMag.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_ZMag.Caption = ""
        Me.C1Cbo_ZMag.CaptionHeight = 17
        Me.C1Cbo_ZMag.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_ZMag.ColumnCaptionHeight = 17
        Me.C1Cbo_ZMag.ColumnFooterHeight = 17
        Me.C1Cbo_ZMag.ContentHeight = 15
        Me.C1Cbo_ZMag.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_ZMag.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_ZMag.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_ZMag.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_ZMag.EditorHeight = 15
        Me.C1Cbo_ZMag.Images.Add(CType(resources.GetObject("C1Cbo_ZMag.Images"), System.Drawing.Image))
        Me.C1Cbo_ZMag.ItemHeight = 15
        Me.C1Cbo_ZMag.Location = New System.Drawing.Point(1, 48)
        Me.C1Cbo_ZMag.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_ZMag.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_ZMag.MaximumSize = New System.Drawing.Size(300, 0)
        Me.C1Cbo_ZMag.MaxLength = 32767
        Me.C1Cbo_ZMag.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_ZMag.Name = "C1Cbo_ZMag"
        Me.C1Cbo_ZMag.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_ZMag.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_ZMag.Size = New System.Drawing.Size(257, 21)
        Me.C1Cbo_ZMag.TabIndex = 24
        Me.C1Cbo_ZMag.Text = "C1Combo1"
        Me.C1Cbo_ZMag.PropBag = resources.GetString("C1Cbo_ZMag.PropBag")
        '
        'C1FGStocks
        '
        Me.C1FGStocks.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGStocks.AllowEditing = False
        Me.C1FGStocks.AutoGenerateColumns = False
        Me.C1FGStocks.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGStocks.ColumnInfo = resources.GetString("C1FGStocks.ColumnInfo")
        Me.C1FGStocks.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
        Me.C1FGStocks.Location = New System.Drawing.Point(264, 148)
        Me.C1FGStocks.Name = "C1FGStocks"
        Me.C1FGStocks.Rows.Count = 1
        Me.C1FGStocks.Rows.DefaultSize = 19
        Me.C1FGStocks.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGStocks.Size = New System.Drawing.Size(504, 104)
        Me.C1FGStocks.TabIndex = 40
        '
        'C1FGAbsents
        '
        Me.C1FGAbsents.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGAbsents.AllowEditing = False
        Me.C1FGAbsents.AutoGenerateColumns = False
        Me.C1FGAbsents.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGAbsents.ColumnInfo = resources.GetString("C1FGAbsents.ColumnInfo")
        Me.C1FGAbsents.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
        Me.C1FGAbsents.Location = New System.Drawing.Point(264, 264)
        Me.C1FGAbsents.Name = "C1FGAbsents"
        Me.C1FGAbsents.Rows.Count = 1
        Me.C1FGAbsents.Rows.DefaultSize = 19
        Me.C1FGAbsents.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGAbsents.Size = New System.Drawing.Size(504, 112)
        Me.C1FGAbsents.TabIndex = 41
        Me.C1FGAbsents.Visible = False
        '
        'FrmMagasins
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(775, 492)
        Me.Controls.Add(Me.C1FGAbsents)
        Me.Controls.Add(Me.C1FGStocks)
        Me.Controls.Add(Me.C1Cbo_ZMag)
        Me.Controls.Add(Me.FraMagasins)
        Me.Controls.Add(Me.TlbFonctions)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.TlbMagasins)
        Me.Controls.Add(Me.TRVMagasins)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "FrmMagasins"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.FraMagasins.ResumeLayout(False)
        Me.FraMagasins.PerformLayout()
        Me.TlbFonctions.ResumeLayout(False)
        Me.TlbFonctions.PerformLayout()
        Me.TlbMagasins.ResumeLayout(False)
        Me.TlbMagasins.PerformLayout()
        CType(Me.C1Cbo_ZMag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGStocks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGAbsents, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents _TlbFonctions_Button12 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbFonctions_Button13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents C1Cbo_ZMag As C1.Win.C1List.C1Combo
    Friend WithEvents C1FGStocks As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGAbsents As C1.Win.C1FlexGrid.C1FlexGrid
#End Region
End Class
