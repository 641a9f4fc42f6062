<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmMessages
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
	Public WithEvents _LstvRecus_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
	Public WithEvents LstvRecus As System.Windows.Forms.ListView
	Public WithEvents TxtMess2 As System.Windows.Forms.TextBox
	Public WithEvents TxtMess3 As System.Windows.Forms.TextBox
	Public WithEvents LblMess3 As System.Windows.Forms.Label
	Public WithEvents LblMess2 As System.Windows.Forms.Label
	Public WithEvents FraMess1 As System.Windows.Forms.GroupBox
	Public WithEvents _LstvEmis_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
	Public WithEvents LstvEmis As System.Windows.Forms.ListView
	Public WithEvents TxtMess1 As System.Windows.Forms.TextBox
	Public WithEvents TxtMess0 As System.Windows.Forms.TextBox
	Public WithEvents LblMess1 As System.Windows.Forms.Label
	Public WithEvents LblMess0 As System.Windows.Forms.Label
	Public WithEvents FraMess0 As System.Windows.Forms.GroupBox
    Public WithEvents _LstvRecus_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _LstvRecus_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _LstvEmis_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _TlbMess_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbMess_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbMess_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbMess_Button4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbMess_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbMess_Button6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbMess_Button7 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbMess_Button8 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbMess_Button9 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbMess As System.Windows.Forms.ToolStrip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LstvRecus = New System.Windows.Forms.ListView()
        Me._LstvRecus_ColumnHeader_1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._LstvRecus_ColumnHeader_2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._LstvRecus_ColumnHeader_3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FraMess1 = New System.Windows.Forms.GroupBox()
        Me.TxtMess2 = New System.Windows.Forms.TextBox()
        Me.TxtMess3 = New System.Windows.Forms.TextBox()
        Me.LblMess3 = New System.Windows.Forms.Label()
        Me.LblMess2 = New System.Windows.Forms.Label()
        Me.LstvEmis = New System.Windows.Forms.ListView()
        Me._LstvEmis_ColumnHeader_1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._LstvEmis_ColumnHeader_2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FraMess0 = New System.Windows.Forms.GroupBox()
        Me.TxtMess1 = New System.Windows.Forms.TextBox()
        Me.TxtMess0 = New System.Windows.Forms.TextBox()
        Me.LblMess1 = New System.Windows.Forms.Label()
        Me.LblMess0 = New System.Windows.Forms.Label()
        Me.TlbMess = New System.Windows.Forms.ToolStrip()
        Me._TlbMess_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbMess_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbMess_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbMess_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbMess_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._TlbMess_Button6 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbMess_Button7 = New System.Windows.Forms.ToolStripButton()
        Me._TlbMess_Button8 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbMess_Button9 = New System.Windows.Forms.ToolStripButton()
        Me.TabCMessages = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.FraMess1.SuspendLayout()
        Me.FraMess0.SuspendLayout()
        Me.TlbMess.SuspendLayout()
        Me.TabCMessages.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LstvRecus
        '
        Me.LstvRecus.BackColor = System.Drawing.SystemColors.Window
        Me.LstvRecus.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._LstvRecus_ColumnHeader_1, Me._LstvRecus_ColumnHeader_2, Me._LstvRecus_ColumnHeader_3})
        Me.LstvRecus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstvRecus.FullRowSelect = True
        Me.LstvRecus.HideSelection = False
        Me.LstvRecus.Location = New System.Drawing.Point(0, 0)
        Me.LstvRecus.MultiSelect = False
        Me.LstvRecus.Name = "LstvRecus"
        Me.LstvRecus.Size = New System.Drawing.Size(257, 281)
        Me.LstvRecus.TabIndex = 3
        Me.LstvRecus.UseCompatibleStateImageBehavior = False
        Me.LstvRecus.View = System.Windows.Forms.View.Details
        '
        '_LstvRecus_ColumnHeader_1
        '
        Me._LstvRecus_ColumnHeader_1.Width = 83
        '
        '_LstvRecus_ColumnHeader_2
        '
        Me._LstvRecus_ColumnHeader_2.Width = 236
        '
        '_LstvRecus_ColumnHeader_3
        '
        Me._LstvRecus_ColumnHeader_3.Width = 588
        '
        'FraMess1
        '
        Me.FraMess1.BackColor = System.Drawing.SystemColors.Control
        Me.FraMess1.Controls.Add(Me.TxtMess2)
        Me.FraMess1.Controls.Add(Me.TxtMess3)
        Me.FraMess1.Controls.Add(Me.LblMess3)
        Me.FraMess1.Controls.Add(Me.LblMess2)
        Me.FraMess1.Enabled = False
        Me.FraMess1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraMess1.Location = New System.Drawing.Point(263, 0)
        Me.FraMess1.Name = "FraMess1"
        Me.FraMess1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraMess1.Size = New System.Drawing.Size(433, 222)
        Me.FraMess1.TabIndex = 9
        Me.FraMess1.TabStop = False
        '
        'TxtMess2
        '
        Me.TxtMess2.AcceptsReturn = True
        Me.TxtMess2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMess2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMess2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMess2.Location = New System.Drawing.Point(112, 16)
        Me.TxtMess2.MaxLength = 0
        Me.TxtMess2.Name = "TxtMess2"
        Me.TxtMess2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMess2.Size = New System.Drawing.Size(305, 20)
        Me.TxtMess2.TabIndex = 11
        '
        'TxtMess3
        '
        Me.TxtMess3.AcceptsReturn = True
        Me.TxtMess3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMess3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMess3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMess3.Location = New System.Drawing.Point(112, 40)
        Me.TxtMess3.MaxLength = 0
        Me.TxtMess3.Multiline = True
        Me.TxtMess3.Name = "TxtMess3"
        Me.TxtMess3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMess3.Size = New System.Drawing.Size(305, 163)
        Me.TxtMess3.TabIndex = 10
        '
        'LblMess3
        '
        Me.LblMess3.BackColor = System.Drawing.Color.Transparent
        Me.LblMess3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMess3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMess3.ForeColor = System.Drawing.Color.Black
        Me.LblMess3.Location = New System.Drawing.Point(8, 40)
        Me.LblMess3.Name = "LblMess3"
        Me.LblMess3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMess3.Size = New System.Drawing.Size(97, 17)
        Me.LblMess3.TabIndex = 13
        Me.LblMess3.Text = "Label1"
        Me.LblMess3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblMess2
        '
        Me.LblMess2.BackColor = System.Drawing.Color.Transparent
        Me.LblMess2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMess2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMess2.ForeColor = System.Drawing.Color.Black
        Me.LblMess2.Location = New System.Drawing.Point(8, 16)
        Me.LblMess2.Name = "LblMess2"
        Me.LblMess2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMess2.Size = New System.Drawing.Size(97, 17)
        Me.LblMess2.TabIndex = 12
        Me.LblMess2.Text = "Label1"
        Me.LblMess2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LstvEmis
        '
        Me.LstvEmis.BackColor = System.Drawing.SystemColors.Window
        Me.LstvEmis.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._LstvEmis_ColumnHeader_1, Me._LstvEmis_ColumnHeader_2})
        Me.LstvEmis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstvEmis.FullRowSelect = True
        Me.LstvEmis.HideSelection = False
        Me.LstvEmis.Location = New System.Drawing.Point(0, 0)
        Me.LstvEmis.MultiSelect = False
        Me.LstvEmis.Name = "LstvEmis"
        Me.LstvEmis.Size = New System.Drawing.Size(257, 281)
        Me.LstvEmis.TabIndex = 6
        Me.LstvEmis.UseCompatibleStateImageBehavior = False
        Me.LstvEmis.View = System.Windows.Forms.View.Details
        '
        '_LstvEmis_ColumnHeader_1
        '
        Me._LstvEmis_ColumnHeader_1.Width = 83
        '
        '_LstvEmis_ColumnHeader_2
        '
        Me._LstvEmis_ColumnHeader_2.Width = 588
        '
        'FraMess0
        '
        Me.FraMess0.BackColor = System.Drawing.SystemColors.Control
        Me.FraMess0.Controls.Add(Me.TxtMess1)
        Me.FraMess0.Controls.Add(Me.TxtMess0)
        Me.FraMess0.Controls.Add(Me.LblMess1)
        Me.FraMess0.Controls.Add(Me.LblMess0)
        Me.FraMess0.Enabled = False
        Me.FraMess0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraMess0.Location = New System.Drawing.Point(263, 0)
        Me.FraMess0.Name = "FraMess0"
        Me.FraMess0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraMess0.Size = New System.Drawing.Size(433, 222)
        Me.FraMess0.TabIndex = 2
        Me.FraMess0.TabStop = False
        '
        'TxtMess1
        '
        Me.TxtMess1.AcceptsReturn = True
        Me.TxtMess1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMess1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMess1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMess1.Location = New System.Drawing.Point(112, 40)
        Me.TxtMess1.MaxLength = 0
        Me.TxtMess1.Multiline = True
        Me.TxtMess1.Name = "TxtMess1"
        Me.TxtMess1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMess1.Size = New System.Drawing.Size(305, 163)
        Me.TxtMess1.TabIndex = 8
        '
        'TxtMess0
        '
        Me.TxtMess0.AcceptsReturn = True
        Me.TxtMess0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMess0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMess0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMess0.Location = New System.Drawing.Point(112, 16)
        Me.TxtMess0.MaxLength = 0
        Me.TxtMess0.Name = "TxtMess0"
        Me.TxtMess0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMess0.Size = New System.Drawing.Size(305, 20)
        Me.TxtMess0.TabIndex = 0
        '
        'LblMess1
        '
        Me.LblMess1.BackColor = System.Drawing.Color.Transparent
        Me.LblMess1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMess1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMess1.ForeColor = System.Drawing.Color.Black
        Me.LblMess1.Location = New System.Drawing.Point(8, 40)
        Me.LblMess1.Name = "LblMess1"
        Me.LblMess1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMess1.Size = New System.Drawing.Size(97, 17)
        Me.LblMess1.TabIndex = 7
        Me.LblMess1.Text = "Label1"
        Me.LblMess1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblMess0
        '
        Me.LblMess0.BackColor = System.Drawing.Color.Transparent
        Me.LblMess0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMess0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMess0.ForeColor = System.Drawing.Color.Black
        Me.LblMess0.Location = New System.Drawing.Point(8, 16)
        Me.LblMess0.Name = "LblMess0"
        Me.LblMess0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMess0.Size = New System.Drawing.Size(97, 17)
        Me.LblMess0.TabIndex = 5
        Me.LblMess0.Text = "Label1"
        Me.LblMess0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TlbMess
        '
        Me.TlbMess.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbMess.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbMess_Button1, Me._TlbMess_Button2, Me._TlbMess_Button3, Me._TlbMess_Button4, Me._TlbMess_Button5, Me._TlbMess_Button6, Me._TlbMess_Button7, Me._TlbMess_Button8, Me._TlbMess_Button9})
        Me.TlbMess.Location = New System.Drawing.Point(0, 0)
        Me.TlbMess.Name = "TlbMess"
        Me.TlbMess.Size = New System.Drawing.Size(714, 25)
        Me.TlbMess.TabIndex = 1
        '
        '_TlbMess_Button1
        '
        Me._TlbMess_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbMess_Button1.Name = "_TlbMess_Button1"
        Me._TlbMess_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbMess_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbMess_Button2
        '
        Me._TlbMess_Button2.Name = "_TlbMess_Button2"
        Me._TlbMess_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbMess_Button3
        '
        Me._TlbMess_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbMess_Button3.Name = "_TlbMess_Button3"
        Me._TlbMess_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbMess_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbMess_Button4
        '
        Me._TlbMess_Button4.Name = "_TlbMess_Button4"
        Me._TlbMess_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbMess_Button5
        '
        Me._TlbMess_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbMess_Button5.Name = "_TlbMess_Button5"
        Me._TlbMess_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbMess_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbMess_Button6
        '
        Me._TlbMess_Button6.Name = "_TlbMess_Button6"
        Me._TlbMess_Button6.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbMess_Button7
        '
        Me._TlbMess_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbMess_Button7.Name = "_TlbMess_Button7"
        Me._TlbMess_Button7.Size = New System.Drawing.Size(23, 22)
        Me._TlbMess_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbMess_Button8
        '
        Me._TlbMess_Button8.Name = "_TlbMess_Button8"
        Me._TlbMess_Button8.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbMess_Button9
        '
        Me._TlbMess_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbMess_Button9.Name = "_TlbMess_Button9"
        Me._TlbMess_Button9.Size = New System.Drawing.Size(23, 22)
        Me._TlbMess_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TabCMessages
        '
        Me.TabCMessages.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabCMessages.Controls.Add(Me.TabPage1)
        Me.TabCMessages.Controls.Add(Me.TabPage2)
        Me.TabCMessages.Location = New System.Drawing.Point(0, 41)
        Me.TabCMessages.Name = "TabCMessages"
        Me.TabCMessages.SelectedIndex = 0
        Me.TabCMessages.Size = New System.Drawing.Size(714, 316)
        Me.TabCMessages.TabIndex = 10
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.LstvRecus)
        Me.TabPage1.Controls.Add(Me.FraMess0)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(706, 290)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.LstvEmis)
        Me.TabPage2.Controls.Add(Me.FraMess1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(706, 290)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'FrmMessages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(714, 378)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabCMessages)
        Me.Controls.Add(Me.TlbMess)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(8, 8)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMessages"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.FraMess1.ResumeLayout(False)
        Me.FraMess1.PerformLayout()
        Me.FraMess0.ResumeLayout(False)
        Me.FraMess0.PerformLayout()
        Me.TlbMess.ResumeLayout(False)
        Me.TlbMess.PerformLayout()
        Me.TabCMessages.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Friend WithEvents TabCMessages As System.Windows.Forms.TabControl
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
#End Region 
End Class
