<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLivrVersBS
#Region "Code généré par le Concepteur Windows Form "
	
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form remplace la méthode Dispose pour nettoyer la liste des composants.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
            Static fTerminatingField As Boolean
            If Not fTerminatingField Then fTerminatingField = True
            If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	
	'Requise par le Concepteur Windows Form
	Private components As System.ComponentModel.IContainer
	Public WithEvents TxtPieces0 As System.Windows.Forms.TextBox
	Public WithEvents CmdFiltre As System.Windows.Forms.Button
	Public WithEvents TxtPieces4 As System.Windows.Forms.TextBox
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents TxtPieces2 As System.Windows.Forms.TextBox
	Public WithEvents LblIDPiece0 As System.Windows.Forms.Label
	Public WithEvents LblIDPiece1 As System.Windows.Forms.Label
	Public WithEvents LblPieces0 As System.Windows.Forms.Label
	Public WithEvents LblPieces1 As System.Windows.Forms.Label
	Public WithEvents LblPieces2 As System.Windows.Forms.Label
	Public WithEvents LblPieces6 As System.Windows.Forms.Label
	Public WithEvents LblPieces3 As System.Windows.Forms.Label
	Public WithEvents LblPieces5 As System.Windows.Forms.Label
    Public WithEvents LblPieces4 As System.Windows.Forms.Label
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLivrVersBS))
		Me.TxtPieces0 = New System.Windows.Forms.TextBox
		Me.CmdFiltre = New System.Windows.Forms.Button
		Me.TxtPieces4 = New System.Windows.Forms.TextBox
		Me.CmdVA0 = New System.Windows.Forms.Button
		Me.CmdVA1 = New System.Windows.Forms.Button
		Me.TxtPieces2 = New System.Windows.Forms.TextBox
		Me.LblIDPiece0 = New System.Windows.Forms.Label
		Me.LblIDPiece1 = New System.Windows.Forms.Label
		Me.LblPieces0 = New System.Windows.Forms.Label
		Me.LblPieces1 = New System.Windows.Forms.Label
		Me.LblPieces2 = New System.Windows.Forms.Label
		Me.LblPieces6 = New System.Windows.Forms.Label
		Me.LblPieces3 = New System.Windows.Forms.Label
		Me.LblPieces5 = New System.Windows.Forms.Label
		Me.LblPieces4 = New System.Windows.Forms.Label
        Me.C1Cbo_BS = New C1.Win.C1List.C1Combo
        Me.C1Cbo_Dem = New C1.Win.C1List.C1Combo
        CType(Me.C1Cbo_BS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Cbo_Dem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtPieces0
        '
        Me.TxtPieces0.AcceptsReturn = True
        Me.TxtPieces0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces0.Location = New System.Drawing.Point(112, 216)
        Me.TxtPieces0.MaxLength = 50
        Me.TxtPieces0.Name = "TxtPieces0"
        Me.TxtPieces0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces0.Size = New System.Drawing.Size(57, 20)
        Me.TxtPieces0.TabIndex = 5
        '
        'CmdFiltre
        '
        Me.CmdFiltre.BackColor = System.Drawing.SystemColors.Control
        Me.CmdFiltre.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdFiltre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFiltre.Location = New System.Drawing.Point(464, 80)
        Me.CmdFiltre.Name = "CmdFiltre"
        Me.CmdFiltre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdFiltre.Size = New System.Drawing.Size(22, 19)
        Me.CmdFiltre.TabIndex = 3
        Me.CmdFiltre.Text = "?"
        Me.CmdFiltre.UseVisualStyleBackColor = False
        '
        'TxtPieces4
        '
        Me.TxtPieces4.AcceptsReturn = True
        Me.TxtPieces4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces4.Enabled = False
        Me.TxtPieces4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces4.Location = New System.Drawing.Point(112, 80)
        Me.TxtPieces4.MaxLength = 50
        Me.TxtPieces4.Name = "TxtPieces4"
        Me.TxtPieces4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces4.Size = New System.Drawing.Size(345, 20)
        Me.TxtPieces4.TabIndex = 2
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(154, 256)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 6
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(289, 256)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 7
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'TxtPieces2
        '
        Me.TxtPieces2.AcceptsReturn = True
        Me.TxtPieces2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces2.Location = New System.Drawing.Point(112, 48)
        Me.TxtPieces2.MaxLength = 255
        Me.TxtPieces2.Name = "TxtPieces2"
        Me.TxtPieces2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces2.Size = New System.Drawing.Size(369, 20)
        Me.TxtPieces2.TabIndex = 1
        '
        'LblIDPiece0
        '
        Me.LblIDPiece0.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblIDPiece0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblIDPiece0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblIDPiece0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblIDPiece0.Location = New System.Drawing.Point(112, 168)
        Me.LblIDPiece0.Name = "LblIDPiece0"
        Me.LblIDPiece0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblIDPiece0.Size = New System.Drawing.Size(297, 17)
        Me.LblIDPiece0.TabIndex = 16
        '
        'LblIDPiece1
        '
        Me.LblIDPiece1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblIDPiece1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblIDPiece1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblIDPiece1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblIDPiece1.Location = New System.Drawing.Point(112, 192)
        Me.LblIDPiece1.Name = "LblIDPiece1"
        Me.LblIDPiece1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblIDPiece1.Size = New System.Drawing.Size(369, 17)
        Me.LblIDPiece1.TabIndex = 15
        '
        'LblPieces0
        '
        Me.LblPieces0.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces0.Location = New System.Drawing.Point(8, 168)
        Me.LblPieces0.Name = "LblPieces0"
        Me.LblPieces0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces0.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces0.TabIndex = 14
        Me.LblPieces0.Text = "Label1"
        Me.LblPieces0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces1
        '
        Me.LblPieces1.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces1.Location = New System.Drawing.Point(8, 192)
        Me.LblPieces1.Name = "LblPieces1"
        Me.LblPieces1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces1.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces1.TabIndex = 13
        Me.LblPieces1.Text = "Label1"
        Me.LblPieces1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces2
        '
        Me.LblPieces2.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces2.ForeColor = System.Drawing.Color.Blue
        Me.LblPieces2.Location = New System.Drawing.Point(8, 216)
        Me.LblPieces2.Name = "LblPieces2"
        Me.LblPieces2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces2.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces2.TabIndex = 12
        Me.LblPieces2.Text = "Label1"
        Me.LblPieces2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces6
        '
        Me.LblPieces6.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces6.ForeColor = System.Drawing.Color.Blue
        Me.LblPieces6.Location = New System.Drawing.Point(8, 8)
        Me.LblPieces6.Name = "LblPieces6"
        Me.LblPieces6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces6.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces6.TabIndex = 11
        Me.LblPieces6.Text = "Label1"
        Me.LblPieces6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces3
        '
        Me.LblPieces3.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces3.ForeColor = System.Drawing.Color.Black
        Me.LblPieces3.Location = New System.Drawing.Point(8, 112)
        Me.LblPieces3.Name = "LblPieces3"
        Me.LblPieces3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces3.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces3.TabIndex = 10
        Me.LblPieces3.Text = "Label1"
        Me.LblPieces3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces5
        '
        Me.LblPieces5.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces5.ForeColor = System.Drawing.Color.Blue
        Me.LblPieces5.Location = New System.Drawing.Point(8, 80)
        Me.LblPieces5.Name = "LblPieces5"
        Me.LblPieces5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces5.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces5.TabIndex = 9
        Me.LblPieces5.Text = "Label1"
        Me.LblPieces5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces4
        '
        Me.LblPieces4.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces4.Location = New System.Drawing.Point(8, 48)
        Me.LblPieces4.Name = "LblPieces4"
        Me.LblPieces4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces4.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces4.TabIndex = 8
        Me.LblPieces4.Text = "Label1"
        Me.LblPieces4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1Cbo_BS
        '
        Me.C1Cbo_BS.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_BS.Caption = ""
        Me.C1Cbo_BS.CaptionHeight = 17
        Me.C1Cbo_BS.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_BS.ColumnCaptionHeight = 17
        Me.C1Cbo_BS.ColumnFooterHeight = 17
        Me.C1Cbo_BS.ContentHeight = 15
        Me.C1Cbo_BS.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_BS.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_BS.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_BS.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_BS.EditorHeight = 15
        Me.C1Cbo_BS.Images.Add(CType(resources.GetObject("C1Cbo_BS.Images"), System.Drawing.Image))
        Me.C1Cbo_BS.ItemHeight = 15
        Me.C1Cbo_BS.Location = New System.Drawing.Point(109, 8)
        Me.C1Cbo_BS.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_BS.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_BS.MaxLength = 32767
        Me.C1Cbo_BS.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_BS.Name = "C1Cbo_BS"
        Me.C1Cbo_BS.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_BS.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_BS.Size = New System.Drawing.Size(377, 21)
        Me.C1Cbo_BS.TabIndex = 141
        Me.C1Cbo_BS.Text = "C1Combo1"
        Me.C1Cbo_BS.PropBag = resources.GetString("C1Cbo_BS.PropBag")
        '
        'C1Cbo_Dem
        '
        Me.C1Cbo_Dem.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_Dem.Caption = ""
        Me.C1Cbo_Dem.CaptionHeight = 17
        Me.C1Cbo_Dem.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_Dem.ColumnCaptionHeight = 17
        Me.C1Cbo_Dem.ColumnFooterHeight = 17
        Me.C1Cbo_Dem.ContentHeight = 15
        Me.C1Cbo_Dem.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_Dem.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_Dem.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_Dem.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_Dem.EditorHeight = 15
        Me.C1Cbo_Dem.Images.Add(CType(resources.GetObject("C1Cbo_Dem.Images"), System.Drawing.Image))
        Me.C1Cbo_Dem.ItemHeight = 15
        Me.C1Cbo_Dem.Location = New System.Drawing.Point(112, 112)
        Me.C1Cbo_Dem.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Dem.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Dem.MaxLength = 32767
        Me.C1Cbo_Dem.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Dem.Name = "C1Cbo_Dem"
        Me.C1Cbo_Dem.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Dem.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Dem.Size = New System.Drawing.Size(300, 21)
        Me.C1Cbo_Dem.TabIndex = 167
        Me.C1Cbo_Dem.Text = "C1Combo1"
        Me.C1Cbo_Dem.PropBag = resources.GetString("C1Cbo_Dem.PropBag")
        '
        'FrmLivrVersBS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(492, 303)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1Cbo_Dem)
        Me.Controls.Add(Me.C1Cbo_BS)
        Me.Controls.Add(Me.TxtPieces0)
        Me.Controls.Add(Me.CmdFiltre)
        Me.Controls.Add(Me.TxtPieces4)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.TxtPieces2)
        Me.Controls.Add(Me.LblIDPiece0)
        Me.Controls.Add(Me.LblIDPiece1)
        Me.Controls.Add(Me.LblPieces0)
        Me.Controls.Add(Me.LblPieces1)
        Me.Controls.Add(Me.LblPieces2)
        Me.Controls.Add(Me.LblPieces6)
        Me.Controls.Add(Me.LblPieces3)
        Me.Controls.Add(Me.LblPieces5)
        Me.Controls.Add(Me.LblPieces4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLivrVersBS"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.C1Cbo_BS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Cbo_Dem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1Cbo_BS As C1.Win.C1List.C1Combo
    Friend WithEvents C1Cbo_Dem As C1.Win.C1List.C1Combo
#End Region 
End Class
