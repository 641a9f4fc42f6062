<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class FrmDialogue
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
	Public WithEvents CmdOuiNon0 As System.Windows.Forms.Button
	Public WithEvents CmdOuiNon1 As System.Windows.Forms.Button
	Public WithEvents lblTexte As System.Windows.Forms.Label
	'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.CmdOuiNon0 = New System.Windows.Forms.Button
		Me.CmdOuiNon1 = New System.Windows.Forms.Button
		Me.lblTexte = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'CmdOuiNon0
		'
		Me.CmdOuiNon0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdOuiNon0.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.CmdOuiNon0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdOuiNon0.Location = New System.Drawing.Point(184, 88)
		Me.CmdOuiNon0.Name = "CmdOuiNon0"
		Me.CmdOuiNon0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdOuiNon0.Size = New System.Drawing.Size(49, 41)
		Me.CmdOuiNon0.TabIndex = 1
		Me.CmdOuiNon0.UseVisualStyleBackColor = False
		'
		'CmdOuiNon1
		'
		Me.CmdOuiNon1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdOuiNon1.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.CmdOuiNon1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdOuiNon1.Location = New System.Drawing.Point(248, 88)
		Me.CmdOuiNon1.Name = "CmdOuiNon1"
		Me.CmdOuiNon1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdOuiNon1.Size = New System.Drawing.Size(49, 41)
		Me.CmdOuiNon1.TabIndex = 0
		Me.CmdOuiNon1.UseVisualStyleBackColor = False
		'
		'lblTexte
		'
		Me.lblTexte.BackColor = System.Drawing.Color.White
		Me.lblTexte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblTexte.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTexte.ForeColor = System.Drawing.Color.Black
		Me.lblTexte.Location = New System.Drawing.Point(8, 8)
		Me.lblTexte.Name = "lblTexte"
		Me.lblTexte.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTexte.Size = New System.Drawing.Size(289, 73)
		Me.lblTexte.TabIndex = 2
		Me.lblTexte.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FrmDialogue
		'
		Me.AcceptButton = Me.CmdOuiNon0
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.CmdOuiNon1
		Me.ClientSize = New System.Drawing.Size(304, 135)
		Me.ControlBox = False
		Me.Controls.Add(Me.CmdOuiNon0)
		Me.Controls.Add(Me.CmdOuiNon1)
		Me.Controls.Add(Me.lblTexte)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(168, 96)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmDialogue"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.ResumeLayout(False)

	End Sub
End Class
