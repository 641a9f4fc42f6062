Partial Friend Class FrmPieces
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPieces))
        Me.Frapieces0 = New System.Windows.Forms.GroupBox
        Me.LblPieces23 = New System.Windows.Forms.Label
        Me.LblPieces22 = New System.Windows.Forms.Label
        Me.LblPieces21 = New System.Windows.Forms.Label
        Me.TxtPieces22 = New System.Windows.Forms.TextBox
        Me.TxtPieces21 = New System.Windows.Forms.TextBox
        Me.TxtPieces20 = New System.Windows.Forms.TextBox
        Me.CmdMag = New System.Windows.Forms.Button
        Me.TxtPieces19 = New System.Windows.Forms.TextBox
        Me.TxtPieces18 = New System.Windows.Forms.TextBox
        Me.CboDP2 = New System.Windows.Forms.ComboBox
        Me.TxtPieces7 = New System.Windows.Forms.TextBox
        Me.TxtPieces6 = New System.Windows.Forms.TextBox
        Me.TxtPieces5 = New System.Windows.Forms.TextBox
        Me.CboDP0 = New System.Windows.Forms.ComboBox
        Me.CmdFam = New System.Windows.Forms.Button
        Me.TxtPieces4 = New System.Windows.Forms.TextBox
        Me.TxtPieces3 = New System.Windows.Forms.TextBox
        Me.TxtPieces2 = New System.Windows.Forms.TextBox
        Me.TxtPieces0 = New System.Windows.Forms.TextBox
        Me.TxtPieces1 = New System.Windows.Forms.TextBox
        Me.LblPieces20 = New System.Windows.Forms.Label
        Me.LblPieces19 = New System.Windows.Forms.Label
        Me.LblPieces18 = New System.Windows.Forms.Label
        Me.LblPieces17 = New System.Windows.Forms.Label
        Me.LblPieces16 = New System.Windows.Forms.Label
        Me.LblPieces7 = New System.Windows.Forms.Label
        Me.LblPieces6 = New System.Windows.Forms.Label
        Me.LblPieces5 = New System.Windows.Forms.Label
        Me.LblPieces4 = New System.Windows.Forms.Label
        Me.LblPieces3 = New System.Windows.Forms.Label
        Me.LblPieces2 = New System.Windows.Forms.Label
        Me.LblPieces0 = New System.Windows.Forms.Label
        Me.LblPieces1 = New System.Windows.Forms.Label
        Me.Frapieces1 = New System.Windows.Forms.GroupBox
        Me.chkLots = New System.Windows.Forms.CheckBox
        Me.TxtPieces24 = New System.Windows.Forms.TextBox
        Me.LblPieces24 = New System.Windows.Forms.Label
        Me.TxtPieces10 = New System.Windows.Forms.TextBox
        Me.TxtPieces9 = New System.Windows.Forms.TextBox
        Me.TxtPieces8 = New System.Windows.Forms.TextBox
        Me.LblPieces10 = New System.Windows.Forms.Label
        Me.LblPieces9 = New System.Windows.Forms.Label
        Me.LblPieces8 = New System.Windows.Forms.Label
        Me.chkImmo = New System.Windows.Forms.CheckBox
        Me.RdbPol0 = New System.Windows.Forms.RadioButton
        Me.RdbPol1 = New System.Windows.Forms.RadioButton
        Me.RdbPol2 = New System.Windows.Forms.RadioButton
        Me.TxtPieces12 = New System.Windows.Forms.TextBox
        Me.TxtPieces13 = New System.Windows.Forms.TextBox
        Me.TxtPieces17 = New System.Windows.Forms.TextBox
        Me.TxtPieces16 = New System.Windows.Forms.TextBox
        Me.CmdImage = New System.Windows.Forms.Button
        Me.TxtPieces15 = New System.Windows.Forms.TextBox
        Me.CboDP1 = New System.Windows.Forms.ComboBox
        Me.TxtPieces14 = New System.Windows.Forms.TextBox
        Me.FraGstock = New System.Windows.Forms.Panel
        Me.TxtPieces11 = New System.Windows.Forms.TextBox
        Me.RdbGStock1 = New System.Windows.Forms.RadioButton
        Me.RdbGStock0 = New System.Windows.Forms.RadioButton
        Me.LblPieces15 = New System.Windows.Forms.Label
        Me.LblPieces14 = New System.Windows.Forms.Label
        Me.LblPieces13 = New System.Windows.Forms.Label
        Me.LblPieces12 = New System.Windows.Forms.Label
        Me.LblPieces11 = New System.Windows.Forms.Label
        Me.TlbFct2 = New System.Windows.Forms.ToolStrip
        Me.TlbFct2_Button1 = New System.Windows.Forms.ToolStripButton
        Me.TlbStocks = New System.Windows.Forms.ToolStrip
        Me._TlbStocks_Button1 = New System.Windows.Forms.ToolStripButton
        Me._TlbStocks_Button2 = New System.Windows.Forms.ToolStripSeparator
        Me._TlbStocks_Button3 = New System.Windows.Forms.ToolStripButton
        Me.CmdGrFam0 = New System.Windows.Forms.Button
        Me.CmdGrFam1 = New System.Windows.Forms.Button
        Me.FraFam = New System.Windows.Forms.GroupBox
        Me.TxtFam0 = New System.Windows.Forms.TextBox
        Me.TxtFam1 = New System.Windows.Forms.TextBox
        Me.CmdVA0 = New System.Windows.Forms.Button
        Me.CmdVA1 = New System.Windows.Forms.Button
        Me.TlbPieces = New System.Windows.Forms.ToolStrip
        Me.TlbPieces_Button1 = New System.Windows.Forms.ToolStripButton
        Me.sepTlbPieces2 = New System.Windows.Forms.ToolStripSeparator
        Me.TlbPieces_Button3 = New System.Windows.Forms.ToolStripButton
        Me.sepTlbPieces4 = New System.Windows.Forms.ToolStripSeparator
        Me.TlbPieces_Button5 = New System.Windows.Forms.ToolStripButton
        Me.sepTlbPieces6 = New System.Windows.Forms.ToolStripSeparator
        Me.TlbPieces_Button7 = New System.Windows.Forms.ToolStripButton
        Me.sepTlbPieces8 = New System.Windows.Forms.ToolStripSeparator
        Me.TlbPieces_Button9 = New System.Windows.Forms.ToolStripButton
        Me.sepTlbPieces10 = New System.Windows.Forms.ToolStripSeparator
        Me.TlbPieces_Button11 = New System.Windows.Forms.ToolStripButton
        Me.sepTlbPieces12 = New System.Windows.Forms.ToolStripSeparator
        Me.TlbPieces_Button13 = New System.Windows.Forms.ToolStripButton
        Me.sepTlbPieces14 = New System.Windows.Forms.ToolStripSeparator
        Me.TlbPieces_Button15 = New System.Windows.Forms.ToolStripButton
        Me.sepTlbPieces16 = New System.Windows.Forms.ToolStripSeparator
        Me.TlbPieces_Button17 = New System.Windows.Forms.ToolStripButton
        Me.sepTlbPieces18 = New System.Windows.Forms.ToolStripSeparator
        Me.TlbPieces_Button19 = New System.Windows.Forms.ToolStripButton
        Me.ComDImageOpen = New System.Windows.Forms.OpenFileDialog
        Me.TabCPieces = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.C1FGRech = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.TlbFct0 = New System.Windows.Forms.ToolStrip
        Me.TlbFct0_Button1 = New System.Windows.Forms.ToolStripButton
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.C1FGLots = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.LblLots = New System.Windows.Forms.Label
        Me.LblStock = New System.Windows.Forms.Label
        Me.C1FGStocks = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.C1FGFourni = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.TlbFct1 = New System.Windows.Forms.ToolStrip
        Me.TlbFct1_Button1 = New System.Windows.Forms.ToolStripButton
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.C1FGDesti = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.LblPiece = New System.Windows.Forms.Label
        Me.CmdPiece = New System.Windows.Forms.Button
        Me.TxtPieceCh = New System.Windows.Forms.TextBox
        Me.C1FGPieces = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.Frapieces0.SuspendLayout()
        Me.Frapieces1.SuspendLayout()
        Me.FraGstock.SuspendLayout()
        Me.TlbFct2.SuspendLayout()
        Me.TlbStocks.SuspendLayout()
        Me.FraFam.SuspendLayout()
        Me.TlbPieces.SuspendLayout()
        Me.TabCPieces.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.C1FGRech, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbFct0.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.C1FGLots, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGStocks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.C1FGFourni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbFct1.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.C1FGDesti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frapieces0
        '
        Me.Frapieces0.BackColor = System.Drawing.SystemColors.Control
        Me.Frapieces0.Controls.Add(Me.LblPieces23)
        Me.Frapieces0.Controls.Add(Me.LblPieces22)
        Me.Frapieces0.Controls.Add(Me.LblPieces21)
        Me.Frapieces0.Controls.Add(Me.TxtPieces22)
        Me.Frapieces0.Controls.Add(Me.TxtPieces21)
        Me.Frapieces0.Controls.Add(Me.TxtPieces20)
        Me.Frapieces0.Controls.Add(Me.CmdMag)
        Me.Frapieces0.Controls.Add(Me.TxtPieces19)
        Me.Frapieces0.Controls.Add(Me.TxtPieces18)
        Me.Frapieces0.Controls.Add(Me.CboDP2)
        Me.Frapieces0.Controls.Add(Me.TxtPieces7)
        Me.Frapieces0.Controls.Add(Me.TxtPieces6)
        Me.Frapieces0.Controls.Add(Me.TxtPieces5)
        Me.Frapieces0.Controls.Add(Me.CboDP0)
        Me.Frapieces0.Controls.Add(Me.CmdFam)
        Me.Frapieces0.Controls.Add(Me.TxtPieces4)
        Me.Frapieces0.Controls.Add(Me.TxtPieces3)
        Me.Frapieces0.Controls.Add(Me.TxtPieces2)
        Me.Frapieces0.Controls.Add(Me.TxtPieces0)
        Me.Frapieces0.Controls.Add(Me.TxtPieces1)
        Me.Frapieces0.Controls.Add(Me.LblPieces20)
        Me.Frapieces0.Controls.Add(Me.LblPieces19)
        Me.Frapieces0.Controls.Add(Me.LblPieces18)
        Me.Frapieces0.Controls.Add(Me.LblPieces17)
        Me.Frapieces0.Controls.Add(Me.LblPieces16)
        Me.Frapieces0.Controls.Add(Me.LblPieces7)
        Me.Frapieces0.Controls.Add(Me.LblPieces6)
        Me.Frapieces0.Controls.Add(Me.LblPieces5)
        Me.Frapieces0.Controls.Add(Me.LblPieces4)
        Me.Frapieces0.Controls.Add(Me.LblPieces3)
        Me.Frapieces0.Controls.Add(Me.LblPieces2)
        Me.Frapieces0.Controls.Add(Me.LblPieces0)
        Me.Frapieces0.Controls.Add(Me.LblPieces1)
        Me.Frapieces0.Enabled = False
        Me.Frapieces0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frapieces0.Location = New System.Drawing.Point(0, 0)
        Me.Frapieces0.Name = "Frapieces0"
        Me.Frapieces0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frapieces0.Size = New System.Drawing.Size(509, 364)
        Me.Frapieces0.TabIndex = 35
        Me.Frapieces0.TabStop = False
        '
        'LblPieces23
        '
        Me.LblPieces23.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces23.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces23.Location = New System.Drawing.Point(8, 327)
        Me.LblPieces23.Name = "LblPieces23"
        Me.LblPieces23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces23.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces23.TabIndex = 83
        Me.LblPieces23.Text = "Label2"
        Me.LblPieces23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces22
        '
        Me.LblPieces22.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces22.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces22.Location = New System.Drawing.Point(8, 303)
        Me.LblPieces22.Name = "LblPieces22"
        Me.LblPieces22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces22.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces22.TabIndex = 82
        Me.LblPieces22.Text = "Label1"
        Me.LblPieces22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces21
        '
        Me.LblPieces21.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces21.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces21.Location = New System.Drawing.Point(8, 146)
        Me.LblPieces21.Name = "LblPieces21"
        Me.LblPieces21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces21.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces21.TabIndex = 78
        Me.LblPieces21.Text = "Label1"
        Me.LblPieces21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtPieces22
        '
        Me.TxtPieces22.AcceptsReturn = True
        Me.TxtPieces22.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces22.Location = New System.Drawing.Point(333, 256)
        Me.TxtPieces22.MaxLength = 40
        Me.TxtPieces22.Name = "TxtPieces22"
        Me.TxtPieces22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces22.Size = New System.Drawing.Size(49, 20)
        Me.TxtPieces22.TabIndex = 15
        Me.TxtPieces22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPieces21
        '
        Me.TxtPieces21.AcceptsReturn = True
        Me.TxtPieces21.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces21.Location = New System.Drawing.Point(112, 64)
        Me.TxtPieces21.MaxLength = 120
        Me.TxtPieces21.Name = "TxtPieces21"
        Me.TxtPieces21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces21.Size = New System.Drawing.Size(273, 20)
        Me.TxtPieces21.TabIndex = 5
        '
        'TxtPieces20
        '
        Me.TxtPieces20.AcceptsReturn = True
        Me.TxtPieces20.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces20.Location = New System.Drawing.Point(448, 144)
        Me.TxtPieces20.MaxLength = 80
        Me.TxtPieces20.Name = "TxtPieces20"
        Me.TxtPieces20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces20.Size = New System.Drawing.Size(41, 20)
        Me.TxtPieces20.TabIndex = 10
        Me.TxtPieces20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmdMag
        '
        Me.CmdMag.BackColor = System.Drawing.SystemColors.Control
        Me.CmdMag.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdMag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdMag.Location = New System.Drawing.Point(252, 327)
        Me.CmdMag.Name = "CmdMag"
        Me.CmdMag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdMag.Size = New System.Drawing.Size(24, 19)
        Me.CmdMag.TabIndex = 19
        Me.CmdMag.Text = "..."
        Me.CmdMag.UseVisualStyleBackColor = False
        '
        'TxtPieces19
        '
        Me.TxtPieces19.AcceptsReturn = True
        Me.TxtPieces19.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces19.Enabled = False
        Me.TxtPieces19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces19.Location = New System.Drawing.Point(112, 327)
        Me.TxtPieces19.MaxLength = 80
        Me.TxtPieces19.Name = "TxtPieces19"
        Me.TxtPieces19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces19.Size = New System.Drawing.Size(137, 20)
        Me.TxtPieces19.TabIndex = 18
        '
        'TxtPieces18
        '
        Me.TxtPieces18.AcceptsReturn = True
        Me.TxtPieces18.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces18.Enabled = False
        Me.TxtPieces18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces18.Location = New System.Drawing.Point(112, 303)
        Me.TxtPieces18.MaxLength = 80
        Me.TxtPieces18.Name = "TxtPieces18"
        Me.TxtPieces18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces18.Size = New System.Drawing.Size(137, 20)
        Me.TxtPieces18.TabIndex = 17
        '
        'CboDP2
        '
        Me.CboDP2.BackColor = System.Drawing.SystemColors.Window
        Me.CboDP2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboDP2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDP2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboDP2.Location = New System.Drawing.Point(112, 224)
        Me.CboDP2.Name = "CboDP2"
        Me.CboDP2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboDP2.Size = New System.Drawing.Size(137, 21)
        Me.CboDP2.TabIndex = 13
        '
        'TxtPieces7
        '
        Me.TxtPieces7.AcceptsReturn = True
        Me.TxtPieces7.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces7.Enabled = False
        Me.TxtPieces7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces7.Location = New System.Drawing.Point(360, 224)
        Me.TxtPieces7.MaxLength = 40
        Me.TxtPieces7.Name = "TxtPieces7"
        Me.TxtPieces7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces7.Size = New System.Drawing.Size(57, 20)
        Me.TxtPieces7.TabIndex = 16
        Me.TxtPieces7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPieces6
        '
        Me.TxtPieces6.AcceptsReturn = True
        Me.TxtPieces6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces6.Location = New System.Drawing.Point(112, 256)
        Me.TxtPieces6.MaxLength = 40
        Me.TxtPieces6.Name = "TxtPieces6"
        Me.TxtPieces6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces6.Size = New System.Drawing.Size(102, 20)
        Me.TxtPieces6.TabIndex = 14
        Me.TxtPieces6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPieces5
        '
        Me.TxtPieces5.AcceptsReturn = True
        Me.TxtPieces5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces5.Location = New System.Drawing.Point(378, 192)
        Me.TxtPieces5.MaxLength = 80
        Me.TxtPieces5.Name = "TxtPieces5"
        Me.TxtPieces5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces5.Size = New System.Drawing.Size(125, 20)
        Me.TxtPieces5.TabIndex = 12
        '
        'CboDP0
        '
        Me.CboDP0.BackColor = System.Drawing.SystemColors.Window
        Me.CboDP0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboDP0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDP0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboDP0.Location = New System.Drawing.Point(112, 192)
        Me.CboDP0.Name = "CboDP0"
        Me.CboDP0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboDP0.Size = New System.Drawing.Size(137, 21)
        Me.CboDP0.TabIndex = 11
        '
        'CmdFam
        '
        Me.CmdFam.BackColor = System.Drawing.SystemColors.Control
        Me.CmdFam.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdFam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFam.Location = New System.Drawing.Point(256, 168)
        Me.CmdFam.Name = "CmdFam"
        Me.CmdFam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdFam.Size = New System.Drawing.Size(24, 19)
        Me.CmdFam.TabIndex = 9
        Me.CmdFam.Text = "..."
        Me.CmdFam.UseVisualStyleBackColor = False
        '
        'TxtPieces4
        '
        Me.TxtPieces4.AcceptsReturn = True
        Me.TxtPieces4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces4.Enabled = False
        Me.TxtPieces4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces4.Location = New System.Drawing.Point(112, 168)
        Me.TxtPieces4.MaxLength = 25
        Me.TxtPieces4.Name = "TxtPieces4"
        Me.TxtPieces4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces4.Size = New System.Drawing.Size(137, 20)
        Me.TxtPieces4.TabIndex = 8
        '
        'TxtPieces3
        '
        Me.TxtPieces3.AcceptsReturn = True
        Me.TxtPieces3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces3.Enabled = False
        Me.TxtPieces3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces3.Location = New System.Drawing.Point(112, 144)
        Me.TxtPieces3.MaxLength = 20
        Me.TxtPieces3.Name = "TxtPieces3"
        Me.TxtPieces3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces3.Size = New System.Drawing.Size(137, 20)
        Me.TxtPieces3.TabIndex = 7
        '
        'TxtPieces2
        '
        Me.TxtPieces2.AcceptsReturn = True
        Me.TxtPieces2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces2.Location = New System.Drawing.Point(112, 88)
        Me.TxtPieces2.MaxLength = 0
        Me.TxtPieces2.Multiline = True
        Me.TxtPieces2.Name = "TxtPieces2"
        Me.TxtPieces2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces2.Size = New System.Drawing.Size(391, 51)
        Me.TxtPieces2.TabIndex = 6
        '
        'TxtPieces0
        '
        Me.TxtPieces0.AcceptsReturn = True
        Me.TxtPieces0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces0.Location = New System.Drawing.Point(112, 16)
        Me.TxtPieces0.MaxLength = 50
        Me.TxtPieces0.Name = "TxtPieces0"
        Me.TxtPieces0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces0.Size = New System.Drawing.Size(273, 20)
        Me.TxtPieces0.TabIndex = 3
        '
        'TxtPieces1
        '
        Me.TxtPieces1.AcceptsReturn = True
        Me.TxtPieces1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces1.Location = New System.Drawing.Point(112, 40)
        Me.TxtPieces1.MaxLength = 120
        Me.TxtPieces1.Name = "TxtPieces1"
        Me.TxtPieces1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces1.Size = New System.Drawing.Size(391, 20)
        Me.TxtPieces1.TabIndex = 4
        '
        'LblPieces20
        '
        Me.LblPieces20.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces20.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces20.Location = New System.Drawing.Point(229, 256)
        Me.LblPieces20.Name = "LblPieces20"
        Me.LblPieces20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces20.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces20.TabIndex = 77
        Me.LblPieces20.Text = "Label1"
        Me.LblPieces20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces19
        '
        Me.LblPieces19.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces19.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces19.Location = New System.Drawing.Point(8, 64)
        Me.LblPieces19.Name = "LblPieces19"
        Me.LblPieces19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces19.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces19.TabIndex = 72
        Me.LblPieces19.Text = "Label1"
        Me.LblPieces19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces18
        '
        Me.LblPieces18.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces18.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces18.Location = New System.Drawing.Point(344, 144)
        Me.LblPieces18.Name = "LblPieces18"
        Me.LblPieces18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces18.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces18.TabIndex = 71
        Me.LblPieces18.Text = "Label1"
        Me.LblPieces18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces17
        '
        Me.LblPieces17.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces17.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces17.Location = New System.Drawing.Point(8, 280)
        Me.LblPieces17.Name = "LblPieces17"
        Me.LblPieces17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces17.Size = New System.Drawing.Size(272, 17)
        Me.LblPieces17.TabIndex = 60
        Me.LblPieces17.Text = "Label1"
        Me.LblPieces17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces16
        '
        Me.LblPieces16.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces16.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces16.Location = New System.Drawing.Point(8, 224)
        Me.LblPieces16.Name = "LblPieces16"
        Me.LblPieces16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces16.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces16.TabIndex = 59
        Me.LblPieces16.Text = "Label1"
        Me.LblPieces16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces7
        '
        Me.LblPieces7.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces7.Location = New System.Drawing.Point(256, 224)
        Me.LblPieces7.Name = "LblPieces7"
        Me.LblPieces7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces7.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces7.TabIndex = 50
        Me.LblPieces7.Text = "Label1"
        Me.LblPieces7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces6
        '
        Me.LblPieces6.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces6.Location = New System.Drawing.Point(8, 256)
        Me.LblPieces6.Name = "LblPieces6"
        Me.LblPieces6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces6.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces6.TabIndex = 49
        Me.LblPieces6.Text = "Label1"
        Me.LblPieces6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces5
        '
        Me.LblPieces5.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces5.Location = New System.Drawing.Point(256, 192)
        Me.LblPieces5.Name = "LblPieces5"
        Me.LblPieces5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces5.Size = New System.Drawing.Size(116, 17)
        Me.LblPieces5.TabIndex = 48
        Me.LblPieces5.Text = "Label1"
        Me.LblPieces5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces4
        '
        Me.LblPieces4.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces4.Location = New System.Drawing.Point(8, 192)
        Me.LblPieces4.Name = "LblPieces4"
        Me.LblPieces4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces4.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces4.TabIndex = 47
        Me.LblPieces4.Text = "Label1"
        Me.LblPieces4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces3
        '
        Me.LblPieces3.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces3.Location = New System.Drawing.Point(8, 168)
        Me.LblPieces3.Name = "LblPieces3"
        Me.LblPieces3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces3.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces3.TabIndex = 46
        Me.LblPieces3.Text = "Label1"
        Me.LblPieces3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces2
        '
        Me.LblPieces2.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces2.Location = New System.Drawing.Point(8, 88)
        Me.LblPieces2.Name = "LblPieces2"
        Me.LblPieces2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces2.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces2.TabIndex = 45
        Me.LblPieces2.Text = "Label1"
        Me.LblPieces2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces0
        '
        Me.LblPieces0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblPieces0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces0.ForeColor = System.Drawing.Color.Blue
        Me.LblPieces0.Location = New System.Drawing.Point(8, 16)
        Me.LblPieces0.Name = "LblPieces0"
        Me.LblPieces0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces0.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces0.TabIndex = 37
        Me.LblPieces0.Text = "Label1"
        Me.LblPieces0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces1
        '
        Me.LblPieces1.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces1.ForeColor = System.Drawing.Color.Blue
        Me.LblPieces1.Location = New System.Drawing.Point(8, 40)
        Me.LblPieces1.Name = "LblPieces1"
        Me.LblPieces1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces1.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces1.TabIndex = 36
        Me.LblPieces1.Text = "Label1"
        Me.LblPieces1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frapieces1
        '
        Me.Frapieces1.BackColor = System.Drawing.SystemColors.Control
        Me.Frapieces1.Controls.Add(Me.chkLots)
        Me.Frapieces1.Controls.Add(Me.TxtPieces24)
        Me.Frapieces1.Controls.Add(Me.LblPieces24)
        Me.Frapieces1.Controls.Add(Me.TxtPieces10)
        Me.Frapieces1.Controls.Add(Me.TxtPieces9)
        Me.Frapieces1.Controls.Add(Me.TxtPieces8)
        Me.Frapieces1.Controls.Add(Me.LblPieces10)
        Me.Frapieces1.Controls.Add(Me.LblPieces9)
        Me.Frapieces1.Controls.Add(Me.LblPieces8)
        Me.Frapieces1.Controls.Add(Me.chkImmo)
        Me.Frapieces1.Controls.Add(Me.RdbPol0)
        Me.Frapieces1.Controls.Add(Me.RdbPol1)
        Me.Frapieces1.Controls.Add(Me.RdbPol2)
        Me.Frapieces1.Controls.Add(Me.TxtPieces12)
        Me.Frapieces1.Controls.Add(Me.TxtPieces13)
        Me.Frapieces1.Controls.Add(Me.TxtPieces17)
        Me.Frapieces1.Controls.Add(Me.TxtPieces16)
        Me.Frapieces1.Controls.Add(Me.CmdImage)
        Me.Frapieces1.Controls.Add(Me.TxtPieces15)
        Me.Frapieces1.Controls.Add(Me.CboDP1)
        Me.Frapieces1.Controls.Add(Me.TxtPieces14)
        Me.Frapieces1.Controls.Add(Me.FraGstock)
        Me.Frapieces1.Controls.Add(Me.LblPieces15)
        Me.Frapieces1.Controls.Add(Me.LblPieces14)
        Me.Frapieces1.Controls.Add(Me.LblPieces13)
        Me.Frapieces1.Controls.Add(Me.LblPieces12)
        Me.Frapieces1.Controls.Add(Me.LblPieces11)
        Me.Frapieces1.Enabled = False
        Me.Frapieces1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frapieces1.Location = New System.Drawing.Point(0, 0)
        Me.Frapieces1.Name = "Frapieces1"
        Me.Frapieces1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frapieces1.Size = New System.Drawing.Size(512, 364)
        Me.Frapieces1.TabIndex = 39
        Me.Frapieces1.TabStop = False
        '
        'chkLots
        '
        Me.chkLots.AutoSize = True
        Me.chkLots.Location = New System.Drawing.Point(7, 118)
        Me.chkLots.Name = "chkLots"
        Me.chkLots.Size = New System.Drawing.Size(81, 17)
        Me.chkLots.TabIndex = 27
        Me.chkLots.Text = "CheckBox1"
        Me.chkLots.UseVisualStyleBackColor = True
        '
        'TxtPieces24
        '
        Me.TxtPieces24.AcceptsReturn = True
        Me.TxtPieces24.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces24.Location = New System.Drawing.Point(115, 326)
        Me.TxtPieces24.MaxLength = 30
        Me.TxtPieces24.Name = "TxtPieces24"
        Me.TxtPieces24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces24.Size = New System.Drawing.Size(209, 20)
        Me.TxtPieces24.TabIndex = 35
        '
        'LblPieces24
        '
        Me.LblPieces24.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces24.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces24.Location = New System.Drawing.Point(7, 329)
        Me.LblPieces24.Name = "LblPieces24"
        Me.LblPieces24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces24.Size = New System.Drawing.Size(102, 17)
        Me.LblPieces24.TabIndex = 81
        Me.LblPieces24.Text = "Label1"
        Me.LblPieces24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtPieces10
        '
        Me.TxtPieces10.AcceptsReturn = True
        Me.TxtPieces10.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces10.Enabled = False
        Me.TxtPieces10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces10.Location = New System.Drawing.Point(457, 16)
        Me.TxtPieces10.MaxLength = 40
        Me.TxtPieces10.Name = "TxtPieces10"
        Me.TxtPieces10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces10.Size = New System.Drawing.Size(41, 20)
        Me.TxtPieces10.TabIndex = 77
        Me.TxtPieces10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPieces9
        '
        Me.TxtPieces9.AcceptsReturn = True
        Me.TxtPieces9.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces9.Enabled = False
        Me.TxtPieces9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces9.Location = New System.Drawing.Point(307, 16)
        Me.TxtPieces9.MaxLength = 40
        Me.TxtPieces9.Name = "TxtPieces9"
        Me.TxtPieces9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces9.Size = New System.Drawing.Size(41, 20)
        Me.TxtPieces9.TabIndex = 76
        Me.TxtPieces9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPieces8
        '
        Me.TxtPieces8.AcceptsReturn = True
        Me.TxtPieces8.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces8.Enabled = False
        Me.TxtPieces8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces8.Location = New System.Drawing.Point(111, 16)
        Me.TxtPieces8.MaxLength = 40
        Me.TxtPieces8.Name = "TxtPieces8"
        Me.TxtPieces8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces8.Size = New System.Drawing.Size(41, 20)
        Me.TxtPieces8.TabIndex = 75
        Me.TxtPieces8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblPieces10
        '
        Me.LblPieces10.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces10.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces10.Location = New System.Drawing.Point(354, 16)
        Me.LblPieces10.Name = "LblPieces10"
        Me.LblPieces10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces10.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces10.TabIndex = 80
        Me.LblPieces10.Text = "Label1"
        Me.LblPieces10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces9
        '
        Me.LblPieces9.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces9.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces9.Location = New System.Drawing.Point(158, 16)
        Me.LblPieces9.Name = "LblPieces9"
        Me.LblPieces9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces9.Size = New System.Drawing.Size(143, 17)
        Me.LblPieces9.TabIndex = 79
        Me.LblPieces9.Text = "Qté"
        Me.LblPieces9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces8
        '
        Me.LblPieces8.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces8.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces8.Location = New System.Drawing.Point(7, 16)
        Me.LblPieces8.Name = "LblPieces8"
        Me.LblPieces8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces8.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces8.TabIndex = 78
        Me.LblPieces8.Text = "Label1"
        Me.LblPieces8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkImmo
        '
        Me.chkImmo.AutoSize = True
        Me.chkImmo.Location = New System.Drawing.Point(7, 300)
        Me.chkImmo.Name = "chkImmo"
        Me.chkImmo.Size = New System.Drawing.Size(81, 17)
        Me.chkImmo.TabIndex = 34
        Me.chkImmo.Text = "CheckBox1"
        Me.chkImmo.UseVisualStyleBackColor = True
        '
        'RdbPol0
        '
        Me.RdbPol0.BackColor = System.Drawing.SystemColors.Control
        Me.RdbPol0.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbPol0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbPol0.Location = New System.Drawing.Point(7, 81)
        Me.RdbPol0.Name = "RdbPol0"
        Me.RdbPol0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbPol0.Size = New System.Drawing.Size(121, 17)
        Me.RdbPol0.TabIndex = 23
        Me.RdbPol0.TabStop = True
        Me.RdbPol0.Text = "Option1"
        Me.RdbPol0.UseVisualStyleBackColor = False
        '
        'RdbPol1
        '
        Me.RdbPol1.BackColor = System.Drawing.SystemColors.Control
        Me.RdbPol1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbPol1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbPol1.Location = New System.Drawing.Point(135, 81)
        Me.RdbPol1.Name = "RdbPol1"
        Me.RdbPol1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbPol1.Size = New System.Drawing.Size(129, 17)
        Me.RdbPol1.TabIndex = 33
        Me.RdbPol1.TabStop = True
        Me.RdbPol1.Text = "Option1"
        Me.RdbPol1.UseVisualStyleBackColor = False
        '
        'RdbPol2
        '
        Me.RdbPol2.BackColor = System.Drawing.SystemColors.Control
        Me.RdbPol2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbPol2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbPol2.Location = New System.Drawing.Point(319, 81)
        Me.RdbPol2.Name = "RdbPol2"
        Me.RdbPol2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbPol2.Size = New System.Drawing.Size(137, 17)
        Me.RdbPol2.TabIndex = 25
        Me.RdbPol2.TabStop = True
        Me.RdbPol2.Text = "Option1"
        Me.RdbPol2.UseVisualStyleBackColor = False
        '
        'TxtPieces12
        '
        Me.TxtPieces12.AcceptsReturn = True
        Me.TxtPieces12.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces12.Location = New System.Drawing.Point(271, 81)
        Me.TxtPieces12.MaxLength = 40
        Me.TxtPieces12.Name = "TxtPieces12"
        Me.TxtPieces12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces12.Size = New System.Drawing.Size(41, 20)
        Me.TxtPieces12.TabIndex = 24
        Me.TxtPieces12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPieces13
        '
        Me.TxtPieces13.AcceptsReturn = True
        Me.TxtPieces13.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces13.Location = New System.Drawing.Point(463, 81)
        Me.TxtPieces13.MaxLength = 40
        Me.TxtPieces13.Name = "TxtPieces13"
        Me.TxtPieces13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces13.Size = New System.Drawing.Size(33, 20)
        Me.TxtPieces13.TabIndex = 26
        Me.TxtPieces13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtPieces17
        '
        Me.TxtPieces17.AcceptsReturn = True
        Me.TxtPieces17.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces17.Location = New System.Drawing.Point(114, 245)
        Me.TxtPieces17.MaxLength = 60
        Me.TxtPieces17.Multiline = True
        Me.TxtPieces17.Name = "TxtPieces17"
        Me.TxtPieces17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces17.Size = New System.Drawing.Size(377, 43)
        Me.TxtPieces17.TabIndex = 33
        '
        'TxtPieces16
        '
        Me.TxtPieces16.AcceptsReturn = True
        Me.TxtPieces16.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces16.Location = New System.Drawing.Point(115, 215)
        Me.TxtPieces16.MaxLength = 50
        Me.TxtPieces16.Name = "TxtPieces16"
        Me.TxtPieces16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces16.Size = New System.Drawing.Size(209, 20)
        Me.TxtPieces16.TabIndex = 32
        '
        'CmdImage
        '
        Me.CmdImage.BackColor = System.Drawing.SystemColors.Control
        Me.CmdImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdImage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdImage.Location = New System.Drawing.Point(465, 183)
        Me.CmdImage.Name = "CmdImage"
        Me.CmdImage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdImage.Size = New System.Drawing.Size(24, 19)
        Me.CmdImage.TabIndex = 31
        Me.CmdImage.Text = "..."
        Me.CmdImage.UseVisualStyleBackColor = False
        '
        'TxtPieces15
        '
        Me.TxtPieces15.AcceptsReturn = True
        Me.TxtPieces15.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces15.Location = New System.Drawing.Point(114, 183)
        Me.TxtPieces15.MaxLength = 255
        Me.TxtPieces15.Name = "TxtPieces15"
        Me.TxtPieces15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces15.Size = New System.Drawing.Size(345, 20)
        Me.TxtPieces15.TabIndex = 30
        '
        'CboDP1
        '
        Me.CboDP1.BackColor = System.Drawing.SystemColors.Window
        Me.CboDP1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboDP1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDP1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboDP1.Location = New System.Drawing.Point(354, 149)
        Me.CboDP1.Name = "CboDP1"
        Me.CboDP1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboDP1.Size = New System.Drawing.Size(137, 21)
        Me.CboDP1.TabIndex = 29
        '
        'TxtPieces14
        '
        Me.TxtPieces14.AcceptsReturn = True
        Me.TxtPieces14.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces14.Location = New System.Drawing.Point(115, 149)
        Me.TxtPieces14.MaxLength = 40
        Me.TxtPieces14.Name = "TxtPieces14"
        Me.TxtPieces14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces14.Size = New System.Drawing.Size(89, 20)
        Me.TxtPieces14.TabIndex = 28
        '
        'FraGstock
        '
        Me.FraGstock.BackColor = System.Drawing.SystemColors.Control
        Me.FraGstock.Controls.Add(Me.TxtPieces11)
        Me.FraGstock.Controls.Add(Me.RdbGStock1)
        Me.FraGstock.Controls.Add(Me.RdbGStock0)
        Me.FraGstock.Cursor = System.Windows.Forms.Cursors.Default
        Me.FraGstock.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraGstock.Location = New System.Drawing.Point(6, 42)
        Me.FraGstock.Name = "FraGstock"
        Me.FraGstock.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraGstock.Size = New System.Drawing.Size(473, 33)
        Me.FraGstock.TabIndex = 73
        '
        'TxtPieces11
        '
        Me.TxtPieces11.AcceptsReturn = True
        Me.TxtPieces11.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces11.Location = New System.Drawing.Point(280, 8)
        Me.TxtPieces11.MaxLength = 40
        Me.TxtPieces11.Name = "TxtPieces11"
        Me.TxtPieces11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces11.Size = New System.Drawing.Size(41, 20)
        Me.TxtPieces11.TabIndex = 76
        Me.TxtPieces11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RdbGStock1
        '
        Me.RdbGStock1.BackColor = System.Drawing.SystemColors.Control
        Me.RdbGStock1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbGStock1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbGStock1.Location = New System.Drawing.Point(128, 8)
        Me.RdbGStock1.Name = "RdbGStock1"
        Me.RdbGStock1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbGStock1.Size = New System.Drawing.Size(145, 17)
        Me.RdbGStock1.TabIndex = 75
        Me.RdbGStock1.TabStop = True
        Me.RdbGStock1.Text = "Option1"
        Me.RdbGStock1.UseVisualStyleBackColor = False
        '
        'RdbGStock0
        '
        Me.RdbGStock0.BackColor = System.Drawing.SystemColors.Control
        Me.RdbGStock0.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbGStock0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbGStock0.Location = New System.Drawing.Point(0, 8)
        Me.RdbGStock0.Name = "RdbGStock0"
        Me.RdbGStock0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbGStock0.Size = New System.Drawing.Size(121, 17)
        Me.RdbGStock0.TabIndex = 74
        Me.RdbGStock0.TabStop = True
        Me.RdbGStock0.Text = "Option1"
        Me.RdbGStock0.UseVisualStyleBackColor = False
        '
        'LblPieces15
        '
        Me.LblPieces15.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces15.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces15.Location = New System.Drawing.Point(7, 245)
        Me.LblPieces15.Name = "LblPieces15"
        Me.LblPieces15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces15.Size = New System.Drawing.Size(101, 17)
        Me.LblPieces15.TabIndex = 58
        Me.LblPieces15.Text = "Label1"
        Me.LblPieces15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces14
        '
        Me.LblPieces14.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces14.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces14.Location = New System.Drawing.Point(6, 217)
        Me.LblPieces14.Name = "LblPieces14"
        Me.LblPieces14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces14.Size = New System.Drawing.Size(102, 17)
        Me.LblPieces14.TabIndex = 57
        Me.LblPieces14.Text = "Label1"
        Me.LblPieces14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces13
        '
        Me.LblPieces13.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces13.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces13.Location = New System.Drawing.Point(6, 186)
        Me.LblPieces13.Name = "LblPieces13"
        Me.LblPieces13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces13.Size = New System.Drawing.Size(103, 17)
        Me.LblPieces13.TabIndex = 56
        Me.LblPieces13.Text = "Label1"
        Me.LblPieces13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces12
        '
        Me.LblPieces12.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces12.Location = New System.Drawing.Point(219, 153)
        Me.LblPieces12.Name = "LblPieces12"
        Me.LblPieces12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces12.Size = New System.Drawing.Size(129, 17)
        Me.LblPieces12.TabIndex = 55
        Me.LblPieces12.Text = "Label1"
        Me.LblPieces12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces11
        '
        Me.LblPieces11.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces11.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces11.Location = New System.Drawing.Point(7, 149)
        Me.LblPieces11.Name = "LblPieces11"
        Me.LblPieces11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces11.Size = New System.Drawing.Size(101, 17)
        Me.LblPieces11.TabIndex = 54
        Me.LblPieces11.Text = "Label1"
        Me.LblPieces11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TlbFct2
        '
        Me.TlbFct2.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFct2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFct2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlbFct2_Button1})
        Me.TlbFct2.Location = New System.Drawing.Point(8, 300)
        Me.TlbFct2.Name = "TlbFct2"
        Me.TlbFct2.Size = New System.Drawing.Size(27, 25)
        Me.TlbFct2.TabIndex = 70
        '
        'TlbFct2_Button1
        '
        Me.TlbFct2_Button1.AutoSize = False
        Me.TlbFct2_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbFct2_Button1.Name = "TlbFct2_Button1"
        Me.TlbFct2_Button1.Size = New System.Drawing.Size(24, 22)
        Me.TlbFct2_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TlbStocks
        '
        Me.TlbStocks.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbStocks.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbStocks.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbStocks_Button1, Me._TlbStocks_Button2, Me._TlbStocks_Button3})
        Me.TlbStocks.Location = New System.Drawing.Point(6, 166)
        Me.TlbStocks.Name = "TlbStocks"
        Me.TlbStocks.Size = New System.Drawing.Size(55, 25)
        Me.TlbStocks.TabIndex = 69
        '
        '_TlbStocks_Button1
        '
        Me._TlbStocks_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbStocks_Button1.Name = "_TlbStocks_Button1"
        Me._TlbStocks_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbStocks_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbStocks_Button2
        '
        Me._TlbStocks_Button2.Name = "_TlbStocks_Button2"
        Me._TlbStocks_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbStocks_Button3
        '
        Me._TlbStocks_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbStocks_Button3.Name = "_TlbStocks_Button3"
        Me._TlbStocks_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbStocks_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CmdGrFam0
        '
        Me.CmdGrFam0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdGrFam0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdGrFam0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdGrFam0.Location = New System.Drawing.Point(237, 56)
        Me.CmdGrFam0.Name = "CmdGrFam0"
        Me.CmdGrFam0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdGrFam0.Size = New System.Drawing.Size(24, 19)
        Me.CmdGrFam0.TabIndex = 43
        Me.CmdGrFam0.Text = "?"
        Me.CmdGrFam0.UseVisualStyleBackColor = False
        '
        'CmdGrFam1
        '
        Me.CmdGrFam1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdGrFam1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdGrFam1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdGrFam1.Location = New System.Drawing.Point(237, 88)
        Me.CmdGrFam1.Name = "CmdGrFam1"
        Me.CmdGrFam1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdGrFam1.Size = New System.Drawing.Size(24, 19)
        Me.CmdGrFam1.TabIndex = 44
        Me.CmdGrFam1.Text = "..."
        Me.CmdGrFam1.UseVisualStyleBackColor = False
        '
        'FraFam
        '
        Me.FraFam.BackColor = System.Drawing.SystemColors.Control
        Me.FraFam.Controls.Add(Me.TxtFam0)
        Me.FraFam.Controls.Add(Me.TxtFam1)
        Me.FraFam.Enabled = False
        Me.FraFam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraFam.Location = New System.Drawing.Point(2, 47)
        Me.FraFam.Name = "FraFam"
        Me.FraFam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraFam.Size = New System.Drawing.Size(232, 62)
        Me.FraFam.TabIndex = 40
        Me.FraFam.TabStop = False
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
        Me.TxtFam0.TabIndex = 42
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
        Me.TxtFam1.TabIndex = 41
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(744, 515)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 1
        Me.CmdVA0.UseVisualStyleBackColor = False
        Me.CmdVA0.Visible = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(824, 515)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 2
        Me.CmdVA1.UseVisualStyleBackColor = False
        Me.CmdVA1.Visible = False
        '
        'TlbPieces
        '
        Me.TlbPieces.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbPieces.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlbPieces_Button1, Me.sepTlbPieces2, Me.TlbPieces_Button3, Me.sepTlbPieces4, Me.TlbPieces_Button5, Me.sepTlbPieces6, Me.TlbPieces_Button7, Me.sepTlbPieces8, Me.TlbPieces_Button9, Me.sepTlbPieces10, Me.TlbPieces_Button11, Me.sepTlbPieces12, Me.TlbPieces_Button13, Me.sepTlbPieces14, Me.TlbPieces_Button15, Me.sepTlbPieces16, Me.TlbPieces_Button17, Me.sepTlbPieces18, Me.TlbPieces_Button19})
        Me.TlbPieces.Location = New System.Drawing.Point(0, 0)
        Me.TlbPieces.Name = "TlbPieces"
        Me.TlbPieces.Size = New System.Drawing.Size(1036, 25)
        Me.TlbPieces.TabIndex = 34
        '
        'TlbPieces_Button1
        '
        Me.TlbPieces_Button1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbPieces_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPieces_Button1.Name = "TlbPieces_Button1"
        Me.TlbPieces_Button1.Size = New System.Drawing.Size(23, 22)
        Me.TlbPieces_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sepTlbPieces2
        '
        Me.sepTlbPieces2.Name = "sepTlbPieces2"
        Me.sepTlbPieces2.Size = New System.Drawing.Size(6, 25)
        '
        'TlbPieces_Button3
        '
        Me.TlbPieces_Button3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbPieces_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPieces_Button3.Name = "TlbPieces_Button3"
        Me.TlbPieces_Button3.Size = New System.Drawing.Size(23, 22)
        Me.TlbPieces_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sepTlbPieces4
        '
        Me.sepTlbPieces4.Name = "sepTlbPieces4"
        Me.sepTlbPieces4.Size = New System.Drawing.Size(6, 25)
        '
        'TlbPieces_Button5
        '
        Me.TlbPieces_Button5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbPieces_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPieces_Button5.Name = "TlbPieces_Button5"
        Me.TlbPieces_Button5.Size = New System.Drawing.Size(23, 22)
        Me.TlbPieces_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sepTlbPieces6
        '
        Me.sepTlbPieces6.Name = "sepTlbPieces6"
        Me.sepTlbPieces6.Size = New System.Drawing.Size(6, 25)
        '
        'TlbPieces_Button7
        '
        Me.TlbPieces_Button7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbPieces_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPieces_Button7.Name = "TlbPieces_Button7"
        Me.TlbPieces_Button7.Size = New System.Drawing.Size(23, 22)
        '
        'sepTlbPieces8
        '
        Me.sepTlbPieces8.Name = "sepTlbPieces8"
        Me.sepTlbPieces8.Size = New System.Drawing.Size(6, 25)
        '
        'TlbPieces_Button9
        '
        Me.TlbPieces_Button9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbPieces_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPieces_Button9.Name = "TlbPieces_Button9"
        Me.TlbPieces_Button9.Size = New System.Drawing.Size(23, 22)
        '
        'sepTlbPieces10
        '
        Me.sepTlbPieces10.Name = "sepTlbPieces10"
        Me.sepTlbPieces10.Size = New System.Drawing.Size(6, 25)
        '
        'TlbPieces_Button11
        '
        Me.TlbPieces_Button11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbPieces_Button11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPieces_Button11.Name = "TlbPieces_Button11"
        Me.TlbPieces_Button11.Size = New System.Drawing.Size(23, 22)
        '
        'sepTlbPieces12
        '
        Me.sepTlbPieces12.Name = "sepTlbPieces12"
        Me.sepTlbPieces12.Size = New System.Drawing.Size(6, 25)
        '
        'TlbPieces_Button13
        '
        Me.TlbPieces_Button13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbPieces_Button13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPieces_Button13.Name = "TlbPieces_Button13"
        Me.TlbPieces_Button13.Size = New System.Drawing.Size(23, 22)
        '
        'sepTlbPieces14
        '
        Me.sepTlbPieces14.Name = "sepTlbPieces14"
        Me.sepTlbPieces14.Size = New System.Drawing.Size(6, 25)
        '
        'TlbPieces_Button15
        '
        Me.TlbPieces_Button15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbPieces_Button15.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPieces_Button15.Name = "TlbPieces_Button15"
        Me.TlbPieces_Button15.Size = New System.Drawing.Size(23, 22)
        '
        'sepTlbPieces16
        '
        Me.sepTlbPieces16.Name = "sepTlbPieces16"
        Me.sepTlbPieces16.Size = New System.Drawing.Size(6, 25)
        '
        'TlbPieces_Button17
        '
        Me.TlbPieces_Button17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbPieces_Button17.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPieces_Button17.Name = "TlbPieces_Button17"
        Me.TlbPieces_Button17.Size = New System.Drawing.Size(23, 22)
        '
        'sepTlbPieces18
        '
        Me.sepTlbPieces18.Name = "sepTlbPieces18"
        Me.sepTlbPieces18.Size = New System.Drawing.Size(6, 25)
        '
        'TlbPieces_Button19
        '
        Me.TlbPieces_Button19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbPieces_Button19.Image = CType(resources.GetObject("TlbPieces_Button19.Image"), System.Drawing.Image)
        Me.TlbPieces_Button19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlbPieces_Button19.Name = "TlbPieces_Button19"
        Me.TlbPieces_Button19.Size = New System.Drawing.Size(23, 22)
        Me.TlbPieces_Button19.Text = "ToolStripButton1"
        '
        'TabCPieces
        '
        Me.TabCPieces.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabCPieces.Controls.Add(Me.TabPage1)
        Me.TabCPieces.Controls.Add(Me.TabPage2)
        Me.TabCPieces.Controls.Add(Me.TabPage3)
        Me.TabCPieces.Controls.Add(Me.TabPage4)
        Me.TabCPieces.Controls.Add(Me.TabPage5)
        Me.TabCPieces.Controls.Add(Me.TabPage6)
        Me.TabCPieces.Location = New System.Drawing.Point(516, 112)
        Me.TabCPieces.Name = "TabCPieces"
        Me.TabCPieces.SelectedIndex = 0
        Me.TabCPieces.Size = New System.Drawing.Size(520, 390)
        Me.TabCPieces.TabIndex = 71
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Frapieces0)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(512, 364)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Frapieces1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(512, 364)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.C1FGRech)
        Me.TabPage3.Controls.Add(Me.TlbFct0)
        Me.TabPage3.Location = New System.Drawing.Point(4, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(512, 364)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'C1FGRech
        '
        Me.C1FGRech.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGRech.AllowEditing = False
        Me.C1FGRech.AutoGenerateColumns = False
        Me.C1FGRech.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGRech.ColumnInfo = resources.GetString("C1FGRech.ColumnInfo")
        Me.C1FGRech.Location = New System.Drawing.Point(0, 3)
        Me.C1FGRech.Name = "C1FGRech"
        Me.C1FGRech.Rows.Count = 1
        Me.C1FGRech.Rows.DefaultSize = 19
        Me.C1FGRech.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGRech.Size = New System.Drawing.Size(509, 289)
        Me.C1FGRech.TabIndex = 94
        '
        'TlbFct0
        '
        Me.TlbFct0.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFct0.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFct0.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlbFct0_Button1})
        Me.TlbFct0.Location = New System.Drawing.Point(8, 300)
        Me.TlbFct0.Name = "TlbFct0"
        Me.TlbFct0.Size = New System.Drawing.Size(27, 25)
        Me.TlbFct0.TabIndex = 73
        '
        'TlbFct0_Button1
        '
        Me.TlbFct0_Button1.AutoSize = False
        Me.TlbFct0_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbFct0_Button1.Name = "TlbFct0_Button1"
        Me.TlbFct0_Button1.Size = New System.Drawing.Size(24, 22)
        Me.TlbFct0_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.C1FGLots)
        Me.TabPage4.Controls.Add(Me.LblLots)
        Me.TabPage4.Controls.Add(Me.LblStock)
        Me.TabPage4.Controls.Add(Me.C1FGStocks)
        Me.TabPage4.Controls.Add(Me.TlbStocks)
        Me.TabPage4.Location = New System.Drawing.Point(4, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(512, 364)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'C1FGLots
        '
        Me.C1FGLots.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGLots.AllowEditing = False
        Me.C1FGLots.AutoGenerateColumns = False
        Me.C1FGLots.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGLots.ColumnInfo = resources.GetString("C1FGLots.ColumnInfo")
        Me.C1FGLots.Location = New System.Drawing.Point(6, 236)
        Me.C1FGLots.Name = "C1FGLots"
        Me.C1FGLots.Rows.Count = 1
        Me.C1FGLots.Rows.DefaultSize = 19
        Me.C1FGLots.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGLots.Size = New System.Drawing.Size(503, 125)
        Me.C1FGLots.TabIndex = 97
        '
        'LblLots
        '
        Me.LblLots.BackColor = System.Drawing.SystemColors.Control
        Me.LblLots.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLots.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLots.Location = New System.Drawing.Point(3, 216)
        Me.LblLots.Name = "LblLots"
        Me.LblLots.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLots.Size = New System.Drawing.Size(281, 17)
        Me.LblLots.TabIndex = 96
        Me.LblLots.Text = "Label1"
        '
        'LblStock
        '
        Me.LblStock.BackColor = System.Drawing.SystemColors.Control
        Me.LblStock.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblStock.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblStock.Location = New System.Drawing.Point(3, 10)
        Me.LblStock.Name = "LblStock"
        Me.LblStock.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblStock.Size = New System.Drawing.Size(281, 17)
        Me.LblStock.TabIndex = 95
        Me.LblStock.Text = "Label1"
        '
        'C1FGStocks
        '
        Me.C1FGStocks.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGStocks.AllowEditing = False
        Me.C1FGStocks.AutoGenerateColumns = False
        Me.C1FGStocks.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGStocks.ColumnInfo = "3,0,0,0,0,95,Columns:0{Style:""DataType:System.Single;TextAlign:GeneralCenter;"";}" & vbTab & _
            "1{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & vbTab & "2{Style:""DataType:S" & _
            "ystem.String;TextAlign:LeftCenter;"";}" & vbTab
        Me.C1FGStocks.Location = New System.Drawing.Point(0, 30)
        Me.C1FGStocks.Name = "C1FGStocks"
        Me.C1FGStocks.Rows.Count = 1
        Me.C1FGStocks.Rows.DefaultSize = 19
        Me.C1FGStocks.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGStocks.Size = New System.Drawing.Size(509, 133)
        Me.C1FGStocks.TabIndex = 94
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.C1FGFourni)
        Me.TabPage5.Controls.Add(Me.TlbFct1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(512, 364)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'C1FGFourni
        '
        Me.C1FGFourni.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGFourni.AllowEditing = False
        Me.C1FGFourni.AutoGenerateColumns = False
        Me.C1FGFourni.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGFourni.ColumnInfo = resources.GetString("C1FGFourni.ColumnInfo")
        Me.C1FGFourni.Location = New System.Drawing.Point(0, 0)
        Me.C1FGFourni.Name = "C1FGFourni"
        Me.C1FGFourni.Rows.Count = 1
        Me.C1FGFourni.Rows.DefaultSize = 19
        Me.C1FGFourni.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGFourni.Size = New System.Drawing.Size(509, 292)
        Me.C1FGFourni.TabIndex = 94
        '
        'TlbFct1
        '
        Me.TlbFct1.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFct1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFct1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlbFct1_Button1})
        Me.TlbFct1.Location = New System.Drawing.Point(8, 300)
        Me.TlbFct1.Name = "TlbFct1"
        Me.TlbFct1.Size = New System.Drawing.Size(27, 25)
        Me.TlbFct1.TabIndex = 72
        '
        'TlbFct1_Button1
        '
        Me.TlbFct1_Button1.AutoSize = False
        Me.TlbFct1_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbFct1_Button1.Name = "TlbFct1_Button1"
        Me.TlbFct1_Button1.Size = New System.Drawing.Size(24, 22)
        Me.TlbFct1_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.C1FGDesti)
        Me.TabPage6.Controls.Add(Me.TlbFct2)
        Me.TabPage6.Location = New System.Drawing.Point(4, 4)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(512, 364)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'C1FGDesti
        '
        Me.C1FGDesti.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGDesti.AllowEditing = False
        Me.C1FGDesti.AutoGenerateColumns = False
        Me.C1FGDesti.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGDesti.ColumnInfo = "3,0,0,0,0,95,Columns:0{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & vbTab & "1" & _
            "{Style:""DataType:System.Single;TextAlign:GeneralCenter;"";}" & vbTab & "2{Style:""DataType:Sys" & _
            "tem.String;TextAlign:LeftCenter;"";}" & vbTab
        Me.C1FGDesti.Location = New System.Drawing.Point(0, 0)
        Me.C1FGDesti.Name = "C1FGDesti"
        Me.C1FGDesti.Rows.Count = 1
        Me.C1FGDesti.Rows.DefaultSize = 19
        Me.C1FGDesti.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGDesti.Size = New System.Drawing.Size(509, 292)
        Me.C1FGDesti.TabIndex = 94
        '
        'LblPiece
        '
        Me.LblPiece.BackColor = System.Drawing.Color.Transparent
        Me.LblPiece.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPiece.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPiece.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPiece.Location = New System.Drawing.Point(343, 58)
        Me.LblPiece.Name = "LblPiece"
        Me.LblPiece.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPiece.Size = New System.Drawing.Size(213, 17)
        Me.LblPiece.TabIndex = 92
        Me.LblPiece.Text = "Label1"
        Me.LblPiece.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmdPiece
        '
        Me.CmdPiece.BackColor = System.Drawing.SystemColors.Control
        Me.CmdPiece.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdPiece.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdPiece.Location = New System.Drawing.Point(280, 60)
        Me.CmdPiece.Name = "CmdPiece"
        Me.CmdPiece.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdPiece.Size = New System.Drawing.Size(45, 42)
        Me.CmdPiece.TabIndex = 91
        Me.CmdPiece.UseVisualStyleBackColor = False
        '
        'TxtPieceCh
        '
        Me.TxtPieceCh.AcceptsReturn = True
        Me.TxtPieceCh.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieceCh.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieceCh.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieceCh.Location = New System.Drawing.Point(343, 82)
        Me.TxtPieceCh.MaxLength = 0
        Me.TxtPieceCh.Name = "TxtPieceCh"
        Me.TxtPieceCh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieceCh.Size = New System.Drawing.Size(213, 20)
        Me.TxtPieceCh.TabIndex = 90
        Me.TxtPieceCh.TabStop = False
        '
        'C1FGPieces
        '
        Me.C1FGPieces.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGPieces.AllowEditing = False
        Me.C1FGPieces.AutoGenerateColumns = False
        Me.C1FGPieces.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGPieces.ColumnInfo = resources.GetString("C1FGPieces.ColumnInfo")
        Me.C1FGPieces.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
        Me.C1FGPieces.Location = New System.Drawing.Point(0, 112)
        Me.C1FGPieces.Name = "C1FGPieces"
        Me.C1FGPieces.Rows.Count = 1
        Me.C1FGPieces.Rows.DefaultSize = 19
        Me.C1FGPieces.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGPieces.Size = New System.Drawing.Size(516, 440)
        Me.C1FGPieces.TabIndex = 93
        '
        'FrmPieces
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1036, 561)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1FGPieces)
        Me.Controls.Add(Me.LblPiece)
        Me.Controls.Add(Me.CmdPiece)
        Me.Controls.Add(Me.TxtPieceCh)
        Me.Controls.Add(Me.TabCPieces)
        Me.Controls.Add(Me.CmdGrFam0)
        Me.Controls.Add(Me.CmdGrFam1)
        Me.Controls.Add(Me.FraFam)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.TlbPieces)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(11, 11)
        Me.Name = "FrmPieces"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Frapieces0.ResumeLayout(False)
        Me.Frapieces0.PerformLayout()
        Me.Frapieces1.ResumeLayout(False)
        Me.Frapieces1.PerformLayout()
        Me.FraGstock.ResumeLayout(False)
        Me.FraGstock.PerformLayout()
        Me.TlbFct2.ResumeLayout(False)
        Me.TlbFct2.PerformLayout()
        Me.TlbStocks.ResumeLayout(False)
        Me.TlbStocks.PerformLayout()
        Me.FraFam.ResumeLayout(False)
        Me.FraFam.PerformLayout()
        Me.TlbPieces.ResumeLayout(False)
        Me.TlbPieces.PerformLayout()
        Me.TabCPieces.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.C1FGRech, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbFct0.ResumeLayout(False)
        Me.TlbFct0.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.C1FGLots, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGStocks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.C1FGFourni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbFct1.ResumeLayout(False)
        Me.TlbFct1.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.C1FGDesti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
