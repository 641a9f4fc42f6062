<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmChercheEquip
#Region "Code généré par le Concepteur Windows Form "
	Inherits System.Windows.Forms.Form

	'La méthode substituée Dispose du formulaire permet de nettoyer la liste des composants.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Requise par le Concepteur Windows Form
	Private components As System.ComponentModel.IContainer
	Public WithEvents RdbSup2 As System.Windows.Forms.RadioButton
	Public WithEvents RdbSup1 As System.Windows.Forms.RadioButton
	Public WithEvents RdbSup0 As System.Windows.Forms.RadioButton
	Public WithEvents FraSup As System.Windows.Forms.GroupBox
	Public WithEvents TxtFam1 As System.Windows.Forms.TextBox
	Public WithEvents TxtFam0 As System.Windows.Forms.TextBox
	Public WithEvents FraFam As System.Windows.Forms.GroupBox
	Public WithEvents CmdFam As System.Windows.Forms.Button
	Public WithEvents RdbFiltre0 As System.Windows.Forms.RadioButton
	Public WithEvents RdbFiltre1 As System.Windows.Forms.RadioButton
	Public WithEvents TxtChamp As System.Windows.Forms.TextBox
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents LblFiltre1 As System.Windows.Forms.Label
	Public WithEvents LblFiltre0 As System.Windows.Forms.Label
	'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.FraSup = New System.Windows.Forms.GroupBox()
		Me.RdbSup2 = New System.Windows.Forms.RadioButton()
		Me.RdbSup1 = New System.Windows.Forms.RadioButton()
		Me.RdbSup0 = New System.Windows.Forms.RadioButton()
		Me.FraFam = New System.Windows.Forms.GroupBox()
		Me.TxtFam1 = New System.Windows.Forms.TextBox()
		Me.TxtFam0 = New System.Windows.Forms.TextBox()
		Me.CmdFam = New System.Windows.Forms.Button()
		Me.RdbFiltre0 = New System.Windows.Forms.RadioButton()
		Me.RdbFiltre1 = New System.Windows.Forms.RadioButton()
		Me.TxtChamp = New System.Windows.Forms.TextBox()
		Me.CmdVA1 = New System.Windows.Forms.Button()
		Me.CmdVA0 = New System.Windows.Forms.Button()
		Me.LblFiltre1 = New System.Windows.Forms.Label()
		Me.LblFiltre0 = New System.Windows.Forms.Label()
		Me.C1FGDesti = New C1.Win.C1FlexGrid.C1FlexGrid()
		Me.FraSup.SuspendLayout()
		Me.FraFam.SuspendLayout()
		CType(Me.C1FGDesti, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'FraSup
		'
		Me.FraSup.BackColor = System.Drawing.SystemColors.Control
		Me.FraSup.Controls.Add(Me.RdbSup2)
		Me.FraSup.Controls.Add(Me.RdbSup1)
		Me.FraSup.Controls.Add(Me.RdbSup0)
		Me.FraSup.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraSup.Location = New System.Drawing.Point(0, 240)
		Me.FraSup.Name = "FraSup"
		Me.FraSup.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraSup.Size = New System.Drawing.Size(169, 81)
		Me.FraSup.TabIndex = 12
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
		Me.RdbSup2.TabIndex = 15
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
		Me.RdbSup1.TabIndex = 14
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
		Me.RdbSup0.TabIndex = 13
		Me.RdbSup0.TabStop = True
		Me.RdbSup0.UseVisualStyleBackColor = False
		'
		'FraFam
		'
		Me.FraFam.BackColor = System.Drawing.SystemColors.Control
		Me.FraFam.Controls.Add(Me.TxtFam1)
		Me.FraFam.Controls.Add(Me.TxtFam0)
		Me.FraFam.Enabled = False
		Me.FraFam.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraFam.Location = New System.Drawing.Point(0, 32)
		Me.FraFam.Name = "FraFam"
		Me.FraFam.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraFam.Size = New System.Drawing.Size(160, 62)
		Me.FraFam.TabIndex = 6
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
		Me.TxtFam1.Size = New System.Drawing.Size(153, 20)
		Me.TxtFam1.TabIndex = 8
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
		Me.TxtFam0.Size = New System.Drawing.Size(122, 20)
		Me.TxtFam0.TabIndex = 7
		'
		'CmdFam
		'
		Me.CmdFam.BackColor = System.Drawing.SystemColors.Control
		Me.CmdFam.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdFam.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdFam.Location = New System.Drawing.Point(136, 96)
		Me.CmdFam.Name = "CmdFam"
		Me.CmdFam.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdFam.Size = New System.Drawing.Size(22, 19)
		Me.CmdFam.TabIndex = 5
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
		Me.RdbFiltre0.Size = New System.Drawing.Size(161, 17)
		Me.RdbFiltre0.TabIndex = 4
		Me.RdbFiltre0.TabStop = True
		Me.RdbFiltre0.UseVisualStyleBackColor = False
		'
		'RdbFiltre1
		'
		Me.RdbFiltre1.BackColor = System.Drawing.SystemColors.Control
		Me.RdbFiltre1.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbFiltre1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbFiltre1.Location = New System.Drawing.Point(8, 208)
		Me.RdbFiltre1.Name = "RdbFiltre1"
		Me.RdbFiltre1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbFiltre1.Size = New System.Drawing.Size(153, 17)
		Me.RdbFiltre1.TabIndex = 3
		Me.RdbFiltre1.TabStop = True
		Me.RdbFiltre1.UseVisualStyleBackColor = False
		'
		'TxtChamp
		'
		Me.TxtChamp.AcceptsReturn = True
		Me.TxtChamp.BackColor = System.Drawing.SystemColors.Window
		Me.TxtChamp.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtChamp.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtChamp.Location = New System.Drawing.Point(8, 328)
		Me.TxtChamp.MaxLength = 0
		Me.TxtChamp.Name = "TxtChamp"
		Me.TxtChamp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtChamp.Size = New System.Drawing.Size(113, 20)
		Me.TxtChamp.TabIndex = 2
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
		Me.CmdVA1.TabIndex = 1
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
		Me.CmdVA0.TabIndex = 0
		Me.CmdVA0.UseVisualStyleBackColor = False
		'
		'LblFiltre1
		'
		Me.LblFiltre1.BackColor = System.Drawing.Color.Transparent
		Me.LblFiltre1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblFiltre1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblFiltre1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblFiltre1.Location = New System.Drawing.Point(8, 144)
		Me.LblFiltre1.Name = "LblFiltre1"
		Me.LblFiltre1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblFiltre1.Size = New System.Drawing.Size(161, 17)
		Me.LblFiltre1.TabIndex = 11
		Me.LblFiltre1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblFiltre0
		'
		Me.LblFiltre0.BackColor = System.Drawing.Color.Transparent
		Me.LblFiltre0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblFiltre0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblFiltre0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblFiltre0.Location = New System.Drawing.Point(0, 8)
		Me.LblFiltre0.Name = "LblFiltre0"
		Me.LblFiltre0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblFiltre0.Size = New System.Drawing.Size(161, 17)
		Me.LblFiltre0.TabIndex = 10
		Me.LblFiltre0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'C1FGDesti
		'
		Me.C1FGDesti.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
		Me.C1FGDesti.AllowEditing = False
		Me.C1FGDesti.AutoGenerateColumns = False
		Me.C1FGDesti.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
		Me.C1FGDesti.ColumnInfo = "4,0,0,0,0,95,Columns:0{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" &
    vbTab & "1{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & vbTab
		Me.C1FGDesti.Location = New System.Drawing.Point(172, 4)
		Me.C1FGDesti.Name = "C1FGDesti"
		Me.C1FGDesti.Rows.Count = 1
		Me.C1FGDesti.Rows.DefaultSize = 19
		Me.C1FGDesti.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
		Me.C1FGDesti.Size = New System.Drawing.Size(604, 416)
		Me.C1FGDesti.TabIndex = 40
		'
		'FrmChercheEquip
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(780, 480)
		Me.ControlBox = False
		Me.Controls.Add(Me.C1FGDesti)
		Me.Controls.Add(Me.FraSup)
		Me.Controls.Add(Me.FraFam)
		Me.Controls.Add(Me.CmdFam)
		Me.Controls.Add(Me.RdbFiltre0)
		Me.Controls.Add(Me.RdbFiltre1)
		Me.Controls.Add(Me.TxtChamp)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.LblFiltre1)
		Me.Controls.Add(Me.LblFiltre0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(152, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmChercheEquip"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.FraSup.ResumeLayout(False)
		Me.FraFam.ResumeLayout(False)
		Me.FraFam.PerformLayout()
		CType(Me.C1FGDesti, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents C1FGDesti As C1.Win.C1FlexGrid.C1FlexGrid
#End Region 
End Class
