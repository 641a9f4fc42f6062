<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCalCSeuil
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
	Public WithEvents TlbPlan As System.Windows.Forms.ToolStrip
	Public WithEvents _TlbPlan_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbPlan_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbPlan_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbPlan_Button4 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbPlan_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents FraFiltres As System.Windows.Forms.GroupBox
	Public WithEvents CmdFiltre As System.Windows.Forms.Button
	Public WithEvents CmdGrFam As System.Windows.Forms.Button
	Public WithEvents FraFam As System.Windows.Forms.GroupBox
	Public WithEvents TxtFam1 As System.Windows.Forms.TextBox
	Public WithEvents TxtFam0 As System.Windows.Forms.TextBox
	Public WithEvents TxtDate1 As System.Windows.Forms.TextBox
	Public WithEvents TxtDate0 As System.Windows.Forms.TextBox
	Public WithEvents LbMagasin As System.Windows.Forms.Label
	Public WithEvents LblDate1 As System.Windows.Forms.Label
	Public WithEvents LblDate0 As System.Windows.Forms.Label
	Public WithEvents FraMag As System.Windows.Forms.GroupBox
	Public WithEvents TxtMag0 As System.Windows.Forms.TextBox
	Public WithEvents TxtMag1 As System.Windows.Forms.TextBox
	Public WithEvents LblFamilles As System.Windows.Forms.Label
	Public WithEvents CmdPiece As System.Windows.Forms.Button
	Public WithEvents TxtPiece As System.Windows.Forms.TextBox
	Public WithEvents TlbFonctions As System.Windows.Forms.ToolStrip
	Public WithEvents _TlbFonctions_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbFonctions_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbFonctions_Button3 As System.Windows.Forms.ToolStripButton
	Friend WithEvents C1FGSeuil As C1.Win.C1FlexGrid.C1FlexGrid
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCalCSeuil))
Me.TlbPlan = New System.Windows.Forms.ToolStrip
Me._TlbPlan_Button1 = New System.Windows.Forms.ToolStripButton
Me._TlbPlan_Button2 = New System.Windows.Forms.ToolStripSeparator
Me._TlbPlan_Button3 = New System.Windows.Forms.ToolStripButton
Me._TlbPlan_Button4 = New System.Windows.Forms.ToolStripSeparator
Me._TlbPlan_Button5 = New System.Windows.Forms.ToolStripButton
Me.FraFiltres = New System.Windows.Forms.GroupBox
Me.CmdPiece = New System.Windows.Forms.Button
Me.TxtPiece = New System.Windows.Forms.TextBox
Me.LblFamilles = New System.Windows.Forms.Label
Me.FraMag = New System.Windows.Forms.GroupBox
Me.TxtMag0 = New System.Windows.Forms.TextBox
Me.TxtMag1 = New System.Windows.Forms.TextBox
Me.CmdFiltre = New System.Windows.Forms.Button
Me.CmdGrFam = New System.Windows.Forms.Button
Me.FraFam = New System.Windows.Forms.GroupBox
Me.TxtFam1 = New System.Windows.Forms.TextBox
Me.TxtFam0 = New System.Windows.Forms.TextBox
Me.TxtDate1 = New System.Windows.Forms.TextBox
Me.TxtDate0 = New System.Windows.Forms.TextBox
Me.LbMagasin = New System.Windows.Forms.Label
Me.LblDate1 = New System.Windows.Forms.Label
Me.LblDate0 = New System.Windows.Forms.Label
Me.TlbFonctions = New System.Windows.Forms.ToolStrip
Me._TlbFonctions_Button1 = New System.Windows.Forms.ToolStripButton
Me._TlbFonctions_Button2 = New System.Windows.Forms.ToolStripSeparator
Me._TlbFonctions_Button3 = New System.Windows.Forms.ToolStripButton
Me.C1FGSeuil = New C1.Win.C1FlexGrid.C1FlexGrid
Me.TlbPlan.SuspendLayout()
Me.FraFiltres.SuspendLayout()
Me.FraMag.SuspendLayout()
Me.FraFam.SuspendLayout()
Me.TlbFonctions.SuspendLayout()
CType(Me.C1FGSeuil, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'TlbPlan
'
Me.TlbPlan.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
Me.TlbPlan.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbPlan_Button1, Me._TlbPlan_Button2, Me._TlbPlan_Button3, Me._TlbPlan_Button4, Me._TlbPlan_Button5})
Me.TlbPlan.Location = New System.Drawing.Point(0, 0)
Me.TlbPlan.Name = "TlbPlan"
Me.TlbPlan.Size = New System.Drawing.Size(1096, 25)
Me.TlbPlan.TabIndex = 14
'
'_TlbPlan_Button1
'
Me._TlbPlan_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
Me._TlbPlan_Button1.Name = "_TlbPlan_Button1"
Me._TlbPlan_Button1.Size = New System.Drawing.Size(23, 22)
Me._TlbPlan_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
'
'_TlbPlan_Button2
'
Me._TlbPlan_Button2.Name = "_TlbPlan_Button2"
Me._TlbPlan_Button2.Size = New System.Drawing.Size(6, 25)
'
'_TlbPlan_Button3
'
Me._TlbPlan_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
Me._TlbPlan_Button3.Name = "_TlbPlan_Button3"
Me._TlbPlan_Button3.Size = New System.Drawing.Size(23, 22)
Me._TlbPlan_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
'
'_TlbPlan_Button4
'
Me._TlbPlan_Button4.Name = "_TlbPlan_Button4"
Me._TlbPlan_Button4.Size = New System.Drawing.Size(6, 25)
'
'_TlbPlan_Button5
'
Me._TlbPlan_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
Me._TlbPlan_Button5.Name = "_TlbPlan_Button5"
Me._TlbPlan_Button5.Size = New System.Drawing.Size(23, 22)
Me._TlbPlan_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
'
'FraFiltres
'
Me.FraFiltres.BackColor = System.Drawing.SystemColors.Control
Me.FraFiltres.Controls.Add(Me.CmdPiece)
Me.FraFiltres.Controls.Add(Me.TxtPiece)
Me.FraFiltres.Controls.Add(Me.LblFamilles)
Me.FraFiltres.Controls.Add(Me.FraMag)
Me.FraFiltres.Controls.Add(Me.CmdFiltre)
Me.FraFiltres.Controls.Add(Me.CmdGrFam)
Me.FraFiltres.Controls.Add(Me.FraFam)
Me.FraFiltres.Controls.Add(Me.TxtDate1)
Me.FraFiltres.Controls.Add(Me.TxtDate0)
Me.FraFiltres.Controls.Add(Me.LbMagasin)
Me.FraFiltres.Controls.Add(Me.LblDate1)
Me.FraFiltres.Controls.Add(Me.LblDate0)
Me.FraFiltres.ForeColor = System.Drawing.SystemColors.ControlText
Me.FraFiltres.Location = New System.Drawing.Point(12, 46)
Me.FraFiltres.Name = "FraFiltres"
Me.FraFiltres.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.FraFiltres.Size = New System.Drawing.Size(997, 106)
Me.FraFiltres.TabIndex = 16
Me.FraFiltres.TabStop = False
'
'CmdPiece
'
Me.CmdPiece.BackColor = System.Drawing.SystemColors.Control
Me.CmdPiece.Cursor = System.Windows.Forms.Cursors.Default
Me.CmdPiece.ForeColor = System.Drawing.SystemColors.ControlText
Me.CmdPiece.Location = New System.Drawing.Point(945, 64)
Me.CmdPiece.Name = "CmdPiece"
Me.CmdPiece.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.CmdPiece.Size = New System.Drawing.Size(33, 33)
Me.CmdPiece.TabIndex = 20
Me.CmdPiece.UseVisualStyleBackColor = False
'
'TxtPiece
'
Me.TxtPiece.AcceptsReturn = True
Me.TxtPiece.BackColor = System.Drawing.SystemColors.Window
Me.TxtPiece.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TxtPiece.Enabled = False
Me.TxtPiece.ForeColor = System.Drawing.SystemColors.WindowText
Me.TxtPiece.Location = New System.Drawing.Point(713, 42)
Me.TxtPiece.MaxLength = 0
Me.TxtPiece.Name = "TxtPiece"
Me.TxtPiece.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TxtPiece.Size = New System.Drawing.Size(265, 20)
Me.TxtPiece.TabIndex = 21
'
'LblFamilles
'
Me.LblFamilles.BackColor = System.Drawing.Color.Transparent
Me.LblFamilles.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.LblFamilles.Cursor = System.Windows.Forms.Cursors.Default
Me.LblFamilles.ForeColor = System.Drawing.SystemColors.WindowText
Me.LblFamilles.Location = New System.Drawing.Point(207, 16)
Me.LblFamilles.Name = "LblFamilles"
Me.LblFamilles.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LblFamilles.Size = New System.Drawing.Size(232, 17)
Me.LblFamilles.TabIndex = 19
Me.LblFamilles.Text = "Label1"
Me.LblFamilles.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'FraMag
'
Me.FraMag.BackColor = System.Drawing.SystemColors.Control
Me.FraMag.Controls.Add(Me.TxtMag0)
Me.FraMag.Controls.Add(Me.TxtMag1)
Me.FraMag.Enabled = False
Me.FraMag.ForeColor = System.Drawing.SystemColors.ControlText
Me.FraMag.Location = New System.Drawing.Point(504, 36)
Me.FraMag.Name = "FraMag"
Me.FraMag.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.FraMag.Size = New System.Drawing.Size(175, 62)
Me.FraMag.TabIndex = 17
Me.FraMag.TabStop = False
'
'TxtMag0
'
Me.TxtMag0.AcceptsReturn = True
Me.TxtMag0.BackColor = System.Drawing.SystemColors.Window
Me.TxtMag0.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TxtMag0.ForeColor = System.Drawing.SystemColors.WindowText
Me.TxtMag0.Location = New System.Drawing.Point(4, 13)
Me.TxtMag0.MaxLength = 0
Me.TxtMag0.Name = "TxtMag0"
Me.TxtMag0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TxtMag0.Size = New System.Drawing.Size(160, 20)
Me.TxtMag0.TabIndex = 8
'
'TxtMag1
'
Me.TxtMag1.AcceptsReturn = True
Me.TxtMag1.BackColor = System.Drawing.SystemColors.Window
Me.TxtMag1.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TxtMag1.ForeColor = System.Drawing.SystemColors.WindowText
Me.TxtMag1.Location = New System.Drawing.Point(3, 35)
Me.TxtMag1.MaxLength = 0
Me.TxtMag1.Name = "TxtMag1"
Me.TxtMag1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TxtMag1.Size = New System.Drawing.Size(161, 20)
Me.TxtMag1.TabIndex = 7
'
'CmdFiltre
'
Me.CmdFiltre.BackColor = System.Drawing.SystemColors.Control
Me.CmdFiltre.Cursor = System.Windows.Forms.Cursors.Default
Me.CmdFiltre.ForeColor = System.Drawing.SystemColors.ControlText
Me.CmdFiltre.Location = New System.Drawing.Point(685, 42)
Me.CmdFiltre.Name = "CmdFiltre"
Me.CmdFiltre.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.CmdFiltre.Size = New System.Drawing.Size(22, 19)
Me.CmdFiltre.TabIndex = 15
Me.CmdFiltre.Text = "?"
Me.CmdFiltre.UseVisualStyleBackColor = False
'
'CmdGrFam
'
Me.CmdGrFam.BackColor = System.Drawing.SystemColors.Control
Me.CmdGrFam.Cursor = System.Windows.Forms.Cursors.Default
Me.CmdGrFam.ForeColor = System.Drawing.SystemColors.ControlText
Me.CmdGrFam.Location = New System.Drawing.Point(445, 39)
Me.CmdGrFam.Name = "CmdGrFam"
Me.CmdGrFam.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.CmdGrFam.Size = New System.Drawing.Size(22, 19)
Me.CmdGrFam.TabIndex = 10
Me.CmdGrFam.Text = "?"
Me.CmdGrFam.UseVisualStyleBackColor = False
'
'FraFam
'
Me.FraFam.BackColor = System.Drawing.SystemColors.Control
Me.FraFam.Controls.Add(Me.TxtFam1)
Me.FraFam.Controls.Add(Me.TxtFam0)
Me.FraFam.Enabled = False
Me.FraFam.ForeColor = System.Drawing.SystemColors.ControlText
Me.FraFam.Location = New System.Drawing.Point(207, 36)
Me.FraFam.Name = "FraFam"
Me.FraFam.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.FraFam.Size = New System.Drawing.Size(232, 62)
Me.FraFam.TabIndex = 7
Me.FraFam.TabStop = False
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
Me.TxtFam1.TabIndex = 9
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
Me.TxtFam0.TabIndex = 8
Me.TxtFam0.Text = "*"
'
'TxtDate1
'
Me.TxtDate1.AcceptsReturn = True
Me.TxtDate1.BackColor = System.Drawing.SystemColors.Window
Me.TxtDate1.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TxtDate1.ForeColor = System.Drawing.SystemColors.WindowText
Me.TxtDate1.Location = New System.Drawing.Point(109, 65)
Me.TxtDate1.MaxLength = 0
Me.TxtDate1.Name = "TxtDate1"
Me.TxtDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TxtDate1.Size = New System.Drawing.Size(65, 20)
Me.TxtDate1.TabIndex = 4
Me.TxtDate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
'
'TxtDate0
'
Me.TxtDate0.AcceptsReturn = True
Me.TxtDate0.BackColor = System.Drawing.SystemColors.Window
Me.TxtDate0.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TxtDate0.ForeColor = System.Drawing.SystemColors.WindowText
Me.TxtDate0.Location = New System.Drawing.Point(109, 39)
Me.TxtDate0.MaxLength = 0
Me.TxtDate0.Name = "TxtDate0"
Me.TxtDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TxtDate0.Size = New System.Drawing.Size(65, 20)
Me.TxtDate0.TabIndex = 2
Me.TxtDate0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
'
'LbMagasin
'
Me.LbMagasin.BackColor = System.Drawing.Color.Transparent
Me.LbMagasin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.LbMagasin.Cursor = System.Windows.Forms.Cursors.Default
Me.LbMagasin.ForeColor = System.Drawing.SystemColors.WindowText
Me.LbMagasin.Location = New System.Drawing.Point(504, 16)
Me.LbMagasin.Name = "LbMagasin"
Me.LbMagasin.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LbMagasin.Size = New System.Drawing.Size(173, 17)
Me.LbMagasin.TabIndex = 16
Me.LbMagasin.Text = "Label1"
Me.LbMagasin.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'LblDate1
'
Me.LblDate1.BackColor = System.Drawing.Color.Transparent
Me.LblDate1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.LblDate1.Cursor = System.Windows.Forms.Cursors.Default
Me.LblDate1.ForeColor = System.Drawing.SystemColors.WindowText
Me.LblDate1.Location = New System.Drawing.Point(6, 68)
Me.LblDate1.Name = "LblDate1"
Me.LblDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LblDate1.Size = New System.Drawing.Size(97, 17)
Me.LblDate1.TabIndex = 5
Me.LblDate1.Text = "Label1"
Me.LblDate1.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'LblDate0
'
Me.LblDate0.BackColor = System.Drawing.Color.Transparent
Me.LblDate0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.LblDate0.Cursor = System.Windows.Forms.Cursors.Default
Me.LblDate0.ForeColor = System.Drawing.SystemColors.WindowText
Me.LblDate0.Location = New System.Drawing.Point(6, 42)
Me.LblDate0.Name = "LblDate0"
Me.LblDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LblDate0.Size = New System.Drawing.Size(97, 17)
Me.LblDate0.TabIndex = 3
Me.LblDate0.Text = "Label1"
Me.LblDate0.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'TlbFonctions
'
Me.TlbFonctions.Dock = System.Windows.Forms.DockStyle.None
Me.TlbFonctions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
Me.TlbFonctions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbFonctions_Button1, Me._TlbFonctions_Button2, Me._TlbFonctions_Button3})
Me.TlbFonctions.Location = New System.Drawing.Point(12, 385)
Me.TlbFonctions.Name = "TlbFonctions"
Me.TlbFonctions.Size = New System.Drawing.Size(55, 25)
Me.TlbFonctions.TabIndex = 17
'
'_TlbFonctions_Button1
'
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
'C1FGSeuil
'
Me.C1FGSeuil.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
Me.C1FGSeuil.AllowEditing = False
Me.C1FGSeuil.AutoGenerateColumns = False
Me.C1FGSeuil.ColumnInfo = resources.GetString("C1FGSeuil.ColumnInfo")
Me.C1FGSeuil.Location = New System.Drawing.Point(12, 156)
Me.C1FGSeuil.Name = "C1FGSeuil"
Me.C1FGSeuil.Rows.Count = 1
Me.C1FGSeuil.Rows.DefaultSize = 19
Me.C1FGSeuil.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
Me.C1FGSeuil.Size = New System.Drawing.Size(1080, 214)
Me.C1FGSeuil.StyleInfo = resources.GetString("C1FGSeuil.StyleInfo")
Me.C1FGSeuil.TabIndex = 40
'
'FrmCalCSeuil
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.ClientSize = New System.Drawing.Size(1096, 461)
Me.Controls.Add(Me.C1FGSeuil)
Me.Controls.Add(Me.TlbFonctions)
Me.Controls.Add(Me.FraFiltres)
Me.Controls.Add(Me.TlbPlan)
Me.Name = "FrmCalCSeuil"
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "Form1"
Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
Me.TlbPlan.ResumeLayout(False)
Me.TlbPlan.PerformLayout()
Me.FraFiltres.ResumeLayout(False)
Me.FraFiltres.PerformLayout()
Me.FraMag.ResumeLayout(False)
Me.FraMag.PerformLayout()
Me.FraFam.ResumeLayout(False)
Me.FraFam.PerformLayout()
Me.TlbFonctions.ResumeLayout(False)
Me.TlbFonctions.PerformLayout()
CType(Me.C1FGSeuil, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub
#End Region 
End Class
