<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCreaAdrBS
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
    Public WithEvents CmdVa0 As System.Windows.Forms.Button
    Public WithEvents CmdVa1 As System.Windows.Forms.Button
    Public WithEvents TxtAdrBS6 As System.Windows.Forms.TextBox
    Public WithEvents TxtAdrBS3 As System.Windows.Forms.TextBox
    Public WithEvents TxtAdrBS5 As System.Windows.Forms.TextBox
    Public WithEvents TxtAdrBS4 As System.Windows.Forms.TextBox
    Public WithEvents TxtAdrBS0 As System.Windows.Forms.TextBox
    Public WithEvents TxtAdrBS1 As System.Windows.Forms.TextBox
    Public WithEvents TxtAdrBS2 As System.Windows.Forms.TextBox
    Public WithEvents _TlbFonctions_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbFonctions_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbFonctions_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbFonctions_Button4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbFonctions_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbFonctions As System.Windows.Forms.ToolStrip
    Public WithEvents lblAdrBS4 As System.Windows.Forms.Label
    Public WithEvents lblAdrBS3 As System.Windows.Forms.Label
    Public WithEvents lblAdrBS2 As System.Windows.Forms.Label
    Public WithEvents lblAdrBS0 As System.Windows.Forms.Label
    Public WithEvents lblAdrBS1 As System.Windows.Forms.Label
    Public WithEvents FraAdrBS As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCreaAdrBS))
        Me.CmdVa0 = New System.Windows.Forms.Button()
        Me.CmdVa1 = New System.Windows.Forms.Button()
        Me.FraAdrBS = New System.Windows.Forms.GroupBox()
        Me.TxtAdrBS6 = New System.Windows.Forms.TextBox()
        Me.TxtAdrBS3 = New System.Windows.Forms.TextBox()
        Me.TxtAdrBS5 = New System.Windows.Forms.TextBox()
        Me.TxtAdrBS4 = New System.Windows.Forms.TextBox()
        Me.TxtAdrBS0 = New System.Windows.Forms.TextBox()
        Me.TxtAdrBS1 = New System.Windows.Forms.TextBox()
        Me.TxtAdrBS2 = New System.Windows.Forms.TextBox()
        Me.TlbFonctions = New System.Windows.Forms.ToolStrip()
        Me._TlbFonctions_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbFonctions_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbFonctions_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbFonctions_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbFonctions_Button5 = New System.Windows.Forms.ToolStripButton()
        Me.lblAdrBS4 = New System.Windows.Forms.Label()
        Me.lblAdrBS3 = New System.Windows.Forms.Label()
        Me.lblAdrBS2 = New System.Windows.Forms.Label()
        Me.lblAdrBS0 = New System.Windows.Forms.Label()
        Me.lblAdrBS1 = New System.Windows.Forms.Label()
        Me.C1FGAdrBS = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FraAdrBS.SuspendLayout()
        Me.TlbFonctions.SuspendLayout()
        CType(Me.C1FGAdrBS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdVa0
        '
        Me.CmdVa0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVa0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVa0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVa0.Location = New System.Drawing.Point(304, 352)
        Me.CmdVa0.Name = "CmdVa0"
        Me.CmdVa0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVa0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVa0.TabIndex = 13
        Me.CmdVa0.UseVisualStyleBackColor = False
        '
        'CmdVa1
        '
        Me.CmdVa1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVa1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVa1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVa1.Location = New System.Drawing.Point(440, 352)
        Me.CmdVa1.Name = "CmdVa1"
        Me.CmdVa1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVa1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVa1.TabIndex = 12
        Me.CmdVa1.UseVisualStyleBackColor = False
        '
        'FraAdrBS
        '
        Me.FraAdrBS.BackColor = System.Drawing.SystemColors.Control
        Me.FraAdrBS.Controls.Add(Me.C1FGAdrBS)
        Me.FraAdrBS.Controls.Add(Me.TxtAdrBS6)
        Me.FraAdrBS.Controls.Add(Me.TxtAdrBS3)
        Me.FraAdrBS.Controls.Add(Me.TxtAdrBS5)
        Me.FraAdrBS.Controls.Add(Me.TxtAdrBS4)
        Me.FraAdrBS.Controls.Add(Me.TxtAdrBS0)
        Me.FraAdrBS.Controls.Add(Me.TxtAdrBS1)
        Me.FraAdrBS.Controls.Add(Me.TxtAdrBS2)
        Me.FraAdrBS.Controls.Add(Me.TlbFonctions)
        Me.FraAdrBS.Controls.Add(Me.lblAdrBS4)
        Me.FraAdrBS.Controls.Add(Me.lblAdrBS3)
        Me.FraAdrBS.Controls.Add(Me.lblAdrBS2)
        Me.FraAdrBS.Controls.Add(Me.lblAdrBS0)
        Me.FraAdrBS.Controls.Add(Me.lblAdrBS1)
        Me.FraAdrBS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraAdrBS.Location = New System.Drawing.Point(8, 8)
        Me.FraAdrBS.Name = "FraAdrBS"
        Me.FraAdrBS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraAdrBS.Size = New System.Drawing.Size(777, 337)
        Me.FraAdrBS.TabIndex = 3
        Me.FraAdrBS.TabStop = False
        '
        'TxtAdrBS6
        '
        Me.TxtAdrBS6.AcceptsReturn = True
        Me.TxtAdrBS6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAdrBS6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAdrBS6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAdrBS6.Location = New System.Drawing.Point(112, 104)
        Me.TxtAdrBS6.MaxLength = 255
        Me.TxtAdrBS6.Name = "TxtAdrBS6"
        Me.TxtAdrBS6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAdrBS6.Size = New System.Drawing.Size(649, 20)
        Me.TxtAdrBS6.TabIndex = 16
        '
        'TxtAdrBS3
        '
        Me.TxtAdrBS3.AcceptsReturn = True
        Me.TxtAdrBS3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAdrBS3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAdrBS3.Enabled = False
        Me.TxtAdrBS3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAdrBS3.Location = New System.Drawing.Point(304, 40)
        Me.TxtAdrBS3.MaxLength = 255
        Me.TxtAdrBS3.Name = "TxtAdrBS3"
        Me.TxtAdrBS3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAdrBS3.Size = New System.Drawing.Size(457, 20)
        Me.TxtAdrBS3.TabIndex = 14
        '
        'TxtAdrBS5
        '
        Me.TxtAdrBS5.AcceptsReturn = True
        Me.TxtAdrBS5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAdrBS5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAdrBS5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAdrBS5.Location = New System.Drawing.Point(296, 80)
        Me.TxtAdrBS5.MaxLength = 255
        Me.TxtAdrBS5.Name = "TxtAdrBS5"
        Me.TxtAdrBS5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAdrBS5.Size = New System.Drawing.Size(65, 20)
        Me.TxtAdrBS5.TabIndex = 11
        '
        'TxtAdrBS4
        '
        Me.TxtAdrBS4.AcceptsReturn = True
        Me.TxtAdrBS4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAdrBS4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAdrBS4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAdrBS4.Location = New System.Drawing.Point(112, 80)
        Me.TxtAdrBS4.MaxLength = 255
        Me.TxtAdrBS4.Name = "TxtAdrBS4"
        Me.TxtAdrBS4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAdrBS4.Size = New System.Drawing.Size(41, 20)
        Me.TxtAdrBS4.TabIndex = 9
        '
        'TxtAdrBS0
        '
        Me.TxtAdrBS0.AcceptsReturn = True
        Me.TxtAdrBS0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAdrBS0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAdrBS0.Enabled = False
        Me.TxtAdrBS0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAdrBS0.Location = New System.Drawing.Point(112, 16)
        Me.TxtAdrBS0.MaxLength = 50
        Me.TxtAdrBS0.Name = "TxtAdrBS0"
        Me.TxtAdrBS0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAdrBS0.Size = New System.Drawing.Size(185, 20)
        Me.TxtAdrBS0.TabIndex = 0
        Me.TxtAdrBS0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtAdrBS1
        '
        Me.TxtAdrBS1.AcceptsReturn = True
        Me.TxtAdrBS1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAdrBS1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAdrBS1.Enabled = False
        Me.TxtAdrBS1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAdrBS1.Location = New System.Drawing.Point(304, 16)
        Me.TxtAdrBS1.MaxLength = 255
        Me.TxtAdrBS1.Name = "TxtAdrBS1"
        Me.TxtAdrBS1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAdrBS1.Size = New System.Drawing.Size(457, 20)
        Me.TxtAdrBS1.TabIndex = 1
        '
        'TxtAdrBS2
        '
        Me.TxtAdrBS2.AcceptsReturn = True
        Me.TxtAdrBS2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAdrBS2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAdrBS2.Enabled = False
        Me.TxtAdrBS2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAdrBS2.Location = New System.Drawing.Point(112, 40)
        Me.TxtAdrBS2.MaxLength = 0
        Me.TxtAdrBS2.Multiline = True
        Me.TxtAdrBS2.Name = "TxtAdrBS2"
        Me.TxtAdrBS2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAdrBS2.Size = New System.Drawing.Size(185, 19)
        Me.TxtAdrBS2.TabIndex = 2
        '
        'TlbFonctions
        '
        Me.TlbFonctions.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFonctions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFonctions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbFonctions_Button1, Me._TlbFonctions_Button2, Me._TlbFonctions_Button3, Me._TlbFonctions_Button4, Me._TlbFonctions_Button5})
        Me.TlbFonctions.Location = New System.Drawing.Point(8, 288)
        Me.TlbFonctions.Name = "TlbFonctions"
        Me.TlbFonctions.Size = New System.Drawing.Size(84, 25)
        Me.TlbFonctions.TabIndex = 7
        '
        '_TlbFonctions_Button1
        '
        Me._TlbFonctions_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button1.Name = "_TlbFonctions_Button1"
        Me._TlbFonctions_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbFonctions_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbFonctions_Button2
        '
        Me._TlbFonctions_Button2.Name = "_TlbFonctions_Button2"
        Me._TlbFonctions_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbFonctions_Button3
        '
        Me._TlbFonctions_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button3.Name = "_TlbFonctions_Button3"
        Me._TlbFonctions_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbFonctions_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbFonctions_Button4
        '
        Me._TlbFonctions_Button4.Name = "_TlbFonctions_Button4"
        Me._TlbFonctions_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbFonctions_Button5
        '
        Me._TlbFonctions_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button5.Name = "_TlbFonctions_Button5"
        Me._TlbFonctions_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbFonctions_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'lblAdrBS4
        '
        Me.lblAdrBS4.BackColor = System.Drawing.Color.Transparent
        Me.lblAdrBS4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAdrBS4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAdrBS4.ForeColor = System.Drawing.Color.Black
        Me.lblAdrBS4.Location = New System.Drawing.Point(8, 104)
        Me.lblAdrBS4.Name = "lblAdrBS4"
        Me.lblAdrBS4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAdrBS4.Size = New System.Drawing.Size(97, 17)
        Me.lblAdrBS4.TabIndex = 15
        Me.lblAdrBS4.Text = "Label1"
        Me.lblAdrBS4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAdrBS3
        '
        Me.lblAdrBS3.BackColor = System.Drawing.Color.Transparent
        Me.lblAdrBS3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAdrBS3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAdrBS3.ForeColor = System.Drawing.Color.Black
        Me.lblAdrBS3.Location = New System.Drawing.Point(168, 80)
        Me.lblAdrBS3.Name = "lblAdrBS3"
        Me.lblAdrBS3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAdrBS3.Size = New System.Drawing.Size(121, 17)
        Me.lblAdrBS3.TabIndex = 10
        Me.lblAdrBS3.Text = "Label1"
        Me.lblAdrBS3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAdrBS2
        '
        Me.lblAdrBS2.BackColor = System.Drawing.Color.Transparent
        Me.lblAdrBS2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAdrBS2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAdrBS2.ForeColor = System.Drawing.Color.Black
        Me.lblAdrBS2.Location = New System.Drawing.Point(8, 80)
        Me.lblAdrBS2.Name = "lblAdrBS2"
        Me.lblAdrBS2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAdrBS2.Size = New System.Drawing.Size(97, 17)
        Me.lblAdrBS2.TabIndex = 8
        Me.lblAdrBS2.Text = "Label1"
        Me.lblAdrBS2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAdrBS0
        '
        Me.lblAdrBS0.BackColor = System.Drawing.Color.Transparent
        Me.lblAdrBS0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAdrBS0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAdrBS0.ForeColor = System.Drawing.Color.Black
        Me.lblAdrBS0.Location = New System.Drawing.Point(8, 16)
        Me.lblAdrBS0.Name = "lblAdrBS0"
        Me.lblAdrBS0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAdrBS0.Size = New System.Drawing.Size(97, 17)
        Me.lblAdrBS0.TabIndex = 5
        Me.lblAdrBS0.Text = "Label1"
        Me.lblAdrBS0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAdrBS1
        '
        Me.lblAdrBS1.BackColor = System.Drawing.Color.Transparent
        Me.lblAdrBS1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAdrBS1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAdrBS1.ForeColor = System.Drawing.Color.Black
        Me.lblAdrBS1.Location = New System.Drawing.Point(8, 40)
        Me.lblAdrBS1.Name = "lblAdrBS1"
        Me.lblAdrBS1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAdrBS1.Size = New System.Drawing.Size(97, 17)
        Me.lblAdrBS1.TabIndex = 4
        Me.lblAdrBS1.Text = "Label1"
        Me.lblAdrBS1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1FGAdrBS
        '
        Me.C1FGAdrBS.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGAdrBS.AllowEditing = False
        Me.C1FGAdrBS.AutoGenerateColumns = False
        Me.C1FGAdrBS.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGAdrBS.ColumnInfo = resources.GetString("C1FGAdrBS.ColumnInfo")
        Me.C1FGAdrBS.Location = New System.Drawing.Point(8, 136)
        Me.C1FGAdrBS.Name = "C1FGAdrBS"
        Me.C1FGAdrBS.Rows.Count = 1
        Me.C1FGAdrBS.Rows.DefaultSize = 19
        Me.C1FGAdrBS.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGAdrBS.Size = New System.Drawing.Size(756, 144)
        Me.C1FGAdrBS.TabIndex = 40
        '
        'FrmCreaAdrBS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(790, 398)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdVa0)
        Me.Controls.Add(Me.CmdVa1)
        Me.Controls.Add(Me.FraAdrBS)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCreaAdrBS"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.FraAdrBS.ResumeLayout(False)
        Me.FraAdrBS.PerformLayout()
        Me.TlbFonctions.ResumeLayout(False)
        Me.TlbFonctions.PerformLayout()
        CType(Me.C1FGAdrBS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

	End Sub
    Friend WithEvents C1FGAdrBS As C1.Win.C1FlexGrid.C1FlexGrid
#End Region
End Class
