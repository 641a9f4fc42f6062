<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCherchePiece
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
	Public WithEvents RdbSup2 As System.Windows.Forms.RadioButton
	Public WithEvents RdbSup1 As System.Windows.Forms.RadioButton
	Public WithEvents RdbSup0 As System.Windows.Forms.RadioButton
	Public WithEvents FraSup As System.Windows.Forms.GroupBox
	Public WithEvents CmdEquip As System.Windows.Forms.Button
	Public WithEvents TxtEquip0 As System.Windows.Forms.TextBox
	Public WithEvents TxtEquip1 As System.Windows.Forms.TextBox
	Public WithEvents FraEquip As System.Windows.Forms.GroupBox
	Public WithEvents TxtFam1 As System.Windows.Forms.TextBox
	Public WithEvents TxtFam0 As System.Windows.Forms.TextBox
	Public WithEvents FraFam As System.Windows.Forms.GroupBox
	Public WithEvents CmdFam As System.Windows.Forms.Button
	Public WithEvents RdbFiltre0 As System.Windows.Forms.RadioButton
	Public WithEvents RdbFiltre1 As System.Windows.Forms.RadioButton
	Public WithEvents TxtChamp As System.Windows.Forms.TextBox
	Public WithEvents RdbFiltre2 As System.Windows.Forms.RadioButton
	Public WithEvents RdbFiltre3 As System.Windows.Forms.RadioButton
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents LblFiltre4 As System.Windows.Forms.Label
	Public WithEvents LblFiltre2 As System.Windows.Forms.Label
	Public WithEvents LblFiltre1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCherchePiece))
		Me.FraSup = New System.Windows.Forms.GroupBox
		Me.RdbSup2 = New System.Windows.Forms.RadioButton
		Me.RdbSup1 = New System.Windows.Forms.RadioButton
		Me.RdbSup0 = New System.Windows.Forms.RadioButton
		Me.CmdEquip = New System.Windows.Forms.Button
		Me.FraEquip = New System.Windows.Forms.GroupBox
		Me.TxtEquip0 = New System.Windows.Forms.TextBox
		Me.TxtEquip1 = New System.Windows.Forms.TextBox
		Me.FraFam = New System.Windows.Forms.GroupBox
		Me.TxtFam1 = New System.Windows.Forms.TextBox
		Me.TxtFam0 = New System.Windows.Forms.TextBox
		Me.CmdFam = New System.Windows.Forms.Button
		Me.RdbFiltre0 = New System.Windows.Forms.RadioButton
		Me.RdbFiltre1 = New System.Windows.Forms.RadioButton
		Me.TxtChamp = New System.Windows.Forms.TextBox
		Me.RdbFiltre2 = New System.Windows.Forms.RadioButton
		Me.RdbFiltre3 = New System.Windows.Forms.RadioButton
		Me.CmdVA1 = New System.Windows.Forms.Button
		Me.CmdVA0 = New System.Windows.Forms.Button
		Me.LblFiltre4 = New System.Windows.Forms.Label
		Me.LblFiltre2 = New System.Windows.Forms.Label
		Me.LblFiltre1 = New System.Windows.Forms.Label
		Me.C1Cbo_Fab = New C1.Win.C1List.C1Combo
		Me.C1Cbo_Fourni = New C1.Win.C1List.C1Combo
		Me.C1FGPieces = New C1.Win.C1FlexGrid.C1FlexGrid
		Me.RdbFiltre4 = New System.Windows.Forms.RadioButton
		Me.FraSup.SuspendLayout()
		Me.FraEquip.SuspendLayout()
		Me.FraFam.SuspendLayout()
		CType(Me.C1Cbo_Fab, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.C1Cbo_Fourni, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'FraSup
		'
		Me.FraSup.BackColor = System.Drawing.SystemColors.Control
		Me.FraSup.Controls.Add(Me.RdbSup2)
		Me.FraSup.Controls.Add(Me.RdbSup1)
		Me.FraSup.Controls.Add(Me.RdbSup0)
		Me.FraSup.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraSup.Location = New System.Drawing.Point(0, 304)
		Me.FraSup.Name = "FraSup"
		Me.FraSup.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraSup.Size = New System.Drawing.Size(169, 81)
		Me.FraSup.TabIndex = 23
		Me.FraSup.TabStop = False
		'
		'RdbSup2
		'
		Me.RdbSup2.BackColor = System.Drawing.SystemColors.Control
		Me.RdbSup2.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbSup2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbSup2.Location = New System.Drawing.Point(9, 56)
		Me.RdbSup2.Name = "RdbSup2"
		Me.RdbSup2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbSup2.Size = New System.Drawing.Size(144, 17)
		Me.RdbSup2.TabIndex = 14
		Me.RdbSup2.TabStop = True
		Me.RdbSup2.UseVisualStyleBackColor = False
		'
		'RdbSup1
		'
		Me.RdbSup1.BackColor = System.Drawing.SystemColors.Control
		Me.RdbSup1.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbSup1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbSup1.Location = New System.Drawing.Point(9, 32)
		Me.RdbSup1.Name = "RdbSup1"
		Me.RdbSup1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbSup1.Size = New System.Drawing.Size(152, 17)
		Me.RdbSup1.TabIndex = 13
		Me.RdbSup1.TabStop = True
		Me.RdbSup1.UseVisualStyleBackColor = False
		'
		'RdbSup0
		'
		Me.RdbSup0.BackColor = System.Drawing.SystemColors.Control
		Me.RdbSup0.Checked = True
		Me.RdbSup0.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbSup0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbSup0.Location = New System.Drawing.Point(8, 8)
		Me.RdbSup0.Name = "RdbSup0"
		Me.RdbSup0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbSup0.Size = New System.Drawing.Size(145, 17)
		Me.RdbSup0.TabIndex = 12
		Me.RdbSup0.TabStop = True
		Me.RdbSup0.UseVisualStyleBackColor = False
		'
		'CmdEquip
		'
		Me.CmdEquip.BackColor = System.Drawing.SystemColors.Control
		Me.CmdEquip.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdEquip.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdEquip.Location = New System.Drawing.Point(921, 12)
		Me.CmdEquip.Name = "CmdEquip"
		Me.CmdEquip.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdEquip.Size = New System.Drawing.Size(22, 19)
		Me.CmdEquip.TabIndex = 6
		Me.CmdEquip.Text = "?"
		Me.CmdEquip.UseVisualStyleBackColor = False
		'
		'FraEquip
		'
		Me.FraEquip.BackColor = System.Drawing.SystemColors.Control
		Me.FraEquip.Controls.Add(Me.TxtEquip0)
		Me.FraEquip.Controls.Add(Me.TxtEquip1)
		Me.FraEquip.Enabled = False
		Me.FraEquip.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraEquip.Location = New System.Drawing.Point(713, 8)
		Me.FraEquip.Name = "FraEquip"
		Me.FraEquip.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraEquip.Size = New System.Drawing.Size(202, 62)
		Me.FraEquip.TabIndex = 13
		Me.FraEquip.TabStop = False
		'
		'TxtEquip0
		'
		Me.TxtEquip0.AcceptsReturn = True
		Me.TxtEquip0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtEquip0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtEquip0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtEquip0.Location = New System.Drawing.Point(6, 13)
		Me.TxtEquip0.MaxLength = 0
		Me.TxtEquip0.Name = "TxtEquip0"
		Me.TxtEquip0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtEquip0.Size = New System.Drawing.Size(192, 20)
		Me.TxtEquip0.TabIndex = 15
		'
		'TxtEquip1
		'
		Me.TxtEquip1.AcceptsReturn = True
		Me.TxtEquip1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtEquip1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtEquip1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtEquip1.Location = New System.Drawing.Point(6, 35)
		Me.TxtEquip1.MaxLength = 0
		Me.TxtEquip1.Name = "TxtEquip1"
		Me.TxtEquip1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtEquip1.Size = New System.Drawing.Size(193, 20)
		Me.TxtEquip1.TabIndex = 14
		'
		'FraFam
		'
		Me.FraFam.BackColor = System.Drawing.SystemColors.Control
		Me.FraFam.Controls.Add(Me.TxtFam1)
		Me.FraFam.Controls.Add(Me.TxtFam0)
		Me.FraFam.Enabled = False
		Me.FraFam.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraFam.Location = New System.Drawing.Point(8, 8)
		Me.FraFam.Name = "FraFam"
		Me.FraFam.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraFam.Size = New System.Drawing.Size(217, 62)
		Me.FraFam.TabIndex = 8
		Me.FraFam.TabStop = False
		'
		'TxtFam1
		'
		Me.TxtFam1.AcceptsReturn = True
		Me.TxtFam1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtFam1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtFam1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtFam1.Location = New System.Drawing.Point(4, 35)
		Me.TxtFam1.MaxLength = 0
		Me.TxtFam1.Name = "TxtFam1"
		Me.TxtFam1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtFam1.Size = New System.Drawing.Size(198, 20)
		Me.TxtFam1.TabIndex = 10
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
		Me.TxtFam0.Size = New System.Drawing.Size(173, 20)
		Me.TxtFam0.TabIndex = 9
		'
		'CmdFam
		'
		Me.CmdFam.BackColor = System.Drawing.SystemColors.Control
		Me.CmdFam.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdFam.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdFam.Location = New System.Drawing.Point(231, 12)
		Me.CmdFam.Name = "CmdFam"
		Me.CmdFam.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdFam.Size = New System.Drawing.Size(22, 19)
		Me.CmdFam.TabIndex = 3
		Me.CmdFam.Text = "?"
		Me.CmdFam.UseVisualStyleBackColor = False
		'
		'RdbFiltre0
		'
		Me.RdbFiltre0.BackColor = System.Drawing.SystemColors.Control
		Me.RdbFiltre0.Checked = True
		Me.RdbFiltre0.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbFiltre0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbFiltre0.Location = New System.Drawing.Point(8, 176)
		Me.RdbFiltre0.Name = "RdbFiltre0"
		Me.RdbFiltre0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbFiltre0.Size = New System.Drawing.Size(145, 17)
		Me.RdbFiltre0.TabIndex = 7
		Me.RdbFiltre0.TabStop = True
		Me.RdbFiltre0.UseVisualStyleBackColor = False
		'
		'RdbFiltre1
		'
		Me.RdbFiltre1.BackColor = System.Drawing.SystemColors.Control
		Me.RdbFiltre1.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbFiltre1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbFiltre1.Location = New System.Drawing.Point(8, 200)
		Me.RdbFiltre1.Name = "RdbFiltre1"
		Me.RdbFiltre1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbFiltre1.Size = New System.Drawing.Size(153, 17)
		Me.RdbFiltre1.TabIndex = 8
		Me.RdbFiltre1.TabStop = True
		Me.RdbFiltre1.UseVisualStyleBackColor = False
		'
		'TxtChamp
		'
		Me.TxtChamp.AcceptsReturn = True
		Me.TxtChamp.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChamp.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChamp.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChamp.Location = New System.Drawing.Point(8, 392)
		Me.TxtChamp.MaxLength = 0
		Me.TxtChamp.Name = "TxtChamp"
		Me.TxtChamp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChamp.Size = New System.Drawing.Size(113, 20)
		Me.TxtChamp.TabIndex = 15
		'
		'RdbFiltre2
		'
		Me.RdbFiltre2.BackColor = System.Drawing.SystemColors.Control
		Me.RdbFiltre2.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbFiltre2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbFiltre2.Location = New System.Drawing.Point(8, 248)
		Me.RdbFiltre2.Name = "RdbFiltre2"
		Me.RdbFiltre2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbFiltre2.Size = New System.Drawing.Size(145, 17)
		Me.RdbFiltre2.TabIndex = 10
		Me.RdbFiltre2.TabStop = True
		Me.RdbFiltre2.UseVisualStyleBackColor = False
		'
		'RdbFiltre3
		'
		Me.RdbFiltre3.BackColor = System.Drawing.SystemColors.Control
		Me.RdbFiltre3.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbFiltre3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbFiltre3.Location = New System.Drawing.Point(8, 272)
		Me.RdbFiltre3.Name = "RdbFiltre3"
		Me.RdbFiltre3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbFiltre3.Size = New System.Drawing.Size(145, 17)
		Me.RdbFiltre3.TabIndex = 11
		Me.RdbFiltre3.TabStop = True
		Me.RdbFiltre3.UseVisualStyleBackColor = False
		'
		'CmdVA1
		'
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(448, 424)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(57, 49)
		Me.CmdVA1.TabIndex = 2
		Me.CmdVA1.UseVisualStyleBackColor = False
		'
		'CmdVA0
		'
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(272, 424)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(57, 49)
		Me.CmdVA0.TabIndex = 1
		Me.CmdVA0.UseVisualStyleBackColor = False
		'
		'LblFiltre4
		'
		Me.LblFiltre4.BackColor = System.Drawing.Color.Transparent
		Me.LblFiltre4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblFiltre4.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblFiltre4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblFiltre4.Location = New System.Drawing.Point(8, 144)
		Me.LblFiltre4.Name = "LblFiltre4"
		Me.LblFiltre4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblFiltre4.Size = New System.Drawing.Size(161, 17)
		Me.LblFiltre4.TabIndex = 22
		Me.LblFiltre4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblFiltre2
		'
		Me.LblFiltre2.BackColor = System.Drawing.Color.Transparent
		Me.LblFiltre2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblFiltre2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblFiltre2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblFiltre2.Location = New System.Drawing.Point(496, 8)
		Me.LblFiltre2.Name = "LblFiltre2"
		Me.LblFiltre2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblFiltre2.Size = New System.Drawing.Size(209, 17)
		Me.LblFiltre2.TabIndex = 20
		Me.LblFiltre2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblFiltre1
		'
		Me.LblFiltre1.BackColor = System.Drawing.Color.Transparent
		Me.LblFiltre1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblFiltre1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblFiltre1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblFiltre1.Location = New System.Drawing.Point(280, 8)
		Me.LblFiltre1.Name = "LblFiltre1"
		Me.LblFiltre1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblFiltre1.Size = New System.Drawing.Size(201, 17)
		Me.LblFiltre1.TabIndex = 19
		Me.LblFiltre1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'C1Cbo_Fab
		'
		Me.C1Cbo_Fab.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
		Me.C1Cbo_Fab.Caption = ""
		Me.C1Cbo_Fab.CaptionHeight = 17
		Me.C1Cbo_Fab.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
		Me.C1Cbo_Fab.ColumnCaptionHeight = 17
		Me.C1Cbo_Fab.ColumnFooterHeight = 17
		Me.C1Cbo_Fab.ContentHeight = 15
		Me.C1Cbo_Fab.DeadAreaBackColor = System.Drawing.Color.Empty
		Me.C1Cbo_Fab.EditorBackColor = System.Drawing.SystemColors.Window
		Me.C1Cbo_Fab.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.C1Cbo_Fab.EditorForeColor = System.Drawing.SystemColors.WindowText
		Me.C1Cbo_Fab.EditorHeight = 15
		Me.C1Cbo_Fab.Images.Add(CType(resources.GetObject("C1Cbo_Fab.Images"), System.Drawing.Image))
		Me.C1Cbo_Fab.ItemHeight = 15
		Me.C1Cbo_Fab.Location = New System.Drawing.Point(280, 40)
		Me.C1Cbo_Fab.MatchEntryTimeout = CType(2000, Long)
		Me.C1Cbo_Fab.MaxDropDownItems = CType(5, Short)
		Me.C1Cbo_Fab.MaxLength = 32767
		Me.C1Cbo_Fab.MouseCursor = System.Windows.Forms.Cursors.Default
		Me.C1Cbo_Fab.Name = "C1Cbo_Fab"
		Me.C1Cbo_Fab.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
		Me.C1Cbo_Fab.RowSubDividerColor = System.Drawing.Color.DarkGray
		Me.C1Cbo_Fab.Size = New System.Drawing.Size(201, 21)
		Me.C1Cbo_Fab.TabIndex = 4
		Me.C1Cbo_Fab.Text = "C1Combo1"
		Me.C1Cbo_Fab.PropBag = resources.GetString("C1Cbo_Fab.PropBag")
		'
		'C1Cbo_Fourni
		'
		Me.C1Cbo_Fourni.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
		Me.C1Cbo_Fourni.Caption = ""
		Me.C1Cbo_Fourni.CaptionHeight = 17
		Me.C1Cbo_Fourni.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
		Me.C1Cbo_Fourni.ColumnCaptionHeight = 17
		Me.C1Cbo_Fourni.ColumnFooterHeight = 17
		Me.C1Cbo_Fourni.ContentHeight = 15
		Me.C1Cbo_Fourni.DeadAreaBackColor = System.Drawing.Color.Empty
		Me.C1Cbo_Fourni.EditorBackColor = System.Drawing.SystemColors.Window
		Me.C1Cbo_Fourni.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.C1Cbo_Fourni.EditorForeColor = System.Drawing.SystemColors.WindowText
		Me.C1Cbo_Fourni.EditorHeight = 15
		Me.C1Cbo_Fourni.Images.Add(CType(resources.GetObject("C1Cbo_Fourni.Images"), System.Drawing.Image))
		Me.C1Cbo_Fourni.ItemHeight = 15
		Me.C1Cbo_Fourni.Location = New System.Drawing.Point(496, 40)
		Me.C1Cbo_Fourni.MatchEntryTimeout = CType(2000, Long)
		Me.C1Cbo_Fourni.MaxDropDownItems = CType(5, Short)
		Me.C1Cbo_Fourni.MaxLength = 32767
		Me.C1Cbo_Fourni.MouseCursor = System.Windows.Forms.Cursors.Default
		Me.C1Cbo_Fourni.Name = "C1Cbo_Fourni"
		Me.C1Cbo_Fourni.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
		Me.C1Cbo_Fourni.RowSubDividerColor = System.Drawing.Color.DarkGray
		Me.C1Cbo_Fourni.Size = New System.Drawing.Size(209, 21)
		Me.C1Cbo_Fourni.TabIndex = 5
		Me.C1Cbo_Fourni.Text = "C1Combo1"
		Me.C1Cbo_Fourni.PropBag = resources.GetString("C1Cbo_Fourni.PropBag")
		'
		'C1FGPieces
		'
		Me.C1FGPieces.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
		Me.C1FGPieces.AllowEditing = False
		Me.C1FGPieces.AutoGenerateColumns = False
		Me.C1FGPieces.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
		Me.C1FGPieces.ColumnInfo = resources.GetString("C1FGPieces.ColumnInfo")
		Me.C1FGPieces.Location = New System.Drawing.Point(176, 81)
		Me.C1FGPieces.Name = "C1FGPieces"
		Me.C1FGPieces.Rows.Count = 1
		Me.C1FGPieces.Rows.DefaultSize = 19
		Me.C1FGPieces.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
		Me.C1FGPieces.Size = New System.Drawing.Size(600, 335)
		Me.C1FGPieces.TabIndex = 0
		'
		'RdbFiltre4
		'
		Me.RdbFiltre4.BackColor = System.Drawing.SystemColors.Control
		Me.RdbFiltre4.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbFiltre4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbFiltre4.Location = New System.Drawing.Point(8, 224)
		Me.RdbFiltre4.Name = "RdbFiltre4"
		Me.RdbFiltre4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbFiltre4.Size = New System.Drawing.Size(153, 17)
		Me.RdbFiltre4.TabIndex = 9
		Me.RdbFiltre4.TabStop = True
		Me.RdbFiltre4.UseVisualStyleBackColor = False
		'
		'FrmCherchePiece
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(1045, 517)
		Me.Controls.Add(Me.RdbFiltre4)
		Me.Controls.Add(Me.C1FGPieces)
		Me.Controls.Add(Me.C1Cbo_Fourni)
		Me.Controls.Add(Me.C1Cbo_Fab)
		Me.Controls.Add(Me.FraSup)
		Me.Controls.Add(Me.CmdEquip)
		Me.Controls.Add(Me.FraEquip)
		Me.Controls.Add(Me.FraFam)
		Me.Controls.Add(Me.CmdFam)
		Me.Controls.Add(Me.RdbFiltre0)
		Me.Controls.Add(Me.RdbFiltre1)
		Me.Controls.Add(Me.TxtChamp)
		Me.Controls.Add(Me.RdbFiltre2)
		Me.Controls.Add(Me.RdbFiltre3)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.LblFiltre4)
		Me.Controls.Add(Me.LblFiltre2)
		Me.Controls.Add(Me.LblFiltre1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(152, 22)
		Me.Name = "FrmCherchePiece"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.FraSup.ResumeLayout(False)
		Me.FraEquip.ResumeLayout(False)
		Me.FraEquip.PerformLayout()
		Me.FraFam.ResumeLayout(False)
		Me.FraFam.PerformLayout()
		CType(Me.C1Cbo_Fab, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.C1Cbo_Fourni, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents C1Cbo_Fab As C1.Win.C1List.C1Combo
    Friend WithEvents C1Cbo_Fourni As C1.Win.C1List.C1Combo
    Friend WithEvents C1FGPieces As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents RdbFiltre4 As System.Windows.Forms.RadioButton
#End Region
End Class
