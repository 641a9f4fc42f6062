<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLectDate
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Public WithEvents chklimite As System.Windows.Forms.CheckBox
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents TxtVDate As System.Windows.Forms.TextBox
	Public WithEvents LblVDate As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.chklimite = New System.Windows.Forms.CheckBox
        Me.CmdVA1 = New System.Windows.Forms.Button
        Me.CmdVA0 = New System.Windows.Forms.Button
        Me.TxtVDate = New System.Windows.Forms.TextBox
        Me.LblVDate = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'chklimite
        '
        Me.chklimite.BackColor = System.Drawing.SystemColors.Control
        Me.chklimite.Checked = True
        Me.chklimite.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chklimite.Cursor = System.Windows.Forms.Cursors.Default
        Me.chklimite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chklimite.Location = New System.Drawing.Point(24, 56)
        Me.chklimite.Name = "chklimite"
        Me.chklimite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chklimite.Size = New System.Drawing.Size(305, 17)
        Me.chklimite.TabIndex = 4
        Me.chklimite.Text = "Check1"
        Me.chklimite.UseVisualStyleBackColor = False
        Me.chklimite.Visible = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(208, 80)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 2
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(96, 80)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 1
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'TxtVDate
        '
        Me.TxtVDate.AcceptsReturn = True
        Me.TxtVDate.BackColor = System.Drawing.SystemColors.Window
        Me.TxtVDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtVDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtVDate.Location = New System.Drawing.Point(136, 32)
        Me.TxtVDate.MaxLength = 80
        Me.TxtVDate.Name = "TxtVDate"
        Me.TxtVDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtVDate.Size = New System.Drawing.Size(81, 20)
        Me.TxtVDate.TabIndex = 0
        '
        'LblVDate
        '
        Me.LblVDate.BackColor = System.Drawing.Color.Transparent
        Me.LblVDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblVDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblVDate.Location = New System.Drawing.Point(8, 8)
        Me.LblVDate.Name = "LblVDate"
        Me.LblVDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVDate.Size = New System.Drawing.Size(337, 17)
        Me.LblVDate.TabIndex = 3
        Me.LblVDate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmLectDate
        '
        Me.AcceptButton = Me.CmdVA0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.CmdVA1
        Me.ClientSize = New System.Drawing.Size(353, 127)
        Me.ControlBox = False
        Me.Controls.Add(Me.chklimite)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.TxtVDate)
        Me.Controls.Add(Me.LblVDate)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(127, 272)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLectDate"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
