<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDS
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
	Public WithEvents TxtFiltre As System.Windows.Forms.TextBox
	Public WithEvents CmdFiltre As System.Windows.Forms.Button
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents _TlbMoDop_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbMoDop_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbMoDop_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbMoDop_Button4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbMoDop_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbMoDop_Button6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbMoDop_Button7 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbMoDop_Button8 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbMoDop_Button9 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbMoDop_Button10 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbMoDop_Button11 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbMoDop As System.Windows.Forms.ToolStrip
    Public WithEvents TxtMoDop12 As System.Windows.Forms.TextBox
    Public WithEvents CboType As System.Windows.Forms.ComboBox
    Public WithEvents TxtMoDop10 As System.Windows.Forms.TextBox
    Public WithEvents TxtMoDop9 As System.Windows.Forms.TextBox
    Public WithEvents TxtMoDop8 As System.Windows.Forms.TextBox
    Public WithEvents CboInterv As System.Windows.Forms.ComboBox
    Public WithEvents TxtMoDop3 As System.Windows.Forms.TextBox
    Public WithEvents TxtMoDop11 As System.Windows.Forms.TextBox
    Public WithEvents TxtMoDop6 As System.Windows.Forms.TextBox
    Public WithEvents TxtMoDop5 As System.Windows.Forms.TextBox
    Public WithEvents TxtMoDop7 As System.Windows.Forms.TextBox
    Public WithEvents TxtMoDop4 As System.Windows.Forms.TextBox
    Public WithEvents CmdEquip As System.Windows.Forms.Button
    Public WithEvents TxtMoDop2 As System.Windows.Forms.TextBox
    Public WithEvents TxtMoDop0 As System.Windows.Forms.TextBox
    Public WithEvents TxtMoDop1 As System.Windows.Forms.TextBox
	Public WithEvents lblmodop12 As System.Windows.Forms.Label
	Public WithEvents lblmodop11 As System.Windows.Forms.Label
	Public WithEvents lblmodop10 As System.Windows.Forms.Label
	Public WithEvents lblmodop3 As System.Windows.Forms.Label
	Public WithEvents lblmodop9 As System.Windows.Forms.Label
	Public WithEvents lblmodop6 As System.Windows.Forms.Label
	Public WithEvents lblmodop5 As System.Windows.Forms.Label
	Public WithEvents lblmodop8 As System.Windows.Forms.Label
	Public WithEvents lblmodop7 As System.Windows.Forms.Label
	Public WithEvents lblmodop4 As System.Windows.Forms.Label
	Public WithEvents lblmodop2 As System.Windows.Forms.Label
	Public WithEvents lblmodop0 As System.Windows.Forms.Label
	Public WithEvents lblmodop1 As System.Windows.Forms.Label
    Public WithEvents FraModop0 As System.Windows.Forms.GroupBox
    Friend WithEvents TabCDS As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents C1FGDS As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGPieces As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents TlbFonctions As System.Windows.Forms.ToolStrip
    Public WithEvents _TlbFonctions_Button1 As System.Windows.Forms.ToolStripButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDS))
        Me.TxtFiltre = New System.Windows.Forms.TextBox()
        Me.CmdFiltre = New System.Windows.Forms.Button()
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.TlbMoDop = New System.Windows.Forms.ToolStrip()
        Me._TlbMoDop_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbMoDop_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbMoDop_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbMoDop_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbMoDop_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._TlbMoDop_Button6 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbMoDop_Button7 = New System.Windows.Forms.ToolStripButton()
        Me._TlbMoDop_Button8 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbMoDop_Button9 = New System.Windows.Forms.ToolStripButton()
        Me._TlbMoDop_Button10 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbMoDop_Button11 = New System.Windows.Forms.ToolStripButton()
        Me.FraModop0 = New System.Windows.Forms.GroupBox()
        Me.TxtMoDop12 = New System.Windows.Forms.TextBox()
        Me.CboType = New System.Windows.Forms.ComboBox()
        Me.TxtMoDop10 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop9 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop8 = New System.Windows.Forms.TextBox()
        Me.CboInterv = New System.Windows.Forms.ComboBox()
        Me.TxtMoDop3 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop11 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop6 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop5 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop7 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop4 = New System.Windows.Forms.TextBox()
        Me.CmdEquip = New System.Windows.Forms.Button()
        Me.TxtMoDop2 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop0 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop1 = New System.Windows.Forms.TextBox()
        Me.lblmodop12 = New System.Windows.Forms.Label()
        Me.lblmodop11 = New System.Windows.Forms.Label()
        Me.lblmodop10 = New System.Windows.Forms.Label()
        Me.lblmodop3 = New System.Windows.Forms.Label()
        Me.lblmodop9 = New System.Windows.Forms.Label()
        Me.lblmodop6 = New System.Windows.Forms.Label()
        Me.lblmodop5 = New System.Windows.Forms.Label()
        Me.lblmodop8 = New System.Windows.Forms.Label()
        Me.lblmodop7 = New System.Windows.Forms.Label()
        Me.lblmodop4 = New System.Windows.Forms.Label()
        Me.lblmodop2 = New System.Windows.Forms.Label()
        Me.lblmodop0 = New System.Windows.Forms.Label()
        Me.lblmodop1 = New System.Windows.Forms.Label()
        Me.TabCDS = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.C1FGDS = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TlbFonctions = New System.Windows.Forms.ToolStrip()
        Me._TlbFonctions_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.C1FGPieces = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TlbMoDop.SuspendLayout()
        Me.FraModop0.SuspendLayout()
        Me.TabCDS.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.C1FGDS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbFonctions.SuspendLayout()
        CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtFiltre
        '
        Me.TxtFiltre.AcceptsReturn = True
        Me.TxtFiltre.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFiltre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFiltre.Enabled = False
        Me.TxtFiltre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFiltre.Location = New System.Drawing.Point(0, 48)
        Me.TxtFiltre.MaxLength = 0
        Me.TxtFiltre.Name = "TxtFiltre"
        Me.TxtFiltre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFiltre.Size = New System.Drawing.Size(265, 20)
        Me.TxtFiltre.TabIndex = 24
        '
        'CmdFiltre
        '
        Me.CmdFiltre.BackColor = System.Drawing.SystemColors.Control
        Me.CmdFiltre.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdFiltre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFiltre.Location = New System.Drawing.Point(272, 48)
        Me.CmdFiltre.Name = "CmdFiltre"
        Me.CmdFiltre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdFiltre.Size = New System.Drawing.Size(22, 19)
        Me.CmdFiltre.TabIndex = 22
        Me.CmdFiltre.Text = "?"
        Me.CmdFiltre.UseVisualStyleBackColor = False
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(464, 456)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 15
        Me.CmdVA0.UseVisualStyleBackColor = False
        Me.CmdVA0.Visible = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(560, 456)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 16
        Me.CmdVA1.UseVisualStyleBackColor = False
        Me.CmdVA1.Visible = False
        '
        'TlbMoDop
        '
        Me.TlbMoDop.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbMoDop.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbMoDop_Button1, Me._TlbMoDop_Button2, Me._TlbMoDop_Button3, Me._TlbMoDop_Button4, Me._TlbMoDop_Button5, Me._TlbMoDop_Button6, Me._TlbMoDop_Button7, Me._TlbMoDop_Button8, Me._TlbMoDop_Button9, Me._TlbMoDop_Button10, Me._TlbMoDop_Button11})
        Me.TlbMoDop.Location = New System.Drawing.Point(0, 0)
        Me.TlbMoDop.Name = "TlbMoDop"
        Me.TlbMoDop.Size = New System.Drawing.Size(911, 25)
        Me.TlbMoDop.TabIndex = 17
        '
        '_TlbMoDop_Button1
        '
        Me._TlbMoDop_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbMoDop_Button1.Name = "_TlbMoDop_Button1"
        Me._TlbMoDop_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbMoDop_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbMoDop_Button2
        '
        Me._TlbMoDop_Button2.Name = "_TlbMoDop_Button2"
        Me._TlbMoDop_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbMoDop_Button3
        '
        Me._TlbMoDop_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbMoDop_Button3.Name = "_TlbMoDop_Button3"
        Me._TlbMoDop_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbMoDop_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbMoDop_Button4
        '
        Me._TlbMoDop_Button4.Name = "_TlbMoDop_Button4"
        Me._TlbMoDop_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbMoDop_Button5
        '
        Me._TlbMoDop_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbMoDop_Button5.Name = "_TlbMoDop_Button5"
        Me._TlbMoDop_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbMoDop_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbMoDop_Button6
        '
        Me._TlbMoDop_Button6.Name = "_TlbMoDop_Button6"
        Me._TlbMoDop_Button6.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbMoDop_Button7
        '
        Me._TlbMoDop_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbMoDop_Button7.Name = "_TlbMoDop_Button7"
        Me._TlbMoDop_Button7.Size = New System.Drawing.Size(23, 22)
        Me._TlbMoDop_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbMoDop_Button8
        '
        Me._TlbMoDop_Button8.Name = "_TlbMoDop_Button8"
        Me._TlbMoDop_Button8.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbMoDop_Button9
        '
        Me._TlbMoDop_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbMoDop_Button9.Name = "_TlbMoDop_Button9"
        Me._TlbMoDop_Button9.Size = New System.Drawing.Size(23, 22)
        Me._TlbMoDop_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbMoDop_Button10
        '
        Me._TlbMoDop_Button10.Name = "_TlbMoDop_Button10"
        Me._TlbMoDop_Button10.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbMoDop_Button11
        '
        Me._TlbMoDop_Button11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbMoDop_Button11.Name = "_TlbMoDop_Button11"
        Me._TlbMoDop_Button11.Size = New System.Drawing.Size(23, 22)
        Me._TlbMoDop_Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'FraModop0
        '
        Me.FraModop0.BackColor = System.Drawing.SystemColors.Control
        Me.FraModop0.Controls.Add(Me.TxtMoDop12)
        Me.FraModop0.Controls.Add(Me.CboType)
        Me.FraModop0.Controls.Add(Me.TxtMoDop10)
        Me.FraModop0.Controls.Add(Me.TxtMoDop9)
        Me.FraModop0.Controls.Add(Me.TxtMoDop8)
        Me.FraModop0.Controls.Add(Me.CboInterv)
        Me.FraModop0.Controls.Add(Me.TxtMoDop3)
        Me.FraModop0.Controls.Add(Me.TxtMoDop11)
        Me.FraModop0.Controls.Add(Me.TxtMoDop6)
        Me.FraModop0.Controls.Add(Me.TxtMoDop5)
        Me.FraModop0.Controls.Add(Me.TxtMoDop7)
        Me.FraModop0.Controls.Add(Me.TxtMoDop4)
        Me.FraModop0.Controls.Add(Me.CmdEquip)
        Me.FraModop0.Controls.Add(Me.TxtMoDop2)
        Me.FraModop0.Controls.Add(Me.TxtMoDop0)
        Me.FraModop0.Controls.Add(Me.TxtMoDop1)
        Me.FraModop0.Controls.Add(Me.lblmodop12)
        Me.FraModop0.Controls.Add(Me.lblmodop11)
        Me.FraModop0.Controls.Add(Me.lblmodop10)
        Me.FraModop0.Controls.Add(Me.lblmodop3)
        Me.FraModop0.Controls.Add(Me.lblmodop9)
        Me.FraModop0.Controls.Add(Me.lblmodop6)
        Me.FraModop0.Controls.Add(Me.lblmodop5)
        Me.FraModop0.Controls.Add(Me.lblmodop8)
        Me.FraModop0.Controls.Add(Me.lblmodop7)
        Me.FraModop0.Controls.Add(Me.lblmodop4)
        Me.FraModop0.Controls.Add(Me.lblmodop2)
        Me.FraModop0.Controls.Add(Me.lblmodop0)
        Me.FraModop0.Controls.Add(Me.lblmodop1)
        Me.FraModop0.Enabled = False
        Me.FraModop0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraModop0.Location = New System.Drawing.Point(0, 0)
        Me.FraModop0.Name = "FraModop0"
        Me.FraModop0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraModop0.Size = New System.Drawing.Size(441, 369)
        Me.FraModop0.TabIndex = 18
        Me.FraModop0.TabStop = False
        '
        'TxtMoDop12
        '
        Me.TxtMoDop12.AcceptsReturn = True
        Me.TxtMoDop12.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop12.Enabled = False
        Me.TxtMoDop12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop12.Location = New System.Drawing.Point(320, 192)
        Me.TxtMoDop12.MaxLength = 10
        Me.TxtMoDop12.Name = "TxtMoDop12"
        Me.TxtMoDop12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop12.Size = New System.Drawing.Size(33, 20)
        Me.TxtMoDop12.TabIndex = 39
        Me.TxtMoDop12.Visible = False
        '
        'CboType
        '
        Me.CboType.BackColor = System.Drawing.SystemColors.Window
        Me.CboType.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboType.Location = New System.Drawing.Point(112, 192)
        Me.CboType.Name = "CboType"
        Me.CboType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboType.Size = New System.Drawing.Size(161, 21)
        Me.CboType.TabIndex = 6
        Me.CboType.Visible = False
        '
        'TxtMoDop10
        '
        Me.TxtMoDop10.AcceptsReturn = True
        Me.TxtMoDop10.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop10.Enabled = False
        Me.TxtMoDop10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop10.Location = New System.Drawing.Point(112, 192)
        Me.TxtMoDop10.MaxLength = 10
        Me.TxtMoDop10.Name = "TxtMoDop10"
        Me.TxtMoDop10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop10.Size = New System.Drawing.Size(153, 20)
        Me.TxtMoDop10.TabIndex = 7
        '
        'TxtMoDop9
        '
        Me.TxtMoDop9.AcceptsReturn = True
        Me.TxtMoDop9.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop9.Enabled = False
        Me.TxtMoDop9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop9.Location = New System.Drawing.Point(320, 344)
        Me.TxtMoDop9.MaxLength = 10
        Me.TxtMoDop9.Name = "TxtMoDop9"
        Me.TxtMoDop9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop9.Size = New System.Drawing.Size(81, 20)
        Me.TxtMoDop9.TabIndex = 14
        '
        'TxtMoDop8
        '
        Me.TxtMoDop8.AcceptsReturn = True
        Me.TxtMoDop8.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop8.Enabled = False
        Me.TxtMoDop8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop8.Location = New System.Drawing.Point(112, 344)
        Me.TxtMoDop8.MaxLength = 10
        Me.TxtMoDop8.Name = "TxtMoDop8"
        Me.TxtMoDop8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop8.Size = New System.Drawing.Size(81, 20)
        Me.TxtMoDop8.TabIndex = 13
        '
        'CboInterv
        '
        Me.CboInterv.BackColor = System.Drawing.SystemColors.Window
        Me.CboInterv.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboInterv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboInterv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboInterv.Location = New System.Drawing.Point(256, 248)
        Me.CboInterv.Name = "CboInterv"
        Me.CboInterv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboInterv.Size = New System.Drawing.Size(161, 21)
        Me.CboInterv.TabIndex = 11
        '
        'TxtMoDop3
        '
        Me.TxtMoDop3.AcceptsReturn = True
        Me.TxtMoDop3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop3.Location = New System.Drawing.Point(112, 88)
        Me.TxtMoDop3.MaxLength = 30
        Me.TxtMoDop3.Name = "TxtMoDop3"
        Me.TxtMoDop3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop3.Size = New System.Drawing.Size(273, 20)
        Me.TxtMoDop3.TabIndex = 4
        '
        'TxtMoDop11
        '
        Me.TxtMoDop11.AcceptsReturn = True
        Me.TxtMoDop11.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop11.Location = New System.Drawing.Point(112, 272)
        Me.TxtMoDop11.MaxLength = 255
        Me.TxtMoDop11.Multiline = True
        Me.TxtMoDop11.Name = "TxtMoDop11"
        Me.TxtMoDop11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop11.Size = New System.Drawing.Size(321, 59)
        Me.TxtMoDop11.TabIndex = 12
        '
        'TxtMoDop6
        '
        Me.TxtMoDop6.AcceptsReturn = True
        Me.TxtMoDop6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop6.Location = New System.Drawing.Point(352, 224)
        Me.TxtMoDop6.MaxLength = 10
        Me.TxtMoDop6.Name = "TxtMoDop6"
        Me.TxtMoDop6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop6.Size = New System.Drawing.Size(81, 20)
        Me.TxtMoDop6.TabIndex = 9
        '
        'TxtMoDop5
        '
        Me.TxtMoDop5.AcceptsReturn = True
        Me.TxtMoDop5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop5.Location = New System.Drawing.Point(112, 224)
        Me.TxtMoDop5.MaxLength = 10
        Me.TxtMoDop5.Name = "TxtMoDop5"
        Me.TxtMoDop5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop5.Size = New System.Drawing.Size(81, 20)
        Me.TxtMoDop5.TabIndex = 8
        '
        'TxtMoDop7
        '
        Me.TxtMoDop7.AcceptsReturn = True
        Me.TxtMoDop7.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop7.Location = New System.Drawing.Point(112, 248)
        Me.TxtMoDop7.MaxLength = 5
        Me.TxtMoDop7.Name = "TxtMoDop7"
        Me.TxtMoDop7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop7.Size = New System.Drawing.Size(33, 20)
        Me.TxtMoDop7.TabIndex = 10
        '
        'TxtMoDop4
        '
        Me.TxtMoDop4.AcceptsReturn = True
        Me.TxtMoDop4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop4.Location = New System.Drawing.Point(112, 112)
        Me.TxtMoDop4.MaxLength = 0
        Me.TxtMoDop4.Multiline = True
        Me.TxtMoDop4.Name = "TxtMoDop4"
        Me.TxtMoDop4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop4.Size = New System.Drawing.Size(321, 75)
        Me.TxtMoDop4.TabIndex = 5
        '
        'CmdEquip
        '
        Me.CmdEquip.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEquip.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdEquip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdEquip.Location = New System.Drawing.Point(392, 64)
        Me.CmdEquip.Name = "CmdEquip"
        Me.CmdEquip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdEquip.Size = New System.Drawing.Size(19, 21)
        Me.CmdEquip.TabIndex = 3
        Me.CmdEquip.Text = "..."
        Me.CmdEquip.UseVisualStyleBackColor = False
        '
        'TxtMoDop2
        '
        Me.TxtMoDop2.AcceptsReturn = True
        Me.TxtMoDop2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop2.Enabled = False
        Me.TxtMoDop2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop2.Location = New System.Drawing.Point(112, 64)
        Me.TxtMoDop2.MaxLength = 50
        Me.TxtMoDop2.Name = "TxtMoDop2"
        Me.TxtMoDop2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop2.Size = New System.Drawing.Size(273, 20)
        Me.TxtMoDop2.TabIndex = 2
        '
        'TxtMoDop0
        '
        Me.TxtMoDop0.AcceptsReturn = True
        Me.TxtMoDop0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop0.Location = New System.Drawing.Point(112, 16)
        Me.TxtMoDop0.MaxLength = 30
        Me.TxtMoDop0.Name = "TxtMoDop0"
        Me.TxtMoDop0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop0.Size = New System.Drawing.Size(273, 20)
        Me.TxtMoDop0.TabIndex = 0
        '
        'TxtMoDop1
        '
        Me.TxtMoDop1.AcceptsReturn = True
        Me.TxtMoDop1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop1.Location = New System.Drawing.Point(112, 40)
        Me.TxtMoDop1.MaxLength = 255
        Me.TxtMoDop1.Name = "TxtMoDop1"
        Me.TxtMoDop1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop1.Size = New System.Drawing.Size(321, 20)
        Me.TxtMoDop1.TabIndex = 1
        '
        'lblmodop12
        '
        Me.lblmodop12.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop12.Location = New System.Drawing.Point(8, 192)
        Me.lblmodop12.Name = "lblmodop12"
        Me.lblmodop12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop12.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop12.TabIndex = 37
        Me.lblmodop12.Text = "Label1"
        Me.lblmodop12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop11
        '
        Me.lblmodop11.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop11.Location = New System.Drawing.Point(216, 344)
        Me.lblmodop11.Name = "lblmodop11"
        Me.lblmodop11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop11.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop11.TabIndex = 36
        Me.lblmodop11.Text = "Label1"
        Me.lblmodop11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop10
        '
        Me.lblmodop10.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop10.Location = New System.Drawing.Point(8, 344)
        Me.lblmodop10.Name = "lblmodop10"
        Me.lblmodop10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop10.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop10.TabIndex = 35
        Me.lblmodop10.Text = "Label1"
        Me.lblmodop10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop3
        '
        Me.lblmodop3.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop3.Location = New System.Drawing.Point(8, 88)
        Me.lblmodop3.Name = "lblmodop3"
        Me.lblmodop3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop3.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop3.TabIndex = 34
        Me.lblmodop3.Text = "Label1"
        Me.lblmodop3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop9
        '
        Me.lblmodop9.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop9.Location = New System.Drawing.Point(8, 272)
        Me.lblmodop9.Name = "lblmodop9"
        Me.lblmodop9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop9.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop9.TabIndex = 31
        Me.lblmodop9.Text = "Label1"
        Me.lblmodop9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop6
        '
        Me.lblmodop6.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop6.Location = New System.Drawing.Point(208, 224)
        Me.lblmodop6.Name = "lblmodop6"
        Me.lblmodop6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop6.Size = New System.Drawing.Size(137, 17)
        Me.lblmodop6.TabIndex = 30
        Me.lblmodop6.Text = "Label1"
        Me.lblmodop6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop5
        '
        Me.lblmodop5.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop5.Location = New System.Drawing.Point(8, 224)
        Me.lblmodop5.Name = "lblmodop5"
        Me.lblmodop5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop5.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop5.TabIndex = 29
        Me.lblmodop5.Text = "Label1"
        Me.lblmodop5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop8
        '
        Me.lblmodop8.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop8.Location = New System.Drawing.Point(152, 248)
        Me.lblmodop8.Name = "lblmodop8"
        Me.lblmodop8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop8.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop8.TabIndex = 28
        Me.lblmodop8.Text = "Label1"
        Me.lblmodop8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop7
        '
        Me.lblmodop7.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop7.Location = New System.Drawing.Point(8, 248)
        Me.lblmodop7.Name = "lblmodop7"
        Me.lblmodop7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop7.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop7.TabIndex = 27
        Me.lblmodop7.Text = "Label1"
        Me.lblmodop7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop4
        '
        Me.lblmodop4.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop4.Location = New System.Drawing.Point(8, 112)
        Me.lblmodop4.Name = "lblmodop4"
        Me.lblmodop4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop4.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop4.TabIndex = 26
        Me.lblmodop4.Text = "Label1"
        Me.lblmodop4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop2
        '
        Me.lblmodop2.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop2.ForeColor = System.Drawing.Color.Blue
        Me.lblmodop2.Location = New System.Drawing.Point(8, 64)
        Me.lblmodop2.Name = "lblmodop2"
        Me.lblmodop2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop2.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop2.TabIndex = 23
        Me.lblmodop2.Text = "Label1"
        Me.lblmodop2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop0
        '
        Me.lblmodop0.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop0.ForeColor = System.Drawing.Color.Blue
        Me.lblmodop0.Location = New System.Drawing.Point(8, 16)
        Me.lblmodop0.Name = "lblmodop0"
        Me.lblmodop0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop0.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop0.TabIndex = 20
        Me.lblmodop0.Text = "Label1"
        Me.lblmodop0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop1
        '
        Me.lblmodop1.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop1.Location = New System.Drawing.Point(8, 40)
        Me.lblmodop1.Name = "lblmodop1"
        Me.lblmodop1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop1.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop1.TabIndex = 19
        Me.lblmodop1.Text = "Label1"
        Me.lblmodop1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabCDS
        '
        Me.TabCDS.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabCDS.Controls.Add(Me.TabPage1)
        Me.TabCDS.Controls.Add(Me.TabPage2)
        Me.TabCDS.Location = New System.Drawing.Point(303, 48)
        Me.TabCDS.Name = "TabCDS"
        Me.TabCDS.SelectedIndex = 0
        Me.TabCDS.Size = New System.Drawing.Size(458, 402)
        Me.TabCDS.TabIndex = 33
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.FraModop0)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(450, 376)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.C1FGPieces)
        Me.TabPage2.Controls.Add(Me.TlbFonctions)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(450, 376)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'C1FGDS
        '
        Me.C1FGDS.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGDS.AllowEditing = False
        Me.C1FGDS.AutoGenerateColumns = False
        Me.C1FGDS.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGDS.ColumnInfo = "3,0,0,0,0,95,Columns:0{Style:""DataType:System.String;TextAlign:LeftCenter;" & _
            """;}	1{Style:""DataType:System.String;TextAlign:LeftCenter;"";}	2{Style:""DataT" & _
            "ype:System.String;TextAlign:LeftCenter;"";}	"
        Me.C1FGDS.Location = New System.Drawing.Point(-1, 72)
        Me.C1FGDS.Name = "C1FGDS"
        Me.C1FGDS.Rows.Count = 1
        Me.C1FGDS.Rows.DefaultSize = 19
        Me.C1FGDS.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGDS.Size = New System.Drawing.Size(301, 448)
        Me.C1FGDS.TabIndex = 40
        '
        'TlbFonctions
        '
        Me.TlbFonctions.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFonctions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFonctions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbFonctions_Button1})
        Me.TlbFonctions.Location = New System.Drawing.Point(4, 332)
        Me.TlbFonctions.Name = "TlbFonctions"
        Me.TlbFonctions.Size = New System.Drawing.Size(27, 25)
        Me.TlbFonctions.TabIndex = 39
        '
        '_TlbFonctions_Button1
        '
        Me._TlbFonctions_Button1.AutoSize = False
        Me._TlbFonctions_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button1.Name = "_TlbFonctions_Button1"
        Me._TlbFonctions_Button1.Size = New System.Drawing.Size(24, 22)
        Me._TlbFonctions_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'C1FGPieces
        '
        Me.C1FGPieces.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGPieces.AllowEditing = False
        Me.C1FGPieces.AutoGenerateColumns = False
        Me.C1FGPieces.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGPieces.ColumnInfo = resources.GetString("C1FGPieces.ColumnInfo")
        Me.C1FGPieces.Location = New System.Drawing.Point(0, 0)
        Me.C1FGPieces.Name = "C1FGPieces"
        Me.C1FGPieces.Rows.Count = 1
        Me.C1FGPieces.Rows.DefaultSize = 19
        Me.C1FGPieces.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGPieces.Size = New System.Drawing.Size(448, 324)
        Me.C1FGPieces.TabIndex = 41
        '
        'FrmDS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(911, 523)
        Me.Controls.Add(Me.C1FGDS)
        Me.Controls.Add(Me.TabCDS)
        Me.Controls.Add(Me.TxtFiltre)
        Me.Controls.Add(Me.CmdFiltre)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.TlbMoDop)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(11, 30)
        Me.Name = "FrmDS"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TlbMoDop.ResumeLayout(False)
        Me.TlbMoDop.PerformLayout()
        Me.FraModop0.ResumeLayout(False)
        Me.FraModop0.PerformLayout()
        Me.TabCDS.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.C1FGDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbFonctions.ResumeLayout(False)
        Me.TlbFonctions.PerformLayout()
        CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
