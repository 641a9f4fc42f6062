<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLectNumExplic
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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
	Public WithEvents TxtExplic As System.Windows.Forms.TextBox
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents TxtVNum As System.Windows.Forms.TextBox
	Public WithEvents LblExplic As System.Windows.Forms.Label
	Public WithEvents LblVNum As System.Windows.Forms.Label
	'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TxtExplic = New System.Windows.Forms.TextBox
        Me.CmdVA1 = New System.Windows.Forms.Button
        Me.CmdVA0 = New System.Windows.Forms.Button
        Me.TxtVNum = New System.Windows.Forms.TextBox
        Me.LblExplic = New System.Windows.Forms.Label
        Me.LblVNum = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'TxtExplic
        '
        Me.TxtExplic.AcceptsReturn = True
        Me.TxtExplic.BackColor = System.Drawing.SystemColors.Window
        Me.TxtExplic.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtExplic.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtExplic.Location = New System.Drawing.Point(8, 80)
        Me.TxtExplic.MaxLength = 0
        Me.TxtExplic.Multiline = True
        Me.TxtExplic.Name = "TxtExplic"
        Me.TxtExplic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtExplic.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtExplic.Size = New System.Drawing.Size(337, 75)
        Me.TxtExplic.TabIndex = 1
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(208, 168)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 3
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(96, 168)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 2
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'TxtVNum
        '
        Me.TxtVNum.AcceptsReturn = True
        Me.TxtVNum.BackColor = System.Drawing.SystemColors.Window
        Me.TxtVNum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtVNum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtVNum.Location = New System.Drawing.Point(136, 32)
        Me.TxtVNum.MaxLength = 80
        Me.TxtVNum.Name = "TxtVNum"
        Me.TxtVNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtVNum.Size = New System.Drawing.Size(81, 19)
        Me.TxtVNum.TabIndex = 0
        Me.TxtVNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblExplic
        '
        Me.LblExplic.BackColor = System.Drawing.Color.Transparent
        Me.LblExplic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblExplic.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblExplic.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblExplic.Location = New System.Drawing.Point(8, 56)
        Me.LblExplic.Name = "LblExplic"
        Me.LblExplic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblExplic.Size = New System.Drawing.Size(337, 17)
        Me.LblExplic.TabIndex = 5
        Me.LblExplic.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblVNum
        '
        Me.LblVNum.BackColor = System.Drawing.Color.Transparent
        Me.LblVNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblVNum.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVNum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblVNum.Location = New System.Drawing.Point(8, 8)
        Me.LblVNum.Name = "LblVNum"
        Me.LblVNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVNum.Size = New System.Drawing.Size(337, 17)
        Me.LblVNum.TabIndex = 4
        Me.LblVNum.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmLectNumExplic
        '
        Me.AcceptButton = Me.CmdVA0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.CmdVA1
        Me.ClientSize = New System.Drawing.Size(355, 213)
        Me.ControlBox = False
        Me.Controls.Add(Me.TxtExplic)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.TxtVNum)
        Me.Controls.Add(Me.LblExplic)
        Me.Controls.Add(Me.LblVNum)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(127, 272)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLectNumExplic"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
