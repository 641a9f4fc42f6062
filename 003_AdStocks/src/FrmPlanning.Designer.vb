<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPlanning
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
	Public WithEvents CmdLigne As System.Windows.Forms.Button
	Public WithEvents CmdGrFam As System.Windows.Forms.Button
	Public WithEvents TxtFam1 As System.Windows.Forms.TextBox
	Public WithEvents TxtFam0 As System.Windows.Forms.TextBox
	Public WithEvents FraFam As System.Windows.Forms.GroupBox
	Public WithEvents TxtDate1 As System.Windows.Forms.TextBox
	Public WithEvents TxtDate0 As System.Windows.Forms.TextBox
	Public WithEvents LblDate1 As System.Windows.Forms.Label
	Public WithEvents LblDate0 As System.Windows.Forms.Label
	Public WithEvents FraFiltres As System.Windows.Forms.GroupBox
	Public WithEvents _TlbPlan_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbPlan_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbPlan_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbPlan_Button4 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbPlan_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbPlan_Button6 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbPlan_Button7 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbPlan As System.Windows.Forms.ToolStrip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPlanning))
        Me.CmdLigne = New System.Windows.Forms.Button()
        Me.FraFiltres = New System.Windows.Forms.GroupBox()
        Me.CmdGrFam = New System.Windows.Forms.Button()
        Me.FraFam = New System.Windows.Forms.GroupBox()
        Me.TxtFam1 = New System.Windows.Forms.TextBox()
        Me.TxtFam0 = New System.Windows.Forms.TextBox()
        Me.TxtDate1 = New System.Windows.Forms.TextBox()
        Me.TxtDate0 = New System.Windows.Forms.TextBox()
        Me.LblDate1 = New System.Windows.Forms.Label()
        Me.LblDate0 = New System.Windows.Forms.Label()
        Me.TlbPlan = New System.Windows.Forms.ToolStrip()
        Me._TlbPlan_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbPlan_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbPlan_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbPlan_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbPlan_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._TlbPlan_Button6 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbPlan_Button7 = New System.Windows.Forms.ToolStripButton()
        Me.C1FGDetail = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1FGBesoins = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FraFiltres.SuspendLayout
        Me.FraFam.SuspendLayout
        Me.TlbPlan.SuspendLayout
        CType(Me.C1FGDetail,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.C1FGBesoins,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'CmdLigne
        '
        Me.CmdLigne.BackColor = System.Drawing.Color.Gold
        Me.CmdLigne.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdLigne.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdLigne.Location = New System.Drawing.Point(0, 136)
        Me.CmdLigne.Name = "CmdLigne"
        Me.CmdLigne.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdLigne.Size = New System.Drawing.Size(25, 25)
        Me.CmdLigne.TabIndex = 11
        Me.CmdLigne.Text = ">>"
        Me.CmdLigne.UseVisualStyleBackColor = false
        '
        'FraFiltres
        '
        Me.FraFiltres.BackColor = System.Drawing.SystemColors.Control
        Me.FraFiltres.Controls.Add(Me.CmdGrFam)
        Me.FraFiltres.Controls.Add(Me.FraFam)
        Me.FraFiltres.Controls.Add(Me.TxtDate1)
        Me.FraFiltres.Controls.Add(Me.TxtDate0)
        Me.FraFiltres.Controls.Add(Me.LblDate1)
        Me.FraFiltres.Controls.Add(Me.LblDate0)
        Me.FraFiltres.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraFiltres.Location = New System.Drawing.Point(0, 48)
        Me.FraFiltres.Name = "FraFiltres"
        Me.FraFiltres.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraFiltres.Size = New System.Drawing.Size(481, 81)
        Me.FraFiltres.TabIndex = 1
        Me.FraFiltres.TabStop = false
        '
        'CmdGrFam
        '
        Me.CmdGrFam.BackColor = System.Drawing.SystemColors.Control
        Me.CmdGrFam.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdGrFam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdGrFam.Location = New System.Drawing.Point(248, 16)
        Me.CmdGrFam.Name = "CmdGrFam"
        Me.CmdGrFam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdGrFam.Size = New System.Drawing.Size(22, 19)
        Me.CmdGrFam.TabIndex = 10
        Me.CmdGrFam.Text = "?"
        Me.CmdGrFam.UseVisualStyleBackColor = false
        '
        'FraFam
        '
        Me.FraFam.BackColor = System.Drawing.SystemColors.Control
        Me.FraFam.Controls.Add(Me.TxtFam1)
        Me.FraFam.Controls.Add(Me.TxtFam0)
        Me.FraFam.Enabled = false
        Me.FraFam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraFam.Location = New System.Drawing.Point(8, 8)
        Me.FraFam.Name = "FraFam"
        Me.FraFam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraFam.Size = New System.Drawing.Size(232, 62)
        Me.FraFam.TabIndex = 7
        Me.FraFam.TabStop = false
        '
        'TxtFam1
        '
        Me.TxtFam1.AcceptsReturn = true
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
        Me.TxtFam0.AcceptsReturn = true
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
        Me.TxtDate1.AcceptsReturn = true
        Me.TxtDate1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDate1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDate1.Location = New System.Drawing.Point(408, 40)
        Me.TxtDate1.MaxLength = 0
        Me.TxtDate1.Name = "TxtDate1"
        Me.TxtDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate1.Size = New System.Drawing.Size(65, 20)
        Me.TxtDate1.TabIndex = 4
        Me.TxtDate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDate0
        '
        Me.TxtDate0.AcceptsReturn = true
        Me.TxtDate0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDate0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDate0.Location = New System.Drawing.Point(408, 16)
        Me.TxtDate0.MaxLength = 0
        Me.TxtDate0.Name = "TxtDate0"
        Me.TxtDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate0.Size = New System.Drawing.Size(65, 20)
        Me.TxtDate0.TabIndex = 2
        Me.TxtDate0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblDate1
        '
        Me.LblDate1.BackColor = System.Drawing.Color.Transparent
        Me.LblDate1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDate1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDate1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblDate1.Location = New System.Drawing.Point(304, 40)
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
        Me.LblDate0.Location = New System.Drawing.Point(304, 16)
        Me.LblDate0.Name = "LblDate0"
        Me.LblDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDate0.Size = New System.Drawing.Size(97, 17)
        Me.LblDate0.TabIndex = 3
        Me.LblDate0.Text = "Label1"
        Me.LblDate0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TlbPlan
        '
        Me.TlbPlan.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbPlan.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbPlan_Button1, Me._TlbPlan_Button2, Me._TlbPlan_Button3, Me._TlbPlan_Button4, Me._TlbPlan_Button5, Me._TlbPlan_Button6, Me._TlbPlan_Button7})
        Me.TlbPlan.Location = New System.Drawing.Point(0, 0)
        Me.TlbPlan.Name = "TlbPlan"
        Me.TlbPlan.Size = New System.Drawing.Size(718, 25)
        Me.TlbPlan.TabIndex = 0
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
        '_TlbPlan_Button6
        '
        Me._TlbPlan_Button6.Name = "_TlbPlan_Button6"
        Me._TlbPlan_Button6.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbPlan_Button7
        '
        Me._TlbPlan_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbPlan_Button7.Name = "_TlbPlan_Button7"
        Me._TlbPlan_Button7.Size = New System.Drawing.Size(23, 22)
        Me._TlbPlan_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'C1FGDetail
        '
        Me.C1FGDetail.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGDetail.AllowEditing = false
        Me.C1FGDetail.AutoGenerateColumns = false
        Me.C1FGDetail.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGDetail.ColumnInfo = resources.GetString("C1FGDetail.ColumnInfo")
        Me.C1FGDetail.Location = New System.Drawing.Point(24, 272)
        Me.C1FGDetail.Name = "C1FGDetail"
        Me.C1FGDetail.Rows.Count = 1
        Me.C1FGDetail.Rows.DefaultSize = 19
        Me.C1FGDetail.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGDetail.Size = New System.Drawing.Size(660, 144)
        Me.C1FGDetail.TabIndex = 40
        Me.C1FGDetail.Visible = false
        '
        'C1FGBesoins
        '
        Me.C1FGBesoins.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGBesoins.AllowEditing = false
        Me.C1FGBesoins.AutoGenerateColumns = false
        Me.C1FGBesoins.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGBesoins.ColumnInfo = resources.GetString("C1FGBesoins.ColumnInfo")
        Me.C1FGBesoins.Location = New System.Drawing.Point(29, 139)
        Me.C1FGBesoins.Name = "C1FGBesoins"
        Me.C1FGBesoins.Rows.Count = 1
        Me.C1FGBesoins.Rows.DefaultSize = 19
        Me.C1FGBesoins.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGBesoins.Size = New System.Drawing.Size(660, 144)
        Me.C1FGBesoins.TabIndex = 41
        '
        'FrmPlanning
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(718, 423)
        Me.Controls.Add(Me.C1FGBesoins)
        Me.Controls.Add(Me.C1FGDetail)
        Me.Controls.Add(Me.CmdLigne)
        Me.Controls.Add(Me.FraFiltres)
        Me.Controls.Add(Me.TlbPlan)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "FrmPlanning"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "f"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.FraFiltres.ResumeLayout(false)
        Me.FraFiltres.PerformLayout
        Me.FraFam.ResumeLayout(false)
        Me.FraFam.PerformLayout
        Me.TlbPlan.ResumeLayout(false)
        Me.TlbPlan.PerformLayout
        CType(Me.C1FGDetail,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.C1FGBesoins,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents C1FGDetail As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGBesoins As C1.Win.C1FlexGrid.C1FlexGrid
#End Region 
End Class
