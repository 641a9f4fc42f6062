<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBudgets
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
	Public WithEvents TxtBudgets5 As System.Windows.Forms.TextBox
	Public WithEvents TxtBudgets4 As System.Windows.Forms.TextBox
	Public WithEvents RdbEtat1 As System.Windows.Forms.RadioButton
	Public WithEvents RdbEtat0 As System.Windows.Forms.RadioButton
	Public WithEvents CmdFam As System.Windows.Forms.Button
	Public WithEvents TxtBudgets2 As System.Windows.Forms.TextBox
	Public WithEvents TxtBudgets3 As System.Windows.Forms.TextBox
	Public WithEvents TxtBudgets0 As System.Windows.Forms.TextBox
	Public WithEvents TxtBudgets1 As System.Windows.Forms.TextBox
	Public WithEvents LblBudgets5 As System.Windows.Forms.Label
	Public WithEvents LblBudgets4 As System.Windows.Forms.Label
	Public WithEvents LblBudgets3 As System.Windows.Forms.Label
	Public WithEvents LblBudgets2 As System.Windows.Forms.Label
	Public WithEvents LblBudgets0 As System.Windows.Forms.Label
	Public WithEvents LblBudgets1 As System.Windows.Forms.Label
	Public WithEvents FraBudgets0 As System.Windows.Forms.GroupBox
	Public WithEvents CmdGrFam0 As System.Windows.Forms.Button
	Public WithEvents CmdGrFam1 As System.Windows.Forms.Button
	Public WithEvents TxtFam0 As System.Windows.Forms.TextBox
	Public WithEvents TxtFam1 As System.Windows.Forms.TextBox
	Public WithEvents FraFam As System.Windows.Forms.GroupBox
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents _TlbBudgets_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbBudgets_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbBudgets_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbBudgets_Button4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbBudgets_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbBudgets_Button6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbBudgets_Button7 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbBudgets_Button8 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbBudgets_Button9 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbBudgets_Button10 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbBudgets_Button11 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbBudgets As System.Windows.Forms.ToolStrip
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBudgets))
		Me.FraBudgets0 = New System.Windows.Forms.GroupBox()
		Me.TxtBudgets5 = New System.Windows.Forms.TextBox()
		Me.TxtBudgets4 = New System.Windows.Forms.TextBox()
		Me.RdbEtat1 = New System.Windows.Forms.RadioButton()
		Me.RdbEtat0 = New System.Windows.Forms.RadioButton()
		Me.CmdFam = New System.Windows.Forms.Button()
		Me.TxtBudgets2 = New System.Windows.Forms.TextBox()
		Me.TxtBudgets3 = New System.Windows.Forms.TextBox()
		Me.TxtBudgets0 = New System.Windows.Forms.TextBox()
		Me.TxtBudgets1 = New System.Windows.Forms.TextBox()
		Me.LblBudgets5 = New System.Windows.Forms.Label()
		Me.LblBudgets4 = New System.Windows.Forms.Label()
		Me.LblBudgets3 = New System.Windows.Forms.Label()
		Me.LblBudgets2 = New System.Windows.Forms.Label()
		Me.LblBudgets0 = New System.Windows.Forms.Label()
		Me.LblBudgets1 = New System.Windows.Forms.Label()
		Me.CmdGrFam0 = New System.Windows.Forms.Button()
		Me.CmdGrFam1 = New System.Windows.Forms.Button()
		Me.FraFam = New System.Windows.Forms.GroupBox()
		Me.TxtFam0 = New System.Windows.Forms.TextBox()
		Me.TxtFam1 = New System.Windows.Forms.TextBox()
		Me.CmdVA0 = New System.Windows.Forms.Button()
		Me.CmdVA1 = New System.Windows.Forms.Button()
		Me.TlbBudgets = New System.Windows.Forms.ToolStrip()
		Me._TlbBudgets_Button1 = New System.Windows.Forms.ToolStripButton()
		Me._TlbBudgets_Button2 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbBudgets_Button3 = New System.Windows.Forms.ToolStripButton()
		Me._TlbBudgets_Button4 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbBudgets_Button5 = New System.Windows.Forms.ToolStripButton()
		Me._TlbBudgets_Button6 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbBudgets_Button7 = New System.Windows.Forms.ToolStripButton()
		Me._TlbBudgets_Button8 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbBudgets_Button9 = New System.Windows.Forms.ToolStripButton()
		Me._TlbBudgets_Button10 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbBudgets_Button11 = New System.Windows.Forms.ToolStripButton()
		Me.TabCBudgets = New System.Windows.Forms.TabControl()
		Me.TabPage1 = New System.Windows.Forms.TabPage()
		Me.TabPage2 = New System.Windows.Forms.TabPage()
		Me.C1FGDepenses = New C1.Win.C1FlexGrid.C1FlexGrid()
		Me.chkFiltre = New System.Windows.Forms.CheckBox()
		Me.C1FGBud = New C1.Win.C1FlexGrid.C1FlexGrid()
		Me.FraBudgets0.SuspendLayout()
		Me.FraFam.SuspendLayout()
		Me.TlbBudgets.SuspendLayout()
		Me.TabCBudgets.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.TabPage2.SuspendLayout()
		CType(Me.C1FGDepenses, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.C1FGBud, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'FraBudgets0
		'
		Me.FraBudgets0.BackColor = System.Drawing.SystemColors.Control
		Me.FraBudgets0.Controls.Add(Me.TxtBudgets5)
		Me.FraBudgets0.Controls.Add(Me.TxtBudgets4)
		Me.FraBudgets0.Controls.Add(Me.RdbEtat1)
		Me.FraBudgets0.Controls.Add(Me.RdbEtat0)
		Me.FraBudgets0.Controls.Add(Me.CmdFam)
		Me.FraBudgets0.Controls.Add(Me.TxtBudgets2)
		Me.FraBudgets0.Controls.Add(Me.TxtBudgets3)
		Me.FraBudgets0.Controls.Add(Me.TxtBudgets0)
		Me.FraBudgets0.Controls.Add(Me.TxtBudgets1)
		Me.FraBudgets0.Controls.Add(Me.LblBudgets5)
		Me.FraBudgets0.Controls.Add(Me.LblBudgets4)
		Me.FraBudgets0.Controls.Add(Me.LblBudgets3)
		Me.FraBudgets0.Controls.Add(Me.LblBudgets2)
		Me.FraBudgets0.Controls.Add(Me.LblBudgets0)
		Me.FraBudgets0.Controls.Add(Me.LblBudgets1)
		Me.FraBudgets0.Enabled = False
		Me.FraBudgets0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraBudgets0.Location = New System.Drawing.Point(3, 3)
		Me.FraBudgets0.Name = "FraBudgets0"
		Me.FraBudgets0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraBudgets0.Size = New System.Drawing.Size(486, 379)
		Me.FraBudgets0.TabIndex = 12
		Me.FraBudgets0.TabStop = False
		'
		'TxtBudgets5
		'
		Me.TxtBudgets5.AcceptsReturn = True
		Me.TxtBudgets5.BackColor = System.Drawing.SystemColors.Window
		Me.TxtBudgets5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtBudgets5.Enabled = False
		Me.TxtBudgets5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtBudgets5.Location = New System.Drawing.Point(152, 152)
		Me.TxtBudgets5.MaxLength = 120
		Me.TxtBudgets5.Name = "TxtBudgets5"
		Me.TxtBudgets5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtBudgets5.Size = New System.Drawing.Size(89, 20)
		Me.TxtBudgets5.TabIndex = 7
		Me.TxtBudgets5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'TxtBudgets4
		'
		Me.TxtBudgets4.AcceptsReturn = True
		Me.TxtBudgets4.BackColor = System.Drawing.SystemColors.Window
		Me.TxtBudgets4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtBudgets4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtBudgets4.Location = New System.Drawing.Point(152, 128)
		Me.TxtBudgets4.MaxLength = 120
		Me.TxtBudgets4.Name = "TxtBudgets4"
		Me.TxtBudgets4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtBudgets4.Size = New System.Drawing.Size(89, 20)
		Me.TxtBudgets4.TabIndex = 6
		Me.TxtBudgets4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'RdbEtat1
		'
		Me.RdbEtat1.BackColor = System.Drawing.SystemColors.Control
		Me.RdbEtat1.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbEtat1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbEtat1.Location = New System.Drawing.Point(152, 96)
		Me.RdbEtat1.Name = "RdbEtat1"
		Me.RdbEtat1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbEtat1.Size = New System.Drawing.Size(145, 17)
		Me.RdbEtat1.TabIndex = 5
		Me.RdbEtat1.TabStop = True
		Me.RdbEtat1.Text = "Option1"
		Me.RdbEtat1.UseVisualStyleBackColor = False
		'
		'RdbEtat0
		'
		Me.RdbEtat0.BackColor = System.Drawing.SystemColors.Control
		Me.RdbEtat0.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbEtat0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbEtat0.Location = New System.Drawing.Point(16, 96)
		Me.RdbEtat0.Name = "RdbEtat0"
		Me.RdbEtat0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbEtat0.Size = New System.Drawing.Size(129, 17)
		Me.RdbEtat0.TabIndex = 4
		Me.RdbEtat0.TabStop = True
		Me.RdbEtat0.Text = "Option1"
		Me.RdbEtat0.UseVisualStyleBackColor = False
		'
		'CmdFam
		'
		Me.CmdFam.BackColor = System.Drawing.SystemColors.Control
		Me.CmdFam.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdFam.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdFam.Location = New System.Drawing.Point(352, 16)
		Me.CmdFam.Name = "CmdFam"
		Me.CmdFam.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdFam.Size = New System.Drawing.Size(19, 21)
		Me.CmdFam.TabIndex = 1
		Me.CmdFam.Text = "..."
		Me.CmdFam.UseVisualStyleBackColor = False
        '
		'TxtBudgets2
		'
		Me.TxtBudgets2.AcceptsReturn = True
		Me.TxtBudgets2.BackColor = System.Drawing.SystemColors.Window
		Me.TxtBudgets2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtBudgets2.Enabled = False
		Me.TxtBudgets2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtBudgets2.Location = New System.Drawing.Point(112, 16)
		Me.TxtBudgets2.MaxLength = 30
		Me.TxtBudgets2.Name = "TxtBudgets2"
		Me.TxtBudgets2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtBudgets2.Size = New System.Drawing.Size(233, 20)
		Me.TxtBudgets2.TabIndex = 0
		'
		'TxtBudgets3
		'
		Me.TxtBudgets3.AcceptsReturn = True
		Me.TxtBudgets3.BackColor = System.Drawing.SystemColors.Window
		Me.TxtBudgets3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtBudgets3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtBudgets3.Location = New System.Drawing.Point(112, 184)
		Me.TxtBudgets3.MaxLength = 0
		Me.TxtBudgets3.Multiline = True
		Me.TxtBudgets3.Name = "TxtBudgets3"
		Me.TxtBudgets3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtBudgets3.Size = New System.Drawing.Size(329, 75)
		Me.TxtBudgets3.TabIndex = 8
		'
		'TxtBudgets0
		'
		Me.TxtBudgets0.AcceptsReturn = True
		Me.TxtBudgets0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtBudgets0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtBudgets0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtBudgets0.Location = New System.Drawing.Point(112, 40)
		Me.TxtBudgets0.MaxLength = 50
		Me.TxtBudgets0.Name = "TxtBudgets0"
		Me.TxtBudgets0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtBudgets0.Size = New System.Drawing.Size(89, 20)
		Me.TxtBudgets0.TabIndex = 2
		'
		'TxtBudgets1
		'
		Me.TxtBudgets1.AcceptsReturn = True
		Me.TxtBudgets1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtBudgets1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtBudgets1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtBudgets1.Location = New System.Drawing.Point(112, 64)
		Me.TxtBudgets1.MaxLength = 120
		Me.TxtBudgets1.Name = "TxtBudgets1"
		Me.TxtBudgets1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtBudgets1.Size = New System.Drawing.Size(89, 20)
		Me.TxtBudgets1.TabIndex = 3
		'
		'LblBudgets5
		'
		Me.LblBudgets5.BackColor = System.Drawing.Color.Transparent
		Me.LblBudgets5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblBudgets5.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblBudgets5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblBudgets5.Location = New System.Drawing.Point(8, 184)
		Me.LblBudgets5.Name = "LblBudgets5"
		Me.LblBudgets5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblBudgets5.Size = New System.Drawing.Size(97, 17)
		Me.LblBudgets5.TabIndex = 24
		Me.LblBudgets5.Text = "Label1"
		Me.LblBudgets5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblBudgets4
		'
		Me.LblBudgets4.BackColor = System.Drawing.Color.Transparent
		Me.LblBudgets4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblBudgets4.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblBudgets4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblBudgets4.Location = New System.Drawing.Point(8, 152)
		Me.LblBudgets4.Name = "LblBudgets4"
		Me.LblBudgets4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblBudgets4.Size = New System.Drawing.Size(137, 17)
		Me.LblBudgets4.TabIndex = 23
		Me.LblBudgets4.Text = "Label1"
		Me.LblBudgets4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblBudgets3
		'
		Me.LblBudgets3.BackColor = System.Drawing.Color.Transparent
		Me.LblBudgets3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblBudgets3.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblBudgets3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblBudgets3.Location = New System.Drawing.Point(8, 128)
		Me.LblBudgets3.Name = "LblBudgets3"
		Me.LblBudgets3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblBudgets3.Size = New System.Drawing.Size(137, 17)
		Me.LblBudgets3.TabIndex = 22
		Me.LblBudgets3.Text = "Label1"
		Me.LblBudgets3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblBudgets2
		'
		Me.LblBudgets2.BackColor = System.Drawing.Color.Transparent
		Me.LblBudgets2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblBudgets2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblBudgets2.ForeColor = System.Drawing.Color.Blue
		Me.LblBudgets2.Location = New System.Drawing.Point(8, 64)
		Me.LblBudgets2.Name = "LblBudgets2"
		Me.LblBudgets2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblBudgets2.Size = New System.Drawing.Size(97, 17)
		Me.LblBudgets2.TabIndex = 21
		Me.LblBudgets2.Text = "Label1"
		Me.LblBudgets2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblBudgets0
		'
		Me.LblBudgets0.BackColor = System.Drawing.Color.Transparent
		Me.LblBudgets0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblBudgets0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblBudgets0.ForeColor = System.Drawing.Color.Blue
		Me.LblBudgets0.Location = New System.Drawing.Point(8, 16)
		Me.LblBudgets0.Name = "LblBudgets0"
		Me.LblBudgets0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblBudgets0.Size = New System.Drawing.Size(97, 17)
		Me.LblBudgets0.TabIndex = 14
		Me.LblBudgets0.Text = "Label1"
		Me.LblBudgets0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblBudgets1
		'
		Me.LblBudgets1.BackColor = System.Drawing.Color.Transparent
		Me.LblBudgets1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblBudgets1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblBudgets1.ForeColor = System.Drawing.Color.Blue
		Me.LblBudgets1.Location = New System.Drawing.Point(8, 40)
		Me.LblBudgets1.Name = "LblBudgets1"
		Me.LblBudgets1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblBudgets1.Size = New System.Drawing.Size(97, 17)
		Me.LblBudgets1.TabIndex = 13
		Me.LblBudgets1.Text = "Label1"
		Me.LblBudgets1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'CmdGrFam0
		'
		Me.CmdGrFam0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdGrFam0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdGrFam0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdGrFam0.Location = New System.Drawing.Point(238, 83)
		Me.CmdGrFam0.Name = "CmdGrFam0"
		Me.CmdGrFam0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdGrFam0.Size = New System.Drawing.Size(22, 19)
		Me.CmdGrFam0.TabIndex = 19
		Me.CmdGrFam0.Text = "?"
		Me.CmdGrFam0.UseVisualStyleBackColor = False
		'
		'CmdGrFam1
		'
		Me.CmdGrFam1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdGrFam1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdGrFam1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdGrFam1.Location = New System.Drawing.Point(238, 105)
		Me.CmdGrFam1.Name = "CmdGrFam1"
		Me.CmdGrFam1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdGrFam1.Size = New System.Drawing.Size(22, 19)
		Me.CmdGrFam1.TabIndex = 20
		Me.CmdGrFam1.Text = "..."
		Me.CmdGrFam1.UseVisualStyleBackColor = False
		'
		'FraFam
		'
		Me.FraFam.BackColor = System.Drawing.SystemColors.Control
		Me.FraFam.Controls.Add(Me.TxtFam0)
		Me.FraFam.Controls.Add(Me.TxtFam1)
		Me.FraFam.Enabled = False
		Me.FraFam.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraFam.Location = New System.Drawing.Point(0, 70)
		Me.FraFam.Name = "FraFam"
		Me.FraFam.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraFam.Size = New System.Drawing.Size(232, 62)
		Me.FraFam.TabIndex = 16
		Me.FraFam.TabStop = False
		'
		'TxtFam0
		'
		Me.TxtFam0.AcceptsReturn = True
		Me.TxtFam0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtFam0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtFam0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtFam0.Location = New System.Drawing.Point(4, 13)
		Me.TxtFam0.MaxLength = 0
		Me.TxtFam0.Name = "TxtFam0"
		Me.TxtFam0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtFam0.Size = New System.Drawing.Size(162, 20)
		Me.TxtFam0.TabIndex = 18
		'
		'TxtFam1
		'
		Me.TxtFam1.AcceptsReturn = True
		Me.TxtFam1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtFam1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtFam1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtFam1.Location = New System.Drawing.Point(3, 35)
		Me.TxtFam1.MaxLength = 0
		Me.TxtFam1.Name = "TxtFam1"
		Me.TxtFam1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtFam1.Size = New System.Drawing.Size(225, 20)
		Me.TxtFam1.TabIndex = 17
		'
		'CmdVA0
		'
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(488, 468)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 9
		Me.CmdVA0.UseVisualStyleBackColor = False
		Me.CmdVA0.Visible = False
		'
		'CmdVA1
		'
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(576, 468)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 10
		Me.CmdVA1.UseVisualStyleBackColor = False
		Me.CmdVA1.Visible = False
		'
		'TlbBudgets
		'
		Me.TlbBudgets.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbBudgets.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbBudgets_Button1, Me._TlbBudgets_Button2, Me._TlbBudgets_Button3, Me._TlbBudgets_Button4, Me._TlbBudgets_Button5, Me._TlbBudgets_Button6, Me._TlbBudgets_Button7, Me._TlbBudgets_Button8, Me._TlbBudgets_Button9, Me._TlbBudgets_Button10, Me._TlbBudgets_Button11})
		Me.TlbBudgets.Location = New System.Drawing.Point(0, 0)
		Me.TlbBudgets.Name = "TlbBudgets"
		Me.TlbBudgets.Size = New System.Drawing.Size(925, 25)
		Me.TlbBudgets.TabIndex = 11
		'
		'_TlbBudgets_Button1
		'
		Me._TlbBudgets_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbBudgets_Button1.Name = "_TlbBudgets_Button1"
		Me._TlbBudgets_Button1.Size = New System.Drawing.Size(23, 22)
		Me._TlbBudgets_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbBudgets_Button2
		'
		Me._TlbBudgets_Button2.Name = "_TlbBudgets_Button2"
		Me._TlbBudgets_Button2.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbBudgets_Button3
		'
		Me._TlbBudgets_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbBudgets_Button3.Name = "_TlbBudgets_Button3"
		Me._TlbBudgets_Button3.Size = New System.Drawing.Size(23, 22)
		Me._TlbBudgets_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbBudgets_Button4
		'
		Me._TlbBudgets_Button4.Name = "_TlbBudgets_Button4"
		Me._TlbBudgets_Button4.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbBudgets_Button5
		'
		Me._TlbBudgets_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbBudgets_Button5.Name = "_TlbBudgets_Button5"
		Me._TlbBudgets_Button5.Size = New System.Drawing.Size(23, 22)
		Me._TlbBudgets_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbBudgets_Button6
		'
		Me._TlbBudgets_Button6.Name = "_TlbBudgets_Button6"
		Me._TlbBudgets_Button6.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbBudgets_Button7
		'
		Me._TlbBudgets_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbBudgets_Button7.Name = "_TlbBudgets_Button7"
		Me._TlbBudgets_Button7.Size = New System.Drawing.Size(23, 22)
		Me._TlbBudgets_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbBudgets_Button8
		'
		Me._TlbBudgets_Button8.Name = "_TlbBudgets_Button8"
		Me._TlbBudgets_Button8.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbBudgets_Button9
		'
		Me._TlbBudgets_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbBudgets_Button9.Name = "_TlbBudgets_Button9"
		Me._TlbBudgets_Button9.Size = New System.Drawing.Size(23, 22)
		Me._TlbBudgets_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbBudgets_Button10
		'
		Me._TlbBudgets_Button10.Name = "_TlbBudgets_Button10"
		Me._TlbBudgets_Button10.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbBudgets_Button11
		'
		Me._TlbBudgets_Button11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbBudgets_Button11.Name = "_TlbBudgets_Button11"
		Me._TlbBudgets_Button11.Size = New System.Drawing.Size(23, 22)
		Me._TlbBudgets_Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'TabCBudgets
		'
		Me.TabCBudgets.Alignment = System.Windows.Forms.TabAlignment.Bottom
		Me.TabCBudgets.Controls.Add(Me.TabPage1)
		Me.TabCBudgets.Controls.Add(Me.TabPage2)
		Me.TabCBudgets.Location = New System.Drawing.Point(312, 40)
		Me.TabCBudgets.Name = "TabCBudgets"
		Me.TabCBudgets.SelectedIndex = 0
		Me.TabCBudgets.Size = New System.Drawing.Size(503, 414)
		Me.TabCBudgets.TabIndex = 28
		'
		'TabPage1
		'
		Me.TabPage1.Controls.Add(Me.FraBudgets0)
		Me.TabPage1.Location = New System.Drawing.Point(4, 4)
		Me.TabPage1.Margin = New System.Windows.Forms.Padding(2)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage1.Size = New System.Drawing.Size(495, 388)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "TabPage1"
		Me.TabPage1.UseVisualStyleBackColor = True
		'
		'TabPage2
		'
		Me.TabPage2.Controls.Add(Me.C1FGDepenses)
		Me.TabPage2.Location = New System.Drawing.Point(4, 4)
		Me.TabPage2.Margin = New System.Windows.Forms.Padding(2)
		Me.TabPage2.Name = "TabPage2"
		Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage2.Size = New System.Drawing.Size(495, 388)
		Me.TabPage2.TabIndex = 1
		Me.TabPage2.Text = "TabPage2"
		Me.TabPage2.UseVisualStyleBackColor = True
		'
		'C1FGDepenses
		'
		Me.C1FGDepenses.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
		Me.C1FGDepenses.AllowEditing = False
		Me.C1FGDepenses.AutoGenerateColumns = False
		Me.C1FGDepenses.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
		Me.C1FGDepenses.ColumnInfo = resources.GetString("C1FGDepenses.ColumnInfo")
		Me.C1FGDepenses.Location = New System.Drawing.Point(0, 0)
		Me.C1FGDepenses.Name = "C1FGDepenses"
		Me.C1FGDepenses.Rows.Count = 1
		Me.C1FGDepenses.Rows.DefaultSize = 19
		Me.C1FGDepenses.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
		Me.C1FGDepenses.Size = New System.Drawing.Size(492, 384)
		Me.C1FGDepenses.TabIndex = 39
		'
		'chkFiltre
		'
		Me.chkFiltre.AutoSize = True
		Me.chkFiltre.Location = New System.Drawing.Point(6, 47)
		Me.chkFiltre.Name = "chkFiltre"
		Me.chkFiltre.Size = New System.Drawing.Size(81, 17)
		Me.chkFiltre.TabIndex = 29
		Me.chkFiltre.Text = "CheckBox1"
		Me.chkFiltre.UseVisualStyleBackColor = True
		'
		'C1FGBud
		'
		Me.C1FGBud.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
		Me.C1FGBud.AllowEditing = False
		Me.C1FGBud.AutoGenerateColumns = False
		Me.C1FGBud.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
		Me.C1FGBud.ColumnInfo = resources.GetString("C1FGBud.ColumnInfo")
		Me.C1FGBud.Location = New System.Drawing.Point(0, 136)
		Me.C1FGBud.Name = "C1FGBud"
		Me.C1FGBud.Rows.Count = 1
		Me.C1FGBud.Rows.DefaultSize = 19
		Me.C1FGBud.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
		Me.C1FGBud.Size = New System.Drawing.Size(308, 392)
		Me.C1FGBud.TabIndex = 38
		'
		'FrmBudgets
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(925, 530)
		Me.Controls.Add(Me.C1FGBud)
		Me.Controls.Add(Me.chkFiltre)
		Me.Controls.Add(Me.TabCBudgets)
		Me.Controls.Add(Me.CmdGrFam0)
		Me.Controls.Add(Me.CmdGrFam1)
		Me.Controls.Add(Me.FraFam)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.TlbBudgets)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(11, 30)
		Me.Name = "FrmBudgets"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.FraBudgets0.ResumeLayout(False)
		Me.FraBudgets0.PerformLayout()
		Me.FraFam.ResumeLayout(False)
		Me.FraFam.PerformLayout()
		Me.TlbBudgets.ResumeLayout(False)
		Me.TlbBudgets.PerformLayout()
		Me.TabCBudgets.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.TabPage2.ResumeLayout(False)
		CType(Me.C1FGDepenses, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.C1FGBud, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents TabCBudgets As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents chkFiltre As System.Windows.Forms.CheckBox
    Friend WithEvents C1FGBud As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGDepenses As C1.Win.C1FlexGrid.C1FlexGrid
#End Region
End Class
