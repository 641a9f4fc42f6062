<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmChoixAdrMag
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
	Public WithEvents ChkEmplDef As System.Windows.Forms.CheckBox
	Public WithEvents ImlDArbo As System.Windows.Forms.ImageList
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents TRVMagasins As System.Windows.Forms.TreeView
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmChoixAdrMag))
        Me.ChkEmplDef = New System.Windows.Forms.CheckBox()
        Me.ImlDArbo = New System.Windows.Forms.ImageList(Me.components)
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.TRVMagasins = New System.Windows.Forms.TreeView()
        Me.C1Cbo_ZMag = New C1.Win.C1List.C1Combo()
        CType(Me.C1Cbo_ZMag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChkEmplDef
        '
        Me.ChkEmplDef.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEmplDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEmplDef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEmplDef.Location = New System.Drawing.Point(406, 279)
        Me.ChkEmplDef.Name = "ChkEmplDef"
        Me.ChkEmplDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEmplDef.Size = New System.Drawing.Size(361, 25)
        Me.ChkEmplDef.TabIndex = 4
        Me.ChkEmplDef.UseVisualStyleBackColor = False
        Me.ChkEmplDef.Visible = False
        '
        'ImlDArbo
        '
        Me.ImlDArbo.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImlDArbo.ImageSize = New System.Drawing.Size(12, 12)
        Me.ImlDArbo.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(527, 348)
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
        Me.CmdVA1.Location = New System.Drawing.Point(606, 348)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 2
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'TRVMagasins
        '
        Me.TRVMagasins.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TRVMagasins.HideSelection = False
        Me.TRVMagasins.Indent = 24
        Me.TRVMagasins.Location = New System.Drawing.Point(0, 29)
        Me.TRVMagasins.Name = "TRVMagasins"
        Me.TRVMagasins.ShowRootLines = False
        Me.TRVMagasins.Size = New System.Drawing.Size(400, 360)
        Me.TRVMagasins.TabIndex = 0
        '
        'C1Cbo_ZMag
        '
        Me.C1Cbo_ZMag.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_ZMag.Caption = ""
        Me.C1Cbo_ZMag.CaptionHeight = 17
        Me.C1Cbo_ZMag.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_ZMag.ColumnCaptionHeight = 17
        Me.C1Cbo_ZMag.ColumnFooterHeight = 17
        Me.C1Cbo_ZMag.ContentHeight = 15
        Me.C1Cbo_ZMag.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_ZMag.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_ZMag.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_ZMag.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_ZMag.EditorHeight = 15
        Me.C1Cbo_ZMag.Images.Add(CType(resources.GetObject("C1Cbo_ZMag.Images"), System.Drawing.Image))
        Me.C1Cbo_ZMag.ItemHeight = 15
        Me.C1Cbo_ZMag.Location = New System.Drawing.Point(0, 2)
        Me.C1Cbo_ZMag.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_ZMag.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_ZMag.MaxLength = 32767
        Me.C1Cbo_ZMag.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_ZMag.Name = "C1Cbo_ZMag"
        Me.C1Cbo_ZMag.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_ZMag.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_ZMag.Size = New System.Drawing.Size(257, 21)
        Me.C1Cbo_ZMag.TabIndex = 25
        Me.C1Cbo_ZMag.Text = "C1Combo1"
        Me.C1Cbo_ZMag.PropBag = resources.GetString("C1Cbo_ZMag.PropBag")
        '
        'FrmChoixAdrMag
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(779, 394)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1Cbo_ZMag)
        Me.Controls.Add(Me.ChkEmplDef)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.TRVMagasins)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmChoixAdrMag"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.C1Cbo_ZMag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1Cbo_ZMag As C1.Win.C1List.C1Combo
#End Region
End Class
