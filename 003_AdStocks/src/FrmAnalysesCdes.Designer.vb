<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmAnalysesCdes
#Region "Code généré par le Concepteur Windows Form "
	
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Cet appel est requis par le Concepteur Windows Form.
		InitializeComponent()
	End Sub
	'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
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
	Public WithEvents TxtTotaux1 As System.Windows.Forms.TextBox
	Public WithEvents TxtTotaux0 As System.Windows.Forms.TextBox
	Public WithEvents RdbFiltre3 As System.Windows.Forms.RadioButton
    Public WithEvents RdbType1 As System.Windows.Forms.RadioButton
    Public WithEvents RdbType0 As System.Windows.Forms.RadioButton
    Public WithEvents FraType As System.Windows.Forms.GroupBox
	Public WithEvents RdbFiltre2 As System.Windows.Forms.RadioButton
	Public WithEvents RdbFiltre1 As System.Windows.Forms.RadioButton
	Public WithEvents RdbFiltre0 As System.Windows.Forms.RadioButton
    Public WithEvents TxtDate0 As System.Windows.Forms.TextBox
    Public WithEvents TxtDate1 As System.Windows.Forms.TextBox
    Public WithEvents LblDate0 As System.Windows.Forms.Label
    Public WithEvents LblDate1 As System.Windows.Forms.Label
    Public WithEvents FraFiltres As System.Windows.Forms.GroupBox
    Public WithEvents _TlbPannes_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbPannes_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbPannes_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbPannes As System.Windows.Forms.ToolStrip
    Public WithEvents LblTotaux1 As System.Windows.Forms.Label
    Public WithEvents LblTotaux0 As System.Windows.Forms.Label
	'NOTE : La procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAnalysesCdes))
		Me.TxtTotaux1 = New System.Windows.Forms.TextBox()
		Me.TxtTotaux0 = New System.Windows.Forms.TextBox()
		Me.FraFiltres = New System.Windows.Forms.GroupBox()
		Me.RdbFiltre5 = New System.Windows.Forms.RadioButton()
		Me.RdbFiltre4 = New System.Windows.Forms.RadioButton()
		Me.RdbFiltre3 = New System.Windows.Forms.RadioButton()
		Me.FraType = New System.Windows.Forms.GroupBox()
		Me.RdbType1 = New System.Windows.Forms.RadioButton()
		Me.RdbType0 = New System.Windows.Forms.RadioButton()
		Me.RdbFiltre2 = New System.Windows.Forms.RadioButton()
		Me.RdbFiltre1 = New System.Windows.Forms.RadioButton()
		Me.RdbFiltre0 = New System.Windows.Forms.RadioButton()
		Me.TxtDate0 = New System.Windows.Forms.TextBox()
		Me.TxtDate1 = New System.Windows.Forms.TextBox()
		Me.LblDate0 = New System.Windows.Forms.Label()
		Me.LblDate1 = New System.Windows.Forms.Label()
		Me.TlbPannes = New System.Windows.Forms.ToolStrip()
		Me._TlbPannes_Button1 = New System.Windows.Forms.ToolStripButton()
		Me._TlbPannes_Button2 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbPannes_Button3 = New System.Windows.Forms.ToolStripButton()
		Me.LblTotaux1 = New System.Windows.Forms.Label()
		Me.LblTotaux0 = New System.Windows.Forms.Label()
		Me.C1FGBilans = New C1.Win.C1FlexGrid.C1FlexGrid()
		Me.FraFiltres.SuspendLayout()
		Me.FraType.SuspendLayout()
		Me.TlbPannes.SuspendLayout()
		CType(Me.C1FGBilans, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.TxtTotaux1.AcceptsReturn = True
		Me.TxtTotaux1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtTotaux1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtTotaux1.Enabled = False
		Me.TxtTotaux1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtTotaux1.Location = New System.Drawing.Point(640, 128)
		Me.TxtTotaux1.MaxLength = 0
		Me.TxtTotaux1.Name = "TxtTotaux1"
		Me.TxtTotaux1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtTotaux1.Size = New System.Drawing.Size(153, 20)
		Me.TxtTotaux1.TabIndex = 16
		Me.TxtTotaux1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.TxtTotaux0.AcceptsReturn = True
		Me.TxtTotaux0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtTotaux0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtTotaux0.Enabled = False
		Me.TxtTotaux0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtTotaux0.Location = New System.Drawing.Point(640, 80)
		Me.TxtTotaux0.MaxLength = 0
		Me.TxtTotaux0.Name = "TxtTotaux0"
		Me.TxtTotaux0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtTotaux0.Size = New System.Drawing.Size(153, 20)
		Me.TxtTotaux0.TabIndex = 15
		Me.TxtTotaux0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.FraFiltres.BackColor = System.Drawing.SystemColors.Control
		Me.FraFiltres.Controls.Add(Me.RdbFiltre5)
		Me.FraFiltres.Controls.Add(Me.RdbFiltre4)
		Me.FraFiltres.Controls.Add(Me.RdbFiltre3)
		Me.FraFiltres.Controls.Add(Me.FraType)
		Me.FraFiltres.Controls.Add(Me.RdbFiltre2)
		Me.FraFiltres.Controls.Add(Me.RdbFiltre1)
		Me.FraFiltres.Controls.Add(Me.RdbFiltre0)
		Me.FraFiltres.Controls.Add(Me.TxtDate0)
		Me.FraFiltres.Controls.Add(Me.TxtDate1)
		Me.FraFiltres.Controls.Add(Me.LblDate0)
		Me.FraFiltres.Controls.Add(Me.LblDate1)
		Me.FraFiltres.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraFiltres.Location = New System.Drawing.Point(0, 48)
		Me.FraFiltres.Name = "FraFiltres"
		Me.FraFiltres.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraFiltres.Size = New System.Drawing.Size(633, 120)
		Me.FraFiltres.TabIndex = 0
		Me.FraFiltres.TabStop = False
		Me.RdbFiltre5.BackColor = System.Drawing.SystemColors.Control
		Me.RdbFiltre5.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbFiltre5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbFiltre5.Location = New System.Drawing.Point(200, 92)
		Me.RdbFiltre5.Name = "RdbFiltre5"
		Me.RdbFiltre5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbFiltre5.Size = New System.Drawing.Size(177, 17)
		Me.RdbFiltre5.TabIndex = 19
		Me.RdbFiltre5.TabStop = True
		Me.RdbFiltre5.Text = "Option1"
		Me.RdbFiltre5.UseVisualStyleBackColor = False
		Me.RdbFiltre4.BackColor = System.Drawing.SystemColors.Control
		Me.RdbFiltre4.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbFiltre4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbFiltre4.Location = New System.Drawing.Point(200, 71)
		Me.RdbFiltre4.Name = "RdbFiltre4"
		Me.RdbFiltre4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbFiltre4.Size = New System.Drawing.Size(177, 17)
		Me.RdbFiltre4.TabIndex = 18
		Me.RdbFiltre4.TabStop = True
		Me.RdbFiltre4.Text = "Option1"
		Me.RdbFiltre4.UseVisualStyleBackColor = False
		Me.RdbFiltre3.BackColor = System.Drawing.SystemColors.Control
		Me.RdbFiltre3.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbFiltre3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbFiltre3.Location = New System.Drawing.Point(200, 48)
		Me.RdbFiltre3.Name = "RdbFiltre3"
		Me.RdbFiltre3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbFiltre3.Size = New System.Drawing.Size(177, 17)
		Me.RdbFiltre3.TabIndex = 17
		Me.RdbFiltre3.TabStop = True
		Me.RdbFiltre3.Text = "Option1"
		Me.RdbFiltre3.UseVisualStyleBackColor = False
		Me.FraType.BackColor = System.Drawing.SystemColors.Control
		Me.FraType.Controls.Add(Me.RdbType1)
		Me.FraType.Controls.Add(Me.RdbType0)
		Me.FraType.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraType.Location = New System.Drawing.Point(400, 16)
		Me.FraType.Name = "FraType"
		Me.FraType.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraType.Size = New System.Drawing.Size(225, 73)
		Me.FraType.TabIndex = 10
		Me.FraType.TabStop = False
		Me.RdbType1.BackColor = System.Drawing.SystemColors.Control
		Me.RdbType1.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbType1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbType1.Location = New System.Drawing.Point(8, 48)
		Me.RdbType1.Name = "RdbType1"
		Me.RdbType1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbType1.Size = New System.Drawing.Size(201, 17)
		Me.RdbType1.TabIndex = 12
		Me.RdbType1.TabStop = True
		Me.RdbType1.Text = "Option1"
		Me.RdbType1.UseVisualStyleBackColor = False
		Me.RdbType0.BackColor = System.Drawing.SystemColors.Control
		Me.RdbType0.Checked = True
		Me.RdbType0.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbType0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbType0.Location = New System.Drawing.Point(8, 16)
		Me.RdbType0.Name = "RdbType0"
		Me.RdbType0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbType0.Size = New System.Drawing.Size(201, 17)
		Me.RdbType0.TabIndex = 11
		Me.RdbType0.TabStop = True
		Me.RdbType0.Text = "Option1"
		Me.RdbType0.UseVisualStyleBackColor = False
		Me.RdbFiltre2.BackColor = System.Drawing.SystemColors.Control
		Me.RdbFiltre2.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbFiltre2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbFiltre2.Location = New System.Drawing.Point(8, 94)
		Me.RdbFiltre2.Name = "RdbFiltre2"
		Me.RdbFiltre2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbFiltre2.Size = New System.Drawing.Size(177, 17)
		Me.RdbFiltre2.TabIndex = 8
		Me.RdbFiltre2.TabStop = True
		Me.RdbFiltre2.Text = "Option1"
		Me.RdbFiltre2.UseVisualStyleBackColor = False
		Me.RdbFiltre1.BackColor = System.Drawing.SystemColors.Control
		Me.RdbFiltre1.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbFiltre1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbFiltre1.Location = New System.Drawing.Point(8, 71)
		Me.RdbFiltre1.Name = "RdbFiltre1"
		Me.RdbFiltre1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbFiltre1.Size = New System.Drawing.Size(169, 17)
		Me.RdbFiltre1.TabIndex = 7
		Me.RdbFiltre1.TabStop = True
		Me.RdbFiltre1.Text = "Option1"
		Me.RdbFiltre1.UseVisualStyleBackColor = False
		Me.RdbFiltre0.BackColor = System.Drawing.SystemColors.Control
		Me.RdbFiltre0.Checked = True
		Me.RdbFiltre0.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbFiltre0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbFiltre0.Location = New System.Drawing.Point(8, 48)
		Me.RdbFiltre0.Name = "RdbFiltre0"
		Me.RdbFiltre0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbFiltre0.Size = New System.Drawing.Size(169, 17)
		Me.RdbFiltre0.TabIndex = 6
		Me.RdbFiltre0.TabStop = True
		Me.RdbFiltre0.Text = "Option1"
		Me.RdbFiltre0.UseVisualStyleBackColor = False
		Me.TxtDate0.AcceptsReturn = True
		Me.TxtDate0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDate0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDate0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDate0.Location = New System.Drawing.Point(112, 16)
		Me.TxtDate0.MaxLength = 0
		Me.TxtDate0.Name = "TxtDate0"
		Me.TxtDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDate0.Size = New System.Drawing.Size(65, 20)
		Me.TxtDate0.TabIndex = 3
		Me.TxtDate0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.TxtDate1.AcceptsReturn = True
		Me.TxtDate1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDate1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDate1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDate1.Location = New System.Drawing.Point(304, 16)
		Me.TxtDate1.MaxLength = 0
		Me.TxtDate1.Name = "TxtDate1"
		Me.TxtDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDate1.Size = New System.Drawing.Size(65, 20)
		Me.TxtDate1.TabIndex = 2
		Me.TxtDate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.LblDate0.BackColor = System.Drawing.Color.Transparent
		Me.LblDate0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDate0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDate0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDate0.Location = New System.Drawing.Point(8, 16)
		Me.LblDate0.Name = "LblDate0"
		Me.LblDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDate0.Size = New System.Drawing.Size(97, 17)
		Me.LblDate0.TabIndex = 5
		Me.LblDate0.Text = "Label1"
		Me.LblDate0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LblDate1.BackColor = System.Drawing.Color.Transparent
		Me.LblDate1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDate1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDate1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDate1.Location = New System.Drawing.Point(200, 16)
		Me.LblDate1.Name = "LblDate1"
		Me.LblDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDate1.Size = New System.Drawing.Size(97, 17)
		Me.LblDate1.TabIndex = 4
		Me.LblDate1.Text = "Label1"
		Me.LblDate1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.TlbPannes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbPannes.ImageScalingSize = New System.Drawing.Size(32, 32)
		Me.TlbPannes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbPannes_Button1, Me._TlbPannes_Button2, Me._TlbPannes_Button3})
		Me.TlbPannes.Location = New System.Drawing.Point(0, 0)
		Me.TlbPannes.Name = "TlbPannes"
		Me.TlbPannes.Size = New System.Drawing.Size(797, 25)
		Me.TlbPannes.TabIndex = 1
		Me._TlbPannes_Button1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbPannes_Button1.Name = "_TlbPannes_Button1"
		Me._TlbPannes_Button1.Size = New System.Drawing.Size(23, 22)
		Me._TlbPannes_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._TlbPannes_Button2.Name = "_TlbPannes_Button2"
		Me._TlbPannes_Button2.Size = New System.Drawing.Size(6, 25)
		Me._TlbPannes_Button3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbPannes_Button3.Name = "_TlbPannes_Button3"
		Me._TlbPannes_Button3.Size = New System.Drawing.Size(23, 22)
		Me._TlbPannes_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.LblTotaux1.BackColor = System.Drawing.Color.Transparent
		Me.LblTotaux1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblTotaux1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTotaux1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblTotaux1.Location = New System.Drawing.Point(640, 104)
		Me.LblTotaux1.Name = "LblTotaux1"
		Me.LblTotaux1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblTotaux1.Size = New System.Drawing.Size(153, 17)
		Me.LblTotaux1.TabIndex = 14
		Me.LblTotaux1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LblTotaux0.BackColor = System.Drawing.Color.Transparent
		Me.LblTotaux0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblTotaux0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblTotaux0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblTotaux0.Location = New System.Drawing.Point(640, 56)
		Me.LblTotaux0.Name = "LblTotaux0"
		Me.LblTotaux0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblTotaux0.Size = New System.Drawing.Size(153, 17)
		Me.LblTotaux0.TabIndex = 13
		Me.LblTotaux0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.C1FGBilans.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
		Me.C1FGBilans.AllowEditing = False
		Me.C1FGBilans.AutoGenerateColumns = False
		Me.C1FGBilans.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
		Me.C1FGBilans.ColumnInfo = resources.GetString("C1FGBilans.ColumnInfo")
		Me.C1FGBilans.Location = New System.Drawing.Point(4, 172)
		Me.C1FGBilans.Name = "C1FGBilans"
		Me.C1FGBilans.Rows.Count = 1
		Me.C1FGBilans.Rows.DefaultSize = 19
		Me.C1FGBilans.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
		Me.C1FGBilans.Size = New System.Drawing.Size(788, 204)
		Me.C1FGBilans.TabIndex = 37
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(797, 377)
		Me.Controls.Add(Me.C1FGBilans)
		Me.Controls.Add(Me.TxtTotaux1)
		Me.Controls.Add(Me.TxtTotaux0)
		Me.Controls.Add(Me.FraFiltres)
		Me.Controls.Add(Me.TlbPannes)
		Me.Controls.Add(Me.LblTotaux1)
		Me.Controls.Add(Me.LblTotaux0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "FrmAnalysesCdes"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.FraFiltres.ResumeLayout(False)
		Me.FraFiltres.PerformLayout()
		Me.FraType.ResumeLayout(False)
		Me.TlbPannes.ResumeLayout(False)
		Me.TlbPannes.PerformLayout()
		CType(Me.C1FGBilans, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
    Public WithEvents RdbFiltre4 As System.Windows.Forms.RadioButton
    Friend WithEvents C1FGBilans As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents RdbFiltre5 As System.Windows.Forms.RadioButton
#End Region
End Class
