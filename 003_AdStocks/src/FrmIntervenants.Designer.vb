Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmIntervenants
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
    Public WithEvents ChkPresent As System.Windows.Forms.CheckBox
    Public WithEvents TxtInterv2 As System.Windows.Forms.TextBox
    Public WithEvents TxtInterv0 As System.Windows.Forms.TextBox
    Public WithEvents TxtInterv1 As System.Windows.Forms.TextBox
    Public WithEvents TxtInterv3 As System.Windows.Forms.TextBox
    Public WithEvents LblInterv3 As System.Windows.Forms.Label
    Public WithEvents LblInterv2 As System.Windows.Forms.Label
    Public WithEvents LblInterv1 As System.Windows.Forms.Label
    Public WithEvents LblInterv0 As System.Windows.Forms.Label
    Public WithEvents FraInterv0 As System.Windows.Forms.GroupBox
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents _TlbInterv_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbInterv_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbInterv_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbInterv_Button4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbInterv_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbInterv_Button6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbInterv_Button7 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbInterv As System.Windows.Forms.ToolStrip
#End Region
#Disable Warning BC42105 ' La fonction ne retourne pas une valeur sur tous les chemins de code
#Disable Warning BC42105 ' La fonction ne retourne pas une valeur sur tous les chemins de code
#Disable Warning BC42105 ' La fonction ne retourne pas une valeur sur tous les chemins de code
#Disable Warning BC42105 ' La fonction ne retourne pas une valeur sur tous les chemins de code
#Disable Warning BC42105 ' La fonction ne retourne pas une valeur sur tous les chemins de code
#Disable Warning BC42105 ' La fonction ne retourne pas une valeur sur tous les chemins de code
#Disable Warning BC42105 ' La fonction ne retourne pas une valeur sur tous les chemins de code
#Disable Warning BC42105 ' La fonction ne retourne pas une valeur sur tous les chemins de code
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmIntervenants))
        Me.FraInterv0 = New System.Windows.Forms.GroupBox()
        Me.TxtInterv6 = New System.Windows.Forms.TextBox()
        Me.TxtInterv5 = New System.Windows.Forms.TextBox()
        Me.TxtInterv4 = New System.Windows.Forms.TextBox()
        Me.LblInterv6 = New System.Windows.Forms.Label()
        Me.LblInterv5 = New System.Windows.Forms.Label()
        Me.LblInterv4 = New System.Windows.Forms.Label()
        Me.ChkPresent = New System.Windows.Forms.CheckBox()
        Me.TxtInterv2 = New System.Windows.Forms.TextBox()
        Me.TxtInterv0 = New System.Windows.Forms.TextBox()
        Me.TxtInterv1 = New System.Windows.Forms.TextBox()
        Me.TxtInterv3 = New System.Windows.Forms.TextBox()
        Me.LblInterv3 = New System.Windows.Forms.Label()
        Me.LblInterv2 = New System.Windows.Forms.Label()
        Me.LblInterv1 = New System.Windows.Forms.Label()
        Me.LblInterv0 = New System.Windows.Forms.Label()
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.TlbInterv = New System.Windows.Forms.ToolStrip()
        Me._TlbInterv_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbInterv_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbInterv_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbInterv_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbInterv_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._TlbInterv_Button6 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbInterv_Button7 = New System.Windows.Forms.ToolStripButton()
        Me._TlbInterv_Button8 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbInterv_Button9 = New System.Windows.Forms.ToolStripButton()
        Me.TabCInterv = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.C1FGSorties = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1FGInterv = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FraInterv0.SuspendLayout()
        Me.TlbInterv.SuspendLayout()
        Me.TabCInterv.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.C1FGSorties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGInterv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FraInterv0
        '
        Me.FraInterv0.BackColor = System.Drawing.SystemColors.Control
        Me.FraInterv0.Controls.Add(Me.TxtInterv6)
        Me.FraInterv0.Controls.Add(Me.TxtInterv5)
        Me.FraInterv0.Controls.Add(Me.TxtInterv4)
        Me.FraInterv0.Controls.Add(Me.LblInterv6)
        Me.FraInterv0.Controls.Add(Me.LblInterv5)
        Me.FraInterv0.Controls.Add(Me.LblInterv4)
        Me.FraInterv0.Controls.Add(Me.ChkPresent)
        Me.FraInterv0.Controls.Add(Me.TxtInterv2)
        Me.FraInterv0.Controls.Add(Me.TxtInterv0)
        Me.FraInterv0.Controls.Add(Me.TxtInterv1)
        Me.FraInterv0.Controls.Add(Me.TxtInterv3)
        Me.FraInterv0.Controls.Add(Me.LblInterv3)
        Me.FraInterv0.Controls.Add(Me.LblInterv2)
        Me.FraInterv0.Controls.Add(Me.LblInterv1)
        Me.FraInterv0.Controls.Add(Me.LblInterv0)
        Me.FraInterv0.Enabled = False
        Me.FraInterv0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraInterv0.Location = New System.Drawing.Point(0, 0)
        Me.FraInterv0.Name = "FraInterv0"
        Me.FraInterv0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraInterv0.Size = New System.Drawing.Size(481, 286)
        Me.FraInterv0.TabIndex = 8
        Me.FraInterv0.TabStop = False
        '
        'TxtInterv6
        '
        Me.TxtInterv6.AcceptsReturn = True
        Me.TxtInterv6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtInterv6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtInterv6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtInterv6.Location = New System.Drawing.Point(111, 258)
        Me.TxtInterv6.MaxLength = 60
        Me.TxtInterv6.Name = "TxtInterv6"
        Me.TxtInterv6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtInterv6.Size = New System.Drawing.Size(362, 20)
        Me.TxtInterv6.TabIndex = 19
        '
        'TxtInterv5
        '
        Me.TxtInterv5.AcceptsReturn = True
        Me.TxtInterv5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtInterv5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtInterv5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtInterv5.Location = New System.Drawing.Point(111, 229)
        Me.TxtInterv5.MaxLength = 20
        Me.TxtInterv5.Name = "TxtInterv5"
        Me.TxtInterv5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtInterv5.Size = New System.Drawing.Size(209, 20)
        Me.TxtInterv5.TabIndex = 18
        '
        'TxtInterv4
        '
        Me.TxtInterv4.AcceptsReturn = True
        Me.TxtInterv4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtInterv4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtInterv4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtInterv4.Location = New System.Drawing.Point(112, 202)
        Me.TxtInterv4.MaxLength = 20
        Me.TxtInterv4.Name = "TxtInterv4"
        Me.TxtInterv4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtInterv4.Size = New System.Drawing.Size(209, 20)
        Me.TxtInterv4.TabIndex = 17
        '
        'LblInterv6
        '
        Me.LblInterv6.BackColor = System.Drawing.Color.Transparent
        Me.LblInterv6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInterv6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblInterv6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblInterv6.Location = New System.Drawing.Point(8, 260)
        Me.LblInterv6.Name = "LblInterv6"
        Me.LblInterv6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblInterv6.Size = New System.Drawing.Size(97, 17)
        Me.LblInterv6.TabIndex = 16
        Me.LblInterv6.Text = "Label1"
        Me.LblInterv6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblInterv5
        '
        Me.LblInterv5.BackColor = System.Drawing.Color.Transparent
        Me.LblInterv5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInterv5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblInterv5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblInterv5.Location = New System.Drawing.Point(8, 231)
        Me.LblInterv5.Name = "LblInterv5"
        Me.LblInterv5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblInterv5.Size = New System.Drawing.Size(97, 17)
        Me.LblInterv5.TabIndex = 15
        Me.LblInterv5.Text = "Label1"
        Me.LblInterv5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblInterv4
        '
        Me.LblInterv4.BackColor = System.Drawing.Color.Transparent
        Me.LblInterv4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInterv4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblInterv4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblInterv4.Location = New System.Drawing.Point(8, 204)
        Me.LblInterv4.Name = "LblInterv4"
        Me.LblInterv4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblInterv4.Size = New System.Drawing.Size(97, 17)
        Me.LblInterv4.TabIndex = 14
        Me.LblInterv4.Text = "Label1"
        Me.LblInterv4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ChkPresent
        '
        Me.ChkPresent.BackColor = System.Drawing.SystemColors.Control
        Me.ChkPresent.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkPresent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkPresent.Location = New System.Drawing.Point(304, 16)
        Me.ChkPresent.Name = "ChkPresent"
        Me.ChkPresent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkPresent.Size = New System.Drawing.Size(161, 17)
        Me.ChkPresent.TabIndex = 3
        Me.ChkPresent.UseVisualStyleBackColor = False
        '
        'TxtInterv2
        '
        Me.TxtInterv2.AcceptsReturn = True
        Me.TxtInterv2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtInterv2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtInterv2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtInterv2.Location = New System.Drawing.Point(112, 64)
        Me.TxtInterv2.MaxLength = 30
        Me.TxtInterv2.Name = "TxtInterv2"
        Me.TxtInterv2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtInterv2.Size = New System.Drawing.Size(209, 20)
        Me.TxtInterv2.TabIndex = 5
        '
        'TxtInterv0
        '
        Me.TxtInterv0.AcceptsReturn = True
        Me.TxtInterv0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtInterv0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtInterv0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtInterv0.Location = New System.Drawing.Point(112, 16)
        Me.TxtInterv0.MaxLength = 30
        Me.TxtInterv0.Name = "TxtInterv0"
        Me.TxtInterv0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtInterv0.Size = New System.Drawing.Size(177, 20)
        Me.TxtInterv0.TabIndex = 2
        '
        'TxtInterv1
        '
        Me.TxtInterv1.AcceptsReturn = True
        Me.TxtInterv1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtInterv1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtInterv1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtInterv1.Location = New System.Drawing.Point(112, 40)
        Me.TxtInterv1.MaxLength = 30
        Me.TxtInterv1.Name = "TxtInterv1"
        Me.TxtInterv1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtInterv1.Size = New System.Drawing.Size(209, 20)
        Me.TxtInterv1.TabIndex = 4
        '
        'TxtInterv3
        '
        Me.TxtInterv3.AcceptsReturn = True
        Me.TxtInterv3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtInterv3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtInterv3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtInterv3.Location = New System.Drawing.Point(112, 96)
        Me.TxtInterv3.MaxLength = 120
        Me.TxtInterv3.Multiline = True
        Me.TxtInterv3.Name = "TxtInterv3"
        Me.TxtInterv3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtInterv3.Size = New System.Drawing.Size(361, 97)
        Me.TxtInterv3.TabIndex = 6
        '
        'LblInterv3
        '
        Me.LblInterv3.BackColor = System.Drawing.Color.Transparent
        Me.LblInterv3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInterv3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblInterv3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblInterv3.Location = New System.Drawing.Point(8, 96)
        Me.LblInterv3.Name = "LblInterv3"
        Me.LblInterv3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblInterv3.Size = New System.Drawing.Size(97, 17)
        Me.LblInterv3.TabIndex = 13
        Me.LblInterv3.Text = "Label1"
        Me.LblInterv3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblInterv2
        '
        Me.LblInterv2.BackColor = System.Drawing.Color.Transparent
        Me.LblInterv2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInterv2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblInterv2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblInterv2.Location = New System.Drawing.Point(8, 64)
        Me.LblInterv2.Name = "LblInterv2"
        Me.LblInterv2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblInterv2.Size = New System.Drawing.Size(97, 17)
        Me.LblInterv2.TabIndex = 12
        Me.LblInterv2.Text = "Label1"
        Me.LblInterv2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblInterv1
        '
        Me.LblInterv1.BackColor = System.Drawing.Color.Transparent
        Me.LblInterv1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInterv1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblInterv1.ForeColor = System.Drawing.Color.Black
        Me.LblInterv1.Location = New System.Drawing.Point(8, 40)
        Me.LblInterv1.Name = "LblInterv1"
        Me.LblInterv1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblInterv1.Size = New System.Drawing.Size(97, 17)
        Me.LblInterv1.TabIndex = 11
        Me.LblInterv1.Text = "Label1"
        Me.LblInterv1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblInterv0
        '
        Me.LblInterv0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblInterv0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInterv0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblInterv0.ForeColor = System.Drawing.Color.Blue
        Me.LblInterv0.Location = New System.Drawing.Point(8, 16)
        Me.LblInterv0.Name = "LblInterv0"
        Me.LblInterv0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblInterv0.Size = New System.Drawing.Size(97, 17)
        Me.LblInterv0.TabIndex = 9
        Me.LblInterv0.Text = "Label1"
        Me.LblInterv0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(456, 384)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 0
        Me.CmdVA0.UseVisualStyleBackColor = False
        Me.CmdVA0.Visible = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(536, 384)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 1
        Me.CmdVA1.UseVisualStyleBackColor = False
        Me.CmdVA1.Visible = False
        '
        'TlbInterv
        '
        Me.TlbInterv.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbInterv.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbInterv_Button1, Me._TlbInterv_Button2, Me._TlbInterv_Button3, Me._TlbInterv_Button4, Me._TlbInterv_Button5, Me._TlbInterv_Button6, Me._TlbInterv_Button7, Me._TlbInterv_Button8, Me._TlbInterv_Button9})
        Me.TlbInterv.Location = New System.Drawing.Point(0, 0)
        Me.TlbInterv.Name = "TlbInterv"
        Me.TlbInterv.Size = New System.Drawing.Size(790, 25)
        Me.TlbInterv.TabIndex = 7
        '
        '_TlbInterv_Button1
        '
        Me._TlbInterv_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbInterv_Button1.Name = "_TlbInterv_Button1"
        Me._TlbInterv_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbInterv_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbInterv_Button2
        '
        Me._TlbInterv_Button2.Name = "_TlbInterv_Button2"
        Me._TlbInterv_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbInterv_Button3
        '
        Me._TlbInterv_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbInterv_Button3.Name = "_TlbInterv_Button3"
        Me._TlbInterv_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbInterv_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbInterv_Button4
        '
        Me._TlbInterv_Button4.Name = "_TlbInterv_Button4"
        Me._TlbInterv_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbInterv_Button5
        '
        Me._TlbInterv_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbInterv_Button5.Name = "_TlbInterv_Button5"
        Me._TlbInterv_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbInterv_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbInterv_Button6
        '
        Me._TlbInterv_Button6.Name = "_TlbInterv_Button6"
        Me._TlbInterv_Button6.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbInterv_Button7
        '
        Me._TlbInterv_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbInterv_Button7.Name = "_TlbInterv_Button7"
        Me._TlbInterv_Button7.Size = New System.Drawing.Size(23, 22)
        Me._TlbInterv_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbInterv_Button8
        '
        Me._TlbInterv_Button8.Name = "_TlbInterv_Button8"
        Me._TlbInterv_Button8.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbInterv_Button9
        '
        Me._TlbInterv_Button9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbInterv_Button9.Image = CType(resources.GetObject("_TlbInterv_Button9.Image"), System.Drawing.Image)
        Me._TlbInterv_Button9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._TlbInterv_Button9.Name = "_TlbInterv_Button9"
        Me._TlbInterv_Button9.Size = New System.Drawing.Size(23, 22)
        Me._TlbInterv_Button9.Text = "ToolStripButton1"
        '
        'TabCInterv
        '
        Me.TabCInterv.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabCInterv.Controls.Add(Me.TabPage1)
        Me.TabCInterv.Controls.Add(Me.TabPage2)
        Me.TabCInterv.Location = New System.Drawing.Point(301, 41)
        Me.TabCInterv.Name = "TabCInterv"
        Me.TabCInterv.SelectedIndex = 0
        Me.TabCInterv.Size = New System.Drawing.Size(489, 312)
        Me.TabCInterv.TabIndex = 17
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.FraInterv0)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(481, 286)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.C1FGSorties)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(481, 286)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'C1FGSorties
        '
        Me.C1FGSorties.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGSorties.AllowEditing = False
        Me.C1FGSorties.AutoGenerateColumns = False
        Me.C1FGSorties.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGSorties.ColumnInfo = resources.GetString("C1FGSorties.ColumnInfo")
        Me.C1FGSorties.Location = New System.Drawing.Point(0, 0)
        Me.C1FGSorties.Name = "C1FGSorties"
        Me.C1FGSorties.Rows.Count = 1
        Me.C1FGSorties.Rows.DefaultSize = 19
        Me.C1FGSorties.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGSorties.Size = New System.Drawing.Size(480, 284)
        Me.C1FGSorties.TabIndex = 40
        '
        'C1FGInterv
        '
        Me.C1FGInterv.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGInterv.AllowEditing = False
        Me.C1FGInterv.AutoGenerateColumns = False
        Me.C1FGInterv.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGInterv.ColumnInfo = "2,0,0,0,0,95,Columns:0{Style:""DataType:System.String;TextAlign:LeftCenter;"";}	1{Sty" & _
    "le:""DataType:System.String;TextAlign:LeftCenter;"";}	"
        Me.C1FGInterv.Location = New System.Drawing.Point(4, 40)
        Me.C1FGInterv.Name = "C1FGInterv"
        Me.C1FGInterv.Rows.Count = 1
        Me.C1FGInterv.Rows.DefaultSize = 19
        Me.C1FGInterv.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGInterv.Size = New System.Drawing.Size(296, 384)
        Me.C1FGInterv.TabIndex = 39
        '
        'FrmIntervenants
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(790, 431)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1FGInterv)
        Me.Controls.Add(Me.TabCInterv)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.TlbInterv)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(8, 8)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmIntervenants"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.FraInterv0.ResumeLayout(False)
        Me.FraInterv0.PerformLayout()
        Me.TlbInterv.ResumeLayout(False)
        Me.TlbInterv.PerformLayout()
        Me.TabCInterv.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.C1FGSorties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGInterv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabCInterv As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents _TlbInterv_Button8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _TlbInterv_Button9 As System.Windows.Forms.ToolStripButton
    Public WithEvents TxtInterv6 As System.Windows.Forms.TextBox
    Public WithEvents TxtInterv5 As System.Windows.Forms.TextBox
    Public WithEvents TxtInterv4 As System.Windows.Forms.TextBox
    Public WithEvents LblInterv6 As System.Windows.Forms.Label
    Public WithEvents LblInterv5 As System.Windows.Forms.Label
    Public WithEvents LblInterv4 As System.Windows.Forms.Label
    Friend WithEvents C1FGInterv As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGSorties As C1.Win.C1FlexGrid.C1FlexGrid

End Class
