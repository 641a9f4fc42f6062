<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmCreaMess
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
	Public WithEvents CmdSelect0 As System.Windows.Forms.Button
	Public WithEvents CmdSelect1 As System.Windows.Forms.Button
	Public WithEvents TxtMess1 As System.Windows.Forms.TextBox
	Public WithEvents TxtMess0 As System.Windows.Forms.TextBox
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents _LstvUtil_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Public WithEvents _LstvUtil_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
	Public WithEvents LstvUtil As System.Windows.Forms.ListView
	Public WithEvents _LstvChoisi_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Public WithEvents _LstvChoisi_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
	Public WithEvents LstvChoisi As System.Windows.Forms.ListView
	Public WithEvents LblMess1 As System.Windows.Forms.Label
	Public WithEvents LblMess0 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.CmdSelect0 = New System.Windows.Forms.Button
		Me.CmdSelect1 = New System.Windows.Forms.Button
		Me.TxtMess1 = New System.Windows.Forms.TextBox
		Me.TxtMess0 = New System.Windows.Forms.TextBox
		Me.CmdVA0 = New System.Windows.Forms.Button
		Me.CmdVA1 = New System.Windows.Forms.Button
		Me.LstvUtil = New System.Windows.Forms.ListView
		Me._LstvUtil_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
		Me._LstvUtil_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
		Me.LstvChoisi = New System.Windows.Forms.ListView
		Me._LstvChoisi_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
		Me._LstvChoisi_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
		Me.LblMess1 = New System.Windows.Forms.Label
		Me.LblMess0 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.CmdSelect0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdSelect0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdSelect0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdSelect0.Location = New System.Drawing.Point(352, 136)
		Me.CmdSelect0.Name = "CmdSelect0"
		Me.CmdSelect0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdSelect0.Size = New System.Drawing.Size(33, 25)
		Me.CmdSelect0.TabIndex = 3
		Me.CmdSelect0.Text = ">>"
		Me.CmdSelect0.UseVisualStyleBackColor = False
		Me.CmdSelect1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdSelect1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdSelect1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdSelect1.Location = New System.Drawing.Point(352, 176)
		Me.CmdSelect1.Name = "CmdSelect1"
		Me.CmdSelect1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdSelect1.Size = New System.Drawing.Size(33, 25)
		Me.CmdSelect1.TabIndex = 5
		Me.CmdSelect1.Text = "<<"
		Me.CmdSelect1.UseVisualStyleBackColor = False
		Me.TxtMess1.AcceptsReturn = True
		Me.TxtMess1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtMess1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtMess1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtMess1.Location = New System.Drawing.Point(112, 32)
		Me.TxtMess1.MaxLength = 0
		Me.TxtMess1.Multiline = True
		Me.TxtMess1.Name = "TxtMess1"
		Me.TxtMess1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtMess1.Size = New System.Drawing.Size(513, 91)
		Me.TxtMess1.TabIndex = 1
		Me.TxtMess0.AcceptsReturn = True
		Me.TxtMess0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtMess0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtMess0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtMess0.Location = New System.Drawing.Point(112, 8)
		Me.TxtMess0.MaxLength = 0
		Me.TxtMess0.Name = "TxtMess0"
		Me.TxtMess0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtMess0.Size = New System.Drawing.Size(41, 20)
		Me.TxtMess0.TabIndex = 0
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(232, 296)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 6
		Me.CmdVA0.UseVisualStyleBackColor = False
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(352, 296)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 7
		Me.CmdVA1.UseVisualStyleBackColor = False
		Me.LstvUtil.AllowColumnReorder = True
		Me.LstvUtil.BackColor = System.Drawing.SystemColors.Window
		Me.LstvUtil.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._LstvUtil_ColumnHeader_1, Me._LstvUtil_ColumnHeader_2})
		Me.LstvUtil.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LstvUtil.FullRowSelect = True
		Me.LstvUtil.Location = New System.Drawing.Point(112, 128)
		Me.LstvUtil.MultiSelect = False
		Me.LstvUtil.Name = "LstvUtil"
		Me.LstvUtil.Size = New System.Drawing.Size(233, 153)
		Me.LstvUtil.TabIndex = 2
		Me.LstvUtil.UseCompatibleStateImageBehavior = False
		Me.LstvUtil.View = System.Windows.Forms.View.Details
		Me._LstvUtil_ColumnHeader_1.Width = 150
		Me._LstvUtil_ColumnHeader_2.Width = 150
		Me.LstvChoisi.BackColor = System.Drawing.SystemColors.Window
		Me.LstvChoisi.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._LstvChoisi_ColumnHeader_1, Me._LstvChoisi_ColumnHeader_2})
		Me.LstvChoisi.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LstvChoisi.FullRowSelect = True
		Me.LstvChoisi.HideSelection = False
		Me.LstvChoisi.Location = New System.Drawing.Point(392, 128)
		Me.LstvChoisi.MultiSelect = False
		Me.LstvChoisi.Name = "LstvChoisi"
		Me.LstvChoisi.Size = New System.Drawing.Size(233, 153)
		Me.LstvChoisi.TabIndex = 4
		Me.LstvChoisi.UseCompatibleStateImageBehavior = False
		Me.LstvChoisi.View = System.Windows.Forms.View.Details
		Me._LstvChoisi_ColumnHeader_1.Width = 150
		Me._LstvChoisi_ColumnHeader_2.Width = 150
		Me.LblMess1.BackColor = System.Drawing.Color.Transparent
		Me.LblMess1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblMess1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblMess1.ForeColor = System.Drawing.Color.Black
		Me.LblMess1.Location = New System.Drawing.Point(8, 32)
		Me.LblMess1.Name = "LblMess1"
		Me.LblMess1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblMess1.Size = New System.Drawing.Size(97, 17)
		Me.LblMess1.TabIndex = 9
		Me.LblMess1.Text = "Label1"
		Me.LblMess1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LblMess0.BackColor = System.Drawing.Color.Transparent
		Me.LblMess0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblMess0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblMess0.ForeColor = System.Drawing.Color.Black
		Me.LblMess0.Location = New System.Drawing.Point(8, 8)
		Me.LblMess0.Name = "LblMess0"
		Me.LblMess0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblMess0.Size = New System.Drawing.Size(97, 17)
		Me.LblMess0.TabIndex = 8
		Me.LblMess0.Text = "Label1"
		Me.LblMess0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(634, 344)
		Me.ControlBox = False
		Me.Controls.Add(Me.CmdSelect0)
		Me.Controls.Add(Me.CmdSelect1)
		Me.Controls.Add(Me.TxtMess1)
		Me.Controls.Add(Me.TxtMess0)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.LstvUtil)
		Me.Controls.Add(Me.LstvChoisi)
		Me.Controls.Add(Me.LblMess1)
		Me.Controls.Add(Me.LblMess0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(1, 1)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmCreaMess"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
