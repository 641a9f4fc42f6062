<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCommandes
#Region "Código generado por el Diseñador de Windows Forms "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'Llamada requerida por el Diseñador de Windows Forms.
        InitializeComponent()
    End Sub
    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Public WithEvents _TlbFonctions_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbFonctions As System.Windows.Forms.ToolStrip
    Public WithEvents FraLignes As System.Windows.Forms.GroupBox
    Public WithEvents CmdLigne As System.Windows.Forms.Button
    Public WithEvents TxtDate1 As System.Windows.Forms.TextBox
    Public WithEvents TxtDate0 As System.Windows.Forms.TextBox
    Public WithEvents ChkEtat5 As System.Windows.Forms.CheckBox
    Public WithEvents ChkEtat4 As System.Windows.Forms.CheckBox
    Public WithEvents ChkEtat3 As System.Windows.Forms.CheckBox
    Public WithEvents ChkEtat2 As System.Windows.Forms.CheckBox
    Public WithEvents ChkEtat1 As System.Windows.Forms.CheckBox
    Public WithEvents ChkEtat0 As System.Windows.Forms.CheckBox
    Public WithEvents LblDate1 As System.Windows.Forms.Label
    Public WithEvents LblDate0 As System.Windows.Forms.Label
    Public WithEvents FraFiltres As System.Windows.Forms.GroupBox
    Public WithEvents _TlbCdes_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbCdes_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbCdes_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbCdes_Button4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbCdes_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbCdes_Button6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbCdes_Button7 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbCdes_Button8 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbCdes_Button9 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbCdes_Button10 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbCdes_Button11 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbCdes_Button12 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbCdes_Button13 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbCdes_Button14 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbCdes_Button15 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbCdes_Button16 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbCdes_Button17 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbCdes_Button18 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbCdes_Button19 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbCdes_Button20 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbCdes_Button21 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbCdes As System.Windows.Forms.ToolStrip
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCommandes))
        Me.FraLignes = New System.Windows.Forms.GroupBox()
        Me.C1FGLignes = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TlbFonctions = New System.Windows.Forms.ToolStrip()
        Me._TlbFonctions_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.CmdLigne = New System.Windows.Forms.Button()
        Me.FraFiltres = New System.Windows.Forms.GroupBox()
        Me.C1Cbo_Emetteurs = New C1.Win.C1List.C1Combo()
        Me.C1Cbo_Tiers = New C1.Win.C1List.C1Combo()
        Me.TxtDate1 = New System.Windows.Forms.TextBox()
        Me.TxtDate0 = New System.Windows.Forms.TextBox()
        Me.ChkEtat5 = New System.Windows.Forms.CheckBox()
        Me.ChkEtat4 = New System.Windows.Forms.CheckBox()
        Me.ChkEtat3 = New System.Windows.Forms.CheckBox()
        Me.ChkEtat2 = New System.Windows.Forms.CheckBox()
        Me.ChkEtat1 = New System.Windows.Forms.CheckBox()
        Me.ChkEtat0 = New System.Windows.Forms.CheckBox()
        Me.LblDate1 = New System.Windows.Forms.Label()
        Me.LblDate0 = New System.Windows.Forms.Label()
        Me.TlbCdes = New System.Windows.Forms.ToolStrip()
        Me._TlbCdes_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button6 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button7 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button8 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button9 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button10 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button11 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button12 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button13 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button14 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button15 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button16 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button17 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button18 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button19 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button20 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button21 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button22 = New System.Windows.Forms.ToolStripButton()
        Me.C1FGCdes = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FraLignes.SuspendLayout()
        CType(Me.C1FGLignes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbFonctions.SuspendLayout()
        Me.FraFiltres.SuspendLayout()
        CType(Me.C1Cbo_Emetteurs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Cbo_Tiers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbCdes.SuspendLayout()
        CType(Me.C1FGCdes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FraLignes
        '
        Me.FraLignes.BackColor = System.Drawing.SystemColors.Control
        Me.FraLignes.Controls.Add(Me.C1FGLignes)
        Me.FraLignes.Controls.Add(Me.TlbFonctions)
        Me.FraLignes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraLignes.Location = New System.Drawing.Point(24, 312)
        Me.FraLignes.Name = "FraLignes"
        Me.FraLignes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraLignes.Size = New System.Drawing.Size(745, 265)
        Me.FraLignes.TabIndex = 16
        Me.FraLignes.TabStop = False
        Me.FraLignes.Visible = False
        '
        'C1FGLignes
        '
        Me.C1FGLignes.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGLignes.AllowEditing = False
        Me.C1FGLignes.AutoGenerateColumns = False
        Me.C1FGLignes.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGLignes.ColumnInfo = resources.GetString("C1FGLignes.ColumnInfo")
        Me.C1FGLignes.Location = New System.Drawing.Point(0, 8)
        Me.C1FGLignes.Name = "C1FGLignes"
        Me.C1FGLignes.Rows.Count = 1
        Me.C1FGLignes.Rows.DefaultSize = 19
        Me.C1FGLignes.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGLignes.Size = New System.Drawing.Size(744, 204)
        Me.C1FGLignes.TabIndex = 40
        '
        'TlbFonctions
        '
        Me.TlbFonctions.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFonctions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFonctions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbFonctions_Button1})
        Me.TlbFonctions.Location = New System.Drawing.Point(8, 216)
        Me.TlbFonctions.Name = "TlbFonctions"
        Me.TlbFonctions.Size = New System.Drawing.Size(26, 25)
        Me.TlbFonctions.TabIndex = 18
        '
        '_TlbFonctions_Button1
        '
        Me._TlbFonctions_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button1.Name = "_TlbFonctions_Button1"
        Me._TlbFonctions_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbFonctions_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CmdLigne
        '
        Me.CmdLigne.BackColor = System.Drawing.Color.Gold
        Me.CmdLigne.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdLigne.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdLigne.Location = New System.Drawing.Point(0, 152)
        Me.CmdLigne.Name = "CmdLigne"
        Me.CmdLigne.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdLigne.Size = New System.Drawing.Size(25, 25)
        Me.CmdLigne.TabIndex = 10
        Me.CmdLigne.Text = ">>"
        Me.CmdLigne.UseVisualStyleBackColor = False
        '
        'FraFiltres
        '
        Me.FraFiltres.BackColor = System.Drawing.SystemColors.Control
        Me.FraFiltres.Controls.Add(Me.C1Cbo_Emetteurs)
        Me.FraFiltres.Controls.Add(Me.C1Cbo_Tiers)
        Me.FraFiltres.Controls.Add(Me.TxtDate1)
        Me.FraFiltres.Controls.Add(Me.TxtDate0)
        Me.FraFiltres.Controls.Add(Me.ChkEtat5)
        Me.FraFiltres.Controls.Add(Me.ChkEtat4)
        Me.FraFiltres.Controls.Add(Me.ChkEtat3)
        Me.FraFiltres.Controls.Add(Me.ChkEtat2)
        Me.FraFiltres.Controls.Add(Me.ChkEtat1)
        Me.FraFiltres.Controls.Add(Me.ChkEtat0)
        Me.FraFiltres.Controls.Add(Me.LblDate1)
        Me.FraFiltres.Controls.Add(Me.LblDate0)
        Me.FraFiltres.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraFiltres.Location = New System.Drawing.Point(0, 48)
        Me.FraFiltres.Name = "FraFiltres"
        Me.FraFiltres.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraFiltres.Size = New System.Drawing.Size(806, 89)
        Me.FraFiltres.TabIndex = 1
        Me.FraFiltres.TabStop = False
        '
        'C1Cbo_Emetteurs
        '
        Me.C1Cbo_Emetteurs.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_Emetteurs.Caption = ""
        Me.C1Cbo_Emetteurs.CaptionHeight = 17
        Me.C1Cbo_Emetteurs.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_Emetteurs.ColumnCaptionHeight = 17
        Me.C1Cbo_Emetteurs.ColumnFooterHeight = 17
        Me.C1Cbo_Emetteurs.ContentHeight = 15
        Me.C1Cbo_Emetteurs.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_Emetteurs.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_Emetteurs.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_Emetteurs.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_Emetteurs.EditorHeight = 15
        Me.C1Cbo_Emetteurs.Images.Add(CType(resources.GetObject("C1Cbo_Emetteurs.Images"), System.Drawing.Image))
        Me.C1Cbo_Emetteurs.ItemHeight = 15
        Me.C1Cbo_Emetteurs.Location = New System.Drawing.Point(596, 12)
        Me.C1Cbo_Emetteurs.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Emetteurs.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Emetteurs.MaxLength = 32767
        Me.C1Cbo_Emetteurs.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Emetteurs.Name = "C1Cbo_Emetteurs"
        Me.C1Cbo_Emetteurs.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Emetteurs.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Emetteurs.Size = New System.Drawing.Size(202, 21)
        Me.C1Cbo_Emetteurs.TabIndex = 28
        Me.C1Cbo_Emetteurs.Text = "C1Combo1"
        Me.C1Cbo_Emetteurs.PropBag = resources.GetString("C1Cbo_Emetteurs.PropBag")
        '
        'C1Cbo_Tiers
        '
        Me.C1Cbo_Tiers.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_Tiers.Caption = ""
        Me.C1Cbo_Tiers.CaptionHeight = 17
        Me.C1Cbo_Tiers.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_Tiers.ColumnCaptionHeight = 17
        Me.C1Cbo_Tiers.ColumnFooterHeight = 17
        Me.C1Cbo_Tiers.ContentHeight = 15
        Me.C1Cbo_Tiers.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_Tiers.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_Tiers.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_Tiers.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_Tiers.EditorHeight = 15
        Me.C1Cbo_Tiers.Images.Add(CType(resources.GetObject("C1Cbo_Tiers.Images"), System.Drawing.Image))
        Me.C1Cbo_Tiers.ItemHeight = 15
        Me.C1Cbo_Tiers.Location = New System.Drawing.Point(388, 12)
        Me.C1Cbo_Tiers.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Tiers.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Tiers.MaxLength = 32767
        Me.C1Cbo_Tiers.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Tiers.Name = "C1Cbo_Tiers"
        Me.C1Cbo_Tiers.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Tiers.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Tiers.Size = New System.Drawing.Size(202, 21)
        Me.C1Cbo_Tiers.TabIndex = 27
        Me.C1Cbo_Tiers.Text = "C1Combo1"
        Me.C1Cbo_Tiers.PropBag = resources.GetString("C1Cbo_Tiers.PropBag")
        '
        'TxtDate1
        '
        Me.TxtDate1.AcceptsReturn = True
        Me.TxtDate1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDate1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDate1.Location = New System.Drawing.Point(717, 60)
        Me.TxtDate1.MaxLength = 0
        Me.TxtDate1.Name = "TxtDate1"
        Me.TxtDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate1.Size = New System.Drawing.Size(65, 20)
        Me.TxtDate1.TabIndex = 13
        Me.TxtDate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtDate0
        '
        Me.TxtDate0.AcceptsReturn = True
        Me.TxtDate0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDate0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDate0.Location = New System.Drawing.Point(525, 60)
        Me.TxtDate0.MaxLength = 0
        Me.TxtDate0.Name = "TxtDate0"
        Me.TxtDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate0.Size = New System.Drawing.Size(65, 20)
        Me.TxtDate0.TabIndex = 12
        Me.TxtDate0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkEtat5
        '
        Me.ChkEtat5.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat5.Location = New System.Drawing.Point(205, 56)
        Me.ChkEtat5.Name = "ChkEtat5"
        Me.ChkEtat5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat5.Size = New System.Drawing.Size(161, 25)
        Me.ChkEtat5.TabIndex = 9
        Me.ChkEtat5.Text = "C"
        Me.ChkEtat5.UseVisualStyleBackColor = False
        '
        'ChkEtat4
        '
        Me.ChkEtat4.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat4.Checked = True
        Me.ChkEtat4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkEtat4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat4.Location = New System.Drawing.Point(205, 32)
        Me.ChkEtat4.Name = "ChkEtat4"
        Me.ChkEtat4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat4.Size = New System.Drawing.Size(161, 25)
        Me.ChkEtat4.TabIndex = 8
        Me.ChkEtat4.Text = "C"
        Me.ChkEtat4.UseVisualStyleBackColor = False
        '
        'ChkEtat3
        '
        Me.ChkEtat3.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat3.Checked = True
        Me.ChkEtat3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkEtat3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat3.Location = New System.Drawing.Point(205, 8)
        Me.ChkEtat3.Name = "ChkEtat3"
        Me.ChkEtat3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat3.Size = New System.Drawing.Size(161, 25)
        Me.ChkEtat3.TabIndex = 7
        Me.ChkEtat3.Text = "C"
        Me.ChkEtat3.UseVisualStyleBackColor = False
        '
        'ChkEtat2
        '
        Me.ChkEtat2.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat2.Checked = True
        Me.ChkEtat2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkEtat2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat2.Location = New System.Drawing.Point(8, 56)
        Me.ChkEtat2.Name = "ChkEtat2"
        Me.ChkEtat2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat2.Size = New System.Drawing.Size(153, 25)
        Me.ChkEtat2.TabIndex = 6
        Me.ChkEtat2.Text = "C"
        Me.ChkEtat2.UseVisualStyleBackColor = False
        '
        'ChkEtat1
        '
        Me.ChkEtat1.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat1.Checked = True
        Me.ChkEtat1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkEtat1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat1.Location = New System.Drawing.Point(8, 32)
        Me.ChkEtat1.Name = "ChkEtat1"
        Me.ChkEtat1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat1.Size = New System.Drawing.Size(191, 25)
        Me.ChkEtat1.TabIndex = 5
        Me.ChkEtat1.Text = "C"
        Me.ChkEtat1.UseVisualStyleBackColor = False
        '
        'ChkEtat0
        '
        Me.ChkEtat0.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat0.Checked = True
        Me.ChkEtat0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkEtat0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat0.Location = New System.Drawing.Point(8, 8)
        Me.ChkEtat0.Name = "ChkEtat0"
        Me.ChkEtat0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat0.Size = New System.Drawing.Size(161, 25)
        Me.ChkEtat0.TabIndex = 4
        Me.ChkEtat0.Text = "C"
        Me.ChkEtat0.UseVisualStyleBackColor = False
        '
        'LblDate1
        '
        Me.LblDate1.BackColor = System.Drawing.Color.Transparent
        Me.LblDate1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDate1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDate1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblDate1.Location = New System.Drawing.Point(613, 60)
        Me.LblDate1.Name = "LblDate1"
        Me.LblDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDate1.Size = New System.Drawing.Size(97, 17)
        Me.LblDate1.TabIndex = 15
        Me.LblDate1.Text = "Label1"
        Me.LblDate1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDate0
        '
        Me.LblDate0.BackColor = System.Drawing.Color.Transparent
        Me.LblDate0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDate0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDate0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblDate0.Location = New System.Drawing.Point(421, 60)
        Me.LblDate0.Name = "LblDate0"
        Me.LblDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDate0.Size = New System.Drawing.Size(97, 17)
        Me.LblDate0.TabIndex = 14
        Me.LblDate0.Text = "Label1"
        Me.LblDate0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TlbCdes
        '
        Me.TlbCdes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbCdes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbCdes_Button1, Me._TlbCdes_Button2, Me._TlbCdes_Button3, Me._TlbCdes_Button4, Me._TlbCdes_Button5, Me._TlbCdes_Button6, Me._TlbCdes_Button7, Me._TlbCdes_Button8, Me._TlbCdes_Button9, Me._TlbCdes_Button10, Me._TlbCdes_Button11, Me._TlbCdes_Button12, Me._TlbCdes_Button13, Me._TlbCdes_Button14, Me._TlbCdes_Button15, Me._TlbCdes_Button16, Me._TlbCdes_Button17, Me._TlbCdes_Button18, Me._TlbCdes_Button19, Me._TlbCdes_Button20, Me._TlbCdes_Button21, Me.ToolStripSeparator1, Me._TlbCdes_Button22})
        Me.TlbCdes.Location = New System.Drawing.Point(0, 0)
        Me.TlbCdes.Name = "TlbCdes"
        Me.TlbCdes.Size = New System.Drawing.Size(835, 25)
        Me.TlbCdes.TabIndex = 0
        '
        '_TlbCdes_Button1
        '
        Me._TlbCdes_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button1.Name = "_TlbCdes_Button1"
        Me._TlbCdes_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbCdes_Button2
        '
        Me._TlbCdes_Button2.Name = "_TlbCdes_Button2"
        Me._TlbCdes_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbCdes_Button3
        '
        Me._TlbCdes_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button3.Name = "_TlbCdes_Button3"
        Me._TlbCdes_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbCdes_Button4
        '
        Me._TlbCdes_Button4.Name = "_TlbCdes_Button4"
        Me._TlbCdes_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbCdes_Button5
        '
        Me._TlbCdes_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button5.Name = "_TlbCdes_Button5"
        Me._TlbCdes_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbCdes_Button6
        '
        Me._TlbCdes_Button6.Name = "_TlbCdes_Button6"
        Me._TlbCdes_Button6.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbCdes_Button7
        '
        Me._TlbCdes_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button7.Name = "_TlbCdes_Button7"
        Me._TlbCdes_Button7.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbCdes_Button8
        '
        Me._TlbCdes_Button8.Name = "_TlbCdes_Button8"
        Me._TlbCdes_Button8.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbCdes_Button9
        '
        Me._TlbCdes_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button9.Name = "_TlbCdes_Button9"
        Me._TlbCdes_Button9.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbCdes_Button10
        '
        Me._TlbCdes_Button10.Name = "_TlbCdes_Button10"
        Me._TlbCdes_Button10.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbCdes_Button11
        '
        Me._TlbCdes_Button11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button11.Name = "_TlbCdes_Button11"
        Me._TlbCdes_Button11.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbCdes_Button12
        '
        Me._TlbCdes_Button12.Name = "_TlbCdes_Button12"
        Me._TlbCdes_Button12.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbCdes_Button13
        '
        Me._TlbCdes_Button13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button13.Name = "_TlbCdes_Button13"
        Me._TlbCdes_Button13.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbCdes_Button14
        '
        Me._TlbCdes_Button14.Name = "_TlbCdes_Button14"
        Me._TlbCdes_Button14.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbCdes_Button15
        '
        Me._TlbCdes_Button15.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button15.Name = "_TlbCdes_Button15"
        Me._TlbCdes_Button15.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbCdes_Button16
        '
        Me._TlbCdes_Button16.Name = "_TlbCdes_Button16"
        Me._TlbCdes_Button16.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbCdes_Button17
        '
        Me._TlbCdes_Button17.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button17.Name = "_TlbCdes_Button17"
        Me._TlbCdes_Button17.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button17.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbCdes_Button18
        '
        Me._TlbCdes_Button18.Name = "_TlbCdes_Button18"
        Me._TlbCdes_Button18.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbCdes_Button19
        '
        Me._TlbCdes_Button19.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button19.Name = "_TlbCdes_Button19"
        Me._TlbCdes_Button19.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button19.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbCdes_Button20
        '
        Me._TlbCdes_Button20.Name = "_TlbCdes_Button20"
        Me._TlbCdes_Button20.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbCdes_Button21
        '
        Me._TlbCdes_Button21.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button21.Name = "_TlbCdes_Button21"
        Me._TlbCdes_Button21.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button21.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbCdes_Button22
        '
        Me._TlbCdes_Button22.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbCdes_Button22.Name = "_TlbCdes_Button22"
        Me._TlbCdes_Button22.Size = New System.Drawing.Size(23, 22)
        '
        'C1FGCdes
        '
        Me.C1FGCdes.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGCdes.AllowEditing = False
        Me.C1FGCdes.AutoGenerateColumns = False
        Me.C1FGCdes.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGCdes.ColumnInfo = resources.GetString("C1FGCdes.ColumnInfo")
        Me.C1FGCdes.Location = New System.Drawing.Point(28, 140)
        Me.C1FGCdes.Name = "C1FGCdes"
        Me.C1FGCdes.Rows.Count = 1
        Me.C1FGCdes.Rows.DefaultSize = 19
        Me.C1FGCdes.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGCdes.Size = New System.Drawing.Size(744, 176)
        Me.C1FGCdes.TabIndex = 41
        '
        'FrmCommandes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(835, 616)
        Me.Controls.Add(Me.C1FGCdes)
        Me.Controls.Add(Me.FraLignes)
        Me.Controls.Add(Me.CmdLigne)
        Me.Controls.Add(Me.FraFiltres)
        Me.Controls.Add(Me.TlbCdes)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "FrmCommandes"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.FraLignes.ResumeLayout(False)
        Me.FraLignes.PerformLayout()
        CType(Me.C1FGLignes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbFonctions.ResumeLayout(False)
        Me.TlbFonctions.PerformLayout()
        Me.FraFiltres.ResumeLayout(False)
        Me.FraFiltres.PerformLayout()
        CType(Me.C1Cbo_Emetteurs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Cbo_Tiers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbCdes.ResumeLayout(False)
        Me.TlbCdes.PerformLayout()
        CType(Me.C1FGCdes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1Cbo_Tiers As C1.Win.C1List.C1Combo
    Friend WithEvents C1Cbo_Emetteurs As C1.Win.C1List.C1Combo
    Friend WithEvents C1FGLignes As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGCdes As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _TlbCdes_Button22 As System.Windows.Forms.ToolStripButton
#End Region
End Class
