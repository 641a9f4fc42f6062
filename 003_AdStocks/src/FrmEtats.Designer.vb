<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEtats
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
	Public WithEvents TxtEtats5 As System.Windows.Forms.TextBox
	Public WithEvents TxtEtats1 As System.Windows.Forms.TextBox
	Public WithEvents TxtEtats0 As System.Windows.Forms.TextBox
	Public WithEvents TxtEtats2 As System.Windows.Forms.TextBox
	Public WithEvents TxtEtats3 As System.Windows.Forms.TextBox
	Public WithEvents TxtEtats4 As System.Windows.Forms.TextBox
	Public WithEvents LblEtats5 As System.Windows.Forms.Label
	Public WithEvents LblEtats0 As System.Windows.Forms.Label
	Public WithEvents LblEtats1 As System.Windows.Forms.Label
	Public WithEvents LblEtats2 As System.Windows.Forms.Label
	Public WithEvents LblEtats3 As System.Windows.Forms.Label
	Public WithEvents LblEtats4 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.Panel
	Public WithEvents _TlbEtats_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbEtats As System.Windows.Forms.ToolStrip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Frame1 = New System.Windows.Forms.Panel()
		Me.TxtEtats5 = New System.Windows.Forms.TextBox()
		Me.TxtEtats1 = New System.Windows.Forms.TextBox()
		Me.TxtEtats0 = New System.Windows.Forms.TextBox()
		Me.TxtEtats2 = New System.Windows.Forms.TextBox()
		Me.TxtEtats3 = New System.Windows.Forms.TextBox()
		Me.TxtEtats4 = New System.Windows.Forms.TextBox()
		Me.LblEtats5 = New System.Windows.Forms.Label()
		Me.LblEtats0 = New System.Windows.Forms.Label()
		Me.LblEtats1 = New System.Windows.Forms.Label()
		Me.LblEtats2 = New System.Windows.Forms.Label()
		Me.LblEtats3 = New System.Windows.Forms.Label()
		Me.LblEtats4 = New System.Windows.Forms.Label()
		Me.TlbEtats = New System.Windows.Forms.ToolStrip()
		Me._TlbEtats_Button1 = New System.Windows.Forms.ToolStripButton()
		Me.Frame1.SuspendLayout()
		Me.TlbEtats.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.TxtEtats5)
		Me.Frame1.Controls.Add(Me.TxtEtats1)
		Me.Frame1.Controls.Add(Me.TxtEtats0)
		Me.Frame1.Controls.Add(Me.TxtEtats2)
		Me.Frame1.Controls.Add(Me.TxtEtats3)
		Me.Frame1.Controls.Add(Me.TxtEtats4)
		Me.Frame1.Controls.Add(Me.LblEtats5)
		Me.Frame1.Controls.Add(Me.LblEtats0)
		Me.Frame1.Controls.Add(Me.LblEtats1)
		Me.Frame1.Controls.Add(Me.LblEtats2)
		Me.Frame1.Controls.Add(Me.LblEtats3)
		Me.Frame1.Controls.Add(Me.LblEtats4)
		Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Frame1.Enabled = False
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(0, 48)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(449, 153)
		Me.Frame1.TabIndex = 1
		'
		'TxtEtats5
		'
		Me.TxtEtats5.AcceptsReturn = True
		Me.TxtEtats5.BackColor = System.Drawing.SystemColors.Window
		Me.TxtEtats5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtEtats5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtEtats5.Location = New System.Drawing.Point(384, 128)
		Me.TxtEtats5.MaxLength = 50
		Me.TxtEtats5.Name = "TxtEtats5"
		Me.TxtEtats5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtEtats5.Size = New System.Drawing.Size(49, 20)
		Me.TxtEtats5.TabIndex = 13
		Me.TxtEtats5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'TxtEtats1
		'
		Me.TxtEtats1.AcceptsReturn = True
		Me.TxtEtats1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtEtats1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtEtats1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtEtats1.Location = New System.Drawing.Point(384, 32)
		Me.TxtEtats1.MaxLength = 50
		Me.TxtEtats1.Name = "TxtEtats1"
		Me.TxtEtats1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtEtats1.Size = New System.Drawing.Size(49, 20)
		Me.TxtEtats1.TabIndex = 11
		Me.TxtEtats1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'TxtEtats0
		'
		Me.TxtEtats0.AcceptsReturn = True
		Me.TxtEtats0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtEtats0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtEtats0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtEtats0.Location = New System.Drawing.Point(384, 8)
		Me.TxtEtats0.MaxLength = 50
		Me.TxtEtats0.Name = "TxtEtats0"
		Me.TxtEtats0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtEtats0.Size = New System.Drawing.Size(49, 20)
		Me.TxtEtats0.TabIndex = 5
		Me.TxtEtats0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'TxtEtats2
		'
		Me.TxtEtats2.AcceptsReturn = True
		Me.TxtEtats2.BackColor = System.Drawing.SystemColors.Window
		Me.TxtEtats2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtEtats2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtEtats2.Location = New System.Drawing.Point(384, 56)
		Me.TxtEtats2.MaxLength = 50
		Me.TxtEtats2.Name = "TxtEtats2"
		Me.TxtEtats2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtEtats2.Size = New System.Drawing.Size(49, 20)
		Me.TxtEtats2.TabIndex = 4
		Me.TxtEtats2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'TxtEtats3
		'
		Me.TxtEtats3.AcceptsReturn = True
		Me.TxtEtats3.BackColor = System.Drawing.SystemColors.Window
		Me.TxtEtats3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtEtats3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtEtats3.Location = New System.Drawing.Point(384, 80)
		Me.TxtEtats3.MaxLength = 50
		Me.TxtEtats3.Name = "TxtEtats3"
		Me.TxtEtats3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtEtats3.Size = New System.Drawing.Size(49, 20)
		Me.TxtEtats3.TabIndex = 3
		Me.TxtEtats3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'TxtEtats4
		'
		Me.TxtEtats4.AcceptsReturn = True
		Me.TxtEtats4.BackColor = System.Drawing.SystemColors.Window
		Me.TxtEtats4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtEtats4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtEtats4.Location = New System.Drawing.Point(384, 104)
		Me.TxtEtats4.MaxLength = 50
		Me.TxtEtats4.Name = "TxtEtats4"
		Me.TxtEtats4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtEtats4.Size = New System.Drawing.Size(49, 20)
		Me.TxtEtats4.TabIndex = 2
		Me.TxtEtats4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'LblEtats5
		'
		Me.LblEtats5.BackColor = System.Drawing.Color.Transparent
		Me.LblEtats5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblEtats5.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblEtats5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblEtats5.Location = New System.Drawing.Point(16, 128)
		Me.LblEtats5.Name = "LblEtats5"
		Me.LblEtats5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblEtats5.Size = New System.Drawing.Size(361, 17)
		Me.LblEtats5.TabIndex = 12
		Me.LblEtats5.Text = "Label1"
		Me.LblEtats5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblEtats0
		'
		Me.LblEtats0.BackColor = System.Drawing.Color.Transparent
		Me.LblEtats0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblEtats0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblEtats0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblEtats0.Location = New System.Drawing.Point(16, 8)
		Me.LblEtats0.Name = "LblEtats0"
		Me.LblEtats0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblEtats0.Size = New System.Drawing.Size(361, 17)
		Me.LblEtats0.TabIndex = 10
		Me.LblEtats0.Text = "Label1"
		Me.LblEtats0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblEtats1
		'
		Me.LblEtats1.BackColor = System.Drawing.Color.Transparent
		Me.LblEtats1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblEtats1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblEtats1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblEtats1.Location = New System.Drawing.Point(16, 32)
		Me.LblEtats1.Name = "LblEtats1"
		Me.LblEtats1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblEtats1.Size = New System.Drawing.Size(361, 17)
		Me.LblEtats1.TabIndex = 9
		Me.LblEtats1.Text = "Label1"
		Me.LblEtats1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblEtats2
		'
		Me.LblEtats2.BackColor = System.Drawing.Color.Transparent
		Me.LblEtats2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblEtats2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblEtats2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblEtats2.Location = New System.Drawing.Point(16, 56)
		Me.LblEtats2.Name = "LblEtats2"
		Me.LblEtats2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblEtats2.Size = New System.Drawing.Size(361, 17)
		Me.LblEtats2.TabIndex = 8
		Me.LblEtats2.Text = "Label1"
		Me.LblEtats2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblEtats3
		'
		Me.LblEtats3.BackColor = System.Drawing.Color.Transparent
		Me.LblEtats3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblEtats3.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblEtats3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblEtats3.Location = New System.Drawing.Point(16, 80)
		Me.LblEtats3.Name = "LblEtats3"
		Me.LblEtats3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblEtats3.Size = New System.Drawing.Size(361, 17)
		Me.LblEtats3.TabIndex = 7
		Me.LblEtats3.Text = "Label1"
		Me.LblEtats3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblEtats4
		'
		Me.LblEtats4.BackColor = System.Drawing.Color.Transparent
		Me.LblEtats4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblEtats4.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblEtats4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblEtats4.Location = New System.Drawing.Point(16, 104)
		Me.LblEtats4.Name = "LblEtats4"
		Me.LblEtats4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblEtats4.Size = New System.Drawing.Size(361, 17)
		Me.LblEtats4.TabIndex = 6
		Me.LblEtats4.Text = "Label1"
		Me.LblEtats4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TlbEtats
		'
		Me.TlbEtats.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbEtats.Items.AddRange(New System.Windows.Forms.ToolStripItem(){Me._TlbEtats_Button1})
		Me.TlbEtats.Location = New System.Drawing.Point(0, 0)
		Me.TlbEtats.Name = "TlbEtats"
		Me.TlbEtats.Size = New System.Drawing.Size(455, 25)
		Me.TlbEtats.TabIndex = 0
		'
		'_TlbEtats_Button1
		'
		Me._TlbEtats_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbEtats_Button1.Name = "_TlbEtats_Button1"
		Me._TlbEtats_Button1.Size = New System.Drawing.Size(23, 22)
		Me._TlbEtats_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'FrmEtats
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(455, 207)
		Me.ControlBox = False
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.TlbEtats)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(3, 3)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmEtats"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.TlbEtats.ResumeLayout(False)
		Me.TlbEtats.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
