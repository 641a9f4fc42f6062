<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmPrincipale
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
	Public WithEvents Picture2 As System.Windows.Forms.PictureBox
	Public WithEvents LblVersion2 As System.Windows.Forms.Label
	Public WithEvents LblVersion1 As System.Windows.Forms.Label
	Public WithEvents LblVersion0 As System.Windows.Forms.Label
	Public WithEvents FraPresentation As System.Windows.Forms.GroupBox
	Public WithEvents CboBases As System.Windows.Forms.ComboBox
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents TxtMdP0 As System.Windows.Forms.TextBox
	Public WithEvents TxtMdP1 As System.Windows.Forms.TextBox
	Public WithEvents LblMdP0 As System.Windows.Forms.Label
	Public WithEvents LblMdP1 As System.Windows.Forms.Label
	Public WithEvents FraMdp As System.Windows.Forms.GroupBox
	Public WithEvents CmdPrinci0 As System.Windows.Forms.Button
	Public WithEvents CmdPrinci1 As System.Windows.Forms.Button
	Public WithEvents CmdPrinci2 As System.Windows.Forms.Button
	Public WithEvents CmdPrinci3 As System.Windows.Forms.Button
	Public WithEvents CmdPrinci4 As System.Windows.Forms.Button
	Public WithEvents CmdPrinci5 As System.Windows.Forms.Button
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents FraBoutons As System.Windows.Forms.Panel
	Public WithEvents PicLogo As System.Windows.Forms.PictureBox
	Public WithEvents CmdMessage As System.Windows.Forms.Button
	Public WithEvents Lblmessage As System.Windows.Forms.Label
	Public WithEvents FraMessage As System.Windows.Forms.Panel
	Public WithEvents CmdEnvi3 As System.Windows.Forms.Button
	Public WithEvents CmdEnvi2 As System.Windows.Forms.Button
	Public WithEvents CmdEnvi1 As System.Windows.Forms.Button
	Public WithEvents CmdEnvi0 As System.Windows.Forms.Button
	Public WithEvents LblMenu0 As System.Windows.Forms.Label
	Public WithEvents FraMenu0 As System.Windows.Forms.Panel
	Public WithEvents CmdAcqui2 As System.Windows.Forms.Button
	Public WithEvents CmdAcqui1 As System.Windows.Forms.Button
	Public WithEvents CmdAcqui0 As System.Windows.Forms.Button
	Public WithEvents LblMenu2 As System.Windows.Forms.Label
	Public WithEvents FraMenu2 As System.Windows.Forms.Panel
	Public WithEvents LblUtil As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrincipale))
		Me.FraPresentation = New System.Windows.Forms.GroupBox()
		Me.Picture2 = New System.Windows.Forms.PictureBox()
		Me.LblVersion2 = New System.Windows.Forms.Label()
		Me.LblVersion1 = New System.Windows.Forms.Label()
		Me.LblVersion0 = New System.Windows.Forms.Label()
		Me.FraMdp = New System.Windows.Forms.GroupBox()
		Me.ImgCle = New System.Windows.Forms.PictureBox()
		Me.CboBases = New System.Windows.Forms.ComboBox()
		Me.CmdVA0 = New System.Windows.Forms.Button()
		Me.CmdVA1 = New System.Windows.Forms.Button()
		Me.TxtMdP0 = New System.Windows.Forms.TextBox()
		Me.TxtMdP1 = New System.Windows.Forms.TextBox()
		Me.LblMdP0 = New System.Windows.Forms.Label()
		Me.LblMdP1 = New System.Windows.Forms.Label()
		Me.FraBoutons = New System.Windows.Forms.Panel()
		Me.CmdPrinci0 = New System.Windows.Forms.Button()
		Me.CmdPrinci1 = New System.Windows.Forms.Button()
		Me.CmdPrinci2 = New System.Windows.Forms.Button()
		Me.CmdPrinci3 = New System.Windows.Forms.Button()
		Me.CmdPrinci4 = New System.Windows.Forms.Button()
		Me.CmdPrinci5 = New System.Windows.Forms.Button()
		Me.Line1 = New System.Windows.Forms.Label()
		Me.PicLogo = New System.Windows.Forms.PictureBox()
		Me.FraMessage = New System.Windows.Forms.Panel()
		Me.CmdMessage = New System.Windows.Forms.Button()
		Me.Lblmessage = New System.Windows.Forms.Label()
		Me.FraMenu0 = New System.Windows.Forms.Panel()
		Me.CmdEnvi3 = New System.Windows.Forms.Button()
		Me.CmdEnvi2 = New System.Windows.Forms.Button()
		Me.CmdEnvi1 = New System.Windows.Forms.Button()
		Me.CmdEnvi0 = New System.Windows.Forms.Button()
		Me.LblMenu0 = New System.Windows.Forms.Label()
		Me.FraMenu2 = New System.Windows.Forms.Panel()
		Me.CmdAcqui2 = New System.Windows.Forms.Button()
		Me.CmdAcqui1 = New System.Windows.Forms.Button()
		Me.CmdAcqui0 = New System.Windows.Forms.Button()
		Me.LblMenu2 = New System.Windows.Forms.Label()
		Me.LblUtil = New System.Windows.Forms.Label()
		Me.MnuPrGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.MnuPGF1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuPGF2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuPieces = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.MnuPiecesF1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuPiecesF2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnusep0 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuPiecesF5 = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnusep1 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuPiecesF3 = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuPiecesF4 = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuElements = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.MnuElementsF1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuElementsF2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnusep2 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuElementsF3 = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuElementsF4 = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuBS = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.MnuBSF1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuBSF2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuBSF3 = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnusep3 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuBSF4 = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuBSF5 = New System.Windows.Forms.ToolStripMenuItem()
		Me.FraMenu1 = New System.Windows.Forms.Panel()
		Me.CmdPiec4 = New System.Windows.Forms.Button()
		Me.CmdPiec0 = New System.Windows.Forms.Button()
		Me.CmdPiec1 = New System.Windows.Forms.Button()
		Me.CmdPiec2 = New System.Windows.Forms.Button()
		Me.CmdPiec3 = New System.Windows.Forms.Button()
		Me.LblMenu1 = New System.Windows.Forms.Label()
		Me.FraMenu3 = New System.Windows.Forms.Panel()
		Me.CmdInfo1 = New System.Windows.Forms.Button()
		Me.CmdInfo0 = New System.Windows.Forms.Button()
		Me.LblMenu3 = New System.Windows.Forms.Label()
		Me.FraMenu4 = New System.Windows.Forms.Panel()
		Me.CmdAnalyses2 = New System.Windows.Forms.Button()
		Me.CmdAnalyses1 = New System.Windows.Forms.Button()
		Me.CmdAnalyses0 = New System.Windows.Forms.Button()
		Me.LblMenu4 = New System.Windows.Forms.Label()
		Me.MnuCde = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.MnuCdeItem1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.TSSep1 = New System.Windows.Forms.ToolStripSeparator()
		Me.MnuCdeItem2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.MnuCdeItem3 = New System.Windows.Forms.ToolStripMenuItem()
		Me.FraPresentation.SuspendLayout()
		CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.FraMdp.SuspendLayout()
		CType(Me.ImgCle, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.FraBoutons.SuspendLayout()
		CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.FraMessage.SuspendLayout()
		Me.FraMenu0.SuspendLayout()
		Me.FraMenu2.SuspendLayout()
		Me.MnuPrGrid.SuspendLayout()
		Me.MnuPieces.SuspendLayout()
		Me.MnuElements.SuspendLayout()
		Me.MnuBS.SuspendLayout()
		Me.FraMenu1.SuspendLayout()
		Me.FraMenu3.SuspendLayout()
		Me.FraMenu4.SuspendLayout()
		Me.MnuCde.SuspendLayout()
		Me.SuspendLayout()
		'
		'FraPresentation
		'
		Me.FraPresentation.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.FraPresentation.Controls.Add(Me.Picture2)
		Me.FraPresentation.Controls.Add(Me.LblVersion2)
		Me.FraPresentation.Controls.Add(Me.LblVersion1)
		Me.FraPresentation.Controls.Add(Me.LblVersion0)
		Me.FraPresentation.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraPresentation.Location = New System.Drawing.Point(124, 8)
		Me.FraPresentation.Name = "FraPresentation"
		Me.FraPresentation.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraPresentation.Size = New System.Drawing.Size(433, 225)
		Me.FraPresentation.TabIndex = 26
		Me.FraPresentation.TabStop = False
		'
		'Picture2
		'
		Me.Picture2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture2.Image = CType(resources.GetObject("Picture2.Image"), System.Drawing.Image)
		Me.Picture2.Location = New System.Drawing.Point(102, 24)
		Me.Picture2.Name = "Picture2"
		Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture2.Size = New System.Drawing.Size(222, 59)
		Me.Picture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.Picture2.TabIndex = 27
		Me.Picture2.TabStop = False
		'
		'LblVersion2
		'
		Me.LblVersion2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.LblVersion2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblVersion2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblVersion2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.LblVersion2.Location = New System.Drawing.Point(100, 96)
		Me.LblVersion2.Name = "LblVersion2"
		Me.LblVersion2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblVersion2.Size = New System.Drawing.Size(226, 25)
		Me.LblVersion2.TabIndex = 50
		Me.LblVersion2.Text = "www.melnotra.fr"
		Me.LblVersion2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblVersion1
		'
		Me.LblVersion1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.LblVersion1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblVersion1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblVersion1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.LblVersion1.Location = New System.Drawing.Point(105, 146)
		Me.LblVersion1.Name = "LblVersion1"
		Me.LblVersion1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblVersion1.Size = New System.Drawing.Size(217, 23)
		Me.LblVersion1.TabIndex = 44
		Me.LblVersion1.Text = "AdStocks"
		Me.LblVersion1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblVersion0
		'
		Me.LblVersion0.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.LblVersion0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblVersion0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblVersion0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.LblVersion0.Location = New System.Drawing.Point(105, 179)
		Me.LblVersion0.Name = "LblVersion0"
		Me.LblVersion0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblVersion0.Size = New System.Drawing.Size(217, 30)
		Me.LblVersion0.TabIndex = 28
		Me.LblVersion0.Text = "Gestion des Stocks"
		Me.LblVersion0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FraMdp
		'
		Me.FraMdp.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.FraMdp.Controls.Add(Me.ImgCle)
		Me.FraMdp.Controls.Add(Me.CboBases)
		Me.FraMdp.Controls.Add(Me.CmdVA0)
		Me.FraMdp.Controls.Add(Me.CmdVA1)
		Me.FraMdp.Controls.Add(Me.TxtMdP0)
		Me.FraMdp.Controls.Add(Me.TxtMdP1)
		Me.FraMdp.Controls.Add(Me.LblMdP0)
		Me.FraMdp.Controls.Add(Me.LblMdP1)
		Me.FraMdp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraMdp.Location = New System.Drawing.Point(160, 273)
		Me.FraMdp.Name = "FraMdp"
		Me.FraMdp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraMdp.Size = New System.Drawing.Size(361, 169)
		Me.FraMdp.TabIndex = 36
		Me.FraMdp.TabStop = False
		'
		'ImgCle
		'
		Me.ImgCle.Location = New System.Drawing.Point(14, 20)
		Me.ImgCle.Name = "ImgCle"
		Me.ImgCle.Size = New System.Drawing.Size(54, 54)
		Me.ImgCle.TabIndex = 52
		Me.ImgCle.TabStop = False
		'
		'CboBases
		'
		Me.CboBases.BackColor = System.Drawing.SystemColors.Window
		Me.CboBases.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboBases.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CboBases.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboBases.Location = New System.Drawing.Point(89, 68)
		Me.CboBases.Name = "CboBases"
		Me.CboBases.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboBases.Size = New System.Drawing.Size(257, 21)
		Me.CboBases.TabIndex = 51
		Me.CboBases.Visible = False
		'
		'CmdVA0
		'
		Me.CmdVA0.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(96, 114)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(57, 49)
		Me.CmdVA0.TabIndex = 38
		Me.CmdVA0.UseVisualStyleBackColor = False
		'
		'CmdVA1
		'
		Me.CmdVA1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(216, 114)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(57, 49)
		Me.CmdVA1.TabIndex = 37
		Me.CmdVA1.UseVisualStyleBackColor = False
		'
		'TxtMdP0
		'
		Me.TxtMdP0.AcceptsReturn = True
		Me.TxtMdP0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtMdP0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtMdP0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtMdP0.Location = New System.Drawing.Point(225, 20)
		Me.TxtMdP0.MaxLength = 0
		Me.TxtMdP0.Name = "TxtMdP0"
		Me.TxtMdP0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtMdP0.Size = New System.Drawing.Size(121, 20)
		Me.TxtMdP0.TabIndex = 0
		'
		'TxtMdP1
		'
		Me.TxtMdP1.AcceptsReturn = True
		Me.TxtMdP1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtMdP1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtMdP1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtMdP1.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.TxtMdP1.Location = New System.Drawing.Point(225, 44)
		Me.TxtMdP1.MaxLength = 0
		Me.TxtMdP1.Name = "TxtMdP1"
		Me.TxtMdP1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.TxtMdP1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtMdP1.Size = New System.Drawing.Size(121, 20)
		Me.TxtMdP1.TabIndex = 1
		'
		'LblMdP0
		'
		Me.LblMdP0.BackColor = System.Drawing.Color.White
		Me.LblMdP0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblMdP0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblMdP0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblMdP0.Location = New System.Drawing.Point(89, 20)
		Me.LblMdP0.Name = "LblMdP0"
		Me.LblMdP0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblMdP0.Size = New System.Drawing.Size(121, 17)
		Me.LblMdP0.TabIndex = 40
		Me.LblMdP0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblMdP1
		'
		Me.LblMdP1.BackColor = System.Drawing.Color.White
		Me.LblMdP1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblMdP1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblMdP1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblMdP1.Location = New System.Drawing.Point(89, 44)
		Me.LblMdP1.Name = "LblMdP1"
		Me.LblMdP1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblMdP1.Size = New System.Drawing.Size(121, 17)
		Me.LblMdP1.TabIndex = 39
		Me.LblMdP1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FraBoutons
		'
		Me.FraBoutons.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.FraBoutons.Controls.Add(Me.CmdPrinci0)
		Me.FraBoutons.Controls.Add(Me.CmdPrinci1)
		Me.FraBoutons.Controls.Add(Me.CmdPrinci2)
		Me.FraBoutons.Controls.Add(Me.CmdPrinci3)
		Me.FraBoutons.Controls.Add(Me.CmdPrinci4)
		Me.FraBoutons.Controls.Add(Me.CmdPrinci5)
		Me.FraBoutons.Controls.Add(Me.Line1)
		Me.FraBoutons.Cursor = System.Windows.Forms.Cursors.Default
		Me.FraBoutons.ForeColor = System.Drawing.SystemColors.WindowText
		Me.FraBoutons.Location = New System.Drawing.Point(0, -8)
		Me.FraBoutons.Name = "FraBoutons"
		Me.FraBoutons.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraBoutons.Size = New System.Drawing.Size(154, 508)
		Me.FraBoutons.TabIndex = 29
		Me.FraBoutons.Visible = False
		'
		'CmdPrinci0
		'
		Me.CmdPrinci0.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdPrinci0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdPrinci0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdPrinci0.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdPrinci0.Location = New System.Drawing.Point(9, 12)
		Me.CmdPrinci0.Name = "CmdPrinci0"
		Me.CmdPrinci0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdPrinci0.Size = New System.Drawing.Size(109, 74)
		Me.CmdPrinci0.TabIndex = 35
		Me.CmdPrinci0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdPrinci0.UseVisualStyleBackColor = False
		'
		'CmdPrinci1
		'
		Me.CmdPrinci1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdPrinci1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdPrinci1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdPrinci1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdPrinci1.Location = New System.Drawing.Point(9, 93)
		Me.CmdPrinci1.Name = "CmdPrinci1"
		Me.CmdPrinci1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdPrinci1.Size = New System.Drawing.Size(109, 74)
		Me.CmdPrinci1.TabIndex = 34
		Me.CmdPrinci1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdPrinci1.UseVisualStyleBackColor = False
		'
		'CmdPrinci2
		'
		Me.CmdPrinci2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdPrinci2.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdPrinci2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdPrinci2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdPrinci2.Location = New System.Drawing.Point(9, 174)
		Me.CmdPrinci2.Name = "CmdPrinci2"
		Me.CmdPrinci2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdPrinci2.Size = New System.Drawing.Size(109, 74)
		Me.CmdPrinci2.TabIndex = 33
		Me.CmdPrinci2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdPrinci2.UseVisualStyleBackColor = False
		'
		'CmdPrinci3
		'
		Me.CmdPrinci3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdPrinci3.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdPrinci3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdPrinci3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdPrinci3.Location = New System.Drawing.Point(9, 255)
		Me.CmdPrinci3.Name = "CmdPrinci3"
		Me.CmdPrinci3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdPrinci3.Size = New System.Drawing.Size(109, 74)
		Me.CmdPrinci3.TabIndex = 32
		Me.CmdPrinci3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdPrinci3.UseVisualStyleBackColor = False
		'
		'CmdPrinci4
		'
		Me.CmdPrinci4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdPrinci4.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdPrinci4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdPrinci4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdPrinci4.Location = New System.Drawing.Point(9, 336)
		Me.CmdPrinci4.Name = "CmdPrinci4"
		Me.CmdPrinci4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdPrinci4.Size = New System.Drawing.Size(109, 74)
		Me.CmdPrinci4.TabIndex = 31
		Me.CmdPrinci4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdPrinci4.UseVisualStyleBackColor = False
		'
		'CmdPrinci5
		'
		Me.CmdPrinci5.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdPrinci5.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdPrinci5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdPrinci5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdPrinci5.Location = New System.Drawing.Point(20, 442)
		Me.CmdPrinci5.Name = "CmdPrinci5"
		Me.CmdPrinci5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdPrinci5.Size = New System.Drawing.Size(86, 63)
		Me.CmdPrinci5.TabIndex = 30
		Me.CmdPrinci5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdPrinci5.UseVisualStyleBackColor = False
		'
		'Line1
		'
		Me.Line1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Line1.Location = New System.Drawing.Point(133, 13)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(3, 486)
		Me.Line1.TabIndex = 36
		'
		'PicLogo
		'
		Me.PicLogo.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.PicLogo.Cursor = System.Windows.Forms.Cursors.Default
		Me.PicLogo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PicLogo.Image = CType(resources.GetObject("PicLogo.Image"), System.Drawing.Image)
		Me.PicLogo.Location = New System.Drawing.Point(252, 241)
		Me.PicLogo.Name = "PicLogo"
		Me.PicLogo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PicLogo.Size = New System.Drawing.Size(329, 215)
		Me.PicLogo.TabIndex = 48
		Me.PicLogo.TabStop = False
		Me.PicLogo.Visible = False
		'
		'FraMessage
		'
		Me.FraMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.FraMessage.Controls.Add(Me.CmdMessage)
		Me.FraMessage.Controls.Add(Me.Lblmessage)
		Me.FraMessage.Cursor = System.Windows.Forms.Cursors.Default
		Me.FraMessage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraMessage.Location = New System.Drawing.Point(434, 462)
		Me.FraMessage.Name = "FraMessage"
		Me.FraMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraMessage.Size = New System.Drawing.Size(233, 33)
		Me.FraMessage.TabIndex = 41
		Me.FraMessage.Visible = False
		'
		'CmdMessage
		'
		Me.CmdMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdMessage.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdMessage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdMessage.Location = New System.Drawing.Point(200, 8)
		Me.CmdMessage.Name = "CmdMessage"
		Me.CmdMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdMessage.Size = New System.Drawing.Size(25, 17)
		Me.CmdMessage.TabIndex = 43
		Me.CmdMessage.Text = "..."
		Me.CmdMessage.UseVisualStyleBackColor = False
		'
		'Lblmessage
		'
		Me.Lblmessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.Lblmessage.Cursor = System.Windows.Forms.Cursors.Default
		Me.Lblmessage.ForeColor = System.Drawing.Color.Red
		Me.Lblmessage.Location = New System.Drawing.Point(8, 8)
		Me.Lblmessage.Name = "Lblmessage"
		Me.Lblmessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Lblmessage.Size = New System.Drawing.Size(185, 17)
		Me.Lblmessage.TabIndex = 42
		Me.Lblmessage.Text = "c"
		'
		'FraMenu0
		'
		Me.FraMenu0.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.FraMenu0.Controls.Add(Me.CmdEnvi3)
		Me.FraMenu0.Controls.Add(Me.CmdEnvi2)
		Me.FraMenu0.Controls.Add(Me.CmdEnvi1)
		Me.FraMenu0.Controls.Add(Me.CmdEnvi0)
		Me.FraMenu0.Controls.Add(Me.LblMenu0)
		Me.FraMenu0.Cursor = System.Windows.Forms.Cursors.Default
		Me.FraMenu0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraMenu0.Location = New System.Drawing.Point(194, 4)
		Me.FraMenu0.Name = "FraMenu0"
		Me.FraMenu0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraMenu0.Size = New System.Drawing.Size(449, 233)
		Me.FraMenu0.TabIndex = 2
		Me.FraMenu0.Visible = False
		'
		'CmdEnvi3
		'
		Me.CmdEnvi3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdEnvi3.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdEnvi3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdEnvi3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdEnvi3.Location = New System.Drawing.Point(16, 144)
		Me.CmdEnvi3.Name = "CmdEnvi3"
		Me.CmdEnvi3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdEnvi3.Size = New System.Drawing.Size(89, 82)
		Me.CmdEnvi3.TabIndex = 45
		Me.CmdEnvi3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdEnvi3.UseVisualStyleBackColor = False
		'
		'CmdEnvi2
		'
		Me.CmdEnvi2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdEnvi2.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdEnvi2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdEnvi2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdEnvi2.Location = New System.Drawing.Point(336, 48)
		Me.CmdEnvi2.Name = "CmdEnvi2"
		Me.CmdEnvi2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdEnvi2.Size = New System.Drawing.Size(89, 82)
		Me.CmdEnvi2.TabIndex = 5
		Me.CmdEnvi2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdEnvi2.UseVisualStyleBackColor = False
		'
		'CmdEnvi1
		'
		Me.CmdEnvi1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdEnvi1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdEnvi1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdEnvi1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdEnvi1.Location = New System.Drawing.Point(176, 48)
		Me.CmdEnvi1.Name = "CmdEnvi1"
		Me.CmdEnvi1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdEnvi1.Size = New System.Drawing.Size(89, 82)
		Me.CmdEnvi1.TabIndex = 4
		Me.CmdEnvi1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdEnvi1.UseVisualStyleBackColor = False
		'
		'CmdEnvi0
		'
		Me.CmdEnvi0.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdEnvi0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdEnvi0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdEnvi0.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdEnvi0.Location = New System.Drawing.Point(16, 48)
		Me.CmdEnvi0.Name = "CmdEnvi0"
		Me.CmdEnvi0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdEnvi0.Size = New System.Drawing.Size(89, 82)
		Me.CmdEnvi0.TabIndex = 3
		Me.CmdEnvi0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdEnvi0.UseVisualStyleBackColor = False
		'
		'LblMenu0
		'
		Me.LblMenu0.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.LblMenu0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblMenu0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblMenu0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.LblMenu0.Location = New System.Drawing.Point(0, 8)
		Me.LblMenu0.Name = "LblMenu0"
		Me.LblMenu0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblMenu0.Size = New System.Drawing.Size(449, 41)
		Me.LblMenu0.TabIndex = 6
		Me.LblMenu0.Text = "ENVIRONNEMENT"
		Me.LblMenu0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FraMenu2
		'
		Me.FraMenu2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.FraMenu2.Controls.Add(Me.CmdAcqui2)
		Me.FraMenu2.Controls.Add(Me.CmdAcqui1)
		Me.FraMenu2.Controls.Add(Me.CmdAcqui0)
		Me.FraMenu2.Controls.Add(Me.LblMenu2)
		Me.FraMenu2.Cursor = System.Windows.Forms.Cursors.Default
		Me.FraMenu2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraMenu2.Location = New System.Drawing.Point(194, 4)
		Me.FraMenu2.Name = "FraMenu2"
		Me.FraMenu2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraMenu2.Size = New System.Drawing.Size(449, 233)
		Me.FraMenu2.TabIndex = 13
		Me.FraMenu2.Visible = False
		'
		'CmdAcqui2
		'
		Me.CmdAcqui2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdAcqui2.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdAcqui2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdAcqui2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdAcqui2.Location = New System.Drawing.Point(336, 48)
		Me.CmdAcqui2.Name = "CmdAcqui2"
		Me.CmdAcqui2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdAcqui2.Size = New System.Drawing.Size(89, 82)
		Me.CmdAcqui2.TabIndex = 49
		Me.CmdAcqui2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdAcqui2.UseVisualStyleBackColor = False
		'
		'CmdAcqui1
		'
		Me.CmdAcqui1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdAcqui1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdAcqui1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdAcqui1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdAcqui1.Location = New System.Drawing.Point(176, 48)
		Me.CmdAcqui1.Name = "CmdAcqui1"
		Me.CmdAcqui1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdAcqui1.Size = New System.Drawing.Size(89, 82)
		Me.CmdAcqui1.TabIndex = 15
		Me.CmdAcqui1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdAcqui1.UseVisualStyleBackColor = False
		'
		'CmdAcqui0
		'
		Me.CmdAcqui0.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdAcqui0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdAcqui0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdAcqui0.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdAcqui0.Location = New System.Drawing.Point(16, 48)
		Me.CmdAcqui0.Name = "CmdAcqui0"
		Me.CmdAcqui0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdAcqui0.Size = New System.Drawing.Size(89, 82)
		Me.CmdAcqui0.TabIndex = 14
		Me.CmdAcqui0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdAcqui0.UseVisualStyleBackColor = False
		'
		'LblMenu2
		'
		Me.LblMenu2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.LblMenu2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblMenu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblMenu2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.LblMenu2.Location = New System.Drawing.Point(0, 8)
		Me.LblMenu2.Name = "LblMenu2"
		Me.LblMenu2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblMenu2.Size = New System.Drawing.Size(438, 37)
		Me.LblMenu2.TabIndex = 16
		Me.LblMenu2.Text = "SORTIES"
		Me.LblMenu2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblUtil
		'
		Me.LblUtil.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.LblUtil.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblUtil.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.LblUtil.Location = New System.Drawing.Point(160, 477)
		Me.LblUtil.Name = "LblUtil"
		Me.LblUtil.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblUtil.Size = New System.Drawing.Size(209, 17)
		Me.LblUtil.TabIndex = 25
		Me.LblUtil.Text = "c"
		Me.LblUtil.Visible = False
		'
		'MnuPrGrid
		'
		Me.MnuPrGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuPGF1, Me.MnuPGF2})
		Me.MnuPrGrid.Name = "ContextMenuStrip1"
		Me.MnuPrGrid.Size = New System.Drawing.Size(184, 48)
		'
		'MnuPGF1
		'
		Me.MnuPGF1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.MnuPGF1.Name = "MnuPGF1"
		Me.MnuPGF1.Size = New System.Drawing.Size(183, 22)
		Me.MnuPGF1.Text = "ToolStripMenuItem1"
		'
		'MnuPGF2
		'
		Me.MnuPGF2.Name = "MnuPGF2"
		Me.MnuPGF2.Size = New System.Drawing.Size(183, 22)
		Me.MnuPGF2.Text = "ToolStripMenuItem1"
		'
		'MnuPieces
		'
		Me.MnuPieces.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuPiecesF1, Me.MnuPiecesF2, Me.mnusep0, Me.MnuPiecesF5, Me.mnusep1, Me.MnuPiecesF3, Me.MnuPiecesF4})
		Me.MnuPieces.Name = "MnuPieces"
		Me.MnuPieces.Size = New System.Drawing.Size(184, 126)
		'
		'MnuPiecesF1
		'
		Me.MnuPiecesF1.Name = "MnuPiecesF1"
		Me.MnuPiecesF1.Size = New System.Drawing.Size(183, 22)
		Me.MnuPiecesF1.Text = "ToolStripMenuItem1"
		'
		'MnuPiecesF2
		'
		Me.MnuPiecesF2.Name = "MnuPiecesF2"
		Me.MnuPiecesF2.Size = New System.Drawing.Size(183, 22)
		Me.MnuPiecesF2.Text = "ToolStripMenuItem2"
		'
		'mnusep0
		'
		Me.mnusep0.Name = "mnusep0"
		Me.mnusep0.Size = New System.Drawing.Size(180, 6)
		'
		'MnuPiecesF5
		'
		Me.MnuPiecesF5.Name = "MnuPiecesF5"
		Me.MnuPiecesF5.Size = New System.Drawing.Size(183, 22)
		Me.MnuPiecesF5.Text = "ToolStripMenuItem1"
		'
		'mnusep1
		'
		Me.mnusep1.Name = "mnusep1"
		Me.mnusep1.Size = New System.Drawing.Size(180, 6)
		'
		'MnuPiecesF3
		'
		Me.MnuPiecesF3.Name = "MnuPiecesF3"
		Me.MnuPiecesF3.Size = New System.Drawing.Size(183, 22)
		Me.MnuPiecesF3.Text = "ToolStripMenuItem3"
		'
		'MnuPiecesF4
		'
		Me.MnuPiecesF4.Name = "MnuPiecesF4"
		Me.MnuPiecesF4.Size = New System.Drawing.Size(183, 22)
		Me.MnuPiecesF4.Text = "ToolStripMenuItem1"
		'
		'MnuElements
		'
		Me.MnuElements.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuElementsF1, Me.MnuElementsF2, Me.mnusep2, Me.MnuElementsF3, Me.MnuElementsF4})
		Me.MnuElements.Name = "MnuElements"
		Me.MnuElements.Size = New System.Drawing.Size(184, 98)
		'
		'MnuElementsF1
		'
		Me.MnuElementsF1.Name = "MnuElementsF1"
		Me.MnuElementsF1.Size = New System.Drawing.Size(183, 22)
		Me.MnuElementsF1.Text = "ToolStripMenuItem1"
		'
		'MnuElementsF2
		'
		Me.MnuElementsF2.Name = "MnuElementsF2"
		Me.MnuElementsF2.Size = New System.Drawing.Size(183, 22)
		Me.MnuElementsF2.Text = "ToolStripMenuItem2"
		'
		'mnusep2
		'
		Me.mnusep2.Name = "mnusep2"
		Me.mnusep2.Size = New System.Drawing.Size(180, 6)
		'
		'MnuElementsF3
		'
		Me.MnuElementsF3.Name = "MnuElementsF3"
		Me.MnuElementsF3.Size = New System.Drawing.Size(183, 22)
		Me.MnuElementsF3.Text = "ToolStripMenuItem3"
		'
		'MnuElementsF4
		'
		Me.MnuElementsF4.Name = "MnuElementsF4"
		Me.MnuElementsF4.Size = New System.Drawing.Size(183, 22)
		Me.MnuElementsF4.Text = "ToolStripMenuItem1"
		'
		'MnuBS
		'
		Me.MnuBS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBSF1, Me.MnuBSF2, Me.MnuBSF3, Me.mnusep3, Me.MnuBSF4, Me.MnuBSF5})
		Me.MnuBS.Name = "MnuBS"
		Me.MnuBS.Size = New System.Drawing.Size(184, 120)
		'
		'MnuBSF1
		'
		Me.MnuBSF1.Name = "MnuBSF1"
		Me.MnuBSF1.Size = New System.Drawing.Size(183, 22)
		Me.MnuBSF1.Text = "ToolStripMenuItem1"
		'
		'MnuBSF2
		'
		Me.MnuBSF2.Name = "MnuBSF2"
		Me.MnuBSF2.Size = New System.Drawing.Size(183, 22)
		Me.MnuBSF2.Text = "ToolStripMenuItem2"
		'
		'MnuBSF3
		'
		Me.MnuBSF3.Name = "MnuBSF3"
		Me.MnuBSF3.Size = New System.Drawing.Size(183, 22)
		Me.MnuBSF3.Text = "ToolStripMenuItem3"
		'
		'mnusep3
		'
		Me.mnusep3.Name = "mnusep3"
		Me.mnusep3.Size = New System.Drawing.Size(180, 6)
		'
		'MnuBSF4
		'
		Me.MnuBSF4.Name = "MnuBSF4"
		Me.MnuBSF4.Size = New System.Drawing.Size(183, 22)
		Me.MnuBSF4.Text = "ToolStripMenuItem4"
		'
		'MnuBSF5
		'
		Me.MnuBSF5.Name = "MnuBSF5"
		Me.MnuBSF5.Size = New System.Drawing.Size(183, 22)
		Me.MnuBSF5.Text = "ToolStripMenuItem1"
		'
		'FraMenu1
		'
		Me.FraMenu1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.FraMenu1.Controls.Add(Me.CmdPiec4)
		Me.FraMenu1.Controls.Add(Me.CmdPiec0)
		Me.FraMenu1.Controls.Add(Me.CmdPiec1)
		Me.FraMenu1.Controls.Add(Me.CmdPiec2)
		Me.FraMenu1.Controls.Add(Me.CmdPiec3)
		Me.FraMenu1.Controls.Add(Me.LblMenu1)
		Me.FraMenu1.Cursor = System.Windows.Forms.Cursors.Default
		Me.FraMenu1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraMenu1.Location = New System.Drawing.Point(194, 4)
		Me.FraMenu1.Name = "FraMenu1"
		Me.FraMenu1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraMenu1.Size = New System.Drawing.Size(449, 233)
		Me.FraMenu1.TabIndex = 49
		Me.FraMenu1.Visible = False
		'
		'CmdPiec4
		'
		Me.CmdPiec4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdPiec4.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdPiec4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdPiec4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdPiec4.Location = New System.Drawing.Point(176, 144)
		Me.CmdPiec4.Name = "CmdPiec4"
		Me.CmdPiec4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdPiec4.Size = New System.Drawing.Size(89, 83)
		Me.CmdPiec4.TabIndex = 47
		Me.CmdPiec4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdPiec4.UseVisualStyleBackColor = False
		'
		'CmdPiec0
		'
		Me.CmdPiec0.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdPiec0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdPiec0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdPiec0.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdPiec0.Location = New System.Drawing.Point(16, 48)
		Me.CmdPiec0.Name = "CmdPiec0"
		Me.CmdPiec0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdPiec0.Size = New System.Drawing.Size(89, 82)
		Me.CmdPiec0.TabIndex = 11
		Me.CmdPiec0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdPiec0.UseVisualStyleBackColor = False
		'
		'CmdPiec1
		'
		Me.CmdPiec1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdPiec1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdPiec1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdPiec1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdPiec1.Location = New System.Drawing.Point(176, 48)
		Me.CmdPiec1.Name = "CmdPiec1"
		Me.CmdPiec1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdPiec1.Size = New System.Drawing.Size(89, 83)
		Me.CmdPiec1.TabIndex = 10
		Me.CmdPiec1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdPiec1.UseVisualStyleBackColor = False
		'
		'CmdPiec2
		'
		Me.CmdPiec2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdPiec2.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdPiec2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdPiec2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdPiec2.Location = New System.Drawing.Point(336, 48)
		Me.CmdPiec2.Name = "CmdPiec2"
		Me.CmdPiec2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdPiec2.Size = New System.Drawing.Size(89, 83)
		Me.CmdPiec2.TabIndex = 9
		Me.CmdPiec2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdPiec2.UseVisualStyleBackColor = False
		'
		'CmdPiec3
		'
		Me.CmdPiec3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdPiec3.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdPiec3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdPiec3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdPiec3.Location = New System.Drawing.Point(16, 144)
		Me.CmdPiec3.Name = "CmdPiec3"
		Me.CmdPiec3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdPiec3.Size = New System.Drawing.Size(89, 83)
		Me.CmdPiec3.TabIndex = 8
		Me.CmdPiec3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdPiec3.UseVisualStyleBackColor = False
		'
		'LblMenu1
		'
		Me.LblMenu1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.LblMenu1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblMenu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblMenu1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.LblMenu1.Location = New System.Drawing.Point(0, 8)
		Me.LblMenu1.Name = "LblMenu1"
		Me.LblMenu1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblMenu1.Size = New System.Drawing.Size(449, 37)
		Me.LblMenu1.TabIndex = 12
		Me.LblMenu1.Text = "STOCKS ACHATS"
		Me.LblMenu1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FraMenu3
		'
		Me.FraMenu3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.FraMenu3.Controls.Add(Me.CmdInfo1)
		Me.FraMenu3.Controls.Add(Me.CmdInfo0)
		Me.FraMenu3.Controls.Add(Me.LblMenu3)
		Me.FraMenu3.Cursor = System.Windows.Forms.Cursors.Default
		Me.FraMenu3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraMenu3.Location = New System.Drawing.Point(194, 4)
		Me.FraMenu3.Name = "FraMenu3"
		Me.FraMenu3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraMenu3.Size = New System.Drawing.Size(449, 233)
		Me.FraMenu3.TabIndex = 50
		Me.FraMenu3.Visible = False
		'
		'CmdInfo1
		'
		Me.CmdInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdInfo1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdInfo1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdInfo1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdInfo1.Location = New System.Drawing.Point(176, 48)
		Me.CmdInfo1.Name = "CmdInfo1"
		Me.CmdInfo1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdInfo1.Size = New System.Drawing.Size(89, 82)
		Me.CmdInfo1.TabIndex = 19
		Me.CmdInfo1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdInfo1.UseVisualStyleBackColor = False
		'
		'CmdInfo0
		'
		Me.CmdInfo0.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdInfo0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdInfo0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdInfo0.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdInfo0.Location = New System.Drawing.Point(16, 48)
		Me.CmdInfo0.Name = "CmdInfo0"
		Me.CmdInfo0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdInfo0.Size = New System.Drawing.Size(89, 82)
		Me.CmdInfo0.TabIndex = 18
		Me.CmdInfo0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdInfo0.UseVisualStyleBackColor = False
		'
		'LblMenu3
		'
		Me.LblMenu3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.LblMenu3.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblMenu3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblMenu3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.LblMenu3.Location = New System.Drawing.Point(0, 8)
		Me.LblMenu3.Name = "LblMenu3"
		Me.LblMenu3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblMenu3.Size = New System.Drawing.Size(449, 41)
		Me.LblMenu3.TabIndex = 20
		Me.LblMenu3.Text = "INFORMATIONS"
		Me.LblMenu3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FraMenu4
		'
		Me.FraMenu4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.FraMenu4.Controls.Add(Me.CmdAnalyses2)
		Me.FraMenu4.Controls.Add(Me.CmdAnalyses1)
		Me.FraMenu4.Controls.Add(Me.CmdAnalyses0)
		Me.FraMenu4.Controls.Add(Me.LblMenu4)
		Me.FraMenu4.Cursor = System.Windows.Forms.Cursors.Default
		Me.FraMenu4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraMenu4.Location = New System.Drawing.Point(194, 4)
		Me.FraMenu4.Name = "FraMenu4"
		Me.FraMenu4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraMenu4.Size = New System.Drawing.Size(449, 233)
		Me.FraMenu4.TabIndex = 51
		Me.FraMenu4.Visible = False
		'
		'CmdAnalyses2
		'
		Me.CmdAnalyses2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdAnalyses2.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdAnalyses2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdAnalyses2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdAnalyses2.Location = New System.Drawing.Point(336, 48)
		Me.CmdAnalyses2.Name = "CmdAnalyses2"
		Me.CmdAnalyses2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdAnalyses2.Size = New System.Drawing.Size(89, 82)
		Me.CmdAnalyses2.TabIndex = 46
		Me.CmdAnalyses2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdAnalyses2.UseVisualStyleBackColor = False
		'
		'CmdAnalyses1
		'
		Me.CmdAnalyses1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdAnalyses1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdAnalyses1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdAnalyses1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdAnalyses1.Location = New System.Drawing.Point(176, 48)
		Me.CmdAnalyses1.Name = "CmdAnalyses1"
		Me.CmdAnalyses1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdAnalyses1.Size = New System.Drawing.Size(89, 82)
		Me.CmdAnalyses1.TabIndex = 23
		Me.CmdAnalyses1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdAnalyses1.UseVisualStyleBackColor = False
		'
		'CmdAnalyses0
		'
		Me.CmdAnalyses0.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CmdAnalyses0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdAnalyses0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdAnalyses0.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdAnalyses0.Location = New System.Drawing.Point(16, 48)
		Me.CmdAnalyses0.Name = "CmdAnalyses0"
		Me.CmdAnalyses0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdAnalyses0.Size = New System.Drawing.Size(89, 82)
		Me.CmdAnalyses0.TabIndex = 22
		Me.CmdAnalyses0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdAnalyses0.UseVisualStyleBackColor = False
		'
		'LblMenu4
		'
		Me.LblMenu4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.LblMenu4.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblMenu4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblMenu4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.LblMenu4.Location = New System.Drawing.Point(0, 8)
		Me.LblMenu4.Name = "LblMenu4"
		Me.LblMenu4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblMenu4.Size = New System.Drawing.Size(449, 41)
		Me.LblMenu4.TabIndex = 24
		Me.LblMenu4.Text = "ANALYSES"
		Me.LblMenu4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'MnuCde
		'
		Me.MnuCde.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCdeItem1, Me.TSSep1, Me.MnuCdeItem2, Me.MnuCdeItem3})
		Me.MnuCde.Name = "MnuElements"
		Me.MnuCde.Size = New System.Drawing.Size(184, 76)
		'
		'MnuCdeItem1
		'
		Me.MnuCdeItem1.Name = "MnuCdeItem1"
		Me.MnuCdeItem1.Size = New System.Drawing.Size(183, 22)
		Me.MnuCdeItem1.Text = "ToolStripMenuItem1"
		'
		'TSSep1
		'
		Me.TSSep1.Name = "TSSep1"
		Me.TSSep1.Size = New System.Drawing.Size(180, 6)
		'
		'MnuCdeItem2
		'
		Me.MnuCdeItem2.Name = "MnuCdeItem2"
		Me.MnuCdeItem2.Size = New System.Drawing.Size(183, 22)
		Me.MnuCdeItem2.Text = "ToolStripMenuItem3"
		'
		'MnuCdeItem3
		'
		Me.MnuCdeItem3.Name = "MnuCdeItem3"
		Me.MnuCdeItem3.Size = New System.Drawing.Size(183, 22)
		Me.MnuCdeItem3.Text = "ToolStripMenuItem1"
		'
		'FrmPrincipale
		'
		Me.AcceptButton = Me.CmdVA0
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.CancelButton = Me.CmdVA1
		Me.ClientSize = New System.Drawing.Size(681, 507)
		Me.Controls.Add(Me.FraPresentation)
		Me.Controls.Add(Me.FraMdp)
		Me.Controls.Add(Me.FraMenu0)
		Me.Controls.Add(Me.FraBoutons)
		Me.Controls.Add(Me.LblUtil)
		Me.Controls.Add(Me.FraMessage)
		Me.Controls.Add(Me.FraMenu2)
		Me.Controls.Add(Me.FraMenu1)
		Me.Controls.Add(Me.FraMenu4)
		Me.Controls.Add(Me.FraMenu3)
		Me.Controls.Add(Me.PicLogo)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "FrmPrincipale"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "AdStocks - MELNOTRA"
		Me.FraPresentation.ResumeLayout(False)
		Me.FraPresentation.PerformLayout()
		CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.FraMdp.ResumeLayout(False)
		Me.FraMdp.PerformLayout()
		CType(Me.ImgCle, System.ComponentModel.ISupportInitialize).EndInit()
		Me.FraBoutons.ResumeLayout(False)
		CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).EndInit()
		Me.FraMessage.ResumeLayout(False)
		Me.FraMenu0.ResumeLayout(False)
		Me.FraMenu2.ResumeLayout(False)
		Me.MnuPrGrid.ResumeLayout(False)
		Me.MnuPieces.ResumeLayout(False)
		Me.MnuElements.ResumeLayout(False)
		Me.MnuBS.ResumeLayout(False)
		Me.FraMenu1.ResumeLayout(False)
		Me.FraMenu3.ResumeLayout(False)
		Me.FraMenu4.ResumeLayout(False)
		Me.MnuCde.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents MnuPrGrid As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents MnuPGF1 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MnuPieces As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents MnuPiecesF1 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MnuPiecesF2 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnusep1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents MnuPiecesF3 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MnuElements As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents MnuElementsF1 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MnuElementsF2 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnusep2 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents MnuElementsF3 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MnuBS As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents MnuBSF1 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MnuBSF2 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MnuBSF3 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnusep3 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents MnuBSF4 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents FraMenu1 As System.Windows.Forms.Panel
	Public WithEvents CmdPiec4 As System.Windows.Forms.Button
	Public WithEvents CmdPiec0 As System.Windows.Forms.Button
	Public WithEvents CmdPiec1 As System.Windows.Forms.Button
	Public WithEvents CmdPiec2 As System.Windows.Forms.Button
	Public WithEvents CmdPiec3 As System.Windows.Forms.Button
	Public WithEvents LblMenu1 As System.Windows.Forms.Label
	Public WithEvents FraMenu3 As System.Windows.Forms.Panel
	Public WithEvents CmdInfo1 As System.Windows.Forms.Button
	Public WithEvents CmdInfo0 As System.Windows.Forms.Button
	Public WithEvents LblMenu3 As System.Windows.Forms.Label
	Public WithEvents FraMenu4 As System.Windows.Forms.Panel
	Public WithEvents CmdAnalyses2 As System.Windows.Forms.Button
	Public WithEvents CmdAnalyses1 As System.Windows.Forms.Button
	Public WithEvents CmdAnalyses0 As System.Windows.Forms.Button
	Public WithEvents LblMenu4 As System.Windows.Forms.Label
	Friend WithEvents MnuPGF2 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MnuPiecesF4 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MnuElementsF4 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MnuBSF5 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MnuCde As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents MnuCdeItem1 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents TSSep1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents MnuCdeItem2 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MnuCdeItem3 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnusep0 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents MnuPiecesF5 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ImgCle As System.Windows.Forms.PictureBox
#End Region
End Class
