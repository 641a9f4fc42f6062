<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAjoutPiece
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
	Public WithEvents ChkEmpl As System.Windows.Forms.CheckBox
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents CmdRech As System.Windows.Forms.Button
	Public WithEvents TxtPieces2 As System.Windows.Forms.TextBox
	Public WithEvents TxtPieces1 As System.Windows.Forms.TextBox
	Public WithEvents TxtPieces0 As System.Windows.Forms.TextBox
	Public WithEvents LblPieces2 As System.Windows.Forms.Label
	Public WithEvents LblPieces1 As System.Windows.Forms.Label
	Public WithEvents LblPieces0 As System.Windows.Forms.Label
	Public WithEvents LblLieu1 As System.Windows.Forms.Label
	Public WithEvents LblLieu0 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.ChkEmpl = New System.Windows.Forms.CheckBox
		Me.CmdVA0 = New System.Windows.Forms.Button
		Me.CmdVA1 = New System.Windows.Forms.Button
		Me.CmdRech = New System.Windows.Forms.Button
		Me.TxtPieces2 = New System.Windows.Forms.TextBox
		Me.TxtPieces1 = New System.Windows.Forms.TextBox
		Me.TxtPieces0 = New System.Windows.Forms.TextBox
		Me.LblPieces2 = New System.Windows.Forms.Label
		Me.LblPieces1 = New System.Windows.Forms.Label
		Me.LblPieces0 = New System.Windows.Forms.Label
		Me.LblLieu1 = New System.Windows.Forms.Label
		Me.LblLieu0 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.ChkEmpl.BackColor = System.Drawing.SystemColors.Control
		Me.ChkEmpl.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkEmpl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkEmpl.Location = New System.Drawing.Point(96, 56)
		Me.ChkEmpl.Size = New System.Drawing.Size(369, 17)
		Me.ChkEmpl.TabIndex = 1
		Me.ChkEmpl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChkEmpl.UseVisualStyleBackColor = False
		Me.ChkEmpl.Name = "ChkEmpl"
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.Enabled = False
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(144, 176)
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 4
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.UseVisualStyleBackColor = False
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(288, 176)
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 5
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.UseVisualStyleBackColor = False
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdRech.BackColor = System.Drawing.SystemColors.Control
		Me.CmdRech.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdRech.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdRech.Text = "?"
		Me.CmdRech.Location = New System.Drawing.Point(392, 88)
		Me.CmdRech.Size = New System.Drawing.Size(22, 19)
		Me.CmdRech.TabIndex = 3
		Me.CmdRech.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdRech.UseVisualStyleBackColor = False
		Me.CmdRech.Name = "CmdRech"
		Me.TxtPieces2.AcceptsReturn = True
		Me.TxtPieces2.BackColor = System.Drawing.SystemColors.Window
		Me.TxtPieces2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtPieces2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtPieces2.Location = New System.Drawing.Point(112, 144)
		Me.TxtPieces2.MaxLength = 50
		Me.TxtPieces2.Size = New System.Drawing.Size(57, 20)
		Me.TxtPieces2.TabIndex = 0
		Me.TxtPieces2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.TxtPieces2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtPieces2.Name = "TxtPieces2"
		Me.TxtPieces1.AcceptsReturn = True
		Me.TxtPieces1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtPieces1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtPieces1.Enabled = False
		Me.TxtPieces1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtPieces1.Location = New System.Drawing.Point(112, 112)
		Me.TxtPieces1.MaxLength = 120
		Me.TxtPieces1.Size = New System.Drawing.Size(369, 20)
		Me.TxtPieces1.TabIndex = 3
		Me.TxtPieces1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtPieces1.Name = "TxtPieces1"
		Me.TxtPieces0.AcceptsReturn = True
		Me.TxtPieces0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtPieces0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtPieces0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtPieces0.Location = New System.Drawing.Point(112, 88)
		Me.TxtPieces0.MaxLength = 50
		Me.TxtPieces0.Size = New System.Drawing.Size(273, 20)
		Me.TxtPieces0.TabIndex = 2
		Me.TxtPieces0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtPieces0.Name = "TxtPieces0"
		Me.LblPieces2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LblPieces2.BackColor = System.Drawing.Color.Transparent
		Me.LblPieces2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblPieces2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblPieces2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblPieces2.Text = "Label1"
		Me.LblPieces2.Location = New System.Drawing.Point(8, 144)
		Me.LblPieces2.Size = New System.Drawing.Size(97, 17)
		Me.LblPieces2.TabIndex = 6
		Me.LblPieces2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblPieces2.Name = "LblPieces2"
		Me.LblPieces1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LblPieces1.BackColor = System.Drawing.Color.Transparent
		Me.LblPieces1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblPieces1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblPieces1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblPieces1.Text = "Label1"
		Me.LblPieces1.Location = New System.Drawing.Point(8, 112)
		Me.LblPieces1.Size = New System.Drawing.Size(97, 17)
		Me.LblPieces1.TabIndex = 5
		Me.LblPieces1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblPieces1.Name = "LblPieces1"
		Me.LblPieces0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LblPieces0.BackColor = System.Drawing.Color.Transparent
		Me.LblPieces0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblPieces0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblPieces0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblPieces0.Text = "Label1"
		Me.LblPieces0.Location = New System.Drawing.Point(8, 88)
		Me.LblPieces0.Size = New System.Drawing.Size(97, 17)
		Me.LblPieces0.TabIndex = 4
		Me.LblPieces0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblPieces0.Name = "LblPieces0"
		Me.LblLieu1.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
		Me.LblLieu1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblLieu1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblLieu1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblLieu1.Location = New System.Drawing.Point(96, 32)
		Me.LblLieu1.Size = New System.Drawing.Size(297, 17)
		Me.LblLieu1.TabIndex = 1
		Me.LblLieu1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblLieu1.Name = "LblLieu1"
		Me.LblLieu0.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
		Me.LblLieu0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblLieu0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblLieu0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblLieu0.Location = New System.Drawing.Point(96, 8)
		Me.LblLieu0.Size = New System.Drawing.Size(297, 17)
		Me.LblLieu0.TabIndex = 0
		Me.LblLieu0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblLieu0.Name = "LblLieu0"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(488, 222)
		Me.ControlBox = False
		Me.Controls.Add(ChkEmpl)
		Me.Controls.Add(CmdVA0)
		Me.Controls.Add(CmdVA1)
		Me.Controls.Add(CmdRech)
		Me.Controls.Add(TxtPieces2)
		Me.Controls.Add(TxtPieces1)
		Me.Controls.Add(TxtPieces0)
		Me.Controls.Add(LblPieces2)
		Me.Controls.Add(LblPieces1)
		Me.Controls.Add(LblPieces0)
		Me.Controls.Add(LblLieu1)
		Me.Controls.Add(LblLieu0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(1, 1)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmAjoutPiece"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
