<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAjoutStock
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			Static fTermineAppel As Boolean
			If Not fTermineAppel Then
				fTermineAppel = True
			End If
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents TxtPieces1 As System.Windows.Forms.TextBox
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents TxtPieces0 As System.Windows.Forms.TextBox
	Public WithEvents LblPieces1 As System.Windows.Forms.Label
	Public WithEvents LblPieces0 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.TxtPieces1 = New System.Windows.Forms.TextBox
		Me.CmdVA0 = New System.Windows.Forms.Button
		Me.CmdVA1 = New System.Windows.Forms.Button
		Me.TxtPieces0 = New System.Windows.Forms.TextBox
		Me.LblPieces1 = New System.Windows.Forms.Label
		Me.LblPieces0 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.TxtPieces1.AcceptsReturn = True
		Me.TxtPieces1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtPieces1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtPieces1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtPieces1.Location = New System.Drawing.Point(112, 32)
		Me.TxtPieces1.MaxLength = 50
		Me.TxtPieces1.Name = "TxtPieces1"
		Me.TxtPieces1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtPieces1.Size = New System.Drawing.Size(73, 20)
		Me.TxtPieces1.TabIndex = 5
		Me.TxtPieces1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(56, 64)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 2
		Me.CmdVA0.UseVisualStyleBackColor = False
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(152, 64)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 3
		Me.CmdVA1.UseVisualStyleBackColor = False
		Me.TxtPieces0.AcceptsReturn = True
		Me.TxtPieces0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtPieces0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtPieces0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtPieces0.Location = New System.Drawing.Point(112, 8)
		Me.TxtPieces0.MaxLength = 50
		Me.TxtPieces0.Name = "TxtPieces0"
		Me.TxtPieces0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtPieces0.Size = New System.Drawing.Size(40, 20)
		Me.TxtPieces0.TabIndex = 1
		Me.TxtPieces0.Text = "1"
		Me.TxtPieces0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.LblPieces1.BackColor = System.Drawing.Color.Transparent
		Me.LblPieces1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblPieces1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblPieces1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblPieces1.Location = New System.Drawing.Point(8, 32)
		Me.LblPieces1.Name = "LblPieces1"
		Me.LblPieces1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblPieces1.Size = New System.Drawing.Size(97, 17)
		Me.LblPieces1.TabIndex = 4
		Me.LblPieces1.Text = "Label1"
		Me.LblPieces1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LblPieces0.BackColor = System.Drawing.Color.Transparent
		Me.LblPieces0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblPieces0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblPieces0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblPieces0.Location = New System.Drawing.Point(8, 8)
		Me.LblPieces0.Name = "LblPieces0"
		Me.LblPieces0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblPieces0.Size = New System.Drawing.Size(97, 17)
		Me.LblPieces0.TabIndex = 0
		Me.LblPieces0.Text = "Label1"
		Me.LblPieces0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(260, 113)
		Me.ControlBox = False
		Me.Controls.Add(TxtPieces1)
		Me.Controls.Add(CmdVA0)
		Me.Controls.Add(CmdVA1)
		Me.Controls.Add(TxtPieces0)
		Me.Controls.Add(LblPieces1)
		Me.Controls.Add(LblPieces0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(1, 1)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmAjoutStock"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
