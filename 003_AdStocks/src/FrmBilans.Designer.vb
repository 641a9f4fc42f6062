<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmBilans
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
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents TxtNiv As System.Windows.Forms.TextBox
	Public WithEvents CmdFiltre As System.Windows.Forms.Button
	Public WithEvents TxtFiltre As System.Windows.Forms.TextBox
	Public WithEvents TxtDate1 As System.Windows.Forms.TextBox
	Public WithEvents TxtDate0 As System.Windows.Forms.TextBox
	Public WithEvents ChkMois As System.Windows.Forms.CheckBox
	Public WithEvents RdbBilans0 As System.Windows.Forms.RadioButton
	Public WithEvents RdbBilans1 As System.Windows.Forms.RadioButton
	Public WithEvents RdbBilans2 As System.Windows.Forms.RadioButton
	Public WithEvents LblDate1 As System.Windows.Forms.Label
	Public WithEvents LblDate0 As System.Windows.Forms.Label
	Public WithEvents FraFiltres As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBilans))
		Me.CmdVA0 = New System.Windows.Forms.Button
		Me.CmdVA1 = New System.Windows.Forms.Button
		Me.FraFiltres = New System.Windows.Forms.GroupBox
		Me.RdbBilans3 = New System.Windows.Forms.RadioButton
		Me.TxtNiv = New System.Windows.Forms.TextBox
		Me.CmdFiltre = New System.Windows.Forms.Button
		Me.TxtFiltre = New System.Windows.Forms.TextBox
		Me.TxtDate1 = New System.Windows.Forms.TextBox
		Me.TxtDate0 = New System.Windows.Forms.TextBox
		Me.ChkMois = New System.Windows.Forms.CheckBox
		Me.RdbBilans0 = New System.Windows.Forms.RadioButton
		Me.RdbBilans1 = New System.Windows.Forms.RadioButton
		Me.RdbBilans2 = New System.Windows.Forms.RadioButton
		Me.LblDate1 = New System.Windows.Forms.Label
		Me.LblDate0 = New System.Windows.Forms.Label
		Me.FraFiltres.SuspendLayout()
		Me.SuspendLayout()
		'
		'CmdVA0
		'
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(71, 240)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 12
		Me.CmdVA0.UseVisualStyleBackColor = False
		'
		'CmdVA1
		'
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(191, 240)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 11
		Me.CmdVA1.UseVisualStyleBackColor = False
		'
		'FraFiltres
		'
		Me.FraFiltres.BackColor = System.Drawing.SystemColors.Control
		Me.FraFiltres.Controls.Add(Me.RdbBilans3)
		Me.FraFiltres.Controls.Add(Me.TxtNiv)
		Me.FraFiltres.Controls.Add(Me.CmdFiltre)
		Me.FraFiltres.Controls.Add(Me.TxtFiltre)
		Me.FraFiltres.Controls.Add(Me.TxtDate1)
		Me.FraFiltres.Controls.Add(Me.TxtDate0)
		Me.FraFiltres.Controls.Add(Me.ChkMois)
		Me.FraFiltres.Controls.Add(Me.RdbBilans0)
		Me.FraFiltres.Controls.Add(Me.RdbBilans1)
		Me.FraFiltres.Controls.Add(Me.RdbBilans2)
		Me.FraFiltres.Controls.Add(Me.LblDate1)
		Me.FraFiltres.Controls.Add(Me.LblDate0)
		Me.FraFiltres.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraFiltres.Location = New System.Drawing.Point(0, 0)
		Me.FraFiltres.Name = "FraFiltres"
		Me.FraFiltres.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraFiltres.Size = New System.Drawing.Size(313, 234)
		Me.FraFiltres.TabIndex = 0
		Me.FraFiltres.TabStop = False
		'
		'RdbBilans3
		'
		Me.RdbBilans3.BackColor = System.Drawing.SystemColors.Control
		Me.RdbBilans3.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbBilans3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbBilans3.Location = New System.Drawing.Point(8, 167)
		Me.RdbBilans3.Name = "RdbBilans3"
		Me.RdbBilans3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbBilans3.Size = New System.Drawing.Size(193, 17)
		Me.RdbBilans3.TabIndex = 14
		Me.RdbBilans3.Text = "Option1"
		Me.RdbBilans3.UseVisualStyleBackColor = False
		'
		'TxtNiv
		'
		Me.TxtNiv.AcceptsReturn = True
		Me.TxtNiv.BackColor = System.Drawing.SystemColors.Window
		Me.TxtNiv.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtNiv.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtNiv.Location = New System.Drawing.Point(160, 96)
		Me.TxtNiv.MaxLength = 1
		Me.TxtNiv.Name = "TxtNiv"
		Me.TxtNiv.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtNiv.Size = New System.Drawing.Size(25, 20)
		Me.TxtNiv.TabIndex = 13
		Me.TxtNiv.Text = "1"
		Me.TxtNiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'CmdFiltre
		'
		Me.CmdFiltre.BackColor = System.Drawing.SystemColors.Control
		Me.CmdFiltre.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdFiltre.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdFiltre.Location = New System.Drawing.Point(280, 64)
		Me.CmdFiltre.Name = "CmdFiltre"
		Me.CmdFiltre.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdFiltre.Size = New System.Drawing.Size(22, 19)
		Me.CmdFiltre.TabIndex = 8
		Me.CmdFiltre.Text = "?"
		Me.CmdFiltre.UseVisualStyleBackColor = False
		'
		'TxtFiltre
		'
		Me.TxtFiltre.AcceptsReturn = True
		Me.TxtFiltre.BackColor = System.Drawing.SystemColors.Window
		Me.TxtFiltre.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtFiltre.Enabled = False
		Me.TxtFiltre.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtFiltre.Location = New System.Drawing.Point(8, 64)
		Me.TxtFiltre.MaxLength = 0
		Me.TxtFiltre.Name = "TxtFiltre"
		Me.TxtFiltre.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtFiltre.Size = New System.Drawing.Size(265, 20)
		Me.TxtFiltre.TabIndex = 7
		'
		'TxtDate1
		'
		Me.TxtDate1.AcceptsReturn = True
		Me.TxtDate1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDate1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDate1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDate1.Location = New System.Drawing.Point(112, 40)
		Me.TxtDate1.MaxLength = 0
		Me.TxtDate1.Name = "TxtDate1"
		Me.TxtDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDate1.Size = New System.Drawing.Size(65, 20)
		Me.TxtDate1.TabIndex = 6
		Me.TxtDate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'TxtDate0
		'
		Me.TxtDate0.AcceptsReturn = True
		Me.TxtDate0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDate0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDate0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDate0.Location = New System.Drawing.Point(112, 16)
		Me.TxtDate0.MaxLength = 0
		Me.TxtDate0.Name = "TxtDate0"
		Me.TxtDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDate0.Size = New System.Drawing.Size(65, 20)
		Me.TxtDate0.TabIndex = 5
		Me.TxtDate0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'ChkMois
		'
		Me.ChkMois.BackColor = System.Drawing.SystemColors.Control
		Me.ChkMois.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkMois.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkMois.Location = New System.Drawing.Point(8, 201)
		Me.ChkMois.Name = "ChkMois"
		Me.ChkMois.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChkMois.Size = New System.Drawing.Size(161, 17)
		Me.ChkMois.TabIndex = 4
		Me.ChkMois.Text = "Check1"
		Me.ChkMois.UseVisualStyleBackColor = False
		'
		'RdbBilans0
		'
		Me.RdbBilans0.BackColor = System.Drawing.SystemColors.Control
		Me.RdbBilans0.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbBilans0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbBilans0.Location = New System.Drawing.Point(8, 96)
		Me.RdbBilans0.Name = "RdbBilans0"
		Me.RdbBilans0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbBilans0.Size = New System.Drawing.Size(145, 17)
		Me.RdbBilans0.TabIndex = 3
		Me.RdbBilans0.Text = "Option1"
		Me.RdbBilans0.UseVisualStyleBackColor = False
		'
		'RdbBilans1
		'
		Me.RdbBilans1.BackColor = System.Drawing.SystemColors.Control
		Me.RdbBilans1.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbBilans1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbBilans1.Location = New System.Drawing.Point(8, 120)
		Me.RdbBilans1.Name = "RdbBilans1"
		Me.RdbBilans1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbBilans1.Size = New System.Drawing.Size(193, 17)
		Me.RdbBilans1.TabIndex = 2
		Me.RdbBilans1.Text = "Option1"
		Me.RdbBilans1.UseVisualStyleBackColor = False
		'
		'RdbBilans2
		'
		Me.RdbBilans2.BackColor = System.Drawing.SystemColors.Control
		Me.RdbBilans2.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbBilans2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbBilans2.Location = New System.Drawing.Point(8, 144)
		Me.RdbBilans2.Name = "RdbBilans2"
		Me.RdbBilans2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbBilans2.Size = New System.Drawing.Size(193, 17)
		Me.RdbBilans2.TabIndex = 1
		Me.RdbBilans2.Text = "Option1"
		Me.RdbBilans2.UseVisualStyleBackColor = False
		'
		'LblDate1
		'
		Me.LblDate1.BackColor = System.Drawing.Color.Transparent
		Me.LblDate1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDate1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDate1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDate1.Location = New System.Drawing.Point(8, 40)
		Me.LblDate1.Name = "LblDate1"
		Me.LblDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDate1.Size = New System.Drawing.Size(97, 17)
		Me.LblDate1.TabIndex = 10
		Me.LblDate1.Text = "Label1"
		Me.LblDate1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDate0
		'
		Me.LblDate0.BackColor = System.Drawing.Color.Transparent
		Me.LblDate0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDate0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDate0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDate0.Location = New System.Drawing.Point(8, 16)
		Me.LblDate0.Name = "LblDate0"
		Me.LblDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDate0.Size = New System.Drawing.Size(97, 17)
		Me.LblDate0.TabIndex = 9
		Me.LblDate0.Text = "Label1"
		Me.LblDate0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FrmBilans
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(315, 292)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.FraFiltres)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmBilans"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.FraFiltres.ResumeLayout(False)
		Me.FraFiltres.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents RdbBilans3 As System.Windows.Forms.RadioButton
#End Region
End Class
