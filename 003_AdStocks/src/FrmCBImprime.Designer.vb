<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCBImprime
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
	Public WithEvents CboPrinter As System.Windows.Forms.ComboBox
    Public WithEvents TxtVNum As System.Windows.Forms.TextBox
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents LblPrinter As System.Windows.Forms.Label
	Public WithEvents LblVNum As System.Windows.Forms.Label
	Public WithEvents FraImprime As System.Windows.Forms.Panel
    Public WithEvents PictPapier As System.Windows.Forms.PictureBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.FraImprime = New System.Windows.Forms.Panel()
        Me.CboPrinter = New System.Windows.Forms.ComboBox()
        Me.TxtVNum = New System.Windows.Forms.TextBox()
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.LblPrinter = New System.Windows.Forms.Label()
        Me.LblVNum = New System.Windows.Forms.Label()
        Me.PictPapier = New System.Windows.Forms.PictureBox()
        Me.FraImprime.SuspendLayout()
        CType(Me.PictPapier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FraImprime
        '
        Me.FraImprime.BackColor = System.Drawing.SystemColors.Control
        Me.FraImprime.Controls.Add(Me.CboPrinter)
        Me.FraImprime.Controls.Add(Me.TxtVNum)
        Me.FraImprime.Controls.Add(Me.CmdVA0)
        Me.FraImprime.Controls.Add(Me.CmdVA1)
        Me.FraImprime.Controls.Add(Me.LblPrinter)
        Me.FraImprime.Controls.Add(Me.LblVNum)
        Me.FraImprime.Cursor = System.Windows.Forms.Cursors.Default
        Me.FraImprime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraImprime.Location = New System.Drawing.Point(4, 256)
        Me.FraImprime.Name = "FraImprime"
        Me.FraImprime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraImprime.Size = New System.Drawing.Size(297, 145)
        Me.FraImprime.TabIndex = 1
        '
        'CboPrinter
        '
        Me.CboPrinter.BackColor = System.Drawing.SystemColors.Window
        Me.CboPrinter.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPrinter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboPrinter.Location = New System.Drawing.Point(0, 24)
        Me.CboPrinter.Name = "CboPrinter"
        Me.CboPrinter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboPrinter.Size = New System.Drawing.Size(289, 21)
        Me.CboPrinter.TabIndex = 7
        '
        'TxtVNum
        '
        Me.TxtVNum.AcceptsReturn = True
        Me.TxtVNum.BackColor = System.Drawing.SystemColors.Window
        Me.TxtVNum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtVNum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtVNum.Location = New System.Drawing.Point(240, 56)
        Me.TxtVNum.MaxLength = 80
        Me.TxtVNum.Name = "TxtVNum"
        Me.TxtVNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtVNum.Size = New System.Drawing.Size(49, 20)
        Me.TxtVNum.TabIndex = 4
        Me.TxtVNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(72, 96)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 3
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(184, 96)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 2
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'LblPrinter
        '
        Me.LblPrinter.BackColor = System.Drawing.Color.Transparent
        Me.LblPrinter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrinter.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPrinter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPrinter.Location = New System.Drawing.Point(0, 0)
        Me.LblPrinter.Name = "LblPrinter"
        Me.LblPrinter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPrinter.Size = New System.Drawing.Size(289, 17)
        Me.LblPrinter.TabIndex = 6
        Me.LblPrinter.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblVNum
        '
        Me.LblVNum.BackColor = System.Drawing.Color.Transparent
        Me.LblVNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblVNum.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVNum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblVNum.Location = New System.Drawing.Point(0, 56)
        Me.LblVNum.Name = "LblVNum"
        Me.LblVNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVNum.Size = New System.Drawing.Size(233, 17)
        Me.LblVNum.TabIndex = 5
        Me.LblVNum.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictPapier
        '
        Me.PictPapier.BackColor = System.Drawing.SystemColors.Window
        Me.PictPapier.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictPapier.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictPapier.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PictPapier.Location = New System.Drawing.Point(8, 0)
        Me.PictPapier.Name = "PictPapier"
        Me.PictPapier.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PictPapier.Size = New System.Drawing.Size(289, 249)
        Me.PictPapier.TabIndex = 0
        Me.PictPapier.TabStop = False
        '
        'FrmCBImprime
        '
        Me.AcceptButton = Me.CmdVA0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.CmdVA1
        Me.ClientSize = New System.Drawing.Size(306, 406)
        Me.ControlBox = False
        Me.Controls.Add(Me.FraImprime)
        Me.Controls.Add(Me.PictPapier)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(3, 19)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCBImprime"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.FraImprime.ResumeLayout(False)
        Me.FraImprime.PerformLayout()
        CType(Me.PictPapier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
