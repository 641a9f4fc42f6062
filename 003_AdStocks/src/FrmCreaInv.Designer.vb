<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCreaInv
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
	Public WithEvents TxtInv3 As System.Windows.Forms.TextBox
	Public WithEvents ChkMag As System.Windows.Forms.CheckBox
	Public WithEvents TxtMag0 As System.Windows.Forms.TextBox
	Public WithEvents TxtMag1 As System.Windows.Forms.TextBox
	Public WithEvents CmdMag As System.Windows.Forms.Button
	Public WithEvents FraMag As System.Windows.Forms.GroupBox
	Public WithEvents RdbType4 As System.Windows.Forms.RadioButton
	Public WithEvents TxtInv2 As System.Windows.Forms.TextBox
	Public WithEvents TxtFI As System.Windows.Forms.TextBox
	Public WithEvents CmdFI As System.Windows.Forms.Button
	Public WithEvents CmdFam As System.Windows.Forms.Button
	Public WithEvents TxtFam0 As System.Windows.Forms.TextBox
	Public WithEvents TxtFam1 As System.Windows.Forms.TextBox
	Public WithEvents FraFam As System.Windows.Forms.GroupBox
	Public WithEvents TxtInv1 As System.Windows.Forms.TextBox
	Public WithEvents TxtInv0 As System.Windows.Forms.TextBox
	Public WithEvents RdbType3 As System.Windows.Forms.RadioButton
	Public WithEvents RdbType2 As System.Windows.Forms.RadioButton
	Public WithEvents RdbType1 As System.Windows.Forms.RadioButton
	Public WithEvents RdbType0 As System.Windows.Forms.RadioButton
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public ComDFIOpen As System.Windows.Forms.OpenFileDialog
	Public WithEvents LblInv3 As System.Windows.Forms.Label
	Public WithEvents LblInv2 As System.Windows.Forms.Label
	Public WithEvents LblInv1 As System.Windows.Forms.Label
	Public WithEvents LblInv0 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.TxtInv3 = New System.Windows.Forms.TextBox
		Me.FraMag = New System.Windows.Forms.GroupBox
		Me.ChkMag = New System.Windows.Forms.CheckBox
		Me.TxtMag0 = New System.Windows.Forms.TextBox
		Me.TxtMag1 = New System.Windows.Forms.TextBox
		Me.CmdMag = New System.Windows.Forms.Button
		Me.RdbType4 = New System.Windows.Forms.RadioButton
		Me.TxtInv2 = New System.Windows.Forms.TextBox
		Me.TxtFI = New System.Windows.Forms.TextBox
		Me.CmdFI = New System.Windows.Forms.Button
		Me.FraFam = New System.Windows.Forms.GroupBox
		Me.CmdFam = New System.Windows.Forms.Button
		Me.TxtFam0 = New System.Windows.Forms.TextBox
		Me.TxtFam1 = New System.Windows.Forms.TextBox
		Me.TxtInv1 = New System.Windows.Forms.TextBox
		Me.TxtInv0 = New System.Windows.Forms.TextBox
		Me.RdbType3 = New System.Windows.Forms.RadioButton
		Me.RdbType2 = New System.Windows.Forms.RadioButton
		Me.RdbType1 = New System.Windows.Forms.RadioButton
		Me.RdbType0 = New System.Windows.Forms.RadioButton
		Me.CmdVA1 = New System.Windows.Forms.Button
		Me.CmdVA0 = New System.Windows.Forms.Button
		Me.ComDFIOpen = New System.Windows.Forms.OpenFileDialog
		Me.LblInv3 = New System.Windows.Forms.Label
		Me.LblInv2 = New System.Windows.Forms.Label
		Me.LblInv1 = New System.Windows.Forms.Label
		Me.LblInv0 = New System.Windows.Forms.Label
		Me.FraMag.SuspendLayout()
		Me.FraFam.SuspendLayout()
		Me.SuspendLayout()
		Me.TxtInv3.AcceptsReturn = True
		Me.TxtInv3.BackColor = System.Drawing.SystemColors.Window
		Me.TxtInv3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtInv3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtInv3.Location = New System.Drawing.Point(112, 232)
		Me.TxtInv3.MaxLength = 20
		Me.TxtInv3.Name = "TxtInv3"
		Me.TxtInv3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtInv3.Size = New System.Drawing.Size(201, 19)
		Me.TxtInv3.TabIndex = 9
		Me.FraMag.BackColor = System.Drawing.SystemColors.Control
		Me.FraMag.Controls.Add(ChkMag)
		Me.FraMag.Controls.Add(TxtMag0)
		Me.FraMag.Controls.Add(TxtMag1)
		Me.FraMag.Controls.Add(CmdMag)
		Me.FraMag.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraMag.Location = New System.Drawing.Point(224, 0)
		Me.FraMag.Name = "FraMag"
		Me.FraMag.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraMag.Size = New System.Drawing.Size(177, 97)
		Me.FraMag.TabIndex = 12
		Me.FraMag.TabStop = False
		Me.FraMag.Visible = False
		Me.ChkMag.BackColor = System.Drawing.SystemColors.Control
		Me.ChkMag.Checked = True
		Me.ChkMag.CheckState = System.Windows.Forms.CheckState.Checked
		Me.ChkMag.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkMag.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkMag.Location = New System.Drawing.Point(8, 64)
		Me.ChkMag.Name = "ChkMag"
		Me.ChkMag.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChkMag.Size = New System.Drawing.Size(161, 25)
		Me.ChkMag.TabIndex = 25
		Me.ChkMag.UseVisualStyleBackColor = False
		Me.TxtMag0.AcceptsReturn = True
		Me.TxtMag0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtMag0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtMag0.Enabled = False
		Me.TxtMag0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtMag0.Location = New System.Drawing.Point(8, 16)
		Me.TxtMag0.MaxLength = 80
		Me.TxtMag0.Name = "TxtMag0"
		Me.TxtMag0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtMag0.Size = New System.Drawing.Size(137, 19)
		Me.TxtMag0.TabIndex = 15
		Me.TxtMag0.Text = "*"
		Me.TxtMag1.AcceptsReturn = True
		Me.TxtMag1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtMag1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtMag1.Enabled = False
		Me.TxtMag1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtMag1.Location = New System.Drawing.Point(8, 40)
		Me.TxtMag1.MaxLength = 80
		Me.TxtMag1.Name = "TxtMag1"
		Me.TxtMag1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtMag1.Size = New System.Drawing.Size(137, 19)
		Me.TxtMag1.TabIndex = 14
		Me.CmdMag.BackColor = System.Drawing.SystemColors.Control
		Me.CmdMag.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdMag.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdMag.Location = New System.Drawing.Point(152, 40)
		Me.CmdMag.Name = "CmdMag"
		Me.CmdMag.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdMag.Size = New System.Drawing.Size(19, 21)
		Me.CmdMag.TabIndex = 13
		Me.CmdMag.Text = "?"
		Me.CmdMag.UseVisualStyleBackColor = False
		Me.RdbType4.BackColor = System.Drawing.SystemColors.Control
		Me.RdbType4.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbType4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbType4.Location = New System.Drawing.Point(8, 112)
		Me.RdbType4.Name = "RdbType4"
		Me.RdbType4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbType4.Size = New System.Drawing.Size(209, 17)
		Me.RdbType4.TabIndex = 23
		Me.RdbType4.TabStop = True
		Me.RdbType4.UseVisualStyleBackColor = False
		Me.TxtInv2.AcceptsReturn = True
		Me.TxtInv2.BackColor = System.Drawing.SystemColors.Window
		Me.TxtInv2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtInv2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtInv2.Location = New System.Drawing.Point(112, 280)
		Me.TxtInv2.MaxLength = 50
		Me.TxtInv2.Name = "TxtInv2"
		Me.TxtInv2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtInv2.Size = New System.Drawing.Size(297, 19)
		Me.TxtInv2.TabIndex = 11
		Me.TxtFI.AcceptsReturn = True
		Me.TxtFI.BackColor = System.Drawing.SystemColors.Window
		Me.TxtFI.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtFI.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtFI.Location = New System.Drawing.Point(16, 168)
		Me.TxtFI.MaxLength = 80
		Me.TxtFI.Name = "TxtFI"
		Me.TxtFI.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtFI.Size = New System.Drawing.Size(353, 19)
		Me.TxtFI.TabIndex = 21
		Me.TxtFI.Visible = False
		Me.CmdFI.BackColor = System.Drawing.SystemColors.Control
		Me.CmdFI.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdFI.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdFI.Location = New System.Drawing.Point(376, 168)
		Me.CmdFI.Name = "CmdFI"
		Me.CmdFI.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdFI.Size = New System.Drawing.Size(17, 17)
		Me.CmdFI.TabIndex = 20
		Me.CmdFI.Text = "..."
		Me.CmdFI.UseVisualStyleBackColor = False
		Me.CmdFI.Visible = False
		Me.FraFam.BackColor = System.Drawing.SystemColors.Control
		Me.FraFam.Controls.Add(CmdFam)
		Me.FraFam.Controls.Add(TxtFam0)
		Me.FraFam.Controls.Add(TxtFam1)
		Me.FraFam.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraFam.Location = New System.Drawing.Point(224, 72)
		Me.FraFam.Name = "FraFam"
		Me.FraFam.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraFam.Size = New System.Drawing.Size(176, 62)
		Me.FraFam.TabIndex = 16
		Me.FraFam.TabStop = False
		Me.FraFam.Visible = False
		Me.CmdFam.BackColor = System.Drawing.SystemColors.Control
		Me.CmdFam.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdFam.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdFam.Location = New System.Drawing.Point(152, 32)
		Me.CmdFam.Name = "CmdFam"
		Me.CmdFam.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdFam.Size = New System.Drawing.Size(19, 21)
		Me.CmdFam.TabIndex = 19
		Me.CmdFam.Text = "?"
		Me.CmdFam.UseVisualStyleBackColor = False
		Me.TxtFam0.AcceptsReturn = True
		Me.TxtFam0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtFam0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtFam0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtFam0.Location = New System.Drawing.Point(8, 13)
		Me.TxtFam0.MaxLength = 0
		Me.TxtFam0.Name = "TxtFam0"
		Me.TxtFam0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtFam0.Size = New System.Drawing.Size(122, 19)
		Me.TxtFam0.TabIndex = 18
		Me.TxtFam0.Text = "*"
		Me.TxtFam1.AcceptsReturn = True
		Me.TxtFam1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtFam1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtFam1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtFam1.Location = New System.Drawing.Point(8, 35)
		Me.TxtFam1.MaxLength = 0
		Me.TxtFam1.Name = "TxtFam1"
		Me.TxtFam1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtFam1.Size = New System.Drawing.Size(137, 19)
		Me.TxtFam1.TabIndex = 17
		Me.TxtInv1.AcceptsReturn = True
		Me.TxtInv1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtInv1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtInv1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtInv1.Location = New System.Drawing.Point(112, 256)
		Me.TxtInv1.MaxLength = 80
		Me.TxtInv1.Name = "TxtInv1"
		Me.TxtInv1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtInv1.Size = New System.Drawing.Size(297, 19)
		Me.TxtInv1.TabIndex = 10
		Me.TxtInv0.AcceptsReturn = True
		Me.TxtInv0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtInv0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtInv0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtInv0.Location = New System.Drawing.Point(112, 208)
		Me.TxtInv0.MaxLength = 0
		Me.TxtInv0.Name = "TxtInv0"
		Me.TxtInv0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtInv0.Size = New System.Drawing.Size(73, 19)
		Me.TxtInv0.TabIndex = 8
		Me.RdbType3.BackColor = System.Drawing.SystemColors.Control
		Me.RdbType3.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbType3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbType3.Location = New System.Drawing.Point(8, 144)
		Me.RdbType3.Name = "RdbType3"
		Me.RdbType3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbType3.Size = New System.Drawing.Size(201, 17)
		Me.RdbType3.TabIndex = 5
		Me.RdbType3.TabStop = True
		Me.RdbType3.UseVisualStyleBackColor = False
		Me.RdbType2.BackColor = System.Drawing.SystemColors.Control
		Me.RdbType2.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbType2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbType2.Location = New System.Drawing.Point(8, 80)
		Me.RdbType2.Name = "RdbType2"
		Me.RdbType2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbType2.Size = New System.Drawing.Size(201, 17)
		Me.RdbType2.TabIndex = 4
		Me.RdbType2.TabStop = True
		Me.RdbType2.UseVisualStyleBackColor = False
		Me.RdbType1.BackColor = System.Drawing.SystemColors.Control
		Me.RdbType1.Checked = True
		Me.RdbType1.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbType1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbType1.Location = New System.Drawing.Point(8, 48)
		Me.RdbType1.Name = "RdbType1"
		Me.RdbType1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbType1.Size = New System.Drawing.Size(201, 17)
		Me.RdbType1.TabIndex = 3
		Me.RdbType1.TabStop = True
		Me.RdbType1.UseVisualStyleBackColor = False
		Me.RdbType0.BackColor = System.Drawing.SystemColors.Control
		Me.RdbType0.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbType0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbType0.Location = New System.Drawing.Point(8, 16)
		Me.RdbType0.Name = "RdbType0"
		Me.RdbType0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbType0.Size = New System.Drawing.Size(201, 17)
		Me.RdbType0.TabIndex = 2
		Me.RdbType0.TabStop = True
		Me.RdbType0.UseVisualStyleBackColor = False
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(248, 312)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 1
		Me.CmdVA1.UseVisualStyleBackColor = False
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(120, 312)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 0
		Me.CmdVA0.UseVisualStyleBackColor = False
		Me.LblInv3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LblInv3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblInv3.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblInv3.ForeColor = System.Drawing.Color.Blue
		Me.LblInv3.Location = New System.Drawing.Point(8, 232)
		Me.LblInv3.Name = "LblInv3"
		Me.LblInv3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblInv3.Size = New System.Drawing.Size(97, 17)
		Me.LblInv3.TabIndex = 24
		Me.LblInv3.Text = "Label1"
		Me.LblInv3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LblInv2.BackColor = System.Drawing.Color.Transparent
		Me.LblInv2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblInv2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblInv2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblInv2.Location = New System.Drawing.Point(8, 280)
		Me.LblInv2.Name = "LblInv2"
		Me.LblInv2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblInv2.Size = New System.Drawing.Size(97, 17)
		Me.LblInv2.TabIndex = 22
		Me.LblInv2.Text = "Label1"
		Me.LblInv2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LblInv1.BackColor = System.Drawing.Color.Transparent
		Me.LblInv1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblInv1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblInv1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblInv1.Location = New System.Drawing.Point(8, 256)
		Me.LblInv1.Name = "LblInv1"
		Me.LblInv1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblInv1.Size = New System.Drawing.Size(97, 17)
		Me.LblInv1.TabIndex = 7
		Me.LblInv1.Text = "Label1"
		Me.LblInv1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LblInv0.BackColor = System.Drawing.Color.Transparent
		Me.LblInv0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblInv0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblInv0.ForeColor = System.Drawing.Color.Black
		Me.LblInv0.Location = New System.Drawing.Point(8, 208)
		Me.LblInv0.Name = "LblInv0"
		Me.LblInv0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblInv0.Size = New System.Drawing.Size(97, 17)
		Me.LblInv0.TabIndex = 6
		Me.LblInv0.Text = "Label1"
		Me.LblInv0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(420, 361)
		Me.ControlBox = False
		Me.Controls.Add(TxtInv3)
		Me.Controls.Add(FraMag)
		Me.Controls.Add(RdbType4)
		Me.Controls.Add(TxtInv2)
		Me.Controls.Add(TxtFI)
		Me.Controls.Add(CmdFI)
		Me.Controls.Add(FraFam)
		Me.Controls.Add(TxtInv1)
		Me.Controls.Add(TxtInv0)
		Me.Controls.Add(RdbType3)
		Me.Controls.Add(RdbType2)
		Me.Controls.Add(RdbType1)
		Me.Controls.Add(RdbType0)
		Me.Controls.Add(CmdVA1)
		Me.Controls.Add(CmdVA0)
		Me.Controls.Add(LblInv3)
		Me.Controls.Add(LblInv2)
		Me.Controls.Add(LblInv1)
		Me.Controls.Add(LblInv0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(4, 3)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmCreaInv"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.FraMag.ResumeLayout(False)
		Me.FraFam.ResumeLayout(False)
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
