Partial Class FrmDElem
#Disable Warning IDE1006 ' Styles d'affectation de noms
	Inherits System.Windows.Forms.Form
#Enable Warning IDE1006 ' Styles d'affectation de noms

	'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
		Me.CmdVA1 = New System.Windows.Forms.Button()
		Me.CmdVA0 = New System.Windows.Forms.Button()
		Me.LstDElem = New System.Windows.Forms.ListBox()
		Me.TlbDElem = New System.Windows.Forms.ToolStrip()
		Me._TlbDElem_Button1 = New System.Windows.Forms.ToolStripButton()
		Me._TlbDElem_Button2 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbDElem_Button3 = New System.Windows.Forms.ToolStripButton()
		Me._TlbDElem_Button4 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbDElem_Button5 = New System.Windows.Forms.ToolStripButton()
		Me._TlbDElem_Button6 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbDElem_Button7 = New System.Windows.Forms.ToolStripButton()
		Me.FraDelem14 = New System.Windows.Forms.GroupBox()
		Me.TxtDElem31 = New System.Windows.Forms.TextBox()
		Me.TxtDElem30 = New System.Windows.Forms.TextBox()
		Me.TxtDElem29 = New System.Windows.Forms.TextBox()
		Me.TxtDElem28 = New System.Windows.Forms.TextBox()
		Me.TxtDElem27 = New System.Windows.Forms.TextBox()
		Me.LblDElem32 = New System.Windows.Forms.Label()
		Me.LblDElem31 = New System.Windows.Forms.Label()
		Me.LblDElem30 = New System.Windows.Forms.Label()
		Me.LblDElem29 = New System.Windows.Forms.Label()
		Me.LblDElem28 = New System.Windows.Forms.Label()
		Me.FraDelem8 = New System.Windows.Forms.GroupBox()
		Me.TxtDElem44 = New System.Windows.Forms.TextBox()
		Me.TxtDElem43 = New System.Windows.Forms.TextBox()
		Me.CboMatiere1 = New System.Windows.Forms.ComboBox()
		Me.TxtDElem42 = New System.Windows.Forms.TextBox()
		Me.TxtDElem17 = New System.Windows.Forms.TextBox()
		Me.CboMatiere0 = New System.Windows.Forms.ComboBox()
		Me.TxtDElem16 = New System.Windows.Forms.TextBox()
		Me.TxtDElem41 = New System.Windows.Forms.TextBox()
		Me.TxtDElem40 = New System.Windows.Forms.TextBox()
		Me.LblDElem47 = New System.Windows.Forms.Label()
		Me.LblDElem46 = New System.Windows.Forms.Label()
		Me.LblDElem45 = New System.Windows.Forms.Label()
		Me.LblDElem44 = New System.Windows.Forms.Label()
		Me.LblDElem43 = New System.Windows.Forms.Label()
		Me.LblDElem17 = New System.Windows.Forms.Label()
		Me.LblDElem16 = New System.Windows.Forms.Label()
		Me.LblDElem42 = New System.Windows.Forms.Label()
		Me.LblDElem41 = New System.Windows.Forms.Label()
		Me.FraDelem16 = New System.Windows.Forms.GroupBox()
		Me.TxtDElem38 = New System.Windows.Forms.TextBox()
		Me.TxtDElem39 = New System.Windows.Forms.TextBox()
		Me.TxtDElem37 = New System.Windows.Forms.TextBox()
		Me.LblDElem40 = New System.Windows.Forms.Label()
		Me.LblDElem39 = New System.Windows.Forms.Label()
		Me.LblDElem38 = New System.Windows.Forms.Label()
		Me.FraDelem13 = New System.Windows.Forms.GroupBox()
		Me.TxtDElem26 = New System.Windows.Forms.TextBox()
		Me.TxtDElem25 = New System.Windows.Forms.TextBox()
		Me.LblDElem26 = New System.Windows.Forms.Label()
		Me.LblDElem27 = New System.Windows.Forms.Label()
		Me.FraDelem12 = New System.Windows.Forms.GroupBox()
		Me.TxtDElem24 = New System.Windows.Forms.TextBox()
		Me.TxtDElem23 = New System.Windows.Forms.TextBox()
		Me.LblDElem25 = New System.Windows.Forms.Label()
		Me.LblDElem24 = New System.Windows.Forms.Label()
		Me.FraDelem6 = New System.Windows.Forms.GroupBox()
		Me.TxtDElem13 = New System.Windows.Forms.TextBox()
		Me.TxtDElem12 = New System.Windows.Forms.TextBox()
		Me.TxtDElem11 = New System.Windows.Forms.TextBox()
		Me.LblDElem13 = New System.Windows.Forms.Label()
		Me.LblDElem12 = New System.Windows.Forms.Label()
		Me.LblDElem11 = New System.Windows.Forms.Label()
		Me.FraDelem5 = New System.Windows.Forms.GroupBox()
		Me.RdbFreq2 = New System.Windows.Forms.RadioButton()
		Me.RdbFreq1 = New System.Windows.Forms.RadioButton()
		Me.RdbFreq0 = New System.Windows.Forms.RadioButton()
		Me.TxtDElem10 = New System.Windows.Forms.TextBox()
		Me.TxtDElem9 = New System.Windows.Forms.TextBox()
		Me.LblDElem10 = New System.Windows.Forms.Label()
		Me.LblDElem9 = New System.Windows.Forms.Label()
		Me.FraDelem3 = New System.Windows.Forms.GroupBox()
		Me.TxtDElem6 = New System.Windows.Forms.TextBox()
		Me.TxtDElem5 = New System.Windows.Forms.TextBox()
		Me.LblDElem6 = New System.Windows.Forms.Label()
		Me.LblDElem5 = New System.Windows.Forms.Label()
		Me.FraDelem2 = New System.Windows.Forms.GroupBox()
		Me.TxtDElem4 = New System.Windows.Forms.TextBox()
		Me.TxtDElem3 = New System.Windows.Forms.TextBox()
		Me.LblDElem4 = New System.Windows.Forms.Label()
		Me.LblDElem3 = New System.Windows.Forms.Label()
		Me.FraDelem1 = New System.Windows.Forms.GroupBox()
		Me.TxtDElem2 = New System.Windows.Forms.TextBox()
		Me.TxtDElem1 = New System.Windows.Forms.TextBox()
		Me.LblDElem2 = New System.Windows.Forms.Label()
		Me.LblDElem1 = New System.Windows.Forms.Label()
		Me.FraDelem4 = New System.Windows.Forms.GroupBox()
		Me.ChkNature2 = New System.Windows.Forms.CheckBox()
		Me.ChkNature1 = New System.Windows.Forms.CheckBox()
		Me.ChkNature0 = New System.Windows.Forms.CheckBox()
		Me.TxtDElem8 = New System.Windows.Forms.TextBox()
		Me.TxtDElem7 = New System.Windows.Forms.TextBox()
		Me.LblDElem8 = New System.Windows.Forms.Label()
		Me.LblDElem7 = New System.Windows.Forms.Label()
		Me.chkadractive = New System.Windows.Forms.CheckBox()
		Me.TlbDElem.SuspendLayout()
		Me.FraDelem14.SuspendLayout()
		Me.FraDelem8.SuspendLayout()
		Me.FraDelem16.SuspendLayout()
		Me.FraDelem13.SuspendLayout()
		Me.FraDelem12.SuspendLayout()
		Me.FraDelem6.SuspendLayout()
		Me.FraDelem5.SuspendLayout()
		Me.FraDelem3.SuspendLayout()
		Me.FraDelem2.SuspendLayout()
		Me.FraDelem1.SuspendLayout()
		Me.FraDelem4.SuspendLayout()
		Me.SuspendLayout()
		'
		'CmdVA1
		'
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(501, 299)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 3
		Me.CmdVA1.UseVisualStyleBackColor = False
		Me.CmdVA1.Visible = False
		'
		'CmdVA0
		'
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(421, 299)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 2
		Me.CmdVA0.UseVisualStyleBackColor = False
		Me.CmdVA0.Visible = False
		'
		'LstDElem
		'
		Me.LstDElem.BackColor = System.Drawing.SystemColors.Window
		Me.LstDElem.Cursor = System.Windows.Forms.Cursors.Default
		Me.LstDElem.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LstDElem.Location = New System.Drawing.Point(0, 48)
		Me.LstDElem.Name = "LstDElem"
		Me.LstDElem.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LstDElem.Size = New System.Drawing.Size(279, 303)
		Me.LstDElem.TabIndex = 1
		'
		'TlbDElem
		'
		Me.TlbDElem.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbDElem.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbDElem_Button1, Me._TlbDElem_Button2, Me._TlbDElem_Button3, Me._TlbDElem_Button4, Me._TlbDElem_Button5, Me._TlbDElem_Button6, Me._TlbDElem_Button7})
		Me.TlbDElem.Location = New System.Drawing.Point(0, 0)
		Me.TlbDElem.Name = "TlbDElem"
		Me.TlbDElem.Size = New System.Drawing.Size(691, 25)
		Me.TlbDElem.TabIndex = 0
		'
		'_TlbDElem_Button1
		'
		Me._TlbDElem_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDElem_Button1.Name = "_TlbDElem_Button1"
		Me._TlbDElem_Button1.Size = New System.Drawing.Size(23, 22)
		Me._TlbDElem_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbDElem_Button2
		'
		Me._TlbDElem_Button2.Name = "_TlbDElem_Button2"
		Me._TlbDElem_Button2.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbDElem_Button3
		'
		Me._TlbDElem_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDElem_Button3.Name = "_TlbDElem_Button3"
		Me._TlbDElem_Button3.Size = New System.Drawing.Size(23, 22)
		Me._TlbDElem_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbDElem_Button4
		'
		Me._TlbDElem_Button4.Name = "_TlbDElem_Button4"
		Me._TlbDElem_Button4.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbDElem_Button5
		'
		Me._TlbDElem_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDElem_Button5.Name = "_TlbDElem_Button5"
		Me._TlbDElem_Button5.Size = New System.Drawing.Size(23, 22)
		Me._TlbDElem_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbDElem_Button6
		'
		Me._TlbDElem_Button6.Name = "_TlbDElem_Button6"
		Me._TlbDElem_Button6.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbDElem_Button7
		'
		Me._TlbDElem_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDElem_Button7.Name = "_TlbDElem_Button7"
		Me._TlbDElem_Button7.Size = New System.Drawing.Size(23, 22)
		Me._TlbDElem_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'FraDelem14
		'
		Me.FraDelem14.BackColor = System.Drawing.SystemColors.Control
		Me.FraDelem14.Controls.Add(Me.chkadractive)
		Me.FraDelem14.Controls.Add(Me.TxtDElem31)
		Me.FraDelem14.Controls.Add(Me.TxtDElem30)
		Me.FraDelem14.Controls.Add(Me.TxtDElem29)
		Me.FraDelem14.Controls.Add(Me.TxtDElem28)
		Me.FraDelem14.Controls.Add(Me.TxtDElem27)
		Me.FraDelem14.Controls.Add(Me.LblDElem32)
		Me.FraDelem14.Controls.Add(Me.LblDElem31)
		Me.FraDelem14.Controls.Add(Me.LblDElem30)
		Me.FraDelem14.Controls.Add(Me.LblDElem29)
		Me.FraDelem14.Controls.Add(Me.LblDElem28)
		Me.FraDelem14.Enabled = False
		Me.FraDelem14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraDelem14.Location = New System.Drawing.Point(285, 45)
		Me.FraDelem14.Name = "FraDelem14"
		Me.FraDelem14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraDelem14.Size = New System.Drawing.Size(401, 211)
		Me.FraDelem14.TabIndex = 49
		Me.FraDelem14.TabStop = False
		Me.FraDelem14.Visible = False
		'
		'TxtDElem31
		'
		Me.TxtDElem31.AcceptsReturn = True
		Me.TxtDElem31.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem31.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem31.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem31.Location = New System.Drawing.Point(112, 152)
		Me.TxtDElem31.MaxLength = 50
		Me.TxtDElem31.Name = "TxtDElem31"
		Me.TxtDElem31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem31.Size = New System.Drawing.Size(169, 20)
		Me.TxtDElem31.TabIndex = 54
		'
		'TxtDElem30
		'
		Me.TxtDElem30.AcceptsReturn = True
		Me.TxtDElem30.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem30.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem30.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem30.Location = New System.Drawing.Point(112, 128)
		Me.TxtDElem30.MaxLength = 60
		Me.TxtDElem30.Name = "TxtDElem30"
		Me.TxtDElem30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem30.Size = New System.Drawing.Size(265, 20)
		Me.TxtDElem30.TabIndex = 53
		'
		'TxtDElem29
		'
		Me.TxtDElem29.AcceptsReturn = True
		Me.TxtDElem29.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem29.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem29.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem29.Location = New System.Drawing.Point(112, 104)
		Me.TxtDElem29.MaxLength = 10
		Me.TxtDElem29.Name = "TxtDElem29"
		Me.TxtDElem29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem29.Size = New System.Drawing.Size(89, 20)
		Me.TxtDElem29.TabIndex = 52
		'
		'TxtDElem28
		'
		Me.TxtDElem28.AcceptsReturn = True
		Me.TxtDElem28.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem28.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem28.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem28.Location = New System.Drawing.Point(112, 40)
		Me.TxtDElem28.MaxLength = 200
		Me.TxtDElem28.Multiline = True
		Me.TxtDElem28.Name = "TxtDElem28"
		Me.TxtDElem28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem28.Size = New System.Drawing.Size(273, 59)
		Me.TxtDElem28.TabIndex = 51
		'
		'TxtDElem27
		'
		Me.TxtDElem27.AcceptsReturn = True
		Me.TxtDElem27.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem27.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem27.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem27.Location = New System.Drawing.Point(112, 16)
		Me.TxtDElem27.MaxLength = 10
		Me.TxtDElem27.Name = "TxtDElem27"
		Me.TxtDElem27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem27.Size = New System.Drawing.Size(129, 20)
		Me.TxtDElem27.TabIndex = 50
		'
		'LblDElem32
		'
		Me.LblDElem32.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem32.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem32.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem32.Location = New System.Drawing.Point(8, 152)
		Me.LblDElem32.Name = "LblDElem32"
		Me.LblDElem32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem32.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem32.TabIndex = 59
		Me.LblDElem32.Text = "Label1"
		Me.LblDElem32.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem31
		'
		Me.LblDElem31.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem31.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem31.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem31.Location = New System.Drawing.Point(8, 128)
		Me.LblDElem31.Name = "LblDElem31"
		Me.LblDElem31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem31.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem31.TabIndex = 58
		Me.LblDElem31.Text = "Label1"
		Me.LblDElem31.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem30
		'
		Me.LblDElem30.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem30.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem30.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem30.Location = New System.Drawing.Point(8, 104)
		Me.LblDElem30.Name = "LblDElem30"
		Me.LblDElem30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem30.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem30.TabIndex = 57
		Me.LblDElem30.Text = "Label1"
		Me.LblDElem30.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem29
		'
		Me.LblDElem29.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem29.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem29.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem29.Location = New System.Drawing.Point(8, 40)
		Me.LblDElem29.Name = "LblDElem29"
		Me.LblDElem29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem29.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem29.TabIndex = 56
		Me.LblDElem29.Text = "Label1"
		Me.LblDElem29.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem28
		'
		Me.LblDElem28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LblDElem28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem28.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem28.ForeColor = System.Drawing.Color.Blue
		Me.LblDElem28.Location = New System.Drawing.Point(8, 16)
		Me.LblDElem28.Name = "LblDElem28"
		Me.LblDElem28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem28.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem28.TabIndex = 55
		Me.LblDElem28.Text = "Label1"
		Me.LblDElem28.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FraDelem8
		'
		Me.FraDelem8.BackColor = System.Drawing.SystemColors.Control
		Me.FraDelem8.Controls.Add(Me.TxtDElem44)
		Me.FraDelem8.Controls.Add(Me.TxtDElem43)
		Me.FraDelem8.Controls.Add(Me.CboMatiere1)
		Me.FraDelem8.Controls.Add(Me.TxtDElem42)
		Me.FraDelem8.Controls.Add(Me.TxtDElem17)
		Me.FraDelem8.Controls.Add(Me.CboMatiere0)
		Me.FraDelem8.Controls.Add(Me.TxtDElem16)
		Me.FraDelem8.Controls.Add(Me.TxtDElem41)
		Me.FraDelem8.Controls.Add(Me.TxtDElem40)
		Me.FraDelem8.Controls.Add(Me.LblDElem47)
		Me.FraDelem8.Controls.Add(Me.LblDElem46)
		Me.FraDelem8.Controls.Add(Me.LblDElem45)
		Me.FraDelem8.Controls.Add(Me.LblDElem44)
		Me.FraDelem8.Controls.Add(Me.LblDElem43)
		Me.FraDelem8.Controls.Add(Me.LblDElem17)
		Me.FraDelem8.Controls.Add(Me.LblDElem16)
		Me.FraDelem8.Controls.Add(Me.LblDElem42)
		Me.FraDelem8.Controls.Add(Me.LblDElem41)
		Me.FraDelem8.Enabled = False
		Me.FraDelem8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraDelem8.Location = New System.Drawing.Point(285, 45)
		Me.FraDelem8.Name = "FraDelem8"
		Me.FraDelem8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraDelem8.Size = New System.Drawing.Size(401, 185)
		Me.FraDelem8.TabIndex = 78
		Me.FraDelem8.TabStop = False
		Me.FraDelem8.Visible = False
		'
		'TxtDElem44
		'
		Me.TxtDElem44.AcceptsReturn = True
		Me.TxtDElem44.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem44.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem44.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem44.Location = New System.Drawing.Point(112, 160)
		Me.TxtDElem44.MaxLength = 50
		Me.TxtDElem44.Name = "TxtDElem44"
		Me.TxtDElem44.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem44.Size = New System.Drawing.Size(41, 20)
		Me.TxtDElem44.TabIndex = 87
		'
		'TxtDElem43
		'
		Me.TxtDElem43.AcceptsReturn = True
		Me.TxtDElem43.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem43.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem43.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem43.Location = New System.Drawing.Point(280, 136)
		Me.TxtDElem43.MaxLength = 50
		Me.TxtDElem43.Name = "TxtDElem43"
		Me.TxtDElem43.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem43.Size = New System.Drawing.Size(41, 20)
		Me.TxtDElem43.TabIndex = 86
		'
		'CboMatiere1
		'
		Me.CboMatiere1.BackColor = System.Drawing.SystemColors.Window
		Me.CboMatiere1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboMatiere1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CboMatiere1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboMatiere1.Location = New System.Drawing.Point(112, 136)
		Me.CboMatiere1.Name = "CboMatiere1"
		Me.CboMatiere1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboMatiere1.Size = New System.Drawing.Size(57, 21)
		Me.CboMatiere1.TabIndex = 85
		'
		'TxtDElem42
		'
		Me.TxtDElem42.AcceptsReturn = True
		Me.TxtDElem42.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem42.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem42.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem42.Location = New System.Drawing.Point(112, 112)
		Me.TxtDElem42.MaxLength = 50
		Me.TxtDElem42.Name = "TxtDElem42"
		Me.TxtDElem42.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem42.Size = New System.Drawing.Size(41, 20)
		Me.TxtDElem42.TabIndex = 84
		'
		'TxtDElem17
		'
		Me.TxtDElem17.AcceptsReturn = True
		Me.TxtDElem17.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem17.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem17.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem17.Location = New System.Drawing.Point(280, 88)
		Me.TxtDElem17.MaxLength = 50
		Me.TxtDElem17.Name = "TxtDElem17"
		Me.TxtDElem17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem17.Size = New System.Drawing.Size(41, 20)
		Me.TxtDElem17.TabIndex = 83
		'
		'CboMatiere0
		'
		Me.CboMatiere0.BackColor = System.Drawing.SystemColors.Window
		Me.CboMatiere0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboMatiere0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CboMatiere0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboMatiere0.Location = New System.Drawing.Point(112, 88)
		Me.CboMatiere0.Name = "CboMatiere0"
		Me.CboMatiere0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboMatiere0.Size = New System.Drawing.Size(57, 21)
		Me.CboMatiere0.TabIndex = 82
		'
		'TxtDElem16
		'
		Me.TxtDElem16.AcceptsReturn = True
		Me.TxtDElem16.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem16.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem16.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem16.Location = New System.Drawing.Point(112, 64)
		Me.TxtDElem16.MaxLength = 50
		Me.TxtDElem16.Name = "TxtDElem16"
		Me.TxtDElem16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem16.Size = New System.Drawing.Size(41, 20)
		Me.TxtDElem16.TabIndex = 81
		'
		'TxtDElem41
		'
		Me.TxtDElem41.AcceptsReturn = True
		Me.TxtDElem41.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem41.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem41.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem41.Location = New System.Drawing.Point(112, 40)
		Me.TxtDElem41.MaxLength = 255
		Me.TxtDElem41.Name = "TxtDElem41"
		Me.TxtDElem41.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem41.Size = New System.Drawing.Size(281, 20)
		Me.TxtDElem41.TabIndex = 80
		'
		'TxtDElem40
		'
		Me.TxtDElem40.AcceptsReturn = True
		Me.TxtDElem40.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem40.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem40.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem40.Location = New System.Drawing.Point(112, 16)
		Me.TxtDElem40.MaxLength = 50
		Me.TxtDElem40.Name = "TxtDElem40"
		Me.TxtDElem40.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem40.Size = New System.Drawing.Size(281, 20)
		Me.TxtDElem40.TabIndex = 79
		'
		'LblDElem47
		'
		Me.LblDElem47.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem47.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem47.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem47.Location = New System.Drawing.Point(8, 160)
		Me.LblDElem47.Name = "LblDElem47"
		Me.LblDElem47.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem47.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem47.TabIndex = 96
		Me.LblDElem47.Text = "Label1"
		Me.LblDElem47.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem46
		'
		Me.LblDElem46.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem46.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem46.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem46.Location = New System.Drawing.Point(176, 136)
		Me.LblDElem46.Name = "LblDElem46"
		Me.LblDElem46.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem46.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem46.TabIndex = 95
		Me.LblDElem46.Text = "Label1"
		Me.LblDElem46.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem45
		'
		Me.LblDElem45.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem45.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem45.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem45.Location = New System.Drawing.Point(8, 136)
		Me.LblDElem45.Name = "LblDElem45"
		Me.LblDElem45.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem45.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem45.TabIndex = 94
		Me.LblDElem45.Text = "Label1"
		Me.LblDElem45.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem44
		'
		Me.LblDElem44.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem44.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem44.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem44.Location = New System.Drawing.Point(8, 112)
		Me.LblDElem44.Name = "LblDElem44"
		Me.LblDElem44.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem44.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem44.TabIndex = 93
		Me.LblDElem44.Text = "Label1"
		Me.LblDElem44.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem43
		'
		Me.LblDElem43.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem43.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem43.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem43.Location = New System.Drawing.Point(176, 88)
		Me.LblDElem43.Name = "LblDElem43"
		Me.LblDElem43.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem43.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem43.TabIndex = 92
		Me.LblDElem43.Text = "Label1"
		Me.LblDElem43.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem17
		'
		Me.LblDElem17.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem17.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem17.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem17.Location = New System.Drawing.Point(8, 88)
		Me.LblDElem17.Name = "LblDElem17"
		Me.LblDElem17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem17.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem17.TabIndex = 91
		Me.LblDElem17.Text = "Label1"
		Me.LblDElem17.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem16
		'
		Me.LblDElem16.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem16.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem16.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem16.Location = New System.Drawing.Point(8, 64)
		Me.LblDElem16.Name = "LblDElem16"
		Me.LblDElem16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem16.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem16.TabIndex = 90
		Me.LblDElem16.Text = "Label1"
		Me.LblDElem16.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem42
		'
		Me.LblDElem42.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem42.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem42.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem42.Location = New System.Drawing.Point(8, 40)
		Me.LblDElem42.Name = "LblDElem42"
		Me.LblDElem42.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem42.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem42.TabIndex = 89
		Me.LblDElem42.Text = "Label1"
		Me.LblDElem42.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem41
		'
		Me.LblDElem41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LblDElem41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem41.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem41.ForeColor = System.Drawing.Color.Blue
		Me.LblDElem41.Location = New System.Drawing.Point(8, 16)
		Me.LblDElem41.Name = "LblDElem41"
		Me.LblDElem41.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem41.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem41.TabIndex = 88
		Me.LblDElem41.Text = "Label1"
		Me.LblDElem41.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FraDelem16
		'
		Me.FraDelem16.BackColor = System.Drawing.SystemColors.Control
		Me.FraDelem16.Controls.Add(Me.TxtDElem38)
		Me.FraDelem16.Controls.Add(Me.TxtDElem39)
		Me.FraDelem16.Controls.Add(Me.TxtDElem37)
		Me.FraDelem16.Controls.Add(Me.LblDElem40)
		Me.FraDelem16.Controls.Add(Me.LblDElem39)
		Me.FraDelem16.Controls.Add(Me.LblDElem38)
		Me.FraDelem16.Enabled = False
		Me.FraDelem16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraDelem16.Location = New System.Drawing.Point(285, 45)
		Me.FraDelem16.Name = "FraDelem16"
		Me.FraDelem16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraDelem16.Size = New System.Drawing.Size(401, 97)
		Me.FraDelem16.TabIndex = 71
		Me.FraDelem16.TabStop = False
		Me.FraDelem16.Visible = False
		'
		'TxtDElem38
		'
		Me.TxtDElem38.AcceptsReturn = True
		Me.TxtDElem38.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem38.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem38.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem38.Location = New System.Drawing.Point(112, 40)
		Me.TxtDElem38.MaxLength = 60
		Me.TxtDElem38.Name = "TxtDElem38"
		Me.TxtDElem38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem38.Size = New System.Drawing.Size(89, 20)
		Me.TxtDElem38.TabIndex = 73
		'
		'TxtDElem39
		'
		Me.TxtDElem39.AcceptsReturn = True
		Me.TxtDElem39.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem39.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem39.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem39.Location = New System.Drawing.Point(112, 64)
		Me.TxtDElem39.MaxLength = 10
		Me.TxtDElem39.Name = "TxtDElem39"
		Me.TxtDElem39.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem39.Size = New System.Drawing.Size(89, 20)
		Me.TxtDElem39.TabIndex = 74
		'
		'TxtDElem37
		'
		Me.TxtDElem37.AcceptsReturn = True
		Me.TxtDElem37.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem37.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem37.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem37.Location = New System.Drawing.Point(112, 16)
		Me.TxtDElem37.MaxLength = 30
		Me.TxtDElem37.Name = "TxtDElem37"
		Me.TxtDElem37.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem37.Size = New System.Drawing.Size(129, 20)
		Me.TxtDElem37.TabIndex = 72
		'
		'LblDElem40
		'
		Me.LblDElem40.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem40.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem40.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem40.Location = New System.Drawing.Point(8, 64)
		Me.LblDElem40.Name = "LblDElem40"
		Me.LblDElem40.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem40.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem40.TabIndex = 77
		Me.LblDElem40.Text = "Label1"
		Me.LblDElem40.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem39
		'
		Me.LblDElem39.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem39.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem39.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem39.Location = New System.Drawing.Point(8, 40)
		Me.LblDElem39.Name = "LblDElem39"
		Me.LblDElem39.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem39.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem39.TabIndex = 76
		Me.LblDElem39.Text = "Label1"
		Me.LblDElem39.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem38
		'
		Me.LblDElem38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LblDElem38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem38.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem38.ForeColor = System.Drawing.Color.Blue
		Me.LblDElem38.Location = New System.Drawing.Point(8, 16)
		Me.LblDElem38.Name = "LblDElem38"
		Me.LblDElem38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem38.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem38.TabIndex = 75
		Me.LblDElem38.Text = "Label1"
		Me.LblDElem38.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FraDelem13
		'
		Me.FraDelem13.BackColor = System.Drawing.SystemColors.Control
		Me.FraDelem13.Controls.Add(Me.TxtDElem26)
		Me.FraDelem13.Controls.Add(Me.TxtDElem25)
		Me.FraDelem13.Controls.Add(Me.LblDElem26)
		Me.FraDelem13.Controls.Add(Me.LblDElem27)
		Me.FraDelem13.Enabled = False
		Me.FraDelem13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraDelem13.Location = New System.Drawing.Point(285, 45)
		Me.FraDelem13.Name = "FraDelem13"
		Me.FraDelem13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraDelem13.Size = New System.Drawing.Size(401, 81)
		Me.FraDelem13.TabIndex = 44
		Me.FraDelem13.TabStop = False
		Me.FraDelem13.Visible = False
		'
		'TxtDElem26
		'
		Me.TxtDElem26.AcceptsReturn = True
		Me.TxtDElem26.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem26.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem26.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem26.Location = New System.Drawing.Point(112, 48)
		Me.TxtDElem26.MaxLength = 25
		Me.TxtDElem26.Name = "TxtDElem26"
		Me.TxtDElem26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem26.Size = New System.Drawing.Size(273, 20)
		Me.TxtDElem26.TabIndex = 46
		'
		'TxtDElem25
		'
		Me.TxtDElem25.AcceptsReturn = True
		Me.TxtDElem25.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem25.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem25.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem25.Location = New System.Drawing.Point(112, 16)
		Me.TxtDElem25.MaxLength = 50
		Me.TxtDElem25.Name = "TxtDElem25"
		Me.TxtDElem25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem25.Size = New System.Drawing.Size(153, 20)
		Me.TxtDElem25.TabIndex = 45
		'
		'LblDElem26
		'
		Me.LblDElem26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LblDElem26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem26.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem26.ForeColor = System.Drawing.Color.Blue
		Me.LblDElem26.Location = New System.Drawing.Point(8, 16)
		Me.LblDElem26.Name = "LblDElem26"
		Me.LblDElem26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem26.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem26.TabIndex = 48
		Me.LblDElem26.Text = "Label1"
		Me.LblDElem26.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem27
		'
		Me.LblDElem27.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem27.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem27.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem27.Location = New System.Drawing.Point(8, 48)
		Me.LblDElem27.Name = "LblDElem27"
		Me.LblDElem27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem27.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem27.TabIndex = 47
		Me.LblDElem27.Text = "Label1"
		Me.LblDElem27.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FraDelem12
		'
		Me.FraDelem12.BackColor = System.Drawing.SystemColors.Control
		Me.FraDelem12.Controls.Add(Me.TxtDElem24)
		Me.FraDelem12.Controls.Add(Me.TxtDElem23)
		Me.FraDelem12.Controls.Add(Me.LblDElem25)
		Me.FraDelem12.Controls.Add(Me.LblDElem24)
		Me.FraDelem12.Enabled = False
		Me.FraDelem12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraDelem12.Location = New System.Drawing.Point(285, 45)
		Me.FraDelem12.Name = "FraDelem12"
		Me.FraDelem12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraDelem12.Size = New System.Drawing.Size(401, 81)
		Me.FraDelem12.TabIndex = 39
		Me.FraDelem12.TabStop = False
		Me.FraDelem12.Visible = False
		'
		'TxtDElem24
		'
		Me.TxtDElem24.AcceptsReturn = True
		Me.TxtDElem24.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem24.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem24.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem24.Location = New System.Drawing.Point(112, 48)
		Me.TxtDElem24.MaxLength = 50
		Me.TxtDElem24.Name = "TxtDElem24"
		Me.TxtDElem24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem24.Size = New System.Drawing.Size(281, 20)
		Me.TxtDElem24.TabIndex = 41
		'
		'TxtDElem23
		'
		Me.TxtDElem23.AcceptsReturn = True
		Me.TxtDElem23.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem23.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem23.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem23.Location = New System.Drawing.Point(112, 16)
		Me.TxtDElem23.MaxLength = 30
		Me.TxtDElem23.Name = "TxtDElem23"
		Me.TxtDElem23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem23.Size = New System.Drawing.Size(185, 20)
		Me.TxtDElem23.TabIndex = 40
		'
		'LblDElem25
		'
		Me.LblDElem25.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem25.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem25.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem25.Location = New System.Drawing.Point(8, 48)
		Me.LblDElem25.Name = "LblDElem25"
		Me.LblDElem25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem25.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem25.TabIndex = 43
		Me.LblDElem25.Text = "Label1"
		Me.LblDElem25.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem24
		'
		Me.LblDElem24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LblDElem24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem24.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem24.ForeColor = System.Drawing.Color.Blue
		Me.LblDElem24.Location = New System.Drawing.Point(8, 16)
		Me.LblDElem24.Name = "LblDElem24"
		Me.LblDElem24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem24.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem24.TabIndex = 42
		Me.LblDElem24.Text = "Label1"
		Me.LblDElem24.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FraDelem6
		'
		Me.FraDelem6.BackColor = System.Drawing.SystemColors.Control
		Me.FraDelem6.Controls.Add(Me.TxtDElem13)
		Me.FraDelem6.Controls.Add(Me.TxtDElem12)
		Me.FraDelem6.Controls.Add(Me.TxtDElem11)
		Me.FraDelem6.Controls.Add(Me.LblDElem13)
		Me.FraDelem6.Controls.Add(Me.LblDElem12)
		Me.FraDelem6.Controls.Add(Me.LblDElem11)
		Me.FraDelem6.Enabled = False
		Me.FraDelem6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraDelem6.Location = New System.Drawing.Point(285, 45)
		Me.FraDelem6.Name = "FraDelem6"
		Me.FraDelem6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraDelem6.Size = New System.Drawing.Size(401, 121)
		Me.FraDelem6.TabIndex = 32
		Me.FraDelem6.TabStop = False
		Me.FraDelem6.Visible = False
		'
		'TxtDElem13
		'
		Me.TxtDElem13.AcceptsReturn = True
		Me.TxtDElem13.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem13.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem13.Location = New System.Drawing.Point(112, 72)
		Me.TxtDElem13.MaxLength = 50
		Me.TxtDElem13.Name = "TxtDElem13"
		Me.TxtDElem13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem13.Size = New System.Drawing.Size(49, 20)
		Me.TxtDElem13.TabIndex = 38
		'
		'TxtDElem12
		'
		Me.TxtDElem12.AcceptsReturn = True
		Me.TxtDElem12.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem12.Location = New System.Drawing.Point(112, 40)
		Me.TxtDElem12.MaxLength = 50
		Me.TxtDElem12.Name = "TxtDElem12"
		Me.TxtDElem12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem12.Size = New System.Drawing.Size(273, 20)
		Me.TxtDElem12.TabIndex = 34
		'
		'TxtDElem11
		'
		Me.TxtDElem11.AcceptsReturn = True
		Me.TxtDElem11.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem11.Location = New System.Drawing.Point(112, 16)
		Me.TxtDElem11.MaxLength = 50
		Me.TxtDElem11.Name = "TxtDElem11"
		Me.TxtDElem11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem11.Size = New System.Drawing.Size(97, 20)
		Me.TxtDElem11.TabIndex = 33
		'
		'LblDElem13
		'
		Me.LblDElem13.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem13.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem13.Location = New System.Drawing.Point(8, 72)
		Me.LblDElem13.Name = "LblDElem13"
		Me.LblDElem13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem13.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem13.TabIndex = 37
		Me.LblDElem13.Text = "Label1"
		Me.LblDElem13.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem12
		'
		Me.LblDElem12.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem12.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem12.Location = New System.Drawing.Point(8, 40)
		Me.LblDElem12.Name = "LblDElem12"
		Me.LblDElem12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem12.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem12.TabIndex = 36
		Me.LblDElem12.Text = "Label1"
		Me.LblDElem12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem11
		'
		Me.LblDElem11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LblDElem11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem11.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem11.ForeColor = System.Drawing.Color.Blue
		Me.LblDElem11.Location = New System.Drawing.Point(8, 16)
		Me.LblDElem11.Name = "LblDElem11"
		Me.LblDElem11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem11.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem11.TabIndex = 35
		Me.LblDElem11.Text = "Label1"
		Me.LblDElem11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FraDelem5
		'
		Me.FraDelem5.BackColor = System.Drawing.SystemColors.Control
		Me.FraDelem5.Controls.Add(Me.RdbFreq2)
		Me.FraDelem5.Controls.Add(Me.RdbFreq1)
		Me.FraDelem5.Controls.Add(Me.RdbFreq0)
		Me.FraDelem5.Controls.Add(Me.TxtDElem10)
		Me.FraDelem5.Controls.Add(Me.TxtDElem9)
		Me.FraDelem5.Controls.Add(Me.LblDElem10)
		Me.FraDelem5.Controls.Add(Me.LblDElem9)
		Me.FraDelem5.Enabled = False
		Me.FraDelem5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraDelem5.Location = New System.Drawing.Point(285, 45)
		Me.FraDelem5.Name = "FraDelem5"
		Me.FraDelem5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraDelem5.Size = New System.Drawing.Size(401, 121)
		Me.FraDelem5.TabIndex = 24
		Me.FraDelem5.TabStop = False
		Me.FraDelem5.Visible = False
		'
		'RdbFreq2
		'
		Me.RdbFreq2.BackColor = System.Drawing.SystemColors.Control
		Me.RdbFreq2.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbFreq2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbFreq2.Location = New System.Drawing.Point(192, 96)
		Me.RdbFreq2.Name = "RdbFreq2"
		Me.RdbFreq2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbFreq2.Size = New System.Drawing.Size(89, 17)
		Me.RdbFreq2.TabIndex = 31
		Me.RdbFreq2.TabStop = True
		Me.RdbFreq2.Text = "Option1"
		Me.RdbFreq2.UseVisualStyleBackColor = False
		'
		'RdbFreq1
		'
		Me.RdbFreq1.BackColor = System.Drawing.SystemColors.Control
		Me.RdbFreq1.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbFreq1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbFreq1.Location = New System.Drawing.Point(192, 72)
		Me.RdbFreq1.Name = "RdbFreq1"
		Me.RdbFreq1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbFreq1.Size = New System.Drawing.Size(89, 17)
		Me.RdbFreq1.TabIndex = 30
		Me.RdbFreq1.TabStop = True
		Me.RdbFreq1.Text = "Option1"
		Me.RdbFreq1.UseVisualStyleBackColor = False
		'
		'RdbFreq0
		'
		Me.RdbFreq0.BackColor = System.Drawing.SystemColors.Control
		Me.RdbFreq0.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbFreq0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbFreq0.Location = New System.Drawing.Point(192, 48)
		Me.RdbFreq0.Name = "RdbFreq0"
		Me.RdbFreq0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbFreq0.Size = New System.Drawing.Size(89, 17)
		Me.RdbFreq0.TabIndex = 29
		Me.RdbFreq0.TabStop = True
		Me.RdbFreq0.Text = "Option1"
		Me.RdbFreq0.UseVisualStyleBackColor = False
		'
		'TxtDElem10
		'
		Me.TxtDElem10.AcceptsReturn = True
		Me.TxtDElem10.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem10.Location = New System.Drawing.Point(112, 48)
		Me.TxtDElem10.MaxLength = 50
		Me.TxtDElem10.Name = "TxtDElem10"
		Me.TxtDElem10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem10.Size = New System.Drawing.Size(57, 20)
		Me.TxtDElem10.TabIndex = 28
		'
		'TxtDElem9
		'
		Me.TxtDElem9.AcceptsReturn = True
		Me.TxtDElem9.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem9.Location = New System.Drawing.Point(112, 16)
		Me.TxtDElem9.MaxLength = 50
		Me.TxtDElem9.Name = "TxtDElem9"
		Me.TxtDElem9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem9.Size = New System.Drawing.Size(273, 20)
		Me.TxtDElem9.TabIndex = 25
		'
		'LblDElem10
		'
		Me.LblDElem10.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem10.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem10.ForeColor = System.Drawing.Color.Blue
		Me.LblDElem10.Location = New System.Drawing.Point(8, 48)
		Me.LblDElem10.Name = "LblDElem10"
		Me.LblDElem10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem10.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem10.TabIndex = 27
		Me.LblDElem10.Text = "Label1"
		Me.LblDElem10.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem9
		'
		Me.LblDElem9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LblDElem9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem9.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem9.ForeColor = System.Drawing.Color.Blue
		Me.LblDElem9.Location = New System.Drawing.Point(8, 16)
		Me.LblDElem9.Name = "LblDElem9"
		Me.LblDElem9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem9.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem9.TabIndex = 26
		Me.LblDElem9.Text = "Label1"
		Me.LblDElem9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FraDelem3
		'
		Me.FraDelem3.BackColor = System.Drawing.SystemColors.Control
		Me.FraDelem3.Controls.Add(Me.TxtDElem6)
		Me.FraDelem3.Controls.Add(Me.TxtDElem5)
		Me.FraDelem3.Controls.Add(Me.LblDElem6)
		Me.FraDelem3.Controls.Add(Me.LblDElem5)
		Me.FraDelem3.Enabled = False
		Me.FraDelem3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraDelem3.Location = New System.Drawing.Point(285, 45)
		Me.FraDelem3.Name = "FraDelem3"
		Me.FraDelem3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraDelem3.Size = New System.Drawing.Size(401, 81)
		Me.FraDelem3.TabIndex = 14
		Me.FraDelem3.TabStop = False
		Me.FraDelem3.Visible = False
		'
		'TxtDElem6
		'
		Me.TxtDElem6.AcceptsReturn = True
		Me.TxtDElem6.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem6.Location = New System.Drawing.Point(112, 48)
		Me.TxtDElem6.MaxLength = 30
		Me.TxtDElem6.Name = "TxtDElem6"
		Me.TxtDElem6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem6.Size = New System.Drawing.Size(57, 20)
		Me.TxtDElem6.TabIndex = 16
		'
		'TxtDElem5
		'
		Me.TxtDElem5.AcceptsReturn = True
		Me.TxtDElem5.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem5.Location = New System.Drawing.Point(112, 16)
		Me.TxtDElem5.MaxLength = 5
		Me.TxtDElem5.Name = "TxtDElem5"
		Me.TxtDElem5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem5.Size = New System.Drawing.Size(73, 20)
		Me.TxtDElem5.TabIndex = 15
		'
		'LblDElem6
		'
		Me.LblDElem6.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem6.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem6.ForeColor = System.Drawing.Color.Blue
		Me.LblDElem6.Location = New System.Drawing.Point(8, 48)
		Me.LblDElem6.Name = "LblDElem6"
		Me.LblDElem6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem6.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem6.TabIndex = 18
		Me.LblDElem6.Text = "Label1"
		Me.LblDElem6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem5
		'
		Me.LblDElem5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LblDElem5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem5.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem5.ForeColor = System.Drawing.Color.Blue
		Me.LblDElem5.Location = New System.Drawing.Point(8, 16)
		Me.LblDElem5.Name = "LblDElem5"
		Me.LblDElem5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem5.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem5.TabIndex = 17
		Me.LblDElem5.Text = "Label1"
		Me.LblDElem5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FraDelem2
		'
		Me.FraDelem2.BackColor = System.Drawing.SystemColors.Control
		Me.FraDelem2.Controls.Add(Me.TxtDElem4)
		Me.FraDelem2.Controls.Add(Me.TxtDElem3)
		Me.FraDelem2.Controls.Add(Me.LblDElem4)
		Me.FraDelem2.Controls.Add(Me.LblDElem3)
		Me.FraDelem2.Enabled = False
		Me.FraDelem2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraDelem2.Location = New System.Drawing.Point(285, 45)
		Me.FraDelem2.Name = "FraDelem2"
		Me.FraDelem2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraDelem2.Size = New System.Drawing.Size(401, 81)
		Me.FraDelem2.TabIndex = 9
		Me.FraDelem2.TabStop = False
		Me.FraDelem2.Visible = False
		'
		'TxtDElem4
		'
		Me.TxtDElem4.AcceptsReturn = True
		Me.TxtDElem4.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem4.Location = New System.Drawing.Point(112, 48)
		Me.TxtDElem4.MaxLength = 60
		Me.TxtDElem4.Name = "TxtDElem4"
		Me.TxtDElem4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem4.Size = New System.Drawing.Size(273, 20)
		Me.TxtDElem4.TabIndex = 11
		'
		'TxtDElem3
		'
		Me.TxtDElem3.AcceptsReturn = True
		Me.TxtDElem3.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem3.Location = New System.Drawing.Point(112, 16)
		Me.TxtDElem3.MaxLength = 30
		Me.TxtDElem3.Name = "TxtDElem3"
		Me.TxtDElem3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem3.Size = New System.Drawing.Size(273, 20)
		Me.TxtDElem3.TabIndex = 10
		'
		'LblDElem4
		'
		Me.LblDElem4.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem4.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem4.Location = New System.Drawing.Point(8, 48)
		Me.LblDElem4.Name = "LblDElem4"
		Me.LblDElem4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem4.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem4.TabIndex = 13
		Me.LblDElem4.Text = "Label1"
		Me.LblDElem4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem3
		'
		Me.LblDElem3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LblDElem3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem3.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem3.ForeColor = System.Drawing.Color.Blue
		Me.LblDElem3.Location = New System.Drawing.Point(8, 16)
		Me.LblDElem3.Name = "LblDElem3"
		Me.LblDElem3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem3.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem3.TabIndex = 12
		Me.LblDElem3.Text = "Label1"
		Me.LblDElem3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FraDelem1
		'
		Me.FraDelem1.BackColor = System.Drawing.SystemColors.Control
		Me.FraDelem1.Controls.Add(Me.TxtDElem2)
		Me.FraDelem1.Controls.Add(Me.TxtDElem1)
		Me.FraDelem1.Controls.Add(Me.LblDElem2)
		Me.FraDelem1.Controls.Add(Me.LblDElem1)
		Me.FraDelem1.Enabled = False
		Me.FraDelem1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraDelem1.Location = New System.Drawing.Point(285, 45)
		Me.FraDelem1.Name = "FraDelem1"
		Me.FraDelem1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraDelem1.Size = New System.Drawing.Size(401, 81)
		Me.FraDelem1.TabIndex = 4
		Me.FraDelem1.TabStop = False
		Me.FraDelem1.Visible = False
		'
		'TxtDElem2
		'
		Me.TxtDElem2.AcceptsReturn = True
		Me.TxtDElem2.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem2.Location = New System.Drawing.Point(112, 48)
		Me.TxtDElem2.MaxLength = 80
		Me.TxtDElem2.Name = "TxtDElem2"
		Me.TxtDElem2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem2.Size = New System.Drawing.Size(273, 20)
		Me.TxtDElem2.TabIndex = 7
		'
		'TxtDElem1
		'
		Me.TxtDElem1.AcceptsReturn = True
		Me.TxtDElem1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem1.Location = New System.Drawing.Point(112, 16)
		Me.TxtDElem1.MaxLength = 30
		Me.TxtDElem1.Name = "TxtDElem1"
		Me.TxtDElem1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem1.Size = New System.Drawing.Size(273, 20)
		Me.TxtDElem1.TabIndex = 5
		'
		'LblDElem2
		'
		Me.LblDElem2.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem2.Location = New System.Drawing.Point(8, 48)
		Me.LblDElem2.Name = "LblDElem2"
		Me.LblDElem2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem2.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem2.TabIndex = 8
		Me.LblDElem2.Text = "Label1"
		Me.LblDElem2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem1
		'
		Me.LblDElem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LblDElem1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem1.ForeColor = System.Drawing.Color.Blue
		Me.LblDElem1.Location = New System.Drawing.Point(8, 16)
		Me.LblDElem1.Name = "LblDElem1"
		Me.LblDElem1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem1.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem1.TabIndex = 6
		Me.LblDElem1.Text = "Label1"
		Me.LblDElem1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FraDelem4
		'
		Me.FraDelem4.BackColor = System.Drawing.SystemColors.Control
		Me.FraDelem4.Controls.Add(Me.ChkNature2)
		Me.FraDelem4.Controls.Add(Me.ChkNature1)
		Me.FraDelem4.Controls.Add(Me.ChkNature0)
		Me.FraDelem4.Controls.Add(Me.TxtDElem8)
		Me.FraDelem4.Controls.Add(Me.TxtDElem7)
		Me.FraDelem4.Controls.Add(Me.LblDElem8)
		Me.FraDelem4.Controls.Add(Me.LblDElem7)
		Me.FraDelem4.Enabled = False
		Me.FraDelem4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraDelem4.Location = New System.Drawing.Point(285, 45)
		Me.FraDelem4.Name = "FraDelem4"
		Me.FraDelem4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraDelem4.Size = New System.Drawing.Size(401, 169)
		Me.FraDelem4.TabIndex = 19
		Me.FraDelem4.TabStop = False
		Me.FraDelem4.Visible = False
		'
		'ChkNature2
		'
		Me.ChkNature2.BackColor = System.Drawing.SystemColors.Control
		Me.ChkNature2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkNature2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkNature2.Location = New System.Drawing.Point(16, 135)
		Me.ChkNature2.Name = "ChkNature2"
		Me.ChkNature2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChkNature2.Size = New System.Drawing.Size(145, 17)
		Me.ChkNature2.TabIndex = 64
		Me.ChkNature2.Text = "Check1"
		Me.ChkNature2.UseVisualStyleBackColor = False
		'
		'ChkNature1
		'
		Me.ChkNature1.BackColor = System.Drawing.SystemColors.Control
		Me.ChkNature1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkNature1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkNature1.Location = New System.Drawing.Point(16, 109)
		Me.ChkNature1.Name = "ChkNature1"
		Me.ChkNature1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChkNature1.Size = New System.Drawing.Size(145, 17)
		Me.ChkNature1.TabIndex = 63
		Me.ChkNature1.Text = "Check1"
		Me.ChkNature1.UseVisualStyleBackColor = False
		'
		'ChkNature0
		'
		Me.ChkNature0.BackColor = System.Drawing.SystemColors.Control
		Me.ChkNature0.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkNature0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkNature0.Location = New System.Drawing.Point(16, 84)
		Me.ChkNature0.Name = "ChkNature0"
		Me.ChkNature0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChkNature0.Size = New System.Drawing.Size(145, 17)
		Me.ChkNature0.TabIndex = 62
		Me.ChkNature0.Text = "Check1"
		Me.ChkNature0.UseVisualStyleBackColor = False
		'
		'TxtDElem8
		'
		Me.TxtDElem8.AcceptsReturn = True
		Me.TxtDElem8.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem8.Location = New System.Drawing.Point(112, 48)
		Me.TxtDElem8.MaxLength = 50
		Me.TxtDElem8.Name = "TxtDElem8"
		Me.TxtDElem8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem8.Size = New System.Drawing.Size(273, 20)
		Me.TxtDElem8.TabIndex = 21
		'
		'TxtDElem7
		'
		Me.TxtDElem7.AcceptsReturn = True
		Me.TxtDElem7.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem7.Location = New System.Drawing.Point(112, 16)
		Me.TxtDElem7.MaxLength = 40
		Me.TxtDElem7.Name = "TxtDElem7"
		Me.TxtDElem7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem7.Size = New System.Drawing.Size(161, 20)
		Me.TxtDElem7.TabIndex = 20
		'
		'LblDElem8
		'
		Me.LblDElem8.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem8.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem8.ForeColor = System.Drawing.Color.Black
		Me.LblDElem8.Location = New System.Drawing.Point(8, 48)
		Me.LblDElem8.Name = "LblDElem8"
		Me.LblDElem8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem8.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem8.TabIndex = 23
		Me.LblDElem8.Text = "Label1"
		Me.LblDElem8.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem7
		'
		Me.LblDElem7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LblDElem7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem7.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem7.ForeColor = System.Drawing.Color.Blue
		Me.LblDElem7.Location = New System.Drawing.Point(8, 16)
		Me.LblDElem7.Name = "LblDElem7"
		Me.LblDElem7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem7.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem7.TabIndex = 22
		Me.LblDElem7.Text = "Label1"
		Me.LblDElem7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'chkadractive
		'
		Me.chkadractive.AutoSize = True
		Me.chkadractive.Location = New System.Drawing.Point(8, 180)
		Me.chkadractive.Name = "chkadractive"
		Me.chkadractive.Size = New System.Drawing.Size(81, 17)
		Me.chkadractive.TabIndex = 60
		Me.chkadractive.Text = "CheckBox1"
		Me.chkadractive.UseVisualStyleBackColor = True
		'
		'FrmDElem
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(691, 352)
		Me.ControlBox = False
		Me.Controls.Add(Me.FraDelem14)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.LstDElem)
		Me.Controls.Add(Me.TlbDElem)
		Me.Controls.Add(Me.FraDelem13)
		Me.Controls.Add(Me.FraDelem12)
		Me.Controls.Add(Me.FraDelem6)
		Me.Controls.Add(Me.FraDelem5)
		Me.Controls.Add(Me.FraDelem3)
		Me.Controls.Add(Me.FraDelem2)
		Me.Controls.Add(Me.FraDelem1)
		Me.Controls.Add(Me.FraDelem4)
		Me.Controls.Add(Me.FraDelem8)
		Me.Controls.Add(Me.FraDelem16)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(1, 1)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmDElem"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.TlbDElem.ResumeLayout(False)
		Me.TlbDElem.PerformLayout()
		Me.FraDelem14.ResumeLayout(False)
		Me.FraDelem14.PerformLayout()
		Me.FraDelem8.ResumeLayout(False)
		Me.FraDelem8.PerformLayout()
		Me.FraDelem16.ResumeLayout(False)
		Me.FraDelem16.PerformLayout()
		Me.FraDelem13.ResumeLayout(False)
		Me.FraDelem13.PerformLayout()
		Me.FraDelem12.ResumeLayout(False)
		Me.FraDelem12.PerformLayout()
		Me.FraDelem6.ResumeLayout(False)
		Me.FraDelem6.PerformLayout()
		Me.FraDelem5.ResumeLayout(False)
		Me.FraDelem5.PerformLayout()
		Me.FraDelem3.ResumeLayout(False)
		Me.FraDelem3.PerformLayout()
		Me.FraDelem2.ResumeLayout(False)
		Me.FraDelem2.PerformLayout()
		Me.FraDelem1.ResumeLayout(False)
		Me.FraDelem1.PerformLayout()
		Me.FraDelem4.ResumeLayout(False)
		Me.FraDelem4.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
End Class
