Option Strict Off
Option Explicit On

Imports C1.Win.C1FlexGrid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmRechElem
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
    Public WithEvents RdbChoix4 As System.Windows.Forms.RadioButton
    Public WithEvents RdbChoix3 As System.Windows.Forms.RadioButton
    Public WithEvents RdbChoix2 As System.Windows.Forms.RadioButton
    Public WithEvents RdbChoix1 As System.Windows.Forms.RadioButton
    Public WithEvents RdbChoix0 As System.Windows.Forms.RadioButton
    Public WithEvents FraChoix As System.Windows.Forms.GroupBox
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents _TlbEquip_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbEquip As System.Windows.Forms.ToolStrip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.FraChoix = New System.Windows.Forms.GroupBox
        Me.RdbChoix4 = New System.Windows.Forms.RadioButton
        Me.RdbChoix3 = New System.Windows.Forms.RadioButton
        Me.RdbChoix2 = New System.Windows.Forms.RadioButton
        Me.RdbChoix1 = New System.Windows.Forms.RadioButton
        Me.RdbChoix0 = New System.Windows.Forms.RadioButton
        Me.CmdVA0 = New System.Windows.Forms.Button
        Me.CmdVA1 = New System.Windows.Forms.Button
        Me.TlbEquip = New System.Windows.Forms.ToolStrip
        Me._TlbEquip_Button1 = New System.Windows.Forms.ToolStripButton
        Me.C1FGEquip = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.FraChoix.SuspendLayout()
        Me.TlbEquip.SuspendLayout()
        CType(Me.C1FGEquip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FraChoix
        '
        Me.FraChoix.BackColor = System.Drawing.SystemColors.Control
        Me.FraChoix.Controls.Add(Me.RdbChoix4)
        Me.FraChoix.Controls.Add(Me.RdbChoix3)
        Me.FraChoix.Controls.Add(Me.RdbChoix2)
        Me.FraChoix.Controls.Add(Me.RdbChoix1)
        Me.FraChoix.Controls.Add(Me.RdbChoix0)
        Me.FraChoix.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraChoix.Location = New System.Drawing.Point(712, 48)
        Me.FraChoix.Name = "FraChoix"
        Me.FraChoix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraChoix.Size = New System.Drawing.Size(193, 225)
        Me.FraChoix.TabIndex = 3
        Me.FraChoix.TabStop = False
        '
        'RdbChoix4
        '
        Me.RdbChoix4.BackColor = System.Drawing.SystemColors.Control
        Me.RdbChoix4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbChoix4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbChoix4.Location = New System.Drawing.Point(16, 192)
        Me.RdbChoix4.Name = "RdbChoix4"
        Me.RdbChoix4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbChoix4.Size = New System.Drawing.Size(172, 17)
        Me.RdbChoix4.TabIndex = 8
        Me.RdbChoix4.TabStop = True
        Me.RdbChoix4.Text = "Option1"
        Me.RdbChoix4.UseVisualStyleBackColor = False
        '
        'RdbChoix3
        '
        Me.RdbChoix3.BackColor = System.Drawing.SystemColors.Control
        Me.RdbChoix3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbChoix3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbChoix3.Location = New System.Drawing.Point(16, 152)
        Me.RdbChoix3.Name = "RdbChoix3"
        Me.RdbChoix3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbChoix3.Size = New System.Drawing.Size(172, 17)
        Me.RdbChoix3.TabIndex = 7
        Me.RdbChoix3.TabStop = True
        Me.RdbChoix3.Text = "Option1"
        Me.RdbChoix3.UseVisualStyleBackColor = False
        '
        'RdbChoix2
        '
        Me.RdbChoix2.BackColor = System.Drawing.SystemColors.Control
        Me.RdbChoix2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbChoix2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbChoix2.Location = New System.Drawing.Point(16, 112)
        Me.RdbChoix2.Name = "RdbChoix2"
        Me.RdbChoix2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbChoix2.Size = New System.Drawing.Size(168, 17)
        Me.RdbChoix2.TabIndex = 6
        Me.RdbChoix2.TabStop = True
        Me.RdbChoix2.Text = "Option1"
        Me.RdbChoix2.UseVisualStyleBackColor = False
        '
        'RdbChoix1
        '
        Me.RdbChoix1.BackColor = System.Drawing.SystemColors.Control
        Me.RdbChoix1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbChoix1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbChoix1.Location = New System.Drawing.Point(16, 72)
        Me.RdbChoix1.Name = "RdbChoix1"
        Me.RdbChoix1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbChoix1.Size = New System.Drawing.Size(168, 17)
        Me.RdbChoix1.TabIndex = 5
        Me.RdbChoix1.TabStop = True
        Me.RdbChoix1.Text = "Option1"
        Me.RdbChoix1.UseVisualStyleBackColor = False
        '
        'RdbChoix0
        '
        Me.RdbChoix0.BackColor = System.Drawing.SystemColors.Control
        Me.RdbChoix0.Checked = True
        Me.RdbChoix0.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbChoix0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbChoix0.Location = New System.Drawing.Point(16, 32)
        Me.RdbChoix0.Name = "RdbChoix0"
        Me.RdbChoix0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbChoix0.Size = New System.Drawing.Size(172, 17)
        Me.RdbChoix0.TabIndex = 4
        Me.RdbChoix0.TabStop = True
        Me.RdbChoix0.Text = "Option1"
        Me.RdbChoix0.UseVisualStyleBackColor = False
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(744, 284)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 1
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(832, 284)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 0
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'TlbEquip
        '
        Me.TlbEquip.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbEquip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbEquip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbEquip_Button1})
        Me.TlbEquip.Location = New System.Drawing.Point(712, 0)
        Me.TlbEquip.Name = "TlbEquip"
        Me.TlbEquip.Size = New System.Drawing.Size(26, 25)
        Me.TlbEquip.TabIndex = 9
        '
        '_TlbEquip_Button1
        '
        Me._TlbEquip_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbEquip_Button1.Name = "_TlbEquip_Button1"
        Me._TlbEquip_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbEquip_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'C1FGEquip
        '
        Me.C1FGEquip.AutoResize = True
        Me.C1FGEquip.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGEquip.ColumnInfo = "4,0,0,0,0,95,Columns:0{Width:159;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.C1FGEquip.ExtendLastCol = True
        Me.C1FGEquip.Location = New System.Drawing.Point(0, 0)
        Me.C1FGEquip.Name = "C1FGEquip"
        Me.C1FGEquip.Rows.Count = 2
        Me.C1FGEquip.Rows.DefaultSize = 19
        Me.C1FGEquip.Size = New System.Drawing.Size(708, 504)
        Me.C1FGEquip.TabIndex = 30
        '
        'FrmRechElem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(911, 507)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1FGEquip)
        Me.Controls.Add(Me.FraChoix)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.TlbEquip)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmRechElem"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.FraChoix.ResumeLayout(False)
        Me.TlbEquip.ResumeLayout(False)
        Me.TlbEquip.PerformLayout()
        CType(Me.C1FGEquip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1FGEquip As C1.Win.C1FlexGrid.C1FlexGrid
#End Region
End Class
