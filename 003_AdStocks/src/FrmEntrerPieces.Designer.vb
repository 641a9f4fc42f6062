<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEntrerPieces
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents RdbFiltre2 As System.Windows.Forms.RadioButton
	Public WithEvents CmdFiltre As System.Windows.Forms.Button
	Public WithEvents TxtFiltre As System.Windows.Forms.TextBox
	Public WithEvents RdbFiltre1 As System.Windows.Forms.RadioButton
	Public WithEvents RdbFiltre0 As System.Windows.Forms.RadioButton
	Public WithEvents TxtFam1 As System.Windows.Forms.TextBox
	Public WithEvents TxtFam0 As System.Windows.Forms.TextBox
	Public WithEvents FraFam As System.Windows.Forms.GroupBox
	Public WithEvents CmdGrFam As System.Windows.Forms.Button
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents __TlbFonctions_1_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbFonctions1 As System.Windows.Forms.ToolStrip
    Public WithEvents __TlbFonctions_0_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents __TlbFonctions_0_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents __TlbFonctions_0_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbFonctions0 As System.Windows.Forms.ToolStrip
    Public WithEvents __TlbFonctions_2_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbFonctions2 As System.Windows.Forms.ToolStrip
    Public WithEvents FraCde As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEntrerPieces))
		Me.RdbFiltre2 = New System.Windows.Forms.RadioButton
		Me.CmdFiltre = New System.Windows.Forms.Button
		Me.TxtFiltre = New System.Windows.Forms.TextBox
		Me.RdbFiltre1 = New System.Windows.Forms.RadioButton
		Me.RdbFiltre0 = New System.Windows.Forms.RadioButton
		Me.FraFam = New System.Windows.Forms.GroupBox
		Me.TxtFam1 = New System.Windows.Forms.TextBox
		Me.TxtFam0 = New System.Windows.Forms.TextBox
		Me.CmdGrFam = New System.Windows.Forms.Button
		Me.FraCde = New System.Windows.Forms.GroupBox
		Me.C1FGChoix = New C1.Win.C1FlexGrid.C1FlexGrid
		Me.CmdVA0 = New System.Windows.Forms.Button
		Me.CmdVA1 = New System.Windows.Forms.Button
		Me.TlbFonctions1 = New System.Windows.Forms.ToolStrip
		Me.__TlbFonctions_1_Button1 = New System.Windows.Forms.ToolStripButton
		Me.TlbFonctions0 = New System.Windows.Forms.ToolStrip
		Me.__TlbFonctions_0_Button1 = New System.Windows.Forms.ToolStripButton
		Me.__TlbFonctions_0_Button2 = New System.Windows.Forms.ToolStripSeparator
		Me.__TlbFonctions_0_Button3 = New System.Windows.Forms.ToolStripButton
		Me.TlbFonctions2 = New System.Windows.Forms.ToolStrip
		Me.__TlbFonctions_2_Button1 = New System.Windows.Forms.ToolStripButton
		Me.C1Cbo_Tiers = New C1.Win.C1List.C1Combo
		Me.C1FGPieces = New C1.Win.C1FlexGrid.C1FlexGrid
		Me.FraFam.SuspendLayout()
		Me.FraCde.SuspendLayout()
		CType(Me.C1FGChoix, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TlbFonctions1.SuspendLayout()
		Me.TlbFonctions0.SuspendLayout()
		Me.TlbFonctions2.SuspendLayout()
		CType(Me.C1Cbo_Tiers, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.RdbFiltre2.BackColor = System.Drawing.SystemColors.Control
		Me.RdbFiltre2.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbFiltre2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbFiltre2.Location = New System.Drawing.Point(568, 0)
		Me.RdbFiltre2.Name = "RdbFiltre2"
		Me.RdbFiltre2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbFiltre2.Size = New System.Drawing.Size(209, 17)
		Me.RdbFiltre2.TabIndex = 15
		Me.RdbFiltre2.TabStop = True
		Me.RdbFiltre2.Text = "Option1"
		Me.RdbFiltre2.UseVisualStyleBackColor = False
		Me.CmdFiltre.BackColor = System.Drawing.SystemColors.Control
		Me.CmdFiltre.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdFiltre.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdFiltre.Location = New System.Drawing.Point(264, 24)
		Me.CmdFiltre.Name = "CmdFiltre"
		Me.CmdFiltre.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdFiltre.Size = New System.Drawing.Size(22, 19)
		Me.CmdFiltre.TabIndex = 12
		Me.CmdFiltre.Text = "?"
		Me.CmdFiltre.UseVisualStyleBackColor = False
		Me.TxtFiltre.AcceptsReturn = True
		Me.TxtFiltre.BackColor = System.Drawing.SystemColors.Window
		Me.TxtFiltre.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtFiltre.Enabled = False
		Me.TxtFiltre.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtFiltre.Location = New System.Drawing.Point(0, 24)
		Me.TxtFiltre.MaxLength = 0
		Me.TxtFiltre.Name = "TxtFiltre"
		Me.TxtFiltre.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtFiltre.Size = New System.Drawing.Size(257, 20)
		Me.TxtFiltre.TabIndex = 11
		Me.RdbFiltre1.BackColor = System.Drawing.SystemColors.Control
		Me.RdbFiltre1.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbFiltre1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbFiltre1.Location = New System.Drawing.Point(296, 0)
		Me.RdbFiltre1.Name = "RdbFiltre1"
		Me.RdbFiltre1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbFiltre1.Size = New System.Drawing.Size(233, 17)
		Me.RdbFiltre1.TabIndex = 8
		Me.RdbFiltre1.TabStop = True
		Me.RdbFiltre1.Text = "Option1"
		Me.RdbFiltre1.UseVisualStyleBackColor = False
		Me.RdbFiltre0.BackColor = System.Drawing.SystemColors.Control
		Me.RdbFiltre0.Checked = True
		Me.RdbFiltre0.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbFiltre0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbFiltre0.Location = New System.Drawing.Point(0, 0)
		Me.RdbFiltre0.Name = "RdbFiltre0"
		Me.RdbFiltre0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbFiltre0.Size = New System.Drawing.Size(121, 17)
		Me.RdbFiltre0.TabIndex = 7
		Me.RdbFiltre0.TabStop = True
		Me.RdbFiltre0.Text = "Option1"
		Me.RdbFiltre0.UseVisualStyleBackColor = False
		Me.FraFam.BackColor = System.Drawing.SystemColors.Control
		Me.FraFam.Controls.Add(Me.TxtFam1)
		Me.FraFam.Controls.Add(Me.TxtFam0)
		Me.FraFam.Enabled = False
		Me.FraFam.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraFam.Location = New System.Drawing.Point(296, 16)
		Me.FraFam.Name = "FraFam"
		Me.FraFam.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraFam.Size = New System.Drawing.Size(232, 62)
		Me.FraFam.TabIndex = 3
		Me.FraFam.TabStop = False
		Me.TxtFam1.AcceptsReturn = True
		Me.TxtFam1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtFam1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtFam1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtFam1.Location = New System.Drawing.Point(3, 35)
		Me.TxtFam1.MaxLength = 0
		Me.TxtFam1.Name = "TxtFam1"
		Me.TxtFam1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtFam1.Size = New System.Drawing.Size(225, 20)
		Me.TxtFam1.TabIndex = 5
		Me.TxtFam0.AcceptsReturn = True
		Me.TxtFam0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtFam0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtFam0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtFam0.Location = New System.Drawing.Point(4, 13)
		Me.TxtFam0.MaxLength = 0
		Me.TxtFam0.Name = "TxtFam0"
		Me.TxtFam0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtFam0.Size = New System.Drawing.Size(162, 20)
		Me.TxtFam0.TabIndex = 4
		Me.CmdGrFam.BackColor = System.Drawing.SystemColors.Control
		Me.CmdGrFam.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdGrFam.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdGrFam.Location = New System.Drawing.Point(536, 24)
		Me.CmdGrFam.Name = "CmdGrFam"
		Me.CmdGrFam.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdGrFam.Size = New System.Drawing.Size(22, 19)
		Me.CmdGrFam.TabIndex = 2
		Me.CmdGrFam.Text = "?"
		Me.CmdGrFam.UseVisualStyleBackColor = False
		Me.FraCde.BackColor = System.Drawing.SystemColors.Control
		Me.FraCde.Controls.Add(Me.C1FGPieces)
		Me.FraCde.Controls.Add(Me.C1FGChoix)
		Me.FraCde.Controls.Add(Me.CmdVA0)
		Me.FraCde.Controls.Add(Me.CmdVA1)
		Me.FraCde.Controls.Add(Me.TlbFonctions1)
		Me.FraCde.Controls.Add(Me.TlbFonctions0)
		Me.FraCde.Controls.Add(Me.TlbFonctions2)
		Me.FraCde.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraCde.Location = New System.Drawing.Point(0, 80)
		Me.FraCde.Name = "FraCde"
		Me.FraCde.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraCde.Size = New System.Drawing.Size(785, 436)
		Me.FraCde.TabIndex = 0
		Me.FraCde.TabStop = False
		Me.C1FGChoix.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
		Me.C1FGChoix.AllowEditing = False
		Me.C1FGChoix.AutoGenerateColumns = False
		Me.C1FGChoix.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
		Me.C1FGChoix.ColumnInfo = resources.GetString("C1FGChoix.ColumnInfo")
		Me.C1FGChoix.Location = New System.Drawing.Point(4, 216)
		Me.C1FGChoix.Name = "C1FGChoix"
		Me.C1FGChoix.Rows.Count = 1
		Me.C1FGChoix.Rows.DefaultSize = 19
		Me.C1FGChoix.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
		Me.C1FGChoix.Size = New System.Drawing.Size(780, 160)
		Me.C1FGChoix.TabIndex = 40
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(312, 384)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 17
		Me.CmdVA0.UseVisualStyleBackColor = False
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(424, 384)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 16
		Me.CmdVA1.UseVisualStyleBackColor = False
		Me.TlbFonctions1.Dock = System.Windows.Forms.DockStyle.None
		Me.TlbFonctions1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbFonctions1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.__TlbFonctions_1_Button1})
		Me.TlbFonctions1.Location = New System.Drawing.Point(8, 176)
		Me.TlbFonctions1.Name = "TlbFonctions1"
		Me.TlbFonctions1.Size = New System.Drawing.Size(27, 25)
		Me.TlbFonctions1.TabIndex = 9
		Me.__TlbFonctions_1_Button1.AutoSize = False
		Me.__TlbFonctions_1_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.__TlbFonctions_1_Button1.Name = "__TlbFonctions_1_Button1"
		Me.__TlbFonctions_1_Button1.Size = New System.Drawing.Size(24, 22)
		Me.__TlbFonctions_1_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.TlbFonctions0.Dock = System.Windows.Forms.DockStyle.None
		Me.TlbFonctions0.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbFonctions0.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.__TlbFonctions_0_Button1, Me.__TlbFonctions_0_Button2, Me.__TlbFonctions_0_Button3})
		Me.TlbFonctions0.Location = New System.Drawing.Point(8, 384)
		Me.TlbFonctions0.Name = "TlbFonctions0"
		Me.TlbFonctions0.Size = New System.Drawing.Size(55, 25)
		Me.TlbFonctions0.TabIndex = 10
		Me.__TlbFonctions_0_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.__TlbFonctions_0_Button1.Name = "__TlbFonctions_0_Button1"
		Me.__TlbFonctions_0_Button1.Size = New System.Drawing.Size(23, 22)
		Me.__TlbFonctions_0_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.__TlbFonctions_0_Button2.Name = "__TlbFonctions_0_Button2"
		Me.__TlbFonctions_0_Button2.Size = New System.Drawing.Size(6, 25)
		Me.__TlbFonctions_0_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.__TlbFonctions_0_Button3.Name = "__TlbFonctions_0_Button3"
		Me.__TlbFonctions_0_Button3.Size = New System.Drawing.Size(23, 22)
		Me.__TlbFonctions_0_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.TlbFonctions2.Dock = System.Windows.Forms.DockStyle.None
		Me.TlbFonctions2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbFonctions2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.__TlbFonctions_2_Button1})
		Me.TlbFonctions2.Location = New System.Drawing.Point(736, 176)
		Me.TlbFonctions2.Name = "TlbFonctions2"
		Me.TlbFonctions2.Size = New System.Drawing.Size(27, 25)
		Me.TlbFonctions2.TabIndex = 13
		Me.__TlbFonctions_2_Button1.AutoSize = False
		Me.__TlbFonctions_2_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.__TlbFonctions_2_Button1.Name = "__TlbFonctions_2_Button1"
		Me.__TlbFonctions_2_Button1.Size = New System.Drawing.Size(24, 22)
		Me.__TlbFonctions_2_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
		Me.C1Cbo_Tiers.Location = New System.Drawing.Point(568, 24)
		Me.C1Cbo_Tiers.MatchEntryTimeout = CType(2000, Long)
		Me.C1Cbo_Tiers.MaxDropDownItems = CType(5, Short)
		Me.C1Cbo_Tiers.MaxLength = 32767
		Me.C1Cbo_Tiers.MouseCursor = System.Windows.Forms.Cursors.Default
		Me.C1Cbo_Tiers.Name = "C1Cbo_Tiers"
		Me.C1Cbo_Tiers.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
		Me.C1Cbo_Tiers.RowSubDividerColor = System.Drawing.Color.DarkGray
		Me.C1Cbo_Tiers.Size = New System.Drawing.Size(209, 21)
		Me.C1Cbo_Tiers.TabIndex = 16
		Me.C1Cbo_Tiers.Text = "C1Combo1"
		Me.C1Cbo_Tiers.PropBag = resources.GetString("C1Cbo_Tiers.PropBag")
		Me.C1FGPieces.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
		Me.C1FGPieces.AllowEditing = False
		Me.C1FGPieces.AutoGenerateColumns = False
		Me.C1FGPieces.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
		Me.C1FGPieces.ColumnInfo = "3,0,0,0,0,95,Columns:0{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "1{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9)
		Me.C1FGPieces.Location = New System.Drawing.Point(4, 8)
		Me.C1FGPieces.Name = "C1FGPieces"
		Me.C1FGPieces.Rows.Count = 1
		Me.C1FGPieces.Rows.DefaultSize = 19
		Me.C1FGPieces.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
		Me.C1FGPieces.Size = New System.Drawing.Size(776, 164)
		Me.C1FGPieces.TabIndex = 41
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6, 13)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(784, 520)
		Me.ControlBox = False
		Me.Controls.Add(Me.C1Cbo_Tiers)
		Me.Controls.Add(Me.RdbFiltre2)
		Me.Controls.Add(Me.CmdFiltre)
		Me.Controls.Add(Me.TxtFiltre)
		Me.Controls.Add(Me.RdbFiltre1)
		Me.Controls.Add(Me.RdbFiltre0)
		Me.Controls.Add(Me.FraFam)
		Me.Controls.Add(Me.CmdGrFam)
		Me.Controls.Add(Me.FraCde)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(4, 4)
		Me.Name = "FrmEntrerPieces"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.FraFam.ResumeLayout(False)
		Me.FraFam.PerformLayout()
		Me.FraCde.ResumeLayout(False)
		Me.FraCde.PerformLayout()
		CType(Me.C1FGChoix, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TlbFonctions1.ResumeLayout(False)
		Me.TlbFonctions1.PerformLayout()
		Me.TlbFonctions0.ResumeLayout(False)
		Me.TlbFonctions0.PerformLayout()
		Me.TlbFonctions2.ResumeLayout(False)
		Me.TlbFonctions2.PerformLayout()
		CType(Me.C1Cbo_Tiers, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

End Sub
    Friend WithEvents C1Cbo_Tiers As C1.Win.C1List.C1Combo
    Friend WithEvents C1FGChoix As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGPieces As C1.Win.C1FlexGrid.C1FlexGrid
#End Region 
End Class
