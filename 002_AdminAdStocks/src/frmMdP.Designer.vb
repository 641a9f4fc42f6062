<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmMdP
	Inherits System.Windows.Forms.Form

	'Form remplace la méthode Dispose pour nettoyer la liste des composants.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Requise par le Concepteur Windows Form
	Private components As System.ComponentModel.IContainer
	Public WithEvents TxtMdP1 As System.Windows.Forms.TextBox
	Public WithEvents TxtMdP0 As System.Windows.Forms.TextBox
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents LblMdP1 As System.Windows.Forms.Label
    Public WithEvents LblMdP0 As System.Windows.Forms.Label
	'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.TxtMdP1 = New System.Windows.Forms.TextBox
		Me.TxtMdP0 = New System.Windows.Forms.TextBox
		Me.CmdVA1 = New System.Windows.Forms.Button
		Me.CmdVA0 = New System.Windows.Forms.Button
		Me.LblMdP1 = New System.Windows.Forms.Label
		Me.LblMdP0 = New System.Windows.Forms.Label
		Me.ImgCle = New System.Windows.Forms.PictureBox
		CType(Me.ImgCle, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'TxtMdP1
		'
		Me.TxtMdP1.AcceptsReturn = True
		Me.TxtMdP1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtMdP1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtMdP1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtMdP1.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.TxtMdP1.Location = New System.Drawing.Point(210, 32)
		Me.TxtMdP1.MaxLength = 0
		Me.TxtMdP1.Name = "TxtMdP1"
		Me.TxtMdP1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.TxtMdP1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtMdP1.Size = New System.Drawing.Size(121, 20)
		Me.TxtMdP1.TabIndex = 1
		'
		'TxtMdP0
		'
		Me.TxtMdP0.AcceptsReturn = True
		Me.TxtMdP0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtMdP0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtMdP0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtMdP0.Location = New System.Drawing.Point(210, 8)
		Me.TxtMdP0.MaxLength = 0
		Me.TxtMdP0.Name = "TxtMdP0"
		Me.TxtMdP0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtMdP0.Size = New System.Drawing.Size(121, 20)
		Me.TxtMdP0.TabIndex = 0
		'
		'CmdVA1
		'
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(204, 67)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(57, 49)
		Me.CmdVA1.TabIndex = 3
		Me.CmdVA1.UseVisualStyleBackColor = False
		'
		'CmdVA0
		'
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(84, 67)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(57, 49)
		Me.CmdVA0.TabIndex = 2
		Me.CmdVA0.UseVisualStyleBackColor = False
		'
		'LblMdP1
		'
		Me.LblMdP1.BackColor = System.Drawing.SystemColors.Menu
		Me.LblMdP1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblMdP1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblMdP1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblMdP1.Location = New System.Drawing.Point(74, 32)
		Me.LblMdP1.Name = "LblMdP1"
		Me.LblMdP1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblMdP1.Size = New System.Drawing.Size(121, 17)
		Me.LblMdP1.TabIndex = 5
		Me.LblMdP1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblMdP0
		'
		Me.LblMdP0.BackColor = System.Drawing.SystemColors.Menu
		Me.LblMdP0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblMdP0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblMdP0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblMdP0.Location = New System.Drawing.Point(74, 8)
		Me.LblMdP0.Name = "LblMdP0"
		Me.LblMdP0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblMdP0.Size = New System.Drawing.Size(121, 17)
		Me.LblMdP0.TabIndex = 4
		Me.LblMdP0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'ImgCle
		'
		Me.ImgCle.Location = New System.Drawing.Point(12, 8)
		Me.ImgCle.Name = "ImgCle"
		Me.ImgCle.Size = New System.Drawing.Size(54, 54)
		Me.ImgCle.TabIndex = 7
		Me.ImgCle.TabStop = False
		'
		'frmMdP
		'
		Me.AcceptButton = Me.CmdVA0
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.CmdVA1
		Me.ClientSize = New System.Drawing.Size(339, 122)
		Me.ControlBox = False
		Me.Controls.Add(Me.ImgCle)
		Me.Controls.Add(Me.TxtMdP1)
		Me.Controls.Add(Me.TxtMdP0)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.LblMdP1)
		Me.Controls.Add(Me.LblMdP0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(166, 171)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmMdP"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "AdStocks"
		CType(Me.ImgCle, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents ImgCle As System.Windows.Forms.PictureBox
End Class
