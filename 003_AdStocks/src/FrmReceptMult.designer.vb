<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReceptMult
#Region "Code généré par le Concepteur Windows Form "
	Inherits System.Windows.Forms.Form

	'Form remplace la méthode Dispose pour nettoyer la liste des composants.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Requise par le Concepteur Windows Form
	Private components As System.ComponentModel.IContainer
	
	'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReceptMult))
        Me.RdbPiece2 = New System.Windows.Forms.RadioButton()
        Me.RdbPiece1 = New System.Windows.Forms.RadioButton()
        Me.RdbPiece0 = New System.Windows.Forms.RadioButton()
        Me.TxtMag0 = New System.Windows.Forms.TextBox()
        Me.TxtMag1 = New System.Windows.Forms.TextBox()
        Me.CmdMag = New System.Windows.Forms.Button()
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.FraBS = New System.Windows.Forms.GroupBox()
        Me.C1Cbo_BS = New C1.Win.C1List.C1Combo()
        Me.CmdFiltre = New System.Windows.Forms.Button()
        Me.TxtPieces4 = New System.Windows.Forms.TextBox()
        Me.TxtPieces2 = New System.Windows.Forms.TextBox()
        Me.LblPieces6 = New System.Windows.Forms.Label()
        Me.LblPieces5 = New System.Windows.Forms.Label()
        Me.LblPieces4 = New System.Windows.Forms.Label()
        Me.C1FGLignes = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FraBS.SuspendLayout()
        CType(Me.C1Cbo_BS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGLignes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RdbPiece2
        '
        Me.RdbPiece2.BackColor = System.Drawing.SystemColors.Control
        Me.RdbPiece2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbPiece2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbPiece2.Location = New System.Drawing.Point(24, 64)
        Me.RdbPiece2.Name = "RdbPiece2"
        Me.RdbPiece2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbPiece2.Size = New System.Drawing.Size(161, 17)
        Me.RdbPiece2.TabIndex = 46
        Me.RdbPiece2.TabStop = True
        Me.RdbPiece2.Text = "Option1"
        Me.RdbPiece2.UseVisualStyleBackColor = False
        '
        'RdbPiece1
        '
        Me.RdbPiece1.BackColor = System.Drawing.SystemColors.Control
        Me.RdbPiece1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbPiece1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbPiece1.Location = New System.Drawing.Point(24, 40)
        Me.RdbPiece1.Name = "RdbPiece1"
        Me.RdbPiece1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbPiece1.Size = New System.Drawing.Size(161, 17)
        Me.RdbPiece1.TabIndex = 45
        Me.RdbPiece1.TabStop = True
        Me.RdbPiece1.Text = "Option1"
        Me.RdbPiece1.UseVisualStyleBackColor = False
        '
        'RdbPiece0
        '
        Me.RdbPiece0.BackColor = System.Drawing.SystemColors.Control
        Me.RdbPiece0.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbPiece0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbPiece0.Location = New System.Drawing.Point(24, 16)
        Me.RdbPiece0.Name = "RdbPiece0"
        Me.RdbPiece0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbPiece0.Size = New System.Drawing.Size(176, 17)
        Me.RdbPiece0.TabIndex = 44
        Me.RdbPiece0.TabStop = True
        Me.RdbPiece0.Text = "Option1"
        Me.RdbPiece0.UseVisualStyleBackColor = False
        '
        'TxtMag0
        '
        Me.TxtMag0.AcceptsReturn = True
        Me.TxtMag0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMag0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMag0.Enabled = False
        Me.TxtMag0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMag0.Location = New System.Drawing.Point(240, 36)
        Me.TxtMag0.MaxLength = 80
        Me.TxtMag0.Name = "TxtMag0"
        Me.TxtMag0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMag0.Size = New System.Drawing.Size(137, 20)
        Me.TxtMag0.TabIndex = 65
        '
        'TxtMag1
        '
        Me.TxtMag1.AcceptsReturn = True
        Me.TxtMag1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMag1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMag1.Enabled = False
        Me.TxtMag1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMag1.Location = New System.Drawing.Point(240, 60)
        Me.TxtMag1.MaxLength = 80
        Me.TxtMag1.Name = "TxtMag1"
        Me.TxtMag1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMag1.Size = New System.Drawing.Size(137, 20)
        Me.TxtMag1.TabIndex = 64
        '
        'CmdMag
        '
        Me.CmdMag.BackColor = System.Drawing.SystemColors.Control
        Me.CmdMag.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdMag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdMag.Location = New System.Drawing.Point(384, 60)
        Me.CmdMag.Name = "CmdMag"
        Me.CmdMag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdMag.Size = New System.Drawing.Size(19, 21)
        Me.CmdMag.TabIndex = 63
        Me.CmdMag.Text = "..."
        Me.CmdMag.UseVisualStyleBackColor = False
        Me.CmdMag.Visible = False
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(317, 488)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 67
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(432, 488)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 68
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'FraBS
        '
        Me.FraBS.Controls.Add(Me.C1Cbo_BS)
        Me.FraBS.Controls.Add(Me.CmdFiltre)
        Me.FraBS.Controls.Add(Me.TxtPieces4)
        Me.FraBS.Controls.Add(Me.TxtPieces2)
        Me.FraBS.Controls.Add(Me.LblPieces6)
        Me.FraBS.Controls.Add(Me.LblPieces5)
        Me.FraBS.Controls.Add(Me.LblPieces4)
        Me.FraBS.Location = New System.Drawing.Point(8, 88)
        Me.FraBS.Name = "FraBS"
        Me.FraBS.Size = New System.Drawing.Size(496, 92)
        Me.FraBS.TabIndex = 149
        Me.FraBS.TabStop = False
        Me.FraBS.Visible = False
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
        Me.C1Cbo_BS.Location = New System.Drawing.Point(108, 16)
        Me.C1Cbo_BS.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_BS.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_BS.MaxLength = 32767
        Me.C1Cbo_BS.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_BS.Name = "C1Cbo_BS"
        Me.C1Cbo_BS.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_BS.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_BS.Size = New System.Drawing.Size(377, 21)
        Me.C1Cbo_BS.TabIndex = 155
        Me.C1Cbo_BS.Text = "C1Combo1"
        Me.C1Cbo_BS.PropBag = resources.GetString("C1Cbo_BS.PropBag")
        '
        'CmdFiltre
        '
        Me.CmdFiltre.BackColor = System.Drawing.SystemColors.Control
        Me.CmdFiltre.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdFiltre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFiltre.Location = New System.Drawing.Point(460, 64)
        Me.CmdFiltre.Name = "CmdFiltre"
        Me.CmdFiltre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdFiltre.Size = New System.Drawing.Size(22, 19)
        Me.CmdFiltre.TabIndex = 151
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
        Me.TxtPieces4.Location = New System.Drawing.Point(108, 64)
        Me.TxtPieces4.MaxLength = 50
        Me.TxtPieces4.Name = "TxtPieces4"
        Me.TxtPieces4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces4.Size = New System.Drawing.Size(345, 20)
        Me.TxtPieces4.TabIndex = 150
        '
        'TxtPieces2
        '
        Me.TxtPieces2.AcceptsReturn = True
        Me.TxtPieces2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces2.Location = New System.Drawing.Point(108, 40)
        Me.TxtPieces2.MaxLength = 255
        Me.TxtPieces2.Name = "TxtPieces2"
        Me.TxtPieces2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces2.Size = New System.Drawing.Size(369, 20)
        Me.TxtPieces2.TabIndex = 149
        '
        'LblPieces6
        '
        Me.LblPieces6.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces6.ForeColor = System.Drawing.Color.Blue
        Me.LblPieces6.Location = New System.Drawing.Point(8, 16)
        Me.LblPieces6.Name = "LblPieces6"
        Me.LblPieces6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces6.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces6.TabIndex = 154
        Me.LblPieces6.Text = "Label1"
        Me.LblPieces6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces5
        '
        Me.LblPieces5.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces5.ForeColor = System.Drawing.Color.Blue
        Me.LblPieces5.Location = New System.Drawing.Point(8, 64)
        Me.LblPieces5.Name = "LblPieces5"
        Me.LblPieces5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces5.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces5.TabIndex = 153
        Me.LblPieces5.Text = "Label1"
        Me.LblPieces5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblPieces4
        '
        Me.LblPieces4.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces4.Location = New System.Drawing.Point(8, 40)
        Me.LblPieces4.Name = "LblPieces4"
        Me.LblPieces4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces4.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces4.TabIndex = 152
        Me.LblPieces4.Text = "Label1"
        Me.LblPieces4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1FGLignes
        '
        Me.C1FGLignes.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGLignes.AllowEditing = False
        Me.C1FGLignes.AutoGenerateColumns = False
        Me.C1FGLignes.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGLignes.ColumnInfo = resources.GetString("C1FGLignes.ColumnInfo")
        Me.C1FGLignes.Location = New System.Drawing.Point(8, 188)
        Me.C1FGLignes.Name = "C1FGLignes"
        Me.C1FGLignes.Rows.Count = 1
        Me.C1FGLignes.Rows.DefaultSize = 19
        Me.C1FGLignes.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGLignes.Size = New System.Drawing.Size(784, 292)
        Me.C1FGLignes.TabIndex = 150
        '
        'FrmReceptMult
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(797, 534)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1FGLignes)
        Me.Controls.Add(Me.FraBS)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.TxtMag0)
        Me.Controls.Add(Me.TxtMag1)
        Me.Controls.Add(Me.CmdMag)
        Me.Controls.Add(Me.RdbPiece2)
        Me.Controls.Add(Me.RdbPiece1)
        Me.Controls.Add(Me.RdbPiece0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmReceptMult"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ReceptMult"
        Me.FraBS.ResumeLayout(False)
        Me.FraBS.PerformLayout()
        CType(Me.C1Cbo_BS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGLignes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents RdbPiece2 As System.Windows.Forms.RadioButton
    Public WithEvents RdbPiece1 As System.Windows.Forms.RadioButton
    Public WithEvents RdbPiece0 As System.Windows.Forms.RadioButton
    Public WithEvents TxtMag0 As System.Windows.Forms.TextBox
    Public WithEvents TxtMag1 As System.Windows.Forms.TextBox
    Public WithEvents CmdMag As System.Windows.Forms.Button
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Friend WithEvents FraBS As System.Windows.Forms.GroupBox
    Friend WithEvents C1Cbo_BS As C1.Win.C1List.C1Combo
    Public WithEvents CmdFiltre As System.Windows.Forms.Button
    Public WithEvents TxtPieces4 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces2 As System.Windows.Forms.TextBox
    Public WithEvents LblPieces6 As System.Windows.Forms.Label
    Public WithEvents LblPieces5 As System.Windows.Forms.Label
    Public WithEvents LblPieces4 As System.Windows.Forms.Label
    Friend WithEvents C1FGLignes As C1.Win.C1FlexGrid.C1FlexGrid
#End Region 
End Class
