<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCreaBS
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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
	'Requise par le Concepteur Windows Form
	Private components As System.ComponentModel.IContainer
	Public WithEvents TxtMoDop5 As System.Windows.Forms.TextBox
	Public WithEvents TxtMoDop6 As System.Windows.Forms.TextBox
	Public WithEvents TxtMoDop1 As System.Windows.Forms.TextBox
	Public WithEvents TxtMoDop0 As System.Windows.Forms.TextBox
	Public WithEvents TxtMoDop2 As System.Windows.Forms.TextBox
	Public WithEvents CmdEquip As System.Windows.Forms.Button
	Public WithEvents TxtMoDop3 As System.Windows.Forms.TextBox
	Public WithEvents TxtMoDop4 As System.Windows.Forms.TextBox
	Public WithEvents TxtMoDop7 As System.Windows.Forms.TextBox
	Public WithEvents lblmodop8 As System.Windows.Forms.Label
	Public WithEvents lblmodop3 As System.Windows.Forms.Label
	Public WithEvents lblmodop7 As System.Windows.Forms.Label
	Public WithEvents lblmodop5 As System.Windows.Forms.Label
	Public WithEvents lblmodop1 As System.Windows.Forms.Label
	Public WithEvents lblmodop0 As System.Windows.Forms.Label
	Public WithEvents lblmodop2 As System.Windows.Forms.Label
	Public WithEvents lblmodop6 As System.Windows.Forms.Label
	Public WithEvents lblmodop4 As System.Windows.Forms.Label
	Public WithEvents FraBS As System.Windows.Forms.GroupBox
	Public WithEvents CmdVa1 As System.Windows.Forms.Button
	Public WithEvents CmdVa0 As System.Windows.Forms.Button
	'NOTE: la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.
	'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCreaBS))
        Me.FraBS = New System.Windows.Forms.GroupBox()
        Me.C1Cbo_Dem = New C1.Win.C1List.C1Combo()
        Me.TxtMoDop5 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop6 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop1 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop0 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop2 = New System.Windows.Forms.TextBox()
        Me.CmdEquip = New System.Windows.Forms.Button()
        Me.TxtMoDop3 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop4 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop7 = New System.Windows.Forms.TextBox()
        Me.lblmodop8 = New System.Windows.Forms.Label()
        Me.lblmodop3 = New System.Windows.Forms.Label()
        Me.lblmodop7 = New System.Windows.Forms.Label()
        Me.lblmodop5 = New System.Windows.Forms.Label()
        Me.lblmodop1 = New System.Windows.Forms.Label()
        Me.lblmodop0 = New System.Windows.Forms.Label()
        Me.lblmodop2 = New System.Windows.Forms.Label()
        Me.lblmodop6 = New System.Windows.Forms.Label()
        Me.lblmodop4 = New System.Windows.Forms.Label()
        Me.CmdVa1 = New System.Windows.Forms.Button()
        Me.CmdVa0 = New System.Windows.Forms.Button()
        Me.lblCCBS = New System.Windows.Forms.Label()
        Me.C1Cbo_CCBS = New C1.Win.C1List.C1Combo()
        Me.FraBS.SuspendLayout()
        CType(Me.C1Cbo_Dem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Cbo_CCBS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FraBS
        '
        Me.FraBS.BackColor = System.Drawing.SystemColors.Control
        Me.FraBS.Controls.Add(Me.C1Cbo_CCBS)
        Me.FraBS.Controls.Add(Me.lblCCBS)
        Me.FraBS.Controls.Add(Me.C1Cbo_Dem)
        Me.FraBS.Controls.Add(Me.TxtMoDop5)
        Me.FraBS.Controls.Add(Me.TxtMoDop6)
        Me.FraBS.Controls.Add(Me.TxtMoDop1)
        Me.FraBS.Controls.Add(Me.TxtMoDop0)
        Me.FraBS.Controls.Add(Me.TxtMoDop2)
        Me.FraBS.Controls.Add(Me.CmdEquip)
        Me.FraBS.Controls.Add(Me.TxtMoDop3)
        Me.FraBS.Controls.Add(Me.TxtMoDop4)
        Me.FraBS.Controls.Add(Me.TxtMoDop7)
        Me.FraBS.Controls.Add(Me.lblmodop8)
        Me.FraBS.Controls.Add(Me.lblmodop3)
        Me.FraBS.Controls.Add(Me.lblmodop7)
        Me.FraBS.Controls.Add(Me.lblmodop5)
        Me.FraBS.Controls.Add(Me.lblmodop1)
        Me.FraBS.Controls.Add(Me.lblmodop0)
        Me.FraBS.Controls.Add(Me.lblmodop2)
        Me.FraBS.Controls.Add(Me.lblmodop6)
        Me.FraBS.Controls.Add(Me.lblmodop4)
        Me.FraBS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraBS.Location = New System.Drawing.Point(8, 0)
        Me.FraBS.Name = "FraBS"
        Me.FraBS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraBS.Size = New System.Drawing.Size(648, 329)
        Me.FraBS.TabIndex = 0
        Me.FraBS.TabStop = False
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
        Me.C1Cbo_Dem.Location = New System.Drawing.Point(112, 145)
        Me.C1Cbo_Dem.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Dem.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Dem.MaxLength = 32767
        Me.C1Cbo_Dem.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Dem.Name = "C1Cbo_Dem"
        Me.C1Cbo_Dem.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Dem.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Dem.Size = New System.Drawing.Size(265, 21)
        Me.C1Cbo_Dem.TabIndex = 6
        Me.C1Cbo_Dem.Text = "C1Combo1"
        Me.C1Cbo_Dem.PropBag = resources.GetString("C1Cbo_Dem.PropBag")
        '
        'TxtMoDop5
        '
        Me.TxtMoDop5.AcceptsReturn = True
        Me.TxtMoDop5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop5.Location = New System.Drawing.Point(112, 172)
        Me.TxtMoDop5.MaxLength = 0
        Me.TxtMoDop5.Multiline = True
        Me.TxtMoDop5.Name = "TxtMoDop5"
        Me.TxtMoDop5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtMoDop5.Size = New System.Drawing.Size(505, 119)
        Me.TxtMoDop5.TabIndex = 7
        '
        'TxtMoDop6
        '
        Me.TxtMoDop6.AcceptsReturn = True
        Me.TxtMoDop6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop6.Location = New System.Drawing.Point(264, 296)
        Me.TxtMoDop6.MaxLength = 10
        Me.TxtMoDop6.Name = "TxtMoDop6"
        Me.TxtMoDop6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop6.Size = New System.Drawing.Size(81, 20)
        Me.TxtMoDop6.TabIndex = 9
        '
        'TxtMoDop1
        '
        Me.TxtMoDop1.AcceptsReturn = True
        Me.TxtMoDop1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop1.Location = New System.Drawing.Point(439, 42)
        Me.TxtMoDop1.MaxLength = 255
        Me.TxtMoDop1.Name = "TxtMoDop1"
        Me.TxtMoDop1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop1.Size = New System.Drawing.Size(178, 20)
        Me.TxtMoDop1.TabIndex = 4
        '
        'TxtMoDop0
        '
        Me.TxtMoDop0.AcceptsReturn = True
        Me.TxtMoDop0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop0.Enabled = False
        Me.TxtMoDop0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop0.Location = New System.Drawing.Point(112, 16)
        Me.TxtMoDop0.MaxLength = 50
        Me.TxtMoDop0.Name = "TxtMoDop0"
        Me.TxtMoDop0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop0.Size = New System.Drawing.Size(112, 20)
        Me.TxtMoDop0.TabIndex = 0
        '
        'TxtMoDop2
        '
        Me.TxtMoDop2.AcceptsReturn = True
        Me.TxtMoDop2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop2.Enabled = False
        Me.TxtMoDop2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop2.Location = New System.Drawing.Point(336, 16)
        Me.TxtMoDop2.MaxLength = 50
        Me.TxtMoDop2.Name = "TxtMoDop2"
        Me.TxtMoDop2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop2.Size = New System.Drawing.Size(273, 20)
        Me.TxtMoDop2.TabIndex = 1
        '
        'CmdEquip
        '
        Me.CmdEquip.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEquip.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdEquip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdEquip.Location = New System.Drawing.Point(616, 16)
        Me.CmdEquip.Name = "CmdEquip"
        Me.CmdEquip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdEquip.Size = New System.Drawing.Size(19, 21)
        Me.CmdEquip.TabIndex = 2
        Me.CmdEquip.Text = "..."
        Me.CmdEquip.UseVisualStyleBackColor = False
        '
        'TxtMoDop3
        '
        Me.TxtMoDop3.AcceptsReturn = True
        Me.TxtMoDop3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop3.Location = New System.Drawing.Point(112, 69)
        Me.TxtMoDop3.MaxLength = 0
        Me.TxtMoDop3.Multiline = True
        Me.TxtMoDop3.Name = "TxtMoDop3"
        Me.TxtMoDop3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop3.Size = New System.Drawing.Size(505, 70)
        Me.TxtMoDop3.TabIndex = 5
        '
        'TxtMoDop4
        '
        Me.TxtMoDop4.AcceptsReturn = True
        Me.TxtMoDop4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop4.Location = New System.Drawing.Point(112, 296)
        Me.TxtMoDop4.MaxLength = 50
        Me.TxtMoDop4.Name = "TxtMoDop4"
        Me.TxtMoDop4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop4.Size = New System.Drawing.Size(33, 20)
        Me.TxtMoDop4.TabIndex = 8
        Me.TxtMoDop4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtMoDop7
        '
        Me.TxtMoDop7.AcceptsReturn = True
        Me.TxtMoDop7.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop7.Location = New System.Drawing.Point(536, 296)
        Me.TxtMoDop7.MaxLength = 10
        Me.TxtMoDop7.Name = "TxtMoDop7"
        Me.TxtMoDop7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop7.Size = New System.Drawing.Size(73, 20)
        Me.TxtMoDop7.TabIndex = 10
        '
        'lblmodop8
        '
        Me.lblmodop8.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop8.Location = New System.Drawing.Point(8, 144)
        Me.lblmodop8.Name = "lblmodop8"
        Me.lblmodop8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop8.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop8.TabIndex = 21
        Me.lblmodop8.Text = "Label1"
        Me.lblmodop8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop3
        '
        Me.lblmodop3.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop3.Location = New System.Drawing.Point(9, 71)
        Me.lblmodop3.Name = "lblmodop3"
        Me.lblmodop3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop3.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop3.TabIndex = 18
        Me.lblmodop3.Text = "Label1"
        Me.lblmodop3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop7
        '
        Me.lblmodop7.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop7.Location = New System.Drawing.Point(352, 296)
        Me.lblmodop7.Name = "lblmodop7"
        Me.lblmodop7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop7.Size = New System.Drawing.Size(169, 17)
        Me.lblmodop7.TabIndex = 17
        Me.lblmodop7.Text = "Label1"
        Me.lblmodop7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop5
        '
        Me.lblmodop5.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop5.Location = New System.Drawing.Point(8, 174)
        Me.lblmodop5.Name = "lblmodop5"
        Me.lblmodop5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop5.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop5.TabIndex = 16
        Me.lblmodop5.Text = "Label1"
        Me.lblmodop5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop1
        '
        Me.lblmodop1.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop1.Location = New System.Drawing.Point(335, 42)
        Me.lblmodop1.Name = "lblmodop1"
        Me.lblmodop1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop1.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop1.TabIndex = 15
        Me.lblmodop1.Text = "Label1"
        Me.lblmodop1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop0
        '
        Me.lblmodop0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblmodop0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop0.ForeColor = System.Drawing.Color.Blue
        Me.lblmodop0.Location = New System.Drawing.Point(8, 16)
        Me.lblmodop0.Name = "lblmodop0"
        Me.lblmodop0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop0.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop0.TabIndex = 14
        Me.lblmodop0.Text = "Label1"
        Me.lblmodop0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop2
        '
        Me.lblmodop2.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop2.ForeColor = System.Drawing.Color.Blue
        Me.lblmodop2.Location = New System.Drawing.Point(232, 16)
        Me.lblmodop2.Name = "lblmodop2"
        Me.lblmodop2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop2.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop2.TabIndex = 13
        Me.lblmodop2.Text = "Label1"
        Me.lblmodop2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop6
        '
        Me.lblmodop6.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop6.Location = New System.Drawing.Point(160, 296)
        Me.lblmodop6.Name = "lblmodop6"
        Me.lblmodop6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop6.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop6.TabIndex = 12
        Me.lblmodop6.Text = "Label1"
        Me.lblmodop6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop4
        '
        Me.lblmodop4.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop4.Location = New System.Drawing.Point(8, 296)
        Me.lblmodop4.Name = "lblmodop4"
        Me.lblmodop4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop4.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop4.TabIndex = 11
        Me.lblmodop4.Text = "Label1"
        Me.lblmodop4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmdVa1
        '
        Me.CmdVa1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVa1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVa1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVa1.Location = New System.Drawing.Point(360, 336)
        Me.CmdVa1.Name = "CmdVa1"
        Me.CmdVa1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVa1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVa1.TabIndex = 12
        Me.CmdVa1.UseVisualStyleBackColor = False
        '
        'CmdVa0
        '
        Me.CmdVa0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVa0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVa0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVa0.Location = New System.Drawing.Point(224, 336)
        Me.CmdVa0.Name = "CmdVa0"
        Me.CmdVa0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVa0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVa0.TabIndex = 11
        Me.CmdVa0.UseVisualStyleBackColor = False
        '
        'lblCCBS
        '
        Me.lblCCBS.BackColor = System.Drawing.Color.Transparent
        Me.lblCCBS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCCBS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCCBS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCCBS.Location = New System.Drawing.Point(8, 42)
        Me.lblCCBS.Name = "lblCCBS"
        Me.lblCCBS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCCBS.Size = New System.Drawing.Size(97, 17)
        Me.lblCCBS.TabIndex = 22
        Me.lblCCBS.Text = "Label1"
        Me.lblCCBS.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1Cbo_CCBS
        '
        Me.C1Cbo_CCBS.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_CCBS.Caption = ""
        Me.C1Cbo_CCBS.CaptionHeight = 17
        Me.C1Cbo_CCBS.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_CCBS.ColumnCaptionHeight = 17
        Me.C1Cbo_CCBS.ColumnFooterHeight = 17
        Me.C1Cbo_CCBS.ContentHeight = 15
        Me.C1Cbo_CCBS.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_CCBS.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_CCBS.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_CCBS.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_CCBS.EditorHeight = 15
        Me.C1Cbo_CCBS.Images.Add(CType(resources.GetObject("C1Cbo_CCBS.Images"), System.Drawing.Image))
        Me.C1Cbo_CCBS.ItemHeight = 15
        Me.C1Cbo_CCBS.Location = New System.Drawing.Point(112, 42)
        Me.C1Cbo_CCBS.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_CCBS.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_CCBS.MaxLength = 32767
        Me.C1Cbo_CCBS.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_CCBS.Name = "C1Cbo_CCBS"
        Me.C1Cbo_CCBS.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_CCBS.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_CCBS.Size = New System.Drawing.Size(217, 21)
        Me.C1Cbo_CCBS.TabIndex = 3
        Me.C1Cbo_CCBS.Text = "C1Combo1"
        Me.C1Cbo_CCBS.PropBag = resources.GetString("C1Cbo_CCBS.PropBag")
        '
        'FrmCreaBS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(664, 383)
        Me.ControlBox = False
        Me.Controls.Add(Me.FraBS)
        Me.Controls.Add(Me.CmdVa1)
        Me.Controls.Add(Me.CmdVa0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCreaBS"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.FraBS.ResumeLayout(False)
        Me.FraBS.PerformLayout()
        CType(Me.C1Cbo_Dem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Cbo_CCBS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents C1Cbo_Dem As C1.Win.C1List.C1Combo
    Friend WithEvents C1Cbo_CCBS As C1.Win.C1List.C1Combo
    Public WithEvents lblCCBS As System.Windows.Forms.Label
#End Region
End Class
