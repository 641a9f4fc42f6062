<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDemandesPieces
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
	Public WithEvents ChKDem As System.Windows.Forms.CheckBox
	Public WithEvents TxtFam0 As System.Windows.Forms.TextBox
	Public WithEvents TxtFam1 As System.Windows.Forms.TextBox
	Public WithEvents FraFam As System.Windows.Forms.GroupBox
	Public WithEvents CmdGrFam As System.Windows.Forms.Button
	Public WithEvents TlbDemande_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents sep2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents TlbDemande_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents sep3 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents TlbDemande_Button4 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbDemande As System.Windows.Forms.ToolStrip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDemandesPieces))
		Me.ChKDem = New System.Windows.Forms.CheckBox
		Me.FraFam = New System.Windows.Forms.GroupBox
		Me.TxtFam0 = New System.Windows.Forms.TextBox
		Me.TxtFam1 = New System.Windows.Forms.TextBox
		Me.CmdGrFam = New System.Windows.Forms.Button
		Me.TlbDemande = New System.Windows.Forms.ToolStrip
		Me.TlbDemande_Button1 = New System.Windows.Forms.ToolStripButton
		Me.sep2 = New System.Windows.Forms.ToolStripSeparator
		Me.TlbDemande_Button3 = New System.Windows.Forms.ToolStripButton
		Me.sep3 = New System.Windows.Forms.ToolStripSeparator
		Me.TlbDemande_Button4 = New System.Windows.Forms.ToolStripButton
		Me.C1FGPieces = New C1.Win.C1FlexGrid.C1FlexGrid
		Me.TlbDemande_Button2 = New System.Windows.Forms.ToolStripButton
		Me.sep1 = New System.Windows.Forms.ToolStripSeparator
		Me.FraFam.SuspendLayout()
		Me.TlbDemande.SuspendLayout()
		CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ChKDem
		'
		Me.ChKDem.BackColor = System.Drawing.SystemColors.Control
		Me.ChKDem.Checked = True
		Me.ChKDem.CheckState = System.Windows.Forms.CheckState.Checked
		Me.ChKDem.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChKDem.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChKDem.Location = New System.Drawing.Point(280, 56)
		Me.ChKDem.Name = "ChKDem"
		Me.ChKDem.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChKDem.Size = New System.Drawing.Size(400, 17)
		Me.ChKDem.TabIndex = 6
		Me.ChKDem.Text = "Check1"
		Me.ChKDem.UseVisualStyleBackColor = False
		'
		'FraFam
		'
		Me.FraFam.BackColor = System.Drawing.SystemColors.Control
		Me.FraFam.Controls.Add(Me.TxtFam0)
		Me.FraFam.Controls.Add(Me.TxtFam1)
		Me.FraFam.Enabled = False
		Me.FraFam.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraFam.Location = New System.Drawing.Point(8, 48)
		Me.FraFam.Name = "FraFam"
		Me.FraFam.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraFam.Size = New System.Drawing.Size(232, 62)
		Me.FraFam.TabIndex = 3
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
		Me.TxtFam0.TabIndex = 5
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
		Me.TxtFam1.TabIndex = 4
		'
		'CmdGrFam
		'
		Me.CmdGrFam.BackColor = System.Drawing.SystemColors.Control
		Me.CmdGrFam.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdGrFam.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdGrFam.Location = New System.Drawing.Point(248, 56)
		Me.CmdGrFam.Name = "CmdGrFam"
		Me.CmdGrFam.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdGrFam.Size = New System.Drawing.Size(22, 19)
		Me.CmdGrFam.TabIndex = 2
		Me.CmdGrFam.Text = "?"
		Me.CmdGrFam.UseVisualStyleBackColor = False
		'
		'TlbDemande
		'
		Me.TlbDemande.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbDemande.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlbDemande_Button1, Me.sep1, Me.TlbDemande_Button2, Me.sep2, Me.TlbDemande_Button3, Me.sep3, Me.TlbDemande_Button4})
		Me.TlbDemande.Location = New System.Drawing.Point(0, 0)
		Me.TlbDemande.Name = "TlbDemande"
		Me.TlbDemande.Size = New System.Drawing.Size(759, 25)
		Me.TlbDemande.TabIndex = 1
		'
		'TlbDemande_Button1
		'
		Me.TlbDemande_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.TlbDemande_Button1.Name = "TlbDemande_Button1"
		Me.TlbDemande_Button1.Size = New System.Drawing.Size(23, 22)
		Me.TlbDemande_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'sep2
		'
		Me.sep2.Name = "sep2"
		Me.sep2.Size = New System.Drawing.Size(6, 25)
		'
		'TlbDemande_Button3
		'
		Me.TlbDemande_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.TlbDemande_Button3.Name = "TlbDemande_Button3"
		Me.TlbDemande_Button3.Size = New System.Drawing.Size(23, 22)
		Me.TlbDemande_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'sep3
		'
		Me.sep3.Name = "sep3"
		Me.sep3.Size = New System.Drawing.Size(6, 25)
		'
		'TlbDemande_Button4
		'
		Me.TlbDemande_Button4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.TlbDemande_Button4.Name = "TlbDemande_Button4"
		Me.TlbDemande_Button4.Size = New System.Drawing.Size(23, 22)
		Me.TlbDemande_Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'C1FGPieces
		'
		Me.C1FGPieces.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
		Me.C1FGPieces.AllowEditing = False
		Me.C1FGPieces.AutoGenerateColumns = False
		Me.C1FGPieces.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
		Me.C1FGPieces.ColumnInfo = resources.GetString("C1FGPieces.ColumnInfo")
		Me.C1FGPieces.Location = New System.Drawing.Point(4, 116)
		Me.C1FGPieces.Name = "C1FGPieces"
		Me.C1FGPieces.Rows.Count = 1
		Me.C1FGPieces.Rows.DefaultSize = 19
		Me.C1FGPieces.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
		Me.C1FGPieces.Size = New System.Drawing.Size(752, 327)
		Me.C1FGPieces.TabIndex = 40
		'
		'TlbDemande_Button2
		'
		Me.TlbDemande_Button2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.TlbDemande_Button2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.TlbDemande_Button2.Name = "TlbDemande_Button2"
		Me.TlbDemande_Button2.Size = New System.Drawing.Size(23, 22)
		Me.TlbDemande_Button2.Text = "ToolStripButton1"
		'
		'sep1
		'
		Me.sep1.Name = "sep1"
		Me.sep1.Size = New System.Drawing.Size(6, 25)
		'
		'FrmDemandesPieces
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(759, 502)
		Me.Controls.Add(Me.C1FGPieces)
		Me.Controls.Add(Me.ChKDem)
		Me.Controls.Add(Me.FraFam)
		Me.Controls.Add(Me.CmdGrFam)
		Me.Controls.Add(Me.TlbDemande)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "FrmDemandesPieces"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.FraFam.ResumeLayout(False)
		Me.FraFam.PerformLayout()
		Me.TlbDemande.ResumeLayout(False)
		Me.TlbDemande.PerformLayout()
		CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents C1FGPieces As C1.Win.C1FlexGrid.C1FlexGrid
	Friend WithEvents sep1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents TlbDemande_Button2 As System.Windows.Forms.ToolStripButton
#End Region 
End Class
