Partial Class FrmEnteteCde
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEnteteCde))
        Me.RdbEtat1 = New System.Windows.Forms.RadioButton
        Me.RdbEtat0 = New System.Windows.Forms.RadioButton
        Me.TxtCde19 = New System.Windows.Forms.TextBox
        Me.CboFK4 = New System.Windows.Forms.ComboBox
        Me.TxtCde5 = New System.Windows.Forms.TextBox
        Me.TxtCde18 = New System.Windows.Forms.TextBox
        Me.TxtCde17 = New System.Windows.Forms.TextBox
        Me.TxtCde16 = New System.Windows.Forms.TextBox
        Me.TxtCde15 = New System.Windows.Forms.TextBox
        Me.TxtCde14 = New System.Windows.Forms.TextBox
        Me.CboFK3 = New System.Windows.Forms.ComboBox
        Me.CboFK0 = New System.Windows.Forms.ComboBox
        Me.TxtCde13 = New System.Windows.Forms.TextBox
        Me.TxtCde12 = New System.Windows.Forms.TextBox
        Me.TxtCde11 = New System.Windows.Forms.TextBox
        Me.TxtCde10 = New System.Windows.Forms.TextBox
        Me.TxtCde9 = New System.Windows.Forms.TextBox
        Me.TxtCde8 = New System.Windows.Forms.TextBox
        Me.TxtCde7 = New System.Windows.Forms.TextBox
        Me.TxtCde6 = New System.Windows.Forms.TextBox
        Me.TxtCde4 = New System.Windows.Forms.TextBox
        Me.TxtCde3 = New System.Windows.Forms.TextBox
        Me.TxtCde2 = New System.Windows.Forms.TextBox
        Me.TxtCde1 = New System.Windows.Forms.TextBox
        Me.TxtCde0 = New System.Windows.Forms.TextBox
        Me.CmdVA1 = New System.Windows.Forms.Button
        Me.CmdVA0 = New System.Windows.Forms.Button
        Me.LblCde24 = New System.Windows.Forms.Label
        Me.LblCde23 = New System.Windows.Forms.Label
        Me.LblCde22 = New System.Windows.Forms.Label
        Me.LblCde21 = New System.Windows.Forms.Label
        Me.LblCde20 = New System.Windows.Forms.Label
        Me.LblCde19 = New System.Windows.Forms.Label
        Me.LblCde18 = New System.Windows.Forms.Label
        Me.LblCde17 = New System.Windows.Forms.Label
        Me.LblCde16 = New System.Windows.Forms.Label
        Me.LblCde15 = New System.Windows.Forms.Label
        Me.LblCde14 = New System.Windows.Forms.Label
        Me.LblCde13 = New System.Windows.Forms.Label
        Me.LblCde12 = New System.Windows.Forms.Label
        Me.LblCde11 = New System.Windows.Forms.Label
        Me.LblCde10 = New System.Windows.Forms.Label
        Me.LblCde9 = New System.Windows.Forms.Label
        Me.LblCde8 = New System.Windows.Forms.Label
        Me.LblCde6 = New System.Windows.Forms.Label
        Me.LblCde5 = New System.Windows.Forms.Label
        Me.LblCde4 = New System.Windows.Forms.Label
        Me.LblCde3 = New System.Windows.Forms.Label
        Me.LblCde2 = New System.Windows.Forms.Label
        Me.LblCde1 = New System.Windows.Forms.Label
        Me.LblCde0 = New System.Windows.Forms.Label
        Me.C1Cbo_Emetteur = New C1.Win.C1List.C1Combo
        Me.LblCde27 = New System.Windows.Forms.Label
        Me.LblCde26 = New System.Windows.Forms.Label
        Me.LblCde25 = New System.Windows.Forms.Label
        Me.C1Cbo_Contact = New C1.Win.C1List.C1Combo
        Me.C1Cbo_Tiers = New C1.Win.C1List.C1Combo
        Me.C1Cbo_CC = New C1.Win.C1List.C1Combo
        Me.LblCde7 = New System.Windows.Forms.Label
        Me.C1Cbo_Budget = New C1.Win.C1List.C1Combo
        CType(Me.C1Cbo_Emetteur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Cbo_Contact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Cbo_Tiers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Cbo_CC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Cbo_Budget, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RdbEtat1
        '
        Me.RdbEtat1.BackColor = System.Drawing.SystemColors.Control
        Me.RdbEtat1.Checked = True
        Me.RdbEtat1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbEtat1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbEtat1.Location = New System.Drawing.Point(8, 48)
        Me.RdbEtat1.Name = "RdbEtat1"
        Me.RdbEtat1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbEtat1.Size = New System.Drawing.Size(113, 17)
        Me.RdbEtat1.TabIndex = 56
        Me.RdbEtat1.TabStop = True
        Me.RdbEtat1.Text = "Cde"
        Me.RdbEtat1.UseVisualStyleBackColor = False
        '
        'RdbEtat0
        '
        Me.RdbEtat0.BackColor = System.Drawing.SystemColors.Control
        Me.RdbEtat0.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbEtat0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbEtat0.Location = New System.Drawing.Point(8, 32)
        Me.RdbEtat0.Name = "RdbEtat0"
        Me.RdbEtat0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbEtat0.Size = New System.Drawing.Size(113, 17)
        Me.RdbEtat0.TabIndex = 55
        Me.RdbEtat0.TabStop = True
        Me.RdbEtat0.Text = "Dem"
        Me.RdbEtat0.UseVisualStyleBackColor = False
        '
        'TxtCde19
        '
        Me.TxtCde19.AcceptsReturn = True
        Me.TxtCde19.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde19.Location = New System.Drawing.Point(112, 384)
        Me.TxtCde19.MaxLength = 50
        Me.TxtCde19.Name = "TxtCde19"
        Me.TxtCde19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde19.Size = New System.Drawing.Size(105, 20)
        Me.TxtCde19.TabIndex = 21
        '
        'CboFK4
        '
        Me.CboFK4.BackColor = System.Drawing.SystemColors.Window
        Me.CboFK4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFK4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFK4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboFK4.Location = New System.Drawing.Point(520, 208)
        Me.CboFK4.Name = "CboFK4"
        Me.CboFK4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFK4.Size = New System.Drawing.Size(185, 21)
        Me.CboFK4.TabIndex = 16
        '
        'TxtCde5
        '
        Me.TxtCde5.AcceptsReturn = True
        Me.TxtCde5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde5.Location = New System.Drawing.Point(600, 432)
        Me.TxtCde5.MaxLength = 50
        Me.TxtCde5.Name = "TxtCde5"
        Me.TxtCde5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde5.Size = New System.Drawing.Size(105, 20)
        Me.TxtCde5.TabIndex = 27
        '
        'TxtCde18
        '
        Me.TxtCde18.AcceptsReturn = True
        Me.TxtCde18.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde18.Location = New System.Drawing.Point(600, 408)
        Me.TxtCde18.MaxLength = 50
        Me.TxtCde18.Name = "TxtCde18"
        Me.TxtCde18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde18.Size = New System.Drawing.Size(105, 20)
        Me.TxtCde18.TabIndex = 26
        '
        'TxtCde17
        '
        Me.TxtCde17.AcceptsReturn = True
        Me.TxtCde17.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde17.Location = New System.Drawing.Point(360, 432)
        Me.TxtCde17.MaxLength = 50
        Me.TxtCde17.Name = "TxtCde17"
        Me.TxtCde17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde17.Size = New System.Drawing.Size(81, 20)
        Me.TxtCde17.TabIndex = 25
        '
        'TxtCde16
        '
        Me.TxtCde16.AcceptsReturn = True
        Me.TxtCde16.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde16.Location = New System.Drawing.Point(360, 408)
        Me.TxtCde16.MaxLength = 20
        Me.TxtCde16.Name = "TxtCde16"
        Me.TxtCde16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde16.Size = New System.Drawing.Size(129, 20)
        Me.TxtCde16.TabIndex = 24
        '
        'TxtCde15
        '
        Me.TxtCde15.AcceptsReturn = True
        Me.TxtCde15.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde15.Location = New System.Drawing.Point(112, 432)
        Me.TxtCde15.MaxLength = 50
        Me.TxtCde15.Name = "TxtCde15"
        Me.TxtCde15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde15.Size = New System.Drawing.Size(81, 20)
        Me.TxtCde15.TabIndex = 23
        '
        'TxtCde14
        '
        Me.TxtCde14.AcceptsReturn = True
        Me.TxtCde14.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde14.Location = New System.Drawing.Point(112, 408)
        Me.TxtCde14.MaxLength = 20
        Me.TxtCde14.Name = "TxtCde14"
        Me.TxtCde14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde14.Size = New System.Drawing.Size(129, 20)
        Me.TxtCde14.TabIndex = 22
        '
        'CboFK3
        '
        Me.CboFK3.BackColor = System.Drawing.SystemColors.Window
        Me.CboFK3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFK3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFK3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboFK3.Location = New System.Drawing.Point(168, 208)
        Me.CboFK3.Name = "CboFK3"
        Me.CboFK3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFK3.Size = New System.Drawing.Size(185, 21)
        Me.CboFK3.TabIndex = 15
        '
        'CboFK0
        '
        Me.CboFK0.BackColor = System.Drawing.SystemColors.Window
        Me.CboFK0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFK0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFK0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboFK0.Location = New System.Drawing.Point(296, 80)
        Me.CboFK0.Name = "CboFK0"
        Me.CboFK0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFK0.Size = New System.Drawing.Size(137, 21)
        Me.CboFK0.TabIndex = 7
        '
        'TxtCde13
        '
        Me.TxtCde13.AcceptsReturn = True
        Me.TxtCde13.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde13.Location = New System.Drawing.Point(528, 176)
        Me.TxtCde13.MaxLength = 50
        Me.TxtCde13.Name = "TxtCde13"
        Me.TxtCde13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde13.Size = New System.Drawing.Size(57, 20)
        Me.TxtCde13.TabIndex = 14
        '
        'TxtCde12
        '
        Me.TxtCde12.AcceptsReturn = True
        Me.TxtCde12.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde12.Location = New System.Drawing.Point(336, 176)
        Me.TxtCde12.MaxLength = 50
        Me.TxtCde12.Name = "TxtCde12"
        Me.TxtCde12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde12.Size = New System.Drawing.Size(81, 20)
        Me.TxtCde12.TabIndex = 13
        '
        'TxtCde11
        '
        Me.TxtCde11.AcceptsReturn = True
        Me.TxtCde11.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde11.Location = New System.Drawing.Point(152, 176)
        Me.TxtCde11.MaxLength = 50
        Me.TxtCde11.Name = "TxtCde11"
        Me.TxtCde11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde11.Size = New System.Drawing.Size(73, 20)
        Me.TxtCde11.TabIndex = 12
        '
        'TxtCde10
        '
        Me.TxtCde10.AcceptsReturn = True
        Me.TxtCde10.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde10.Location = New System.Drawing.Point(312, 344)
        Me.TxtCde10.MaxLength = 250
        Me.TxtCde10.Multiline = True
        Me.TxtCde10.Name = "TxtCde10"
        Me.TxtCde10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde10.Size = New System.Drawing.Size(297, 37)
        Me.TxtCde10.TabIndex = 20
        '
        'TxtCde9
        '
        Me.TxtCde9.AcceptsReturn = True
        Me.TxtCde9.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde9.Location = New System.Drawing.Point(8, 344)
        Me.TxtCde9.MaxLength = 150
        Me.TxtCde9.Multiline = True
        Me.TxtCde9.Name = "TxtCde9"
        Me.TxtCde9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde9.Size = New System.Drawing.Size(297, 35)
        Me.TxtCde9.TabIndex = 19
        '
        'TxtCde8
        '
        Me.TxtCde8.AcceptsReturn = True
        Me.TxtCde8.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde8.Location = New System.Drawing.Point(112, 264)
        Me.TxtCde8.MaxLength = 0
        Me.TxtCde8.Multiline = True
        Me.TxtCde8.Name = "TxtCde8"
        Me.TxtCde8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde8.Size = New System.Drawing.Size(593, 51)
        Me.TxtCde8.TabIndex = 18
        '
        'TxtCde7
        '
        Me.TxtCde7.AcceptsReturn = True
        Me.TxtCde7.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde7.Location = New System.Drawing.Point(112, 240)
        Me.TxtCde7.MaxLength = 120
        Me.TxtCde7.Name = "TxtCde7"
        Me.TxtCde7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde7.Size = New System.Drawing.Size(593, 20)
        Me.TxtCde7.TabIndex = 17
        '
        'TxtCde6
        '
        Me.TxtCde6.AcceptsReturn = True
        Me.TxtCde6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde6.Location = New System.Drawing.Point(544, 144)
        Me.TxtCde6.MaxLength = 20
        Me.TxtCde6.Name = "TxtCde6"
        Me.TxtCde6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde6.Size = New System.Drawing.Size(161, 20)
        Me.TxtCde6.TabIndex = 11
        '
        'TxtCde4
        '
        Me.TxtCde4.AcceptsReturn = True
        Me.TxtCde4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde4.Location = New System.Drawing.Point(560, 80)
        Me.TxtCde4.MaxLength = 50
        Me.TxtCde4.Name = "TxtCde4"
        Me.TxtCde4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde4.Size = New System.Drawing.Size(33, 20)
        Me.TxtCde4.TabIndex = 8
        '
        'TxtCde3
        '
        Me.TxtCde3.AcceptsReturn = True
        Me.TxtCde3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde3.Location = New System.Drawing.Point(112, 80)
        Me.TxtCde3.MaxLength = 50
        Me.TxtCde3.Name = "TxtCde3"
        Me.TxtCde3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde3.Size = New System.Drawing.Size(41, 20)
        Me.TxtCde3.TabIndex = 6
        '
        'TxtCde2
        '
        Me.TxtCde2.AcceptsReturn = True
        Me.TxtCde2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde2.Location = New System.Drawing.Point(631, 8)
        Me.TxtCde2.MaxLength = 50
        Me.TxtCde2.Name = "TxtCde2"
        Me.TxtCde2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde2.Size = New System.Drawing.Size(73, 20)
        Me.TxtCde2.TabIndex = 2
        '
        'TxtCde1
        '
        Me.TxtCde1.AcceptsReturn = True
        Me.TxtCde1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde1.Location = New System.Drawing.Point(416, 8)
        Me.TxtCde1.MaxLength = 50
        Me.TxtCde1.Name = "TxtCde1"
        Me.TxtCde1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde1.Size = New System.Drawing.Size(73, 20)
        Me.TxtCde1.TabIndex = 1
        '
        'TxtCde0
        '
        Me.TxtCde0.AcceptsReturn = True
        Me.TxtCde0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCde0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCde0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCde0.Location = New System.Drawing.Point(112, 8)
        Me.TxtCde0.MaxLength = 20
        Me.TxtCde0.Name = "TxtCde0"
        Me.TxtCde0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCde0.Size = New System.Drawing.Size(193, 20)
        Me.TxtCde0.TabIndex = 0
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(392, 464)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 29
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(272, 464)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 28
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'LblCde24
        '
        Me.LblCde24.BackColor = System.Drawing.Color.Transparent
        Me.LblCde24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde24.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde24.Location = New System.Drawing.Point(8, 384)
        Me.LblCde24.Name = "LblCde24"
        Me.LblCde24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde24.Size = New System.Drawing.Size(97, 17)
        Me.LblCde24.TabIndex = 54
        Me.LblCde24.Text = "Label1"
        Me.LblCde24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde23
        '
        Me.LblCde23.BackColor = System.Drawing.Color.Transparent
        Me.LblCde23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde23.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde23.Location = New System.Drawing.Point(496, 432)
        Me.LblCde23.Name = "LblCde23"
        Me.LblCde23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde23.Size = New System.Drawing.Size(97, 17)
        Me.LblCde23.TabIndex = 53
        Me.LblCde23.Text = "Label1"
        Me.LblCde23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde22
        '
        Me.LblCde22.BackColor = System.Drawing.Color.Transparent
        Me.LblCde22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde22.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde22.Location = New System.Drawing.Point(496, 408)
        Me.LblCde22.Name = "LblCde22"
        Me.LblCde22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde22.Size = New System.Drawing.Size(97, 17)
        Me.LblCde22.TabIndex = 52
        Me.LblCde22.Text = "Label1"
        Me.LblCde22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde21
        '
        Me.LblCde21.BackColor = System.Drawing.Color.Transparent
        Me.LblCde21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde21.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde21.Location = New System.Drawing.Point(248, 432)
        Me.LblCde21.Name = "LblCde21"
        Me.LblCde21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde21.Size = New System.Drawing.Size(97, 17)
        Me.LblCde21.TabIndex = 51
        Me.LblCde21.Text = "Label1"
        Me.LblCde21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde20
        '
        Me.LblCde20.BackColor = System.Drawing.Color.Transparent
        Me.LblCde20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde20.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde20.Location = New System.Drawing.Point(248, 408)
        Me.LblCde20.Name = "LblCde20"
        Me.LblCde20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde20.Size = New System.Drawing.Size(97, 17)
        Me.LblCde20.TabIndex = 50
        Me.LblCde20.Text = "Label1"
        Me.LblCde20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde19
        '
        Me.LblCde19.BackColor = System.Drawing.Color.Transparent
        Me.LblCde19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde19.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde19.Location = New System.Drawing.Point(8, 432)
        Me.LblCde19.Name = "LblCde19"
        Me.LblCde19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde19.Size = New System.Drawing.Size(97, 17)
        Me.LblCde19.TabIndex = 49
        Me.LblCde19.Text = "Label1"
        Me.LblCde19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde18
        '
        Me.LblCde18.BackColor = System.Drawing.Color.Transparent
        Me.LblCde18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde18.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde18.Location = New System.Drawing.Point(8, 408)
        Me.LblCde18.Name = "LblCde18"
        Me.LblCde18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde18.Size = New System.Drawing.Size(97, 17)
        Me.LblCde18.TabIndex = 48
        Me.LblCde18.Text = "Label1"
        Me.LblCde18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde17
        '
        Me.LblCde17.BackColor = System.Drawing.Color.Transparent
        Me.LblCde17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde17.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde17.Location = New System.Drawing.Point(424, 176)
        Me.LblCde17.Name = "LblCde17"
        Me.LblCde17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde17.Size = New System.Drawing.Size(97, 17)
        Me.LblCde17.TabIndex = 47
        Me.LblCde17.Text = "Label1"
        Me.LblCde17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde16
        '
        Me.LblCde16.BackColor = System.Drawing.Color.Transparent
        Me.LblCde16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde16.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde16.Location = New System.Drawing.Point(232, 176)
        Me.LblCde16.Name = "LblCde16"
        Me.LblCde16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde16.Size = New System.Drawing.Size(97, 17)
        Me.LblCde16.TabIndex = 46
        Me.LblCde16.Text = "Label1"
        Me.LblCde16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde15
        '
        Me.LblCde15.BackColor = System.Drawing.Color.Transparent
        Me.LblCde15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde15.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde15.Location = New System.Drawing.Point(8, 176)
        Me.LblCde15.Name = "LblCde15"
        Me.LblCde15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde15.Size = New System.Drawing.Size(137, 17)
        Me.LblCde15.TabIndex = 45
        Me.LblCde15.Text = "Label1"
        Me.LblCde15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde14
        '
        Me.LblCde14.BackColor = System.Drawing.Color.Transparent
        Me.LblCde14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde14.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde14.Location = New System.Drawing.Point(312, 320)
        Me.LblCde14.Name = "LblCde14"
        Me.LblCde14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde14.Size = New System.Drawing.Size(137, 17)
        Me.LblCde14.TabIndex = 44
        Me.LblCde14.Text = "Label1"
        Me.LblCde14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde13
        '
        Me.LblCde13.BackColor = System.Drawing.Color.Transparent
        Me.LblCde13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde13.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde13.Location = New System.Drawing.Point(8, 320)
        Me.LblCde13.Name = "LblCde13"
        Me.LblCde13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde13.Size = New System.Drawing.Size(137, 17)
        Me.LblCde13.TabIndex = 43
        Me.LblCde13.Text = "Label1"
        Me.LblCde13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde12
        '
        Me.LblCde12.BackColor = System.Drawing.Color.Transparent
        Me.LblCde12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde12.Location = New System.Drawing.Point(8, 264)
        Me.LblCde12.Name = "LblCde12"
        Me.LblCde12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde12.Size = New System.Drawing.Size(97, 17)
        Me.LblCde12.TabIndex = 42
        Me.LblCde12.Text = "Label1"
        Me.LblCde12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde11
        '
        Me.LblCde11.BackColor = System.Drawing.Color.Transparent
        Me.LblCde11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde11.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde11.Location = New System.Drawing.Point(8, 240)
        Me.LblCde11.Name = "LblCde11"
        Me.LblCde11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde11.Size = New System.Drawing.Size(97, 17)
        Me.LblCde11.TabIndex = 41
        Me.LblCde11.Text = "Label1"
        Me.LblCde11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde10
        '
        Me.LblCde10.BackColor = System.Drawing.Color.Transparent
        Me.LblCde10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde10.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde10.Location = New System.Drawing.Point(368, 208)
        Me.LblCde10.Name = "LblCde10"
        Me.LblCde10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde10.Size = New System.Drawing.Size(145, 17)
        Me.LblCde10.TabIndex = 40
        Me.LblCde10.Text = "Label1"
        Me.LblCde10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde9
        '
        Me.LblCde9.BackColor = System.Drawing.Color.Transparent
        Me.LblCde9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde9.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde9.Location = New System.Drawing.Point(8, 208)
        Me.LblCde9.Name = "LblCde9"
        Me.LblCde9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde9.Size = New System.Drawing.Size(153, 17)
        Me.LblCde9.TabIndex = 39
        Me.LblCde9.Text = "Label1"
        Me.LblCde9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde8
        '
        Me.LblCde8.BackColor = System.Drawing.Color.Transparent
        Me.LblCde8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde8.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde8.Location = New System.Drawing.Point(400, 144)
        Me.LblCde8.Name = "LblCde8"
        Me.LblCde8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde8.Size = New System.Drawing.Size(137, 17)
        Me.LblCde8.TabIndex = 38
        Me.LblCde8.Text = "Label1"
        Me.LblCde8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde6
        '
        Me.LblCde6.BackColor = System.Drawing.Color.Transparent
        Me.LblCde6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde6.Location = New System.Drawing.Point(8, 112)
        Me.LblCde6.Name = "LblCde6"
        Me.LblCde6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde6.Size = New System.Drawing.Size(137, 17)
        Me.LblCde6.TabIndex = 36
        Me.LblCde6.Text = "Label1"
        Me.LblCde6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde5
        '
        Me.LblCde5.BackColor = System.Drawing.Color.Transparent
        Me.LblCde5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde5.ForeColor = System.Drawing.Color.Blue
        Me.LblCde5.Location = New System.Drawing.Point(448, 80)
        Me.LblCde5.Name = "LblCde5"
        Me.LblCde5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde5.Size = New System.Drawing.Size(97, 17)
        Me.LblCde5.TabIndex = 35
        Me.LblCde5.Text = "Label1"
        Me.LblCde5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde4
        '
        Me.LblCde4.BackColor = System.Drawing.Color.Transparent
        Me.LblCde4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde4.ForeColor = System.Drawing.Color.Blue
        Me.LblCde4.Location = New System.Drawing.Point(184, 80)
        Me.LblCde4.Name = "LblCde4"
        Me.LblCde4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde4.Size = New System.Drawing.Size(97, 17)
        Me.LblCde4.TabIndex = 34
        Me.LblCde4.Text = "Label1"
        Me.LblCde4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde3
        '
        Me.LblCde3.BackColor = System.Drawing.Color.Transparent
        Me.LblCde3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde3.Location = New System.Drawing.Point(8, 80)
        Me.LblCde3.Name = "LblCde3"
        Me.LblCde3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde3.Size = New System.Drawing.Size(97, 17)
        Me.LblCde3.TabIndex = 33
        Me.LblCde3.Text = "Label1"
        Me.LblCde3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde2
        '
        Me.LblCde2.BackColor = System.Drawing.Color.Transparent
        Me.LblCde2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde2.ForeColor = System.Drawing.Color.Blue
        Me.LblCde2.Location = New System.Drawing.Point(496, 8)
        Me.LblCde2.Name = "LblCde2"
        Me.LblCde2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde2.Size = New System.Drawing.Size(129, 17)
        Me.LblCde2.TabIndex = 32
        Me.LblCde2.Text = "Label1"
        Me.LblCde2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde1
        '
        Me.LblCde1.BackColor = System.Drawing.Color.Transparent
        Me.LblCde1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde1.ForeColor = System.Drawing.Color.Blue
        Me.LblCde1.Location = New System.Drawing.Point(312, 8)
        Me.LblCde1.Name = "LblCde1"
        Me.LblCde1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde1.Size = New System.Drawing.Size(97, 17)
        Me.LblCde1.TabIndex = 31
        Me.LblCde1.Text = "Label1"
        Me.LblCde1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde0
        '
        Me.LblCde0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblCde0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde0.ForeColor = System.Drawing.Color.Blue
        Me.LblCde0.Location = New System.Drawing.Point(8, 8)
        Me.LblCde0.Name = "LblCde0"
        Me.LblCde0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde0.Size = New System.Drawing.Size(97, 17)
        Me.LblCde0.TabIndex = 30
        Me.LblCde0.Text = "Label1"
        Me.LblCde0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1Cbo_Emetteur
        '
        Me.C1Cbo_Emetteur.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_Emetteur.Caption = ""
        Me.C1Cbo_Emetteur.CaptionHeight = 17
        Me.C1Cbo_Emetteur.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_Emetteur.ColumnCaptionHeight = 17
        Me.C1Cbo_Emetteur.ColumnFooterHeight = 17
        Me.C1Cbo_Emetteur.ContentHeight = 15
        Me.C1Cbo_Emetteur.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_Emetteur.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_Emetteur.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_Emetteur.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_Emetteur.EditorHeight = 15
        Me.C1Cbo_Emetteur.Images.Add(CType(resources.GetObject("C1Cbo_Emetteur.Images"), System.Drawing.Image))
        Me.C1Cbo_Emetteur.ItemHeight = 15
        Me.C1Cbo_Emetteur.Location = New System.Drawing.Point(519, 50)
        Me.C1Cbo_Emetteur.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Emetteur.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Emetteur.MaxLength = 32767
        Me.C1Cbo_Emetteur.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Emetteur.Name = "C1Cbo_Emetteur"
        Me.C1Cbo_Emetteur.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Emetteur.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Emetteur.Size = New System.Drawing.Size(185, 21)
        Me.C1Cbo_Emetteur.TabIndex = 63
        Me.C1Cbo_Emetteur.Text = "C1Combo1"
        Me.C1Cbo_Emetteur.PropBag = resources.GetString("C1Cbo_Emetteur.PropBag")
        '
        'LblCde27
        '
        Me.LblCde27.BackColor = System.Drawing.Color.Transparent
        Me.LblCde27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde27.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde27.Location = New System.Drawing.Point(519, 34)
        Me.LblCde27.Name = "LblCde27"
        Me.LblCde27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde27.Size = New System.Drawing.Size(185, 17)
        Me.LblCde27.TabIndex = 66
        Me.LblCde27.Text = "Label1"
        Me.LblCde27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde26
        '
        Me.LblCde26.BackColor = System.Drawing.Color.Transparent
        Me.LblCde26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde26.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde26.Location = New System.Drawing.Point(327, 34)
        Me.LblCde26.Name = "LblCde26"
        Me.LblCde26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde26.Size = New System.Drawing.Size(185, 17)
        Me.LblCde26.TabIndex = 65
        Me.LblCde26.Text = "Label1"
        Me.LblCde26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCde25
        '
        Me.LblCde25.BackColor = System.Drawing.Color.Transparent
        Me.LblCde25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde25.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde25.ForeColor = System.Drawing.Color.Blue
        Me.LblCde25.Location = New System.Drawing.Point(127, 33)
        Me.LblCde25.Name = "LblCde25"
        Me.LblCde25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde25.Size = New System.Drawing.Size(193, 17)
        Me.LblCde25.TabIndex = 64
        Me.LblCde25.Text = "Label1"
        Me.LblCde25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1Cbo_Contact
        '
        Me.C1Cbo_Contact.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_Contact.Caption = ""
        Me.C1Cbo_Contact.CaptionHeight = 17
        Me.C1Cbo_Contact.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_Contact.ColumnCaptionHeight = 17
        Me.C1Cbo_Contact.ColumnFooterHeight = 17
        Me.C1Cbo_Contact.ContentHeight = 15
        Me.C1Cbo_Contact.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_Contact.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_Contact.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_Contact.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_Contact.EditorHeight = 15
        Me.C1Cbo_Contact.Images.Add(CType(resources.GetObject("C1Cbo_Contact.Images"), System.Drawing.Image))
        Me.C1Cbo_Contact.ItemHeight = 15
        Me.C1Cbo_Contact.Location = New System.Drawing.Point(327, 50)
        Me.C1Cbo_Contact.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Contact.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Contact.MaxLength = 32767
        Me.C1Cbo_Contact.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Contact.Name = "C1Cbo_Contact"
        Me.C1Cbo_Contact.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Contact.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Contact.Size = New System.Drawing.Size(185, 21)
        Me.C1Cbo_Contact.TabIndex = 62
        Me.C1Cbo_Contact.Text = "C1Combo1"
        Me.C1Cbo_Contact.PropBag = resources.GetString("C1Cbo_Contact.PropBag")
        '
        'C1Cbo_Tiers
        '
        Me.C1Cbo_Tiers.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_Tiers.Caption = ""
        Me.C1Cbo_Tiers.CaptionHeight = 17
        Me.C1Cbo_Tiers.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_Tiers.ColumnCaptionHeight = 17
        Me.C1Cbo_Tiers.ColumnFooterHeight = 17
        Me.C1Cbo_Tiers.ContentHeight = 15
        Me.C1Cbo_Tiers.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_Tiers.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_Tiers.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_Tiers.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_Tiers.EditorHeight = 15
        Me.C1Cbo_Tiers.Images.Add(CType(resources.GetObject("C1Cbo_Tiers.Images"), System.Drawing.Image))
        Me.C1Cbo_Tiers.ItemHeight = 15
        Me.C1Cbo_Tiers.Location = New System.Drawing.Point(127, 49)
        Me.C1Cbo_Tiers.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Tiers.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Tiers.MaxLength = 32767
        Me.C1Cbo_Tiers.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Tiers.Name = "C1Cbo_Tiers"
        Me.C1Cbo_Tiers.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Tiers.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Tiers.Size = New System.Drawing.Size(194, 21)
        Me.C1Cbo_Tiers.TabIndex = 61
        Me.C1Cbo_Tiers.Text = "C1Combo1"
        Me.C1Cbo_Tiers.PropBag = resources.GetString("C1Cbo_Tiers.PropBag")
        '
        'C1Cbo_CC
        '
        Me.C1Cbo_CC.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_CC.Caption = ""
        Me.C1Cbo_CC.CaptionHeight = 17
        Me.C1Cbo_CC.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_CC.ColumnCaptionHeight = 17
        Me.C1Cbo_CC.ColumnFooterHeight = 17
        Me.C1Cbo_CC.ContentHeight = 15
        Me.C1Cbo_CC.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_CC.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_CC.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_CC.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_CC.EditorHeight = 15
        Me.C1Cbo_CC.Images.Add(CType(resources.GetObject("C1Cbo_CC.Images"), System.Drawing.Image))
        Me.C1Cbo_CC.ItemHeight = 15
        Me.C1Cbo_CC.Location = New System.Drawing.Point(152, 144)
        Me.C1Cbo_CC.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_CC.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_CC.MaxLength = 32767
        Me.C1Cbo_CC.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_CC.Name = "C1Cbo_CC"
        Me.C1Cbo_CC.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_CC.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_CC.Size = New System.Drawing.Size(240, 21)
        Me.C1Cbo_CC.TabIndex = 10
        Me.C1Cbo_CC.Text = "C1Combo1"
        Me.C1Cbo_CC.PropBag = resources.GetString("C1Cbo_CC.PropBag")
        '
        'LblCde7
        '
        Me.LblCde7.BackColor = System.Drawing.Color.Transparent
        Me.LblCde7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCde7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCde7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCde7.Location = New System.Drawing.Point(8, 144)
        Me.LblCde7.Name = "LblCde7"
        Me.LblCde7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCde7.Size = New System.Drawing.Size(137, 17)
        Me.LblCde7.TabIndex = 37
        Me.LblCde7.Text = "Label1"
        Me.LblCde7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1Cbo_Budget
        '
        Me.C1Cbo_Budget.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_Budget.Caption = ""
        Me.C1Cbo_Budget.CaptionHeight = 17
        Me.C1Cbo_Budget.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_Budget.ColumnCaptionHeight = 17
        Me.C1Cbo_Budget.ColumnFooterHeight = 17
        Me.C1Cbo_Budget.ContentHeight = 15
        Me.C1Cbo_Budget.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_Budget.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_Budget.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_Budget.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_Budget.EditorHeight = 15
        Me.C1Cbo_Budget.Images.Add(CType(resources.GetObject("C1Cbo_Budget.Images"), System.Drawing.Image))
        Me.C1Cbo_Budget.ItemHeight = 15
        Me.C1Cbo_Budget.Location = New System.Drawing.Point(152, 112)
        Me.C1Cbo_Budget.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Budget.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Budget.MaxLength = 32767
        Me.C1Cbo_Budget.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Budget.Name = "C1Cbo_Budget"
        Me.C1Cbo_Budget.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Budget.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Budget.Size = New System.Drawing.Size(280, 21)
        Me.C1Cbo_Budget.TabIndex = 9
        Me.C1Cbo_Budget.Text = "C1Combo1"
        Me.C1Cbo_Budget.PropBag = resources.GetString("C1Cbo_Budget.PropBag")
        '
        'FrmEnteteCde
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(711, 511)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1Cbo_Budget)
        Me.Controls.Add(Me.C1Cbo_CC)
        Me.Controls.Add(Me.C1Cbo_Emetteur)
        Me.Controls.Add(Me.LblCde27)
        Me.Controls.Add(Me.LblCde26)
        Me.Controls.Add(Me.LblCde25)
        Me.Controls.Add(Me.C1Cbo_Contact)
        Me.Controls.Add(Me.C1Cbo_Tiers)
        Me.Controls.Add(Me.RdbEtat1)
        Me.Controls.Add(Me.RdbEtat0)
        Me.Controls.Add(Me.TxtCde19)
        Me.Controls.Add(Me.CboFK4)
        Me.Controls.Add(Me.TxtCde5)
        Me.Controls.Add(Me.TxtCde18)
        Me.Controls.Add(Me.TxtCde17)
        Me.Controls.Add(Me.TxtCde16)
        Me.Controls.Add(Me.TxtCde15)
        Me.Controls.Add(Me.TxtCde14)
        Me.Controls.Add(Me.CboFK3)
        Me.Controls.Add(Me.CboFK0)
        Me.Controls.Add(Me.TxtCde13)
        Me.Controls.Add(Me.TxtCde12)
        Me.Controls.Add(Me.TxtCde11)
        Me.Controls.Add(Me.TxtCde10)
        Me.Controls.Add(Me.TxtCde9)
        Me.Controls.Add(Me.TxtCde8)
        Me.Controls.Add(Me.TxtCde7)
        Me.Controls.Add(Me.TxtCde6)
        Me.Controls.Add(Me.TxtCde4)
        Me.Controls.Add(Me.TxtCde3)
        Me.Controls.Add(Me.TxtCde2)
        Me.Controls.Add(Me.TxtCde1)
        Me.Controls.Add(Me.TxtCde0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.LblCde24)
        Me.Controls.Add(Me.LblCde23)
        Me.Controls.Add(Me.LblCde22)
        Me.Controls.Add(Me.LblCde21)
        Me.Controls.Add(Me.LblCde20)
        Me.Controls.Add(Me.LblCde19)
        Me.Controls.Add(Me.LblCde18)
        Me.Controls.Add(Me.LblCde17)
        Me.Controls.Add(Me.LblCde16)
        Me.Controls.Add(Me.LblCde15)
        Me.Controls.Add(Me.LblCde14)
        Me.Controls.Add(Me.LblCde13)
        Me.Controls.Add(Me.LblCde12)
        Me.Controls.Add(Me.LblCde11)
        Me.Controls.Add(Me.LblCde10)
        Me.Controls.Add(Me.LblCde9)
        Me.Controls.Add(Me.LblCde8)
        Me.Controls.Add(Me.LblCde7)
        Me.Controls.Add(Me.LblCde6)
        Me.Controls.Add(Me.LblCde5)
        Me.Controls.Add(Me.LblCde4)
        Me.Controls.Add(Me.LblCde3)
        Me.Controls.Add(Me.LblCde2)
        Me.Controls.Add(Me.LblCde1)
        Me.Controls.Add(Me.LblCde0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEnteteCde"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.C1Cbo_Emetteur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Cbo_Contact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Cbo_Tiers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Cbo_CC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Cbo_Budget, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
