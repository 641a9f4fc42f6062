Partial Class FrmEditionLigne
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEditionLigne))
        Me.FraEdition8 = New System.Windows.Forms.GroupBox()
        Me.CmdFiltre0 = New System.Windows.Forms.Button()
        Me.TxtTaches55 = New System.Windows.Forms.TextBox()
        Me.TxtTaches54 = New System.Windows.Forms.TextBox()
        Me.TxtTaches53 = New System.Windows.Forms.TextBox()
        Me.TxtTaches52 = New System.Windows.Forms.TextBox()
        Me.TxtTaches51 = New System.Windows.Forms.TextBox()
        Me.lblTaches64 = New System.Windows.Forms.Label()
        Me.lblTaches63 = New System.Windows.Forms.Label()
        Me.lblTaches62 = New System.Windows.Forms.Label()
        Me.lblTaches61 = New System.Windows.Forms.Label()
        Me.lblTaches60 = New System.Windows.Forms.Label()
        Me.FraEdition0 = New System.Windows.Forms.GroupBox()
        Me.TxtTaches41 = New System.Windows.Forms.TextBox()
        Me.TxtMag3 = New System.Windows.Forms.TextBox()
        Me.TxtMag2 = New System.Windows.Forms.TextBox()
        Me.CmdMag1 = New System.Windows.Forms.Button()
        Me.TxtTaches3 = New System.Windows.Forms.TextBox()
        Me.TxtTaches2 = New System.Windows.Forms.TextBox()
        Me.TxtTaches1 = New System.Windows.Forms.TextBox()
        Me.TxtTaches0 = New System.Windows.Forms.TextBox()
        Me.lblTaches50 = New System.Windows.Forms.Label()
        Me.lblTaches5 = New System.Windows.Forms.Label()
        Me.lblTaches4 = New System.Windows.Forms.Label()
        Me.lblTaches3 = New System.Windows.Forms.Label()
        Me.lblTaches2 = New System.Windows.Forms.Label()
        Me.lblTaches1 = New System.Windows.Forms.Label()
        Me.lblTaches0 = New System.Windows.Forms.Label()
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.FraEdition13 = New System.Windows.Forms.GroupBox()
        Me.C1Cbo_Dem = New C1.Win.C1List.C1Combo()
        Me.C1Cbo_BS = New C1.Win.C1List.C1Combo()
        Me.TxtTaches4 = New System.Windows.Forms.TextBox()
        Me.CmdFiltre1 = New System.Windows.Forms.Button()
        Me.TxtTaches9 = New System.Windows.Forms.TextBox()
        Me.TxtTaches8 = New System.Windows.Forms.TextBox()
        Me.TxtTaches5 = New System.Windows.Forms.TextBox()
        Me.CmdMag2 = New System.Windows.Forms.Button()
        Me.TxtMag5 = New System.Windows.Forms.TextBox()
        Me.TxtMag4 = New System.Windows.Forms.TextBox()
        Me.lblTaches16 = New System.Windows.Forms.Label()
        Me.lblTaches15 = New System.Windows.Forms.Label()
        Me.lblTaches9 = New System.Windows.Forms.Label()
        Me.lblTaches14 = New System.Windows.Forms.Label()
        Me.lblTaches13 = New System.Windows.Forms.Label()
        Me.lblTaches8 = New System.Windows.Forms.Label()
        Me.lblTaches7 = New System.Windows.Forms.Label()
        Me.lblTaches6 = New System.Windows.Forms.Label()
        Me.FraEdition1 = New System.Windows.Forms.GroupBox()
        Me.TxtTaches10 = New System.Windows.Forms.TextBox()
        Me.TxtTaches7 = New System.Windows.Forms.TextBox()
        Me.TxtTaches6 = New System.Windows.Forms.TextBox()
        Me.lblTaches12 = New System.Windows.Forms.Label()
        Me.lblTaches11 = New System.Windows.Forms.Label()
        Me.lblTaches10 = New System.Windows.Forms.Label()
        Me.FraEdition9 = New System.Windows.Forms.GroupBox()
        Me.TxtTaches50 = New System.Windows.Forms.TextBox()
        Me.TxtTaches49 = New System.Windows.Forms.TextBox()
        Me.TxtTaches48 = New System.Windows.Forms.TextBox()
        Me.TxtTaches47 = New System.Windows.Forms.TextBox()
        Me.TxtTaches46 = New System.Windows.Forms.TextBox()
        Me.TxtTaches45 = New System.Windows.Forms.TextBox()
        Me.TxtTaches44 = New System.Windows.Forms.TextBox()
        Me.lblTaches59 = New System.Windows.Forms.Label()
        Me.lblTaches58 = New System.Windows.Forms.Label()
        Me.lblTaches57 = New System.Windows.Forms.Label()
        Me.lblTaches56 = New System.Windows.Forms.Label()
        Me.lblTaches55 = New System.Windows.Forms.Label()
        Me.lblTaches54 = New System.Windows.Forms.Label()
        Me.lblTaches53 = New System.Windows.Forms.Label()
        Me.FraEdition6 = New System.Windows.Forms.GroupBox()
        Me.TxtTaches33 = New System.Windows.Forms.TextBox()
        Me.TxtTaches32 = New System.Windows.Forms.TextBox()
        Me.TxtTaches31 = New System.Windows.Forms.TextBox()
        Me.TxtTaches30 = New System.Windows.Forms.TextBox()
        Me.TxtTaches29 = New System.Windows.Forms.TextBox()
        Me.CmdPiece1 = New System.Windows.Forms.Button()
        Me.TxtTaches26 = New System.Windows.Forms.TextBox()
        Me.TxtTaches27 = New System.Windows.Forms.TextBox()
        Me.TxtTaches28 = New System.Windows.Forms.TextBox()
        Me.lblTaches38 = New System.Windows.Forms.Label()
        Me.lblTaches37 = New System.Windows.Forms.Label()
        Me.lblTaches36 = New System.Windows.Forms.Label()
        Me.lblTaches35 = New System.Windows.Forms.Label()
        Me.lblTaches34 = New System.Windows.Forms.Label()
        Me.lblTaches33 = New System.Windows.Forms.Label()
        Me.lblTaches32 = New System.Windows.Forms.Label()
        Me.lblTaches31 = New System.Windows.Forms.Label()
        Me.FraEdition4 = New System.Windows.Forms.GroupBox()
        Me.TxtTaches22 = New System.Windows.Forms.TextBox()
        Me.TxtTaches21 = New System.Windows.Forms.TextBox()
        Me.TxtTaches20 = New System.Windows.Forms.TextBox()
        Me.TxtTaches19 = New System.Windows.Forms.TextBox()
        Me.TxtTaches18 = New System.Windows.Forms.TextBox()
        Me.TxtTaches17 = New System.Windows.Forms.TextBox()
        Me.TxtTaches16 = New System.Windows.Forms.TextBox()
        Me.TxtTaches15 = New System.Windows.Forms.TextBox()
        Me.CboFK3 = New System.Windows.Forms.ComboBox()
        Me.CboFK2 = New System.Windows.Forms.ComboBox()
        Me.lblTaches27 = New System.Windows.Forms.Label()
        Me.lblTaches26 = New System.Windows.Forms.Label()
        Me.lblTaches25 = New System.Windows.Forms.Label()
        Me.lblTaches24 = New System.Windows.Forms.Label()
        Me.lblTaches23 = New System.Windows.Forms.Label()
        Me.lblTaches22 = New System.Windows.Forms.Label()
        Me.lblTaches21 = New System.Windows.Forms.Label()
        Me.lblTaches20 = New System.Windows.Forms.Label()
        Me.lblTaches19 = New System.Windows.Forms.Label()
        Me.lblTaches18 = New System.Windows.Forms.Label()
        Me.FraEdition7 = New System.Windows.Forms.GroupBox()
        Me.TxtTaches38 = New System.Windows.Forms.TextBox()
        Me.FraMag = New System.Windows.Forms.GroupBox()
        Me.CmdMag0 = New System.Windows.Forms.Button()
        Me.TxtMag1 = New System.Windows.Forms.TextBox()
        Me.TxtMag0 = New System.Windows.Forms.TextBox()
        Me.TxtTaches36 = New System.Windows.Forms.TextBox()
        Me.TxtTaches35 = New System.Windows.Forms.TextBox()
        Me.TxtTaches34 = New System.Windows.Forms.TextBox()
        Me.CmdPiece0 = New System.Windows.Forms.Button()
        Me.TxtTaches37 = New System.Windows.Forms.TextBox()
        Me.lblTaches43 = New System.Windows.Forms.Label()
        Me.lblTaches44 = New System.Windows.Forms.Label()
        Me.lblTaches42 = New System.Windows.Forms.Label()
        Me.lblTaches41 = New System.Windows.Forms.Label()
        Me.lblTaches40 = New System.Windows.Forms.Label()
        Me.lblTaches39 = New System.Windows.Forms.Label()
        Me.FraEdition5 = New System.Windows.Forms.GroupBox()
        Me.TxtTaches25 = New System.Windows.Forms.TextBox()
        Me.TxtTaches24 = New System.Windows.Forms.TextBox()
        Me.TxtTaches23 = New System.Windows.Forms.TextBox()
        Me.lblTaches30 = New System.Windows.Forms.Label()
        Me.lblTaches29 = New System.Windows.Forms.Label()
        Me.lblTaches28 = New System.Windows.Forms.Label()
        Me.FraEdition10 = New System.Windows.Forms.GroupBox()
        Me.TxtPiece7 = New System.Windows.Forms.TextBox()
        Me.lblPiece7 = New System.Windows.Forms.Label()
        Me.TxtPiece6 = New System.Windows.Forms.TextBox()
        Me.TxtPiece5 = New System.Windows.Forms.TextBox()
        Me.TxtPiece4 = New System.Windows.Forms.TextBox()
        Me.TxtPiece3 = New System.Windows.Forms.TextBox()
        Me.TxtPiece2 = New System.Windows.Forms.TextBox()
        Me.TxtPiece1 = New System.Windows.Forms.TextBox()
        Me.TxtPiece0 = New System.Windows.Forms.TextBox()
        Me.lblPiece6 = New System.Windows.Forms.Label()
        Me.lblPiece5 = New System.Windows.Forms.Label()
        Me.lblPiece4 = New System.Windows.Forms.Label()
        Me.lblPiece3 = New System.Windows.Forms.Label()
        Me.lblPiece2 = New System.Windows.Forms.Label()
        Me.lblPiece1 = New System.Windows.Forms.Label()
        Me.lblPiece0 = New System.Windows.Forms.Label()
        Me.FraEdition3 = New System.Windows.Forms.GroupBox()
        Me.txtLot7 = New System.Windows.Forms.TextBox()
        Me.LblLot7 = New System.Windows.Forms.Label()
        Me.cmdMag3 = New System.Windows.Forms.Button()
        Me.txtLot6 = New System.Windows.Forms.TextBox()
        Me.txtLot5 = New System.Windows.Forms.TextBox()
        Me.LblLot6 = New System.Windows.Forms.Label()
        Me.LblLot5 = New System.Windows.Forms.Label()
        Me.txtLot4 = New System.Windows.Forms.TextBox()
        Me.txtLot3 = New System.Windows.Forms.TextBox()
        Me.txtLot2 = New System.Windows.Forms.TextBox()
        Me.txtLot1 = New System.Windows.Forms.TextBox()
        Me.LblLot4 = New System.Windows.Forms.Label()
        Me.LblLot3 = New System.Windows.Forms.Label()
        Me.LblLot2 = New System.Windows.Forms.Label()
        Me.LblLot1 = New System.Windows.Forms.Label()
        Me.FraEdition8.SuspendLayout()
        Me.FraEdition0.SuspendLayout()
        Me.FraEdition13.SuspendLayout()
        CType(Me.C1Cbo_Dem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Cbo_BS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraEdition1.SuspendLayout()
        Me.FraEdition9.SuspendLayout()
        Me.FraEdition6.SuspendLayout()
        Me.FraEdition4.SuspendLayout()
        Me.FraEdition7.SuspendLayout()
        Me.FraMag.SuspendLayout()
        Me.FraEdition5.SuspendLayout()
        Me.FraEdition10.SuspendLayout()
        Me.FraEdition3.SuspendLayout()
        Me.SuspendLayout()
        '
        'FraEdition8
        '
        Me.FraEdition8.BackColor = System.Drawing.SystemColors.Control
        Me.FraEdition8.Controls.Add(Me.CmdFiltre0)
        Me.FraEdition8.Controls.Add(Me.TxtTaches55)
        Me.FraEdition8.Controls.Add(Me.TxtTaches54)
        Me.FraEdition8.Controls.Add(Me.TxtTaches53)
        Me.FraEdition8.Controls.Add(Me.TxtTaches52)
        Me.FraEdition8.Controls.Add(Me.TxtTaches51)
        Me.FraEdition8.Controls.Add(Me.lblTaches64)
        Me.FraEdition8.Controls.Add(Me.lblTaches63)
        Me.FraEdition8.Controls.Add(Me.lblTaches62)
        Me.FraEdition8.Controls.Add(Me.lblTaches61)
        Me.FraEdition8.Controls.Add(Me.lblTaches60)
        Me.FraEdition8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraEdition8.Location = New System.Drawing.Point(8, 8)
        Me.FraEdition8.Name = "FraEdition8"
        Me.FraEdition8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraEdition8.Size = New System.Drawing.Size(505, 145)
        Me.FraEdition8.TabIndex = 91
        Me.FraEdition8.TabStop = False
        Me.FraEdition8.Visible = False
        '
        'CmdFiltre0
        '
        Me.CmdFiltre0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdFiltre0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdFiltre0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFiltre0.Location = New System.Drawing.Point(408, 112)
        Me.CmdFiltre0.Name = "CmdFiltre0"
        Me.CmdFiltre0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdFiltre0.Size = New System.Drawing.Size(22, 19)
        Me.CmdFiltre0.TabIndex = 102
        Me.CmdFiltre0.Text = "?"
        Me.CmdFiltre0.UseVisualStyleBackColor = False
        '
        'TxtTaches55
        '
        Me.TxtTaches55.AcceptsReturn = True
        Me.TxtTaches55.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches55.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches55.Enabled = False
        Me.TxtTaches55.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches55.Location = New System.Drawing.Point(112, 112)
        Me.TxtTaches55.MaxLength = 50
        Me.TxtTaches55.Name = "TxtTaches55"
        Me.TxtTaches55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches55.Size = New System.Drawing.Size(289, 20)
        Me.TxtTaches55.TabIndex = 101
        '
        'TxtTaches54
        '
        Me.TxtTaches54.AcceptsReturn = True
        Me.TxtTaches54.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches54.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches54.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches54.Location = New System.Drawing.Point(112, 88)
        Me.TxtTaches54.MaxLength = 4
        Me.TxtTaches54.Name = "TxtTaches54"
        Me.TxtTaches54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches54.Size = New System.Drawing.Size(33, 20)
        Me.TxtTaches54.TabIndex = 100
        '
        'TxtTaches53
        '
        Me.TxtTaches53.AcceptsReturn = True
        Me.TxtTaches53.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches53.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches53.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches53.Location = New System.Drawing.Point(112, 64)
        Me.TxtTaches53.MaxLength = 255
        Me.TxtTaches53.Name = "TxtTaches53"
        Me.TxtTaches53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches53.Size = New System.Drawing.Size(385, 20)
        Me.TxtTaches53.TabIndex = 99
        '
        'TxtTaches52
        '
        Me.TxtTaches52.AcceptsReturn = True
        Me.TxtTaches52.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches52.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches52.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches52.Location = New System.Drawing.Point(112, 40)
        Me.TxtTaches52.MaxLength = 0
        Me.TxtTaches52.Name = "TxtTaches52"
        Me.TxtTaches52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches52.Size = New System.Drawing.Size(57, 20)
        Me.TxtTaches52.TabIndex = 98
        '
        'TxtTaches51
        '
        Me.TxtTaches51.AcceptsReturn = True
        Me.TxtTaches51.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches51.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches51.Enabled = False
        Me.TxtTaches51.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches51.Location = New System.Drawing.Point(112, 16)
        Me.TxtTaches51.MaxLength = 50
        Me.TxtTaches51.Name = "TxtTaches51"
        Me.TxtTaches51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches51.Size = New System.Drawing.Size(385, 20)
        Me.TxtTaches51.TabIndex = 93
        '
        'lblTaches64
        '
        Me.lblTaches64.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches64.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches64.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches64.Location = New System.Drawing.Point(8, 112)
        Me.lblTaches64.Name = "lblTaches64"
        Me.lblTaches64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches64.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches64.TabIndex = 97
        Me.lblTaches64.Text = "Label1"
        Me.lblTaches64.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches63
        '
        Me.lblTaches63.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches63.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches63.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches63.Location = New System.Drawing.Point(8, 88)
        Me.lblTaches63.Name = "lblTaches63"
        Me.lblTaches63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches63.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches63.TabIndex = 96
        Me.lblTaches63.Text = "Label1"
        Me.lblTaches63.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches62
        '
        Me.lblTaches62.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches62.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches62.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches62.Location = New System.Drawing.Point(8, 64)
        Me.lblTaches62.Name = "lblTaches62"
        Me.lblTaches62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches62.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches62.TabIndex = 95
        Me.lblTaches62.Text = "Label1"
        Me.lblTaches62.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches61
        '
        Me.lblTaches61.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches61.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches61.ForeColor = System.Drawing.Color.Blue
        Me.lblTaches61.Location = New System.Drawing.Point(8, 40)
        Me.lblTaches61.Name = "lblTaches61"
        Me.lblTaches61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches61.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches61.TabIndex = 94
        Me.lblTaches61.Text = "Label1"
        Me.lblTaches61.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches60
        '
        Me.lblTaches60.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches60.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches60.ForeColor = System.Drawing.Color.Blue
        Me.lblTaches60.Location = New System.Drawing.Point(8, 16)
        Me.lblTaches60.Name = "lblTaches60"
        Me.lblTaches60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches60.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches60.TabIndex = 92
        Me.lblTaches60.Text = "Label1"
        Me.lblTaches60.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FraEdition0
        '
        Me.FraEdition0.BackColor = System.Drawing.SystemColors.Control
        Me.FraEdition0.Controls.Add(Me.TxtTaches41)
        Me.FraEdition0.Controls.Add(Me.TxtMag3)
        Me.FraEdition0.Controls.Add(Me.TxtMag2)
        Me.FraEdition0.Controls.Add(Me.CmdMag1)
        Me.FraEdition0.Controls.Add(Me.TxtTaches3)
        Me.FraEdition0.Controls.Add(Me.TxtTaches2)
        Me.FraEdition0.Controls.Add(Me.TxtTaches1)
        Me.FraEdition0.Controls.Add(Me.TxtTaches0)
        Me.FraEdition0.Controls.Add(Me.lblTaches50)
        Me.FraEdition0.Controls.Add(Me.lblTaches5)
        Me.FraEdition0.Controls.Add(Me.lblTaches4)
        Me.FraEdition0.Controls.Add(Me.lblTaches3)
        Me.FraEdition0.Controls.Add(Me.lblTaches2)
        Me.FraEdition0.Controls.Add(Me.lblTaches1)
        Me.FraEdition0.Controls.Add(Me.lblTaches0)
        Me.FraEdition0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraEdition0.Location = New System.Drawing.Point(8, 8)
        Me.FraEdition0.Name = "FraEdition0"
        Me.FraEdition0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraEdition0.Size = New System.Drawing.Size(505, 193)
        Me.FraEdition0.TabIndex = 103
        Me.FraEdition0.TabStop = False
        Me.FraEdition0.Visible = False
        '
        'TxtTaches41
        '
        Me.TxtTaches41.AcceptsReturn = True
        Me.TxtTaches41.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches41.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches41.Enabled = False
        Me.TxtTaches41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches41.Location = New System.Drawing.Point(112, 64)
        Me.TxtTaches41.MaxLength = 50
        Me.TxtTaches41.Name = "TxtTaches41"
        Me.TxtTaches41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches41.Size = New System.Drawing.Size(385, 20)
        Me.TxtTaches41.TabIndex = 132
        '
        'TxtMag3
        '
        Me.TxtMag3.AcceptsReturn = True
        Me.TxtMag3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMag3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMag3.Enabled = False
        Me.TxtMag3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMag3.Location = New System.Drawing.Point(112, 160)
        Me.TxtMag3.MaxLength = 80
        Me.TxtMag3.Name = "TxtMag3"
        Me.TxtMag3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMag3.Size = New System.Drawing.Size(137, 20)
        Me.TxtMag3.TabIndex = 112
        '
        'TxtMag2
        '
        Me.TxtMag2.AcceptsReturn = True
        Me.TxtMag2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMag2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMag2.Enabled = False
        Me.TxtMag2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMag2.Location = New System.Drawing.Point(112, 136)
        Me.TxtMag2.MaxLength = 80
        Me.TxtMag2.Name = "TxtMag2"
        Me.TxtMag2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMag2.Size = New System.Drawing.Size(137, 20)
        Me.TxtMag2.TabIndex = 111
        '
        'CmdMag1
        '
        Me.CmdMag1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdMag1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdMag1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdMag1.Location = New System.Drawing.Point(256, 136)
        Me.CmdMag1.Name = "CmdMag1"
        Me.CmdMag1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdMag1.Size = New System.Drawing.Size(19, 21)
        Me.CmdMag1.TabIndex = 2
        Me.CmdMag1.Text = "?"
        Me.CmdMag1.UseVisualStyleBackColor = False
        '
        'TxtTaches3
        '
        Me.TxtTaches3.AcceptsReturn = True
        Me.TxtTaches3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches3.Location = New System.Drawing.Point(112, 112)
        Me.TxtTaches3.MaxLength = 255
        Me.TxtTaches3.Name = "TxtTaches3"
        Me.TxtTaches3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches3.Size = New System.Drawing.Size(385, 20)
        Me.TxtTaches3.TabIndex = 1
        '
        'TxtTaches2
        '
        Me.TxtTaches2.AcceptsReturn = True
        Me.TxtTaches2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches2.Location = New System.Drawing.Point(112, 16)
        Me.TxtTaches2.MaxLength = 255
        Me.TxtTaches2.Name = "TxtTaches2"
        Me.TxtTaches2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches2.Size = New System.Drawing.Size(49, 20)
        Me.TxtTaches2.TabIndex = 3
        '
        'TxtTaches1
        '
        Me.TxtTaches1.AcceptsReturn = True
        Me.TxtTaches1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches1.Enabled = False
        Me.TxtTaches1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches1.Location = New System.Drawing.Point(112, 40)
        Me.TxtTaches1.MaxLength = 255
        Me.TxtTaches1.Name = "TxtTaches1"
        Me.TxtTaches1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches1.Size = New System.Drawing.Size(289, 20)
        Me.TxtTaches1.TabIndex = 104
        '
        'TxtTaches0
        '
        Me.TxtTaches0.AcceptsReturn = True
        Me.TxtTaches0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches0.Location = New System.Drawing.Point(112, 88)
        Me.TxtTaches0.MaxLength = 255
        Me.TxtTaches0.Name = "TxtTaches0"
        Me.TxtTaches0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches0.Size = New System.Drawing.Size(57, 20)
        Me.TxtTaches0.TabIndex = 0
        '
        'lblTaches50
        '
        Me.lblTaches50.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches50.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches50.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches50.Location = New System.Drawing.Point(8, 64)
        Me.lblTaches50.Name = "lblTaches50"
        Me.lblTaches50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches50.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches50.TabIndex = 133
        Me.lblTaches50.Text = "Label1"
        Me.lblTaches50.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches5
        '
        Me.lblTaches5.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches5.Location = New System.Drawing.Point(8, 160)
        Me.lblTaches5.Name = "lblTaches5"
        Me.lblTaches5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches5.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches5.TabIndex = 110
        Me.lblTaches5.Text = "Label1"
        Me.lblTaches5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches4
        '
        Me.lblTaches4.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches4.Location = New System.Drawing.Point(8, 136)
        Me.lblTaches4.Name = "lblTaches4"
        Me.lblTaches4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches4.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches4.TabIndex = 109
        Me.lblTaches4.Text = "Label1"
        Me.lblTaches4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches3
        '
        Me.lblTaches3.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches3.Location = New System.Drawing.Point(8, 112)
        Me.lblTaches3.Name = "lblTaches3"
        Me.lblTaches3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches3.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches3.TabIndex = 108
        Me.lblTaches3.Text = "Label1"
        Me.lblTaches3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches2
        '
        Me.lblTaches2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTaches2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches2.ForeColor = System.Drawing.Color.Blue
        Me.lblTaches2.Location = New System.Drawing.Point(8, 16)
        Me.lblTaches2.Name = "lblTaches2"
        Me.lblTaches2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches2.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches2.TabIndex = 107
        Me.lblTaches2.Text = "Label1"
        Me.lblTaches2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches1
        '
        Me.lblTaches1.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches1.Location = New System.Drawing.Point(8, 40)
        Me.lblTaches1.Name = "lblTaches1"
        Me.lblTaches1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches1.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches1.TabIndex = 106
        Me.lblTaches1.Text = "Label1"
        Me.lblTaches1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches0
        '
        Me.lblTaches0.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches0.Location = New System.Drawing.Point(8, 88)
        Me.lblTaches0.Name = "lblTaches0"
        Me.lblTaches0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches0.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches0.TabIndex = 105
        Me.lblTaches0.Text = "Label1"
        Me.lblTaches0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(192, 240)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 4
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(280, 240)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 5
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'FraEdition13
        '
        Me.FraEdition13.BackColor = System.Drawing.SystemColors.Control
        Me.FraEdition13.Controls.Add(Me.C1Cbo_Dem)
        Me.FraEdition13.Controls.Add(Me.C1Cbo_BS)
        Me.FraEdition13.Controls.Add(Me.TxtTaches4)
        Me.FraEdition13.Controls.Add(Me.CmdFiltre1)
        Me.FraEdition13.Controls.Add(Me.TxtTaches9)
        Me.FraEdition13.Controls.Add(Me.TxtTaches8)
        Me.FraEdition13.Controls.Add(Me.TxtTaches5)
        Me.FraEdition13.Controls.Add(Me.CmdMag2)
        Me.FraEdition13.Controls.Add(Me.TxtMag5)
        Me.FraEdition13.Controls.Add(Me.TxtMag4)
        Me.FraEdition13.Controls.Add(Me.lblTaches16)
        Me.FraEdition13.Controls.Add(Me.lblTaches15)
        Me.FraEdition13.Controls.Add(Me.lblTaches9)
        Me.FraEdition13.Controls.Add(Me.lblTaches14)
        Me.FraEdition13.Controls.Add(Me.lblTaches13)
        Me.FraEdition13.Controls.Add(Me.lblTaches8)
        Me.FraEdition13.Controls.Add(Me.lblTaches7)
        Me.FraEdition13.Controls.Add(Me.lblTaches6)
        Me.FraEdition13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraEdition13.Location = New System.Drawing.Point(8, 8)
        Me.FraEdition13.Name = "FraEdition13"
        Me.FraEdition13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraEdition13.Size = New System.Drawing.Size(505, 225)
        Me.FraEdition13.TabIndex = 113
        Me.FraEdition13.TabStop = False
        Me.FraEdition13.Visible = False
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
        Me.C1Cbo_Dem.Location = New System.Drawing.Point(112, 186)
        Me.C1Cbo_Dem.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Dem.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Dem.MaxLength = 32767
        Me.C1Cbo_Dem.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Dem.Name = "C1Cbo_Dem"
        Me.C1Cbo_Dem.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Dem.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Dem.Size = New System.Drawing.Size(265, 21)
        Me.C1Cbo_Dem.TabIndex = 166
        Me.C1Cbo_Dem.Text = "C1Combo1"
        Me.C1Cbo_Dem.PropBag = resources.GetString("C1Cbo_Dem.PropBag")
        '
        'C1Cbo_BS
        '
        Me.C1Cbo_BS.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_BS.Caption = ""
        Me.C1Cbo_BS.CaptionHeight = 17
        Me.C1Cbo_BS.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_BS.ColumnCaptionHeight = 17
        Me.C1Cbo_BS.ColumnFooterHeight = 17
        Me.C1Cbo_BS.ContentHeight = 15
        Me.C1Cbo_BS.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_BS.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_BS.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_BS.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_BS.EditorHeight = 15
        Me.C1Cbo_BS.Images.Add(CType(resources.GetObject("C1Cbo_BS.Images"), System.Drawing.Image))
        Me.C1Cbo_BS.ItemHeight = 15
        Me.C1Cbo_BS.Location = New System.Drawing.Point(112, 66)
        Me.C1Cbo_BS.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_BS.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_BS.MaxLength = 32767
        Me.C1Cbo_BS.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_BS.Name = "C1Cbo_BS"
        Me.C1Cbo_BS.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_BS.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_BS.Size = New System.Drawing.Size(377, 21)
        Me.C1Cbo_BS.TabIndex = 141
        Me.C1Cbo_BS.Text = "C1Combo1"
        Me.C1Cbo_BS.PropBag = resources.GetString("C1Cbo_BS.PropBag")
        '
        'TxtTaches4
        '
        Me.TxtTaches4.AcceptsReturn = True
        Me.TxtTaches4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches4.Enabled = False
        Me.TxtTaches4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches4.Location = New System.Drawing.Point(112, 104)
        Me.TxtTaches4.MaxLength = 255
        Me.TxtTaches4.Name = "TxtTaches4"
        Me.TxtTaches4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches4.Size = New System.Drawing.Size(345, 20)
        Me.TxtTaches4.TabIndex = 131
        '
        'CmdFiltre1
        '
        Me.CmdFiltre1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdFiltre1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdFiltre1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFiltre1.Location = New System.Drawing.Point(464, 104)
        Me.CmdFiltre1.Name = "CmdFiltre1"
        Me.CmdFiltre1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdFiltre1.Size = New System.Drawing.Size(22, 19)
        Me.CmdFiltre1.TabIndex = 130
        Me.CmdFiltre1.Text = "?"
        Me.CmdFiltre1.UseVisualStyleBackColor = False
        '
        'TxtTaches9
        '
        Me.TxtTaches9.AcceptsReturn = True
        Me.TxtTaches9.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches9.Location = New System.Drawing.Point(352, 40)
        Me.TxtTaches9.MaxLength = 255
        Me.TxtTaches9.Name = "TxtTaches9"
        Me.TxtTaches9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches9.Size = New System.Drawing.Size(49, 20)
        Me.TxtTaches9.TabIndex = 119
        '
        'TxtTaches8
        '
        Me.TxtTaches8.AcceptsReturn = True
        Me.TxtTaches8.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches8.Enabled = False
        Me.TxtTaches8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches8.Location = New System.Drawing.Point(112, 40)
        Me.TxtTaches8.MaxLength = 255
        Me.TxtTaches8.Name = "TxtTaches8"
        Me.TxtTaches8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches8.Size = New System.Drawing.Size(129, 20)
        Me.TxtTaches8.TabIndex = 118
        '
        'TxtTaches5
        '
        Me.TxtTaches5.AcceptsReturn = True
        Me.TxtTaches5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches5.Enabled = False
        Me.TxtTaches5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches5.Location = New System.Drawing.Point(112, 16)
        Me.TxtTaches5.MaxLength = 255
        Me.TxtTaches5.Name = "TxtTaches5"
        Me.TxtTaches5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches5.Size = New System.Drawing.Size(377, 20)
        Me.TxtTaches5.TabIndex = 117
        '
        'CmdMag2
        '
        Me.CmdMag2.BackColor = System.Drawing.SystemColors.Control
        Me.CmdMag2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdMag2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdMag2.Location = New System.Drawing.Point(296, 136)
        Me.CmdMag2.Name = "CmdMag2"
        Me.CmdMag2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdMag2.Size = New System.Drawing.Size(19, 21)
        Me.CmdMag2.TabIndex = 116
        Me.CmdMag2.Text = "?"
        Me.CmdMag2.UseVisualStyleBackColor = False
        '
        'TxtMag5
        '
        Me.TxtMag5.AcceptsReturn = True
        Me.TxtMag5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMag5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMag5.Enabled = False
        Me.TxtMag5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMag5.Location = New System.Drawing.Point(112, 160)
        Me.TxtMag5.MaxLength = 80
        Me.TxtMag5.Name = "TxtMag5"
        Me.TxtMag5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMag5.Size = New System.Drawing.Size(177, 20)
        Me.TxtMag5.TabIndex = 115
        '
        'TxtMag4
        '
        Me.TxtMag4.AcceptsReturn = True
        Me.TxtMag4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMag4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMag4.Enabled = False
        Me.TxtMag4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMag4.Location = New System.Drawing.Point(112, 136)
        Me.TxtMag4.MaxLength = 80
        Me.TxtMag4.Name = "TxtMag4"
        Me.TxtMag4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMag4.Size = New System.Drawing.Size(177, 20)
        Me.TxtMag4.TabIndex = 114
        '
        'lblTaches16
        '
        Me.lblTaches16.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches16.Location = New System.Drawing.Point(8, 104)
        Me.lblTaches16.Name = "lblTaches16"
        Me.lblTaches16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches16.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches16.TabIndex = 129
        Me.lblTaches16.Text = "Label1"
        Me.lblTaches16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches15
        '
        Me.lblTaches15.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches15.Location = New System.Drawing.Point(8, 184)
        Me.lblTaches15.Name = "lblTaches15"
        Me.lblTaches15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches15.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches15.TabIndex = 126
        Me.lblTaches15.Text = "Label1"
        Me.lblTaches15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches9
        '
        Me.lblTaches9.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches9.Location = New System.Drawing.Point(8, 64)
        Me.lblTaches9.Name = "lblTaches9"
        Me.lblTaches9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches9.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches9.TabIndex = 125
        Me.lblTaches9.Text = "Label1"
        Me.lblTaches9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches14
        '
        Me.lblTaches14.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches14.Location = New System.Drawing.Point(8, 160)
        Me.lblTaches14.Name = "lblTaches14"
        Me.lblTaches14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches14.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches14.TabIndex = 124
        Me.lblTaches14.Text = "Label1"
        Me.lblTaches14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches13
        '
        Me.lblTaches13.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches13.Location = New System.Drawing.Point(8, 136)
        Me.lblTaches13.Name = "lblTaches13"
        Me.lblTaches13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches13.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches13.TabIndex = 123
        Me.lblTaches13.Text = "Label1"
        Me.lblTaches13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches8
        '
        Me.lblTaches8.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches8.Location = New System.Drawing.Point(248, 40)
        Me.lblTaches8.Name = "lblTaches8"
        Me.lblTaches8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches8.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches8.TabIndex = 122
        Me.lblTaches8.Text = "Label1"
        Me.lblTaches8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches7
        '
        Me.lblTaches7.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches7.Location = New System.Drawing.Point(8, 40)
        Me.lblTaches7.Name = "lblTaches7"
        Me.lblTaches7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches7.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches7.TabIndex = 121
        Me.lblTaches7.Text = "Label1"
        Me.lblTaches7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches6
        '
        Me.lblTaches6.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches6.Location = New System.Drawing.Point(8, 16)
        Me.lblTaches6.Name = "lblTaches6"
        Me.lblTaches6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches6.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches6.TabIndex = 120
        Me.lblTaches6.Text = "Label1"
        Me.lblTaches6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FraEdition1
        '
        Me.FraEdition1.BackColor = System.Drawing.SystemColors.Control
        Me.FraEdition1.Controls.Add(Me.TxtTaches10)
        Me.FraEdition1.Controls.Add(Me.TxtTaches7)
        Me.FraEdition1.Controls.Add(Me.TxtTaches6)
        Me.FraEdition1.Controls.Add(Me.lblTaches12)
        Me.FraEdition1.Controls.Add(Me.lblTaches11)
        Me.FraEdition1.Controls.Add(Me.lblTaches10)
        Me.FraEdition1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraEdition1.Location = New System.Drawing.Point(8, 8)
        Me.FraEdition1.Name = "FraEdition1"
        Me.FraEdition1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraEdition1.Size = New System.Drawing.Size(505, 105)
        Me.FraEdition1.TabIndex = 6
        Me.FraEdition1.TabStop = False
        Me.FraEdition1.Visible = False
        '
        'TxtTaches10
        '
        Me.TxtTaches10.AcceptsReturn = True
        Me.TxtTaches10.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches10.Location = New System.Drawing.Point(112, 64)
        Me.TxtTaches10.MaxLength = 255
        Me.TxtTaches10.Name = "TxtTaches10"
        Me.TxtTaches10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches10.Size = New System.Drawing.Size(385, 20)
        Me.TxtTaches10.TabIndex = 9
        '
        'TxtTaches7
        '
        Me.TxtTaches7.AcceptsReturn = True
        Me.TxtTaches7.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches7.Location = New System.Drawing.Point(112, 40)
        Me.TxtTaches7.MaxLength = 200
        Me.TxtTaches7.Name = "TxtTaches7"
        Me.TxtTaches7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches7.Size = New System.Drawing.Size(49, 20)
        Me.TxtTaches7.TabIndex = 8
        '
        'TxtTaches6
        '
        Me.TxtTaches6.AcceptsReturn = True
        Me.TxtTaches6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches6.Enabled = False
        Me.TxtTaches6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches6.Location = New System.Drawing.Point(112, 16)
        Me.TxtTaches6.MaxLength = 50
        Me.TxtTaches6.Name = "TxtTaches6"
        Me.TxtTaches6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches6.Size = New System.Drawing.Size(385, 20)
        Me.TxtTaches6.TabIndex = 7
        '
        'lblTaches12
        '
        Me.lblTaches12.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches12.Location = New System.Drawing.Point(8, 64)
        Me.lblTaches12.Name = "lblTaches12"
        Me.lblTaches12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches12.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches12.TabIndex = 12
        Me.lblTaches12.Text = "Label1"
        Me.lblTaches12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches11
        '
        Me.lblTaches11.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches11.ForeColor = System.Drawing.Color.Blue
        Me.lblTaches11.Location = New System.Drawing.Point(8, 40)
        Me.lblTaches11.Name = "lblTaches11"
        Me.lblTaches11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches11.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches11.TabIndex = 11
        Me.lblTaches11.Text = "Label1"
        Me.lblTaches11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches10
        '
        Me.lblTaches10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTaches10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches10.ForeColor = System.Drawing.Color.Blue
        Me.lblTaches10.Location = New System.Drawing.Point(8, 16)
        Me.lblTaches10.Name = "lblTaches10"
        Me.lblTaches10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches10.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches10.TabIndex = 10
        Me.lblTaches10.Text = "Label1"
        Me.lblTaches10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FraEdition9
        '
        Me.FraEdition9.BackColor = System.Drawing.SystemColors.Control
        Me.FraEdition9.Controls.Add(Me.TxtTaches50)
        Me.FraEdition9.Controls.Add(Me.TxtTaches49)
        Me.FraEdition9.Controls.Add(Me.TxtTaches48)
        Me.FraEdition9.Controls.Add(Me.TxtTaches47)
        Me.FraEdition9.Controls.Add(Me.TxtTaches46)
        Me.FraEdition9.Controls.Add(Me.TxtTaches45)
        Me.FraEdition9.Controls.Add(Me.TxtTaches44)
        Me.FraEdition9.Controls.Add(Me.lblTaches59)
        Me.FraEdition9.Controls.Add(Me.lblTaches58)
        Me.FraEdition9.Controls.Add(Me.lblTaches57)
        Me.FraEdition9.Controls.Add(Me.lblTaches56)
        Me.FraEdition9.Controls.Add(Me.lblTaches55)
        Me.FraEdition9.Controls.Add(Me.lblTaches54)
        Me.FraEdition9.Controls.Add(Me.lblTaches53)
        Me.FraEdition9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraEdition9.Location = New System.Drawing.Point(8, 8)
        Me.FraEdition9.Name = "FraEdition9"
        Me.FraEdition9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraEdition9.Size = New System.Drawing.Size(505, 225)
        Me.FraEdition9.TabIndex = 76
        Me.FraEdition9.TabStop = False
        Me.FraEdition9.Visible = False
        '
        'TxtTaches50
        '
        Me.TxtTaches50.AcceptsReturn = True
        Me.TxtTaches50.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches50.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches50.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches50.Location = New System.Drawing.Point(112, 200)
        Me.TxtTaches50.MaxLength = 60
        Me.TxtTaches50.Name = "TxtTaches50"
        Me.TxtTaches50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches50.Size = New System.Drawing.Size(289, 20)
        Me.TxtTaches50.TabIndex = 83
        '
        'TxtTaches49
        '
        Me.TxtTaches49.AcceptsReturn = True
        Me.TxtTaches49.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches49.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches49.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches49.Location = New System.Drawing.Point(112, 168)
        Me.TxtTaches49.MaxLength = 20
        Me.TxtTaches49.Name = "TxtTaches49"
        Me.TxtTaches49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches49.Size = New System.Drawing.Size(241, 20)
        Me.TxtTaches49.TabIndex = 82
        '
        'TxtTaches48
        '
        Me.TxtTaches48.AcceptsReturn = True
        Me.TxtTaches48.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches48.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches48.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches48.Location = New System.Drawing.Point(112, 136)
        Me.TxtTaches48.MaxLength = 20
        Me.TxtTaches48.Name = "TxtTaches48"
        Me.TxtTaches48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches48.Size = New System.Drawing.Size(241, 20)
        Me.TxtTaches48.TabIndex = 81
        '
        'TxtTaches47
        '
        Me.TxtTaches47.AcceptsReturn = True
        Me.TxtTaches47.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches47.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches47.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches47.Location = New System.Drawing.Point(112, 104)
        Me.TxtTaches47.MaxLength = 20
        Me.TxtTaches47.Name = "TxtTaches47"
        Me.TxtTaches47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches47.Size = New System.Drawing.Size(241, 20)
        Me.TxtTaches47.TabIndex = 80
        '
        'TxtTaches46
        '
        Me.TxtTaches46.AcceptsReturn = True
        Me.TxtTaches46.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches46.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches46.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches46.Location = New System.Drawing.Point(112, 72)
        Me.TxtTaches46.MaxLength = 30
        Me.TxtTaches46.Name = "TxtTaches46"
        Me.TxtTaches46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches46.Size = New System.Drawing.Size(289, 20)
        Me.TxtTaches46.TabIndex = 79
        '
        'TxtTaches45
        '
        Me.TxtTaches45.AcceptsReturn = True
        Me.TxtTaches45.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches45.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches45.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches45.Location = New System.Drawing.Point(112, 40)
        Me.TxtTaches45.MaxLength = 30
        Me.TxtTaches45.Name = "TxtTaches45"
        Me.TxtTaches45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches45.Size = New System.Drawing.Size(289, 20)
        Me.TxtTaches45.TabIndex = 78
        '
        'TxtTaches44
        '
        Me.TxtTaches44.AcceptsReturn = True
        Me.TxtTaches44.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches44.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches44.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches44.Location = New System.Drawing.Point(112, 16)
        Me.TxtTaches44.MaxLength = 30
        Me.TxtTaches44.Name = "TxtTaches44"
        Me.TxtTaches44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches44.Size = New System.Drawing.Size(289, 20)
        Me.TxtTaches44.TabIndex = 77
        '
        'lblTaches59
        '
        Me.lblTaches59.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches59.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches59.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches59.Location = New System.Drawing.Point(8, 200)
        Me.lblTaches59.Name = "lblTaches59"
        Me.lblTaches59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches59.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches59.TabIndex = 90
        Me.lblTaches59.Text = "Label1"
        Me.lblTaches59.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches58
        '
        Me.lblTaches58.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches58.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches58.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches58.Location = New System.Drawing.Point(8, 168)
        Me.lblTaches58.Name = "lblTaches58"
        Me.lblTaches58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches58.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches58.TabIndex = 89
        Me.lblTaches58.Text = "Label1"
        Me.lblTaches58.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches57
        '
        Me.lblTaches57.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches57.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches57.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches57.Location = New System.Drawing.Point(8, 136)
        Me.lblTaches57.Name = "lblTaches57"
        Me.lblTaches57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches57.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches57.TabIndex = 88
        Me.lblTaches57.Text = "Label1"
        Me.lblTaches57.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches56
        '
        Me.lblTaches56.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches56.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches56.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches56.Location = New System.Drawing.Point(8, 104)
        Me.lblTaches56.Name = "lblTaches56"
        Me.lblTaches56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches56.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches56.TabIndex = 87
        Me.lblTaches56.Text = "Label1"
        Me.lblTaches56.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches55
        '
        Me.lblTaches55.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches55.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches55.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches55.Location = New System.Drawing.Point(8, 72)
        Me.lblTaches55.Name = "lblTaches55"
        Me.lblTaches55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches55.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches55.TabIndex = 86
        Me.lblTaches55.Text = "Label1"
        Me.lblTaches55.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches54
        '
        Me.lblTaches54.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches54.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches54.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches54.Location = New System.Drawing.Point(8, 40)
        Me.lblTaches54.Name = "lblTaches54"
        Me.lblTaches54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches54.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches54.TabIndex = 85
        Me.lblTaches54.Text = "Label1"
        Me.lblTaches54.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches53
        '
        Me.lblTaches53.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches53.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches53.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches53.Location = New System.Drawing.Point(8, 16)
        Me.lblTaches53.Name = "lblTaches53"
        Me.lblTaches53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches53.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches53.TabIndex = 84
        Me.lblTaches53.Text = "Label1"
        Me.lblTaches53.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FraEdition6
        '
        Me.FraEdition6.BackColor = System.Drawing.SystemColors.Control
        Me.FraEdition6.Controls.Add(Me.TxtTaches33)
        Me.FraEdition6.Controls.Add(Me.TxtTaches32)
        Me.FraEdition6.Controls.Add(Me.TxtTaches31)
        Me.FraEdition6.Controls.Add(Me.TxtTaches30)
        Me.FraEdition6.Controls.Add(Me.TxtTaches29)
        Me.FraEdition6.Controls.Add(Me.CmdPiece1)
        Me.FraEdition6.Controls.Add(Me.TxtTaches26)
        Me.FraEdition6.Controls.Add(Me.TxtTaches27)
        Me.FraEdition6.Controls.Add(Me.TxtTaches28)
        Me.FraEdition6.Controls.Add(Me.lblTaches38)
        Me.FraEdition6.Controls.Add(Me.lblTaches37)
        Me.FraEdition6.Controls.Add(Me.lblTaches36)
        Me.FraEdition6.Controls.Add(Me.lblTaches35)
        Me.FraEdition6.Controls.Add(Me.lblTaches34)
        Me.FraEdition6.Controls.Add(Me.lblTaches33)
        Me.FraEdition6.Controls.Add(Me.lblTaches32)
        Me.FraEdition6.Controls.Add(Me.lblTaches31)
        Me.FraEdition6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraEdition6.Location = New System.Drawing.Point(8, 8)
        Me.FraEdition6.Name = "FraEdition6"
        Me.FraEdition6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraEdition6.Size = New System.Drawing.Size(505, 217)
        Me.FraEdition6.TabIndex = 41
        Me.FraEdition6.TabStop = False
        Me.FraEdition6.Visible = False
        '
        'TxtTaches33
        '
        Me.TxtTaches33.AcceptsReturn = True
        Me.TxtTaches33.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches33.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches33.Enabled = False
        Me.TxtTaches33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches33.Location = New System.Drawing.Point(129, 160)
        Me.TxtTaches33.MaxLength = 80
        Me.TxtTaches33.Multiline = True
        Me.TxtTaches33.Name = "TxtTaches33"
        Me.TxtTaches33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches33.Size = New System.Drawing.Size(368, 51)
        Me.TxtTaches33.TabIndex = 58
        '
        'TxtTaches32
        '
        Me.TxtTaches32.AcceptsReturn = True
        Me.TxtTaches32.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches32.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches32.Enabled = False
        Me.TxtTaches32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches32.Location = New System.Drawing.Point(129, 136)
        Me.TxtTaches32.MaxLength = 255
        Me.TxtTaches32.Name = "TxtTaches32"
        Me.TxtTaches32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches32.Size = New System.Drawing.Size(345, 20)
        Me.TxtTaches32.TabIndex = 57
        '
        'TxtTaches31
        '
        Me.TxtTaches31.AcceptsReturn = True
        Me.TxtTaches31.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches31.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches31.Enabled = False
        Me.TxtTaches31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches31.Location = New System.Drawing.Point(368, 112)
        Me.TxtTaches31.MaxLength = 255
        Me.TxtTaches31.Name = "TxtTaches31"
        Me.TxtTaches31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches31.Size = New System.Drawing.Size(129, 20)
        Me.TxtTaches31.TabIndex = 56
        '
        'TxtTaches30
        '
        Me.TxtTaches30.AcceptsReturn = True
        Me.TxtTaches30.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches30.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches30.Enabled = False
        Me.TxtTaches30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches30.Location = New System.Drawing.Point(129, 113)
        Me.TxtTaches30.MaxLength = 255
        Me.TxtTaches30.Name = "TxtTaches30"
        Me.TxtTaches30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches30.Size = New System.Drawing.Size(123, 20)
        Me.TxtTaches30.TabIndex = 55
        '
        'TxtTaches29
        '
        Me.TxtTaches29.AcceptsReturn = True
        Me.TxtTaches29.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches29.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches29.Location = New System.Drawing.Point(129, 88)
        Me.TxtTaches29.MaxLength = 255
        Me.TxtTaches29.Name = "TxtTaches29"
        Me.TxtTaches29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches29.Size = New System.Drawing.Size(41, 20)
        Me.TxtTaches29.TabIndex = 54
        Me.TxtTaches29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmdPiece1
        '
        Me.CmdPiece1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdPiece1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdPiece1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdPiece1.Location = New System.Drawing.Point(472, 16)
        Me.CmdPiece1.Name = "CmdPiece1"
        Me.CmdPiece1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdPiece1.Size = New System.Drawing.Size(22, 19)
        Me.CmdPiece1.TabIndex = 48
        Me.CmdPiece1.Text = "?"
        Me.CmdPiece1.UseVisualStyleBackColor = False
        Me.CmdPiece1.Visible = False
        '
        'TxtTaches26
        '
        Me.TxtTaches26.AcceptsReturn = True
        Me.TxtTaches26.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches26.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches26.Enabled = False
        Me.TxtTaches26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches26.Location = New System.Drawing.Point(129, 16)
        Me.TxtTaches26.MaxLength = 255
        Me.TxtTaches26.Name = "TxtTaches26"
        Me.TxtTaches26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches26.Size = New System.Drawing.Size(336, 20)
        Me.TxtTaches26.TabIndex = 44
        '
        'TxtTaches27
        '
        Me.TxtTaches27.AcceptsReturn = True
        Me.TxtTaches27.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches27.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches27.Location = New System.Drawing.Point(129, 40)
        Me.TxtTaches27.MaxLength = 255
        Me.TxtTaches27.Name = "TxtTaches27"
        Me.TxtTaches27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches27.Size = New System.Drawing.Size(353, 20)
        Me.TxtTaches27.TabIndex = 43
        '
        'TxtTaches28
        '
        Me.TxtTaches28.AcceptsReturn = True
        Me.TxtTaches28.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches28.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches28.Enabled = False
        Me.TxtTaches28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches28.Location = New System.Drawing.Point(129, 64)
        Me.TxtTaches28.MaxLength = 255
        Me.TxtTaches28.Name = "TxtTaches28"
        Me.TxtTaches28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches28.Size = New System.Drawing.Size(370, 20)
        Me.TxtTaches28.TabIndex = 42
        '
        'lblTaches38
        '
        Me.lblTaches38.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches38.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches38.Location = New System.Drawing.Point(8, 160)
        Me.lblTaches38.Name = "lblTaches38"
        Me.lblTaches38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches38.Size = New System.Drawing.Size(115, 17)
        Me.lblTaches38.TabIndex = 53
        Me.lblTaches38.Text = "Label1"
        Me.lblTaches38.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches37
        '
        Me.lblTaches37.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches37.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches37.Location = New System.Drawing.Point(8, 136)
        Me.lblTaches37.Name = "lblTaches37"
        Me.lblTaches37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches37.Size = New System.Drawing.Size(115, 17)
        Me.lblTaches37.TabIndex = 52
        Me.lblTaches37.Text = "Label1"
        Me.lblTaches37.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches36
        '
        Me.lblTaches36.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches36.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches36.Location = New System.Drawing.Point(264, 112)
        Me.lblTaches36.Name = "lblTaches36"
        Me.lblTaches36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches36.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches36.TabIndex = 51
        Me.lblTaches36.Text = "Label1"
        Me.lblTaches36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches35
        '
        Me.lblTaches35.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches35.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches35.Location = New System.Drawing.Point(8, 112)
        Me.lblTaches35.Name = "lblTaches35"
        Me.lblTaches35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches35.Size = New System.Drawing.Size(115, 17)
        Me.lblTaches35.TabIndex = 50
        Me.lblTaches35.Text = "Label1"
        Me.lblTaches35.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches34
        '
        Me.lblTaches34.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches34.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches34.Location = New System.Drawing.Point(8, 88)
        Me.lblTaches34.Name = "lblTaches34"
        Me.lblTaches34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches34.Size = New System.Drawing.Size(115, 17)
        Me.lblTaches34.TabIndex = 49
        Me.lblTaches34.Text = "Label1"
        Me.lblTaches34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches33
        '
        Me.lblTaches33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTaches33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches33.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches33.ForeColor = System.Drawing.Color.Blue
        Me.lblTaches33.Location = New System.Drawing.Point(8, 16)
        Me.lblTaches33.Name = "lblTaches33"
        Me.lblTaches33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches33.Size = New System.Drawing.Size(115, 17)
        Me.lblTaches33.TabIndex = 47
        Me.lblTaches33.Text = "Label1"
        Me.lblTaches33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches32
        '
        Me.lblTaches32.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches32.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches32.Location = New System.Drawing.Point(8, 40)
        Me.lblTaches32.Name = "lblTaches32"
        Me.lblTaches32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches32.Size = New System.Drawing.Size(115, 17)
        Me.lblTaches32.TabIndex = 46
        Me.lblTaches32.Text = "Label1"
        Me.lblTaches32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches31
        '
        Me.lblTaches31.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches31.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches31.Location = New System.Drawing.Point(8, 64)
        Me.lblTaches31.Name = "lblTaches31"
        Me.lblTaches31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches31.Size = New System.Drawing.Size(115, 17)
        Me.lblTaches31.TabIndex = 45
        Me.lblTaches31.Text = "Label1"
        Me.lblTaches31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FraEdition4
        '
        Me.FraEdition4.BackColor = System.Drawing.SystemColors.Control
        Me.FraEdition4.Controls.Add(Me.TxtTaches22)
        Me.FraEdition4.Controls.Add(Me.TxtTaches21)
        Me.FraEdition4.Controls.Add(Me.TxtTaches20)
        Me.FraEdition4.Controls.Add(Me.TxtTaches19)
        Me.FraEdition4.Controls.Add(Me.TxtTaches18)
        Me.FraEdition4.Controls.Add(Me.TxtTaches17)
        Me.FraEdition4.Controls.Add(Me.TxtTaches16)
        Me.FraEdition4.Controls.Add(Me.TxtTaches15)
        Me.FraEdition4.Controls.Add(Me.CboFK3)
        Me.FraEdition4.Controls.Add(Me.CboFK2)
        Me.FraEdition4.Controls.Add(Me.lblTaches27)
        Me.FraEdition4.Controls.Add(Me.lblTaches26)
        Me.FraEdition4.Controls.Add(Me.lblTaches25)
        Me.FraEdition4.Controls.Add(Me.lblTaches24)
        Me.FraEdition4.Controls.Add(Me.lblTaches23)
        Me.FraEdition4.Controls.Add(Me.lblTaches22)
        Me.FraEdition4.Controls.Add(Me.lblTaches21)
        Me.FraEdition4.Controls.Add(Me.lblTaches20)
        Me.FraEdition4.Controls.Add(Me.lblTaches19)
        Me.FraEdition4.Controls.Add(Me.lblTaches18)
        Me.FraEdition4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraEdition4.Location = New System.Drawing.Point(8, 8)
        Me.FraEdition4.Name = "FraEdition4"
        Me.FraEdition4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraEdition4.Size = New System.Drawing.Size(505, 201)
        Me.FraEdition4.TabIndex = 13
        Me.FraEdition4.TabStop = False
        Me.FraEdition4.Visible = False
        '
        'TxtTaches22
        '
        Me.TxtTaches22.AcceptsReturn = True
        Me.TxtTaches22.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches22.Location = New System.Drawing.Point(112, 168)
        Me.TxtTaches22.MaxLength = 255
        Me.TxtTaches22.Name = "TxtTaches22"
        Me.TxtTaches22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches22.Size = New System.Drawing.Size(385, 20)
        Me.TxtTaches22.TabIndex = 23
        '
        'TxtTaches21
        '
        Me.TxtTaches21.AcceptsReturn = True
        Me.TxtTaches21.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches21.Location = New System.Drawing.Point(456, 40)
        Me.TxtTaches21.MaxLength = 50
        Me.TxtTaches21.Name = "TxtTaches21"
        Me.TxtTaches21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches21.Size = New System.Drawing.Size(41, 20)
        Me.TxtTaches21.TabIndex = 17
        '
        'TxtTaches20
        '
        Me.TxtTaches20.AcceptsReturn = True
        Me.TxtTaches20.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches20.Location = New System.Drawing.Point(336, 144)
        Me.TxtTaches20.MaxLength = 200
        Me.TxtTaches20.Name = "TxtTaches20"
        Me.TxtTaches20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches20.Size = New System.Drawing.Size(33, 20)
        Me.TxtTaches20.TabIndex = 22
        '
        'TxtTaches19
        '
        Me.TxtTaches19.AcceptsReturn = True
        Me.TxtTaches19.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches19.Location = New System.Drawing.Point(151, 120)
        Me.TxtTaches19.MaxLength = 50
        Me.TxtTaches19.Name = "TxtTaches19"
        Me.TxtTaches19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches19.Size = New System.Drawing.Size(346, 20)
        Me.TxtTaches19.TabIndex = 20
        '
        'TxtTaches18
        '
        Me.TxtTaches18.AcceptsReturn = True
        Me.TxtTaches18.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches18.Location = New System.Drawing.Point(112, 96)
        Me.TxtTaches18.MaxLength = 200
        Me.TxtTaches18.Name = "TxtTaches18"
        Me.TxtTaches18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches18.Size = New System.Drawing.Size(33, 20)
        Me.TxtTaches18.TabIndex = 19
        '
        'TxtTaches17
        '
        Me.TxtTaches17.AcceptsReturn = True
        Me.TxtTaches17.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches17.Location = New System.Drawing.Point(304, 40)
        Me.TxtTaches17.MaxLength = 50
        Me.TxtTaches17.Name = "TxtTaches17"
        Me.TxtTaches17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches17.Size = New System.Drawing.Size(41, 20)
        Me.TxtTaches17.TabIndex = 16
        '
        'TxtTaches16
        '
        Me.TxtTaches16.AcceptsReturn = True
        Me.TxtTaches16.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches16.Location = New System.Drawing.Point(112, 40)
        Me.TxtTaches16.MaxLength = 255
        Me.TxtTaches16.Name = "TxtTaches16"
        Me.TxtTaches16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches16.Size = New System.Drawing.Size(81, 20)
        Me.TxtTaches16.TabIndex = 15
        '
        'TxtTaches15
        '
        Me.TxtTaches15.AcceptsReturn = True
        Me.TxtTaches15.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches15.Enabled = False
        Me.TxtTaches15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches15.Location = New System.Drawing.Point(112, 16)
        Me.TxtTaches15.MaxLength = 255
        Me.TxtTaches15.Name = "TxtTaches15"
        Me.TxtTaches15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches15.Size = New System.Drawing.Size(385, 20)
        Me.TxtTaches15.TabIndex = 14
        '
        'CboFK3
        '
        Me.CboFK3.BackColor = System.Drawing.SystemColors.Window
        Me.CboFK3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFK3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFK3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboFK3.Location = New System.Drawing.Point(112, 144)
        Me.CboFK3.Name = "CboFK3"
        Me.CboFK3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFK3.Size = New System.Drawing.Size(97, 21)
        Me.CboFK3.TabIndex = 21
        '
        'CboFK2
        '
        Me.CboFK2.BackColor = System.Drawing.SystemColors.Window
        Me.CboFK2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFK2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboFK2.Location = New System.Drawing.Point(112, 64)
        Me.CboFK2.Name = "CboFK2"
        Me.CboFK2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFK2.Size = New System.Drawing.Size(145, 21)
        Me.CboFK2.TabIndex = 18
        Me.CboFK2.Text = "CboFK"
        '
        'lblTaches27
        '
        Me.lblTaches27.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches27.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches27.Location = New System.Drawing.Point(8, 168)
        Me.lblTaches27.Name = "lblTaches27"
        Me.lblTaches27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches27.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches27.TabIndex = 33
        Me.lblTaches27.Text = "Label1"
        Me.lblTaches27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches26
        '
        Me.lblTaches26.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches26.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches26.Location = New System.Drawing.Point(352, 40)
        Me.lblTaches26.Name = "lblTaches26"
        Me.lblTaches26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches26.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches26.TabIndex = 32
        Me.lblTaches26.Text = "Label1"
        Me.lblTaches26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches25
        '
        Me.lblTaches25.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches25.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches25.Location = New System.Drawing.Point(224, 144)
        Me.lblTaches25.Name = "lblTaches25"
        Me.lblTaches25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches25.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches25.TabIndex = 31
        Me.lblTaches25.Text = "Label1"
        Me.lblTaches25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches24
        '
        Me.lblTaches24.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches24.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches24.Location = New System.Drawing.Point(8, 144)
        Me.lblTaches24.Name = "lblTaches24"
        Me.lblTaches24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches24.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches24.TabIndex = 30
        Me.lblTaches24.Text = "Label1"
        Me.lblTaches24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches23
        '
        Me.lblTaches23.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches23.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches23.Location = New System.Drawing.Point(8, 120)
        Me.lblTaches23.Name = "lblTaches23"
        Me.lblTaches23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches23.Size = New System.Drawing.Size(137, 17)
        Me.lblTaches23.TabIndex = 29
        Me.lblTaches23.Text = "Label1"
        Me.lblTaches23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches22
        '
        Me.lblTaches22.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches22.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches22.Location = New System.Drawing.Point(8, 96)
        Me.lblTaches22.Name = "lblTaches22"
        Me.lblTaches22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches22.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches22.TabIndex = 28
        Me.lblTaches22.Text = "Label1"
        Me.lblTaches22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches21
        '
        Me.lblTaches21.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches21.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches21.Location = New System.Drawing.Point(8, 64)
        Me.lblTaches21.Name = "lblTaches21"
        Me.lblTaches21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches21.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches21.TabIndex = 27
        Me.lblTaches21.Text = "Label1"
        Me.lblTaches21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches20
        '
        Me.lblTaches20.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches20.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches20.Location = New System.Drawing.Point(200, 40)
        Me.lblTaches20.Name = "lblTaches20"
        Me.lblTaches20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches20.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches20.TabIndex = 26
        Me.lblTaches20.Text = "Label1"
        Me.lblTaches20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches19
        '
        Me.lblTaches19.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches19.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches19.Location = New System.Drawing.Point(8, 40)
        Me.lblTaches19.Name = "lblTaches19"
        Me.lblTaches19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches19.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches19.TabIndex = 25
        Me.lblTaches19.Text = "Label1"
        Me.lblTaches19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches18
        '
        Me.lblTaches18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTaches18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches18.ForeColor = System.Drawing.Color.Blue
        Me.lblTaches18.Location = New System.Drawing.Point(8, 16)
        Me.lblTaches18.Name = "lblTaches18"
        Me.lblTaches18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches18.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches18.TabIndex = 24
        Me.lblTaches18.Text = "Label1"
        Me.lblTaches18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FraEdition7
        '
        Me.FraEdition7.BackColor = System.Drawing.SystemColors.Control
        Me.FraEdition7.Controls.Add(Me.TxtTaches38)
        Me.FraEdition7.Controls.Add(Me.FraMag)
        Me.FraEdition7.Controls.Add(Me.TxtTaches36)
        Me.FraEdition7.Controls.Add(Me.TxtTaches35)
        Me.FraEdition7.Controls.Add(Me.TxtTaches34)
        Me.FraEdition7.Controls.Add(Me.CmdPiece0)
        Me.FraEdition7.Controls.Add(Me.TxtTaches37)
        Me.FraEdition7.Controls.Add(Me.lblTaches43)
        Me.FraEdition7.Controls.Add(Me.lblTaches44)
        Me.FraEdition7.Controls.Add(Me.lblTaches42)
        Me.FraEdition7.Controls.Add(Me.lblTaches41)
        Me.FraEdition7.Controls.Add(Me.lblTaches40)
        Me.FraEdition7.Controls.Add(Me.lblTaches39)
        Me.FraEdition7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraEdition7.Location = New System.Drawing.Point(8, 8)
        Me.FraEdition7.Name = "FraEdition7"
        Me.FraEdition7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraEdition7.Size = New System.Drawing.Size(505, 217)
        Me.FraEdition7.TabIndex = 59
        Me.FraEdition7.TabStop = False
        Me.FraEdition7.Visible = False
        '
        'TxtTaches38
        '
        Me.TxtTaches38.AcceptsReturn = True
        Me.TxtTaches38.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches38.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches38.Location = New System.Drawing.Point(112, 184)
        Me.TxtTaches38.MaxLength = 255
        Me.TxtTaches38.Name = "TxtTaches38"
        Me.TxtTaches38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches38.Size = New System.Drawing.Size(65, 20)
        Me.TxtTaches38.TabIndex = 75
        '
        'FraMag
        '
        Me.FraMag.BackColor = System.Drawing.SystemColors.Control
        Me.FraMag.Controls.Add(Me.CmdMag0)
        Me.FraMag.Controls.Add(Me.TxtMag1)
        Me.FraMag.Controls.Add(Me.TxtMag0)
        Me.FraMag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraMag.Location = New System.Drawing.Point(112, 88)
        Me.FraMag.Name = "FraMag"
        Me.FraMag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraMag.Size = New System.Drawing.Size(177, 65)
        Me.FraMag.TabIndex = 70
        Me.FraMag.TabStop = False
        '
        'CmdMag0
        '
        Me.CmdMag0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdMag0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdMag0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdMag0.Location = New System.Drawing.Point(152, 40)
        Me.CmdMag0.Name = "CmdMag0"
        Me.CmdMag0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdMag0.Size = New System.Drawing.Size(19, 21)
        Me.CmdMag0.TabIndex = 73
        Me.CmdMag0.Text = "?"
        Me.CmdMag0.UseVisualStyleBackColor = False
        '
        'TxtMag1
        '
        Me.TxtMag1.AcceptsReturn = True
        Me.TxtMag1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMag1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMag1.Enabled = False
        Me.TxtMag1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMag1.Location = New System.Drawing.Point(8, 40)
        Me.TxtMag1.MaxLength = 80
        Me.TxtMag1.Name = "TxtMag1"
        Me.TxtMag1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMag1.Size = New System.Drawing.Size(137, 20)
        Me.TxtMag1.TabIndex = 72
        '
        'TxtMag0
        '
        Me.TxtMag0.AcceptsReturn = True
        Me.TxtMag0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMag0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMag0.Enabled = False
        Me.TxtMag0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMag0.Location = New System.Drawing.Point(8, 16)
        Me.TxtMag0.MaxLength = 80
        Me.TxtMag0.Name = "TxtMag0"
        Me.TxtMag0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMag0.Size = New System.Drawing.Size(137, 20)
        Me.TxtMag0.TabIndex = 71
        '
        'TxtTaches36
        '
        Me.TxtTaches36.AcceptsReturn = True
        Me.TxtTaches36.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches36.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches36.Enabled = False
        Me.TxtTaches36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches36.Location = New System.Drawing.Point(112, 64)
        Me.TxtTaches36.MaxLength = 255
        Me.TxtTaches36.Name = "TxtTaches36"
        Me.TxtTaches36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches36.Size = New System.Drawing.Size(385, 20)
        Me.TxtTaches36.TabIndex = 64
        '
        'TxtTaches35
        '
        Me.TxtTaches35.AcceptsReturn = True
        Me.TxtTaches35.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches35.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches35.Enabled = False
        Me.TxtTaches35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches35.Location = New System.Drawing.Point(112, 40)
        Me.TxtTaches35.MaxLength = 255
        Me.TxtTaches35.Name = "TxtTaches35"
        Me.TxtTaches35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches35.Size = New System.Drawing.Size(353, 20)
        Me.TxtTaches35.TabIndex = 63
        '
        'TxtTaches34
        '
        Me.TxtTaches34.AcceptsReturn = True
        Me.TxtTaches34.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches34.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches34.Enabled = False
        Me.TxtTaches34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches34.Location = New System.Drawing.Point(112, 16)
        Me.TxtTaches34.MaxLength = 255
        Me.TxtTaches34.Name = "TxtTaches34"
        Me.TxtTaches34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches34.Size = New System.Drawing.Size(353, 20)
        Me.TxtTaches34.TabIndex = 62
        '
        'CmdPiece0
        '
        Me.CmdPiece0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdPiece0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdPiece0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdPiece0.Location = New System.Drawing.Point(472, 16)
        Me.CmdPiece0.Name = "CmdPiece0"
        Me.CmdPiece0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdPiece0.Size = New System.Drawing.Size(22, 19)
        Me.CmdPiece0.TabIndex = 61
        Me.CmdPiece0.Text = "?"
        Me.CmdPiece0.UseVisualStyleBackColor = False
        '
        'TxtTaches37
        '
        Me.TxtTaches37.AcceptsReturn = True
        Me.TxtTaches37.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches37.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches37.Enabled = False
        Me.TxtTaches37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches37.Location = New System.Drawing.Point(112, 160)
        Me.TxtTaches37.MaxLength = 255
        Me.TxtTaches37.Name = "TxtTaches37"
        Me.TxtTaches37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches37.Size = New System.Drawing.Size(65, 20)
        Me.TxtTaches37.TabIndex = 60
        '
        'lblTaches43
        '
        Me.lblTaches43.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches43.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches43.Location = New System.Drawing.Point(8, 184)
        Me.lblTaches43.Name = "lblTaches43"
        Me.lblTaches43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches43.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches43.TabIndex = 74
        Me.lblTaches43.Text = "Label1"
        Me.lblTaches43.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches44
        '
        Me.lblTaches44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTaches44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches44.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches44.ForeColor = System.Drawing.Color.Blue
        Me.lblTaches44.Location = New System.Drawing.Point(8, 16)
        Me.lblTaches44.Name = "lblTaches44"
        Me.lblTaches44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches44.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches44.TabIndex = 69
        Me.lblTaches44.Text = "Label1"
        Me.lblTaches44.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches42
        '
        Me.lblTaches42.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches42.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches42.Location = New System.Drawing.Point(8, 160)
        Me.lblTaches42.Name = "lblTaches42"
        Me.lblTaches42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches42.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches42.TabIndex = 68
        Me.lblTaches42.Text = "Label1"
        Me.lblTaches42.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches41
        '
        Me.lblTaches41.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches41.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches41.Location = New System.Drawing.Point(8, 96)
        Me.lblTaches41.Name = "lblTaches41"
        Me.lblTaches41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches41.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches41.TabIndex = 67
        Me.lblTaches41.Text = "Label1"
        Me.lblTaches41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches40
        '
        Me.lblTaches40.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches40.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches40.Location = New System.Drawing.Point(8, 64)
        Me.lblTaches40.Name = "lblTaches40"
        Me.lblTaches40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches40.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches40.TabIndex = 66
        Me.lblTaches40.Text = "Label1"
        Me.lblTaches40.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches39
        '
        Me.lblTaches39.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches39.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches39.Location = New System.Drawing.Point(8, 40)
        Me.lblTaches39.Name = "lblTaches39"
        Me.lblTaches39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches39.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches39.TabIndex = 65
        Me.lblTaches39.Text = "Label1"
        Me.lblTaches39.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FraEdition5
        '
        Me.FraEdition5.BackColor = System.Drawing.SystemColors.Control
        Me.FraEdition5.Controls.Add(Me.TxtTaches25)
        Me.FraEdition5.Controls.Add(Me.TxtTaches24)
        Me.FraEdition5.Controls.Add(Me.TxtTaches23)
        Me.FraEdition5.Controls.Add(Me.lblTaches30)
        Me.FraEdition5.Controls.Add(Me.lblTaches29)
        Me.FraEdition5.Controls.Add(Me.lblTaches28)
        Me.FraEdition5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraEdition5.Location = New System.Drawing.Point(8, 8)
        Me.FraEdition5.Name = "FraEdition5"
        Me.FraEdition5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraEdition5.Size = New System.Drawing.Size(505, 97)
        Me.FraEdition5.TabIndex = 34
        Me.FraEdition5.TabStop = False
        Me.FraEdition5.Visible = False
        '
        'TxtTaches25
        '
        Me.TxtTaches25.AcceptsReturn = True
        Me.TxtTaches25.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches25.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches25.Location = New System.Drawing.Point(112, 64)
        Me.TxtTaches25.MaxLength = 255
        Me.TxtTaches25.Name = "TxtTaches25"
        Me.TxtTaches25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches25.Size = New System.Drawing.Size(385, 20)
        Me.TxtTaches25.TabIndex = 40
        '
        'TxtTaches24
        '
        Me.TxtTaches24.AcceptsReturn = True
        Me.TxtTaches24.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches24.Location = New System.Drawing.Point(112, 40)
        Me.TxtTaches24.MaxLength = 255
        Me.TxtTaches24.Name = "TxtTaches24"
        Me.TxtTaches24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches24.Size = New System.Drawing.Size(81, 20)
        Me.TxtTaches24.TabIndex = 39
        Me.TxtTaches24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtTaches23
        '
        Me.TxtTaches23.AcceptsReturn = True
        Me.TxtTaches23.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches23.Enabled = False
        Me.TxtTaches23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches23.Location = New System.Drawing.Point(112, 16)
        Me.TxtTaches23.MaxLength = 255
        Me.TxtTaches23.Name = "TxtTaches23"
        Me.TxtTaches23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches23.Size = New System.Drawing.Size(385, 20)
        Me.TxtTaches23.TabIndex = 38
        '
        'lblTaches30
        '
        Me.lblTaches30.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches30.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches30.Location = New System.Drawing.Point(8, 64)
        Me.lblTaches30.Name = "lblTaches30"
        Me.lblTaches30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches30.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches30.TabIndex = 37
        Me.lblTaches30.Text = "Label1"
        Me.lblTaches30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches29
        '
        Me.lblTaches29.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches29.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches29.Location = New System.Drawing.Point(8, 40)
        Me.lblTaches29.Name = "lblTaches29"
        Me.lblTaches29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches29.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches29.TabIndex = 36
        Me.lblTaches29.Text = "Label1"
        Me.lblTaches29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches28
        '
        Me.lblTaches28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTaches28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches28.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches28.ForeColor = System.Drawing.Color.Blue
        Me.lblTaches28.Location = New System.Drawing.Point(8, 16)
        Me.lblTaches28.Name = "lblTaches28"
        Me.lblTaches28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches28.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches28.TabIndex = 35
        Me.lblTaches28.Text = "Label1"
        Me.lblTaches28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FraEdition10
        '
        Me.FraEdition10.BackColor = System.Drawing.SystemColors.Control
        Me.FraEdition10.Controls.Add(Me.TxtPiece7)
        Me.FraEdition10.Controls.Add(Me.lblPiece7)
        Me.FraEdition10.Controls.Add(Me.TxtPiece6)
        Me.FraEdition10.Controls.Add(Me.TxtPiece5)
        Me.FraEdition10.Controls.Add(Me.TxtPiece4)
        Me.FraEdition10.Controls.Add(Me.TxtPiece3)
        Me.FraEdition10.Controls.Add(Me.TxtPiece2)
        Me.FraEdition10.Controls.Add(Me.TxtPiece1)
        Me.FraEdition10.Controls.Add(Me.TxtPiece0)
        Me.FraEdition10.Controls.Add(Me.lblPiece6)
        Me.FraEdition10.Controls.Add(Me.lblPiece5)
        Me.FraEdition10.Controls.Add(Me.lblPiece4)
        Me.FraEdition10.Controls.Add(Me.lblPiece3)
        Me.FraEdition10.Controls.Add(Me.lblPiece2)
        Me.FraEdition10.Controls.Add(Me.lblPiece1)
        Me.FraEdition10.Controls.Add(Me.lblPiece0)
        Me.FraEdition10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraEdition10.Location = New System.Drawing.Point(8, 12)
        Me.FraEdition10.Name = "FraEdition10"
        Me.FraEdition10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraEdition10.Size = New System.Drawing.Size(505, 225)
        Me.FraEdition10.TabIndex = 114
        Me.FraEdition10.TabStop = False
        Me.FraEdition10.Visible = False
        '
        'TxtPiece7
        '
        Me.TxtPiece7.AcceptsReturn = True
        Me.TxtPiece7.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPiece7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPiece7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPiece7.Location = New System.Drawing.Point(151, 195)
        Me.TxtPiece7.MaxLength = 0
        Me.TxtPiece7.Name = "TxtPiece7"
        Me.TxtPiece7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPiece7.Size = New System.Drawing.Size(64, 20)
        Me.TxtPiece7.TabIndex = 92
        '
        'lblPiece7
        '
        Me.lblPiece7.BackColor = System.Drawing.Color.Transparent
        Me.lblPiece7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPiece7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPiece7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPiece7.Location = New System.Drawing.Point(9, 197)
        Me.lblPiece7.Name = "lblPiece7"
        Me.lblPiece7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPiece7.Size = New System.Drawing.Size(136, 17)
        Me.lblPiece7.TabIndex = 91
        Me.lblPiece7.Text = "Label1"
        Me.lblPiece7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtPiece6
        '
        Me.TxtPiece6.AcceptsReturn = True
        Me.TxtPiece6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPiece6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPiece6.Enabled = False
        Me.TxtPiece6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPiece6.Location = New System.Drawing.Point(151, 162)
        Me.TxtPiece6.MaxLength = 0
        Me.TxtPiece6.Name = "TxtPiece6"
        Me.TxtPiece6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPiece6.Size = New System.Drawing.Size(64, 20)
        Me.TxtPiece6.TabIndex = 83
        '
        'TxtPiece5
        '
        Me.TxtPiece5.AcceptsReturn = True
        Me.TxtPiece5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPiece5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPiece5.Enabled = False
        Me.TxtPiece5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPiece5.Location = New System.Drawing.Point(151, 132)
        Me.TxtPiece5.MaxLength = 0
        Me.TxtPiece5.Name = "TxtPiece5"
        Me.TxtPiece5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPiece5.Size = New System.Drawing.Size(64, 20)
        Me.TxtPiece5.TabIndex = 82
        '
        'TxtPiece4
        '
        Me.TxtPiece4.AcceptsReturn = True
        Me.TxtPiece4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPiece4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPiece4.Enabled = False
        Me.TxtPiece4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPiece4.Location = New System.Drawing.Point(151, 102)
        Me.TxtPiece4.MaxLength = 0
        Me.TxtPiece4.Name = "TxtPiece4"
        Me.TxtPiece4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPiece4.Size = New System.Drawing.Size(66, 20)
        Me.TxtPiece4.TabIndex = 81
        '
        'TxtPiece3
        '
        Me.TxtPiece3.AcceptsReturn = True
        Me.TxtPiece3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPiece3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPiece3.Enabled = False
        Me.TxtPiece3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPiece3.Location = New System.Drawing.Point(374, 73)
        Me.TxtPiece3.MaxLength = 0
        Me.TxtPiece3.Name = "TxtPiece3"
        Me.TxtPiece3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPiece3.Size = New System.Drawing.Size(65, 20)
        Me.TxtPiece3.TabIndex = 80
        '
        'TxtPiece2
        '
        Me.TxtPiece2.AcceptsReturn = True
        Me.TxtPiece2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPiece2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPiece2.Enabled = False
        Me.TxtPiece2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPiece2.Location = New System.Drawing.Point(151, 72)
        Me.TxtPiece2.MaxLength = 0
        Me.TxtPiece2.Name = "TxtPiece2"
        Me.TxtPiece2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPiece2.Size = New System.Drawing.Size(65, 20)
        Me.TxtPiece2.TabIndex = 79
        '
        'TxtPiece1
        '
        Me.TxtPiece1.AcceptsReturn = True
        Me.TxtPiece1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPiece1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPiece1.Enabled = False
        Me.TxtPiece1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPiece1.Location = New System.Drawing.Point(112, 40)
        Me.TxtPiece1.MaxLength = 0
        Me.TxtPiece1.Name = "TxtPiece1"
        Me.TxtPiece1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPiece1.Size = New System.Drawing.Size(382, 20)
        Me.TxtPiece1.TabIndex = 78
        '
        'TxtPiece0
        '
        Me.TxtPiece0.AcceptsReturn = True
        Me.TxtPiece0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPiece0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPiece0.Enabled = False
        Me.TxtPiece0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPiece0.Location = New System.Drawing.Point(112, 16)
        Me.TxtPiece0.MaxLength = 0
        Me.TxtPiece0.Name = "TxtPiece0"
        Me.TxtPiece0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPiece0.Size = New System.Drawing.Size(289, 20)
        Me.TxtPiece0.TabIndex = 77
        '
        'lblPiece6
        '
        Me.lblPiece6.BackColor = System.Drawing.Color.Transparent
        Me.lblPiece6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPiece6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPiece6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPiece6.Location = New System.Drawing.Point(9, 162)
        Me.lblPiece6.Name = "lblPiece6"
        Me.lblPiece6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPiece6.Size = New System.Drawing.Size(136, 17)
        Me.lblPiece6.TabIndex = 90
        Me.lblPiece6.Text = "Label1"
        Me.lblPiece6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPiece5
        '
        Me.lblPiece5.BackColor = System.Drawing.Color.Transparent
        Me.lblPiece5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPiece5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPiece5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPiece5.Location = New System.Drawing.Point(9, 132)
        Me.lblPiece5.Name = "lblPiece5"
        Me.lblPiece5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPiece5.Size = New System.Drawing.Size(136, 17)
        Me.lblPiece5.TabIndex = 89
        Me.lblPiece5.Text = "Label1"
        Me.lblPiece5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPiece4
        '
        Me.lblPiece4.BackColor = System.Drawing.Color.Transparent
        Me.lblPiece4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPiece4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPiece4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPiece4.Location = New System.Drawing.Point(8, 102)
        Me.lblPiece4.Name = "lblPiece4"
        Me.lblPiece4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPiece4.Size = New System.Drawing.Size(137, 17)
        Me.lblPiece4.TabIndex = 88
        Me.lblPiece4.Text = "Label1"
        Me.lblPiece4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPiece3
        '
        Me.lblPiece3.BackColor = System.Drawing.Color.Transparent
        Me.lblPiece3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPiece3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPiece3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPiece3.Location = New System.Drawing.Point(232, 73)
        Me.lblPiece3.Name = "lblPiece3"
        Me.lblPiece3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPiece3.Size = New System.Drawing.Size(137, 17)
        Me.lblPiece3.TabIndex = 87
        Me.lblPiece3.Text = "Label1"
        Me.lblPiece3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPiece2
        '
        Me.lblPiece2.BackColor = System.Drawing.Color.Transparent
        Me.lblPiece2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPiece2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPiece2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPiece2.Location = New System.Drawing.Point(8, 72)
        Me.lblPiece2.Name = "lblPiece2"
        Me.lblPiece2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPiece2.Size = New System.Drawing.Size(137, 17)
        Me.lblPiece2.TabIndex = 86
        Me.lblPiece2.Text = "Label1"
        Me.lblPiece2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPiece1
        '
        Me.lblPiece1.BackColor = System.Drawing.Color.Transparent
        Me.lblPiece1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPiece1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPiece1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPiece1.Location = New System.Drawing.Point(8, 40)
        Me.lblPiece1.Name = "lblPiece1"
        Me.lblPiece1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPiece1.Size = New System.Drawing.Size(97, 17)
        Me.lblPiece1.TabIndex = 85
        Me.lblPiece1.Text = "Label1"
        Me.lblPiece1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPiece0
        '
        Me.lblPiece0.BackColor = System.Drawing.Color.Transparent
        Me.lblPiece0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPiece0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPiece0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPiece0.Location = New System.Drawing.Point(8, 16)
        Me.lblPiece0.Name = "lblPiece0"
        Me.lblPiece0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPiece0.Size = New System.Drawing.Size(97, 17)
        Me.lblPiece0.TabIndex = 84
        Me.lblPiece0.Text = "Label1"
        Me.lblPiece0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FraEdition3
        '
        Me.FraEdition3.BackColor = System.Drawing.SystemColors.Control
        Me.FraEdition3.Controls.Add(Me.txtLot7)
        Me.FraEdition3.Controls.Add(Me.LblLot7)
        Me.FraEdition3.Controls.Add(Me.cmdMag3)
        Me.FraEdition3.Controls.Add(Me.txtLot6)
        Me.FraEdition3.Controls.Add(Me.txtLot5)
        Me.FraEdition3.Controls.Add(Me.LblLot6)
        Me.FraEdition3.Controls.Add(Me.LblLot5)
        Me.FraEdition3.Controls.Add(Me.txtLot4)
        Me.FraEdition3.Controls.Add(Me.txtLot3)
        Me.FraEdition3.Controls.Add(Me.txtLot2)
        Me.FraEdition3.Controls.Add(Me.txtLot1)
        Me.FraEdition3.Controls.Add(Me.LblLot4)
        Me.FraEdition3.Controls.Add(Me.LblLot3)
        Me.FraEdition3.Controls.Add(Me.LblLot2)
        Me.FraEdition3.Controls.Add(Me.LblLot1)
        Me.FraEdition3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraEdition3.Location = New System.Drawing.Point(8, 12)
        Me.FraEdition3.Name = "FraEdition3"
        Me.FraEdition3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraEdition3.Size = New System.Drawing.Size(505, 173)
        Me.FraEdition3.TabIndex = 115
        Me.FraEdition3.TabStop = False
        Me.FraEdition3.Visible = False
        '
        'txtLot7
        '
        Me.txtLot7.AcceptsReturn = True
        Me.txtLot7.BackColor = System.Drawing.SystemColors.Window
        Me.txtLot7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLot7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLot7.Location = New System.Drawing.Point(340, 65)
        Me.txtLot7.MaxLength = 255
        Me.txtLot7.Name = "txtLot7"
        Me.txtLot7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLot7.Size = New System.Drawing.Size(81, 20)
        Me.txtLot7.TabIndex = 3
        '
        'LblLot7
        '
        Me.LblLot7.BackColor = System.Drawing.Color.Transparent
        Me.LblLot7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLot7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLot7.ForeColor = System.Drawing.Color.Blue
        Me.LblLot7.Location = New System.Drawing.Point(218, 66)
        Me.LblLot7.Name = "LblLot7"
        Me.LblLot7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLot7.Size = New System.Drawing.Size(116, 17)
        Me.LblLot7.TabIndex = 130
        Me.LblLot7.Text = "Label1"
        Me.LblLot7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdMag3
        '
        Me.cmdMag3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMag3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMag3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMag3.Location = New System.Drawing.Point(314, 113)
        Me.cmdMag3.Name = "cmdMag3"
        Me.cmdMag3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdMag3.Size = New System.Drawing.Size(24, 21)
        Me.cmdMag3.TabIndex = 5
        Me.cmdMag3.Text = "?"
        Me.cmdMag3.UseVisualStyleBackColor = False
        '
        'txtLot6
        '
        Me.txtLot6.AcceptsReturn = True
        Me.txtLot6.BackColor = System.Drawing.SystemColors.Window
        Me.txtLot6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLot6.Enabled = False
        Me.txtLot6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLot6.Location = New System.Drawing.Point(130, 137)
        Me.txtLot6.MaxLength = 20
        Me.txtLot6.Name = "txtLot6"
        Me.txtLot6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLot6.Size = New System.Drawing.Size(177, 20)
        Me.txtLot6.TabIndex = 126
        '
        'txtLot5
        '
        Me.txtLot5.AcceptsReturn = True
        Me.txtLot5.BackColor = System.Drawing.SystemColors.Window
        Me.txtLot5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLot5.Enabled = False
        Me.txtLot5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLot5.Location = New System.Drawing.Point(130, 113)
        Me.txtLot5.MaxLength = 20
        Me.txtLot5.Name = "txtLot5"
        Me.txtLot5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLot5.Size = New System.Drawing.Size(177, 20)
        Me.txtLot5.TabIndex = 125
        '
        'LblLot6
        '
        Me.LblLot6.BackColor = System.Drawing.Color.Transparent
        Me.LblLot6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLot6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLot6.ForeColor = System.Drawing.Color.Blue
        Me.LblLot6.Location = New System.Drawing.Point(7, 138)
        Me.LblLot6.Name = "LblLot6"
        Me.LblLot6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLot6.Size = New System.Drawing.Size(116, 17)
        Me.LblLot6.TabIndex = 129
        Me.LblLot6.Text = "Label1"
        Me.LblLot6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblLot5
        '
        Me.LblLot5.BackColor = System.Drawing.Color.Transparent
        Me.LblLot5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLot5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLot5.ForeColor = System.Drawing.Color.Blue
        Me.LblLot5.Location = New System.Drawing.Point(7, 114)
        Me.LblLot5.Name = "LblLot5"
        Me.LblLot5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLot5.Size = New System.Drawing.Size(116, 17)
        Me.LblLot5.TabIndex = 128
        Me.LblLot5.Text = "Label1"
        Me.LblLot5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtLot4
        '
        Me.txtLot4.AcceptsReturn = True
        Me.txtLot4.BackColor = System.Drawing.SystemColors.Window
        Me.txtLot4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLot4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLot4.Location = New System.Drawing.Point(131, 87)
        Me.txtLot4.MaxLength = 0
        Me.txtLot4.Name = "txtLot4"
        Me.txtLot4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLot4.Size = New System.Drawing.Size(81, 20)
        Me.txtLot4.TabIndex = 4
        '
        'txtLot3
        '
        Me.txtLot3.AcceptsReturn = True
        Me.txtLot3.BackColor = System.Drawing.SystemColors.Window
        Me.txtLot3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLot3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLot3.Location = New System.Drawing.Point(131, 63)
        Me.txtLot3.MaxLength = 255
        Me.txtLot3.Name = "txtLot3"
        Me.txtLot3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLot3.Size = New System.Drawing.Size(81, 20)
        Me.txtLot3.TabIndex = 2
        '
        'txtLot2
        '
        Me.txtLot2.AcceptsReturn = True
        Me.txtLot2.BackColor = System.Drawing.SystemColors.Window
        Me.txtLot2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLot2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLot2.Location = New System.Drawing.Point(131, 39)
        Me.txtLot2.MaxLength = 0
        Me.txtLot2.Name = "txtLot2"
        Me.txtLot2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLot2.Size = New System.Drawing.Size(81, 20)
        Me.txtLot2.TabIndex = 1
        '
        'txtLot1
        '
        Me.txtLot1.AcceptsReturn = True
        Me.txtLot1.BackColor = System.Drawing.SystemColors.Window
        Me.txtLot1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLot1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLot1.Location = New System.Drawing.Point(130, 16)
        Me.txtLot1.MaxLength = 30
        Me.txtLot1.Name = "txtLot1"
        Me.txtLot1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLot1.Size = New System.Drawing.Size(344, 20)
        Me.txtLot1.TabIndex = 0
        '
        'LblLot4
        '
        Me.LblLot4.BackColor = System.Drawing.Color.Transparent
        Me.LblLot4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLot4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLot4.ForeColor = System.Drawing.Color.Blue
        Me.LblLot4.Location = New System.Drawing.Point(8, 88)
        Me.LblLot4.Name = "LblLot4"
        Me.LblLot4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLot4.Size = New System.Drawing.Size(115, 17)
        Me.LblLot4.TabIndex = 96
        Me.LblLot4.Text = "Label1"
        Me.LblLot4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblLot3
        '
        Me.LblLot3.BackColor = System.Drawing.Color.Transparent
        Me.LblLot3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLot3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLot3.ForeColor = System.Drawing.Color.Blue
        Me.LblLot3.Location = New System.Drawing.Point(8, 64)
        Me.LblLot3.Name = "LblLot3"
        Me.LblLot3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLot3.Size = New System.Drawing.Size(115, 17)
        Me.LblLot3.TabIndex = 95
        Me.LblLot3.Text = "Label1"
        Me.LblLot3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblLot2
        '
        Me.LblLot2.BackColor = System.Drawing.Color.Transparent
        Me.LblLot2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLot2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLot2.ForeColor = System.Drawing.Color.Blue
        Me.LblLot2.Location = New System.Drawing.Point(8, 40)
        Me.LblLot2.Name = "LblLot2"
        Me.LblLot2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLot2.Size = New System.Drawing.Size(115, 17)
        Me.LblLot2.TabIndex = 94
        Me.LblLot2.Text = "Label1"
        Me.LblLot2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblLot1
        '
        Me.LblLot1.BackColor = System.Drawing.Color.Transparent
        Me.LblLot1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLot1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLot1.ForeColor = System.Drawing.Color.Blue
        Me.LblLot1.Location = New System.Drawing.Point(8, 15)
        Me.LblLot1.Name = "LblLot1"
        Me.LblLot1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLot1.Size = New System.Drawing.Size(116, 17)
        Me.LblLot1.TabIndex = 92
        Me.LblLot1.Text = "Label1"
        Me.LblLot1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmEditionLigne
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(522, 286)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.FraEdition4)
        Me.Controls.Add(Me.FraEdition7)
        Me.Controls.Add(Me.FraEdition5)
        Me.Controls.Add(Me.FraEdition0)
        Me.Controls.Add(Me.FraEdition8)
        Me.Controls.Add(Me.FraEdition10)
        Me.Controls.Add(Me.FraEdition3)
        Me.Controls.Add(Me.FraEdition13)
        Me.Controls.Add(Me.FraEdition1)
        Me.Controls.Add(Me.FraEdition6)
        Me.Controls.Add(Me.FraEdition9)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(8, 8)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEditionLigne"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.FraEdition8.ResumeLayout(False)
        Me.FraEdition8.PerformLayout()
        Me.FraEdition0.ResumeLayout(False)
        Me.FraEdition0.PerformLayout()
        Me.FraEdition13.ResumeLayout(False)
        Me.FraEdition13.PerformLayout()
        CType(Me.C1Cbo_Dem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Cbo_BS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraEdition1.ResumeLayout(False)
        Me.FraEdition1.PerformLayout()
        Me.FraEdition9.ResumeLayout(False)
        Me.FraEdition9.PerformLayout()
        Me.FraEdition6.ResumeLayout(False)
        Me.FraEdition6.PerformLayout()
        Me.FraEdition4.ResumeLayout(False)
        Me.FraEdition4.PerformLayout()
        Me.FraEdition7.ResumeLayout(False)
        Me.FraEdition7.PerformLayout()
        Me.FraMag.ResumeLayout(False)
        Me.FraMag.PerformLayout()
        Me.FraEdition5.ResumeLayout(False)
        Me.FraEdition5.PerformLayout()
        Me.FraEdition10.ResumeLayout(False)
        Me.FraEdition10.PerformLayout()
        Me.FraEdition3.ResumeLayout(False)
        Me.FraEdition3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
