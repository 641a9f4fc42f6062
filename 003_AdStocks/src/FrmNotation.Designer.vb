<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmNotation
#Region "Code généré par le Concepteur Windows Form "
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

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

	'Requis par le Concepteur Windows Form
	Private components As System.ComponentModel.IContainer
	Public WithEvents TxtNote As System.Windows.Forms.TextBox
	Public WithEvents _TlbNotation_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbNotation_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbNotation_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbNotation_Button4 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbNotation_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbNotation_Button6 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbNotation_Button7 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbNotation_Button8 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbNotation_Button9 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbNotation As System.Windows.Forms.ToolStrip
	Public WithEvents _LstvNotation_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Public WithEvents _LstvNotation_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
	Public WithEvents _LstvNotation_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
	Public WithEvents _LstvNotation_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
	Public WithEvents LstvNotation As System.Windows.Forms.ListView
	Public WithEvents LblNote As System.Windows.Forms.Label
	Friend WithEvents C1FGNotes As C1.Win.C1FlexGrid.C1FlexGrid
	'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNotation))
        Me.TxtNote = New System.Windows.Forms.TextBox()
        Me.TlbNotation = New System.Windows.Forms.ToolStrip()
        Me._TlbNotation_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbNotation_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbNotation_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbNotation_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbNotation_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._TlbNotation_Button6 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbNotation_Button7 = New System.Windows.Forms.ToolStripButton()
        Me._TlbNotation_Button8 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbNotation_Button9 = New System.Windows.Forms.ToolStripButton()
        Me.LstvNotation = New System.Windows.Forms.ListView()
        Me._LstvNotation_ColumnHeader_1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._LstvNotation_ColumnHeader_2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._LstvNotation_ColumnHeader_3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me._LstvNotation_ColumnHeader_4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LblNote = New System.Windows.Forms.Label()
        Me.C1FGNotes = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TlbNotation.SuspendLayout()
        CType(Me.C1FGNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtNote
        '
        Me.TxtNote.AcceptsReturn = True
        Me.TxtNote.BackColor = System.Drawing.SystemColors.Window
        Me.TxtNote.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtNote.Enabled = False
        Me.TxtNote.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtNote.Location = New System.Drawing.Point(136, 384)
        Me.TxtNote.MaxLength = 40
        Me.TxtNote.Name = "TxtNote"
        Me.TxtNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtNote.Size = New System.Drawing.Size(41, 20)
        Me.TxtNote.TabIndex = 3
        Me.TxtNote.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TlbNotation
        '
        Me.TlbNotation.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbNotation.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbNotation_Button1, Me._TlbNotation_Button2, Me._TlbNotation_Button3, Me._TlbNotation_Button4, Me._TlbNotation_Button5, Me._TlbNotation_Button6, Me._TlbNotation_Button7, Me._TlbNotation_Button8, Me._TlbNotation_Button9})
        Me.TlbNotation.Location = New System.Drawing.Point(0, 0)
        Me.TlbNotation.Name = "TlbNotation"
        Me.TlbNotation.Size = New System.Drawing.Size(790, 25)
        Me.TlbNotation.TabIndex = 0
        '
        '_TlbNotation_Button1
        '
        Me._TlbNotation_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbNotation_Button1.Name = "_TlbNotation_Button1"
        Me._TlbNotation_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbNotation_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbNotation_Button2
        '
        Me._TlbNotation_Button2.Name = "_TlbNotation_Button2"
        Me._TlbNotation_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbNotation_Button3
        '
        Me._TlbNotation_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbNotation_Button3.Name = "_TlbNotation_Button3"
        Me._TlbNotation_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbNotation_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbNotation_Button4
        '
        Me._TlbNotation_Button4.Name = "_TlbNotation_Button4"
        Me._TlbNotation_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbNotation_Button5
        '
        Me._TlbNotation_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbNotation_Button5.Name = "_TlbNotation_Button5"
        Me._TlbNotation_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbNotation_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbNotation_Button6
        '
        Me._TlbNotation_Button6.Name = "_TlbNotation_Button6"
        Me._TlbNotation_Button6.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbNotation_Button7
        '
        Me._TlbNotation_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbNotation_Button7.Name = "_TlbNotation_Button7"
        Me._TlbNotation_Button7.Size = New System.Drawing.Size(23, 22)
        Me._TlbNotation_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbNotation_Button8
        '
        Me._TlbNotation_Button8.Name = "_TlbNotation_Button8"
        Me._TlbNotation_Button8.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbNotation_Button9
        '
        Me._TlbNotation_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbNotation_Button9.Name = "_TlbNotation_Button9"
        Me._TlbNotation_Button9.Size = New System.Drawing.Size(23, 22)
        Me._TlbNotation_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'LstvNotation
        '
        Me.LstvNotation.BackColor = System.Drawing.SystemColors.Window
        Me.LstvNotation.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._LstvNotation_ColumnHeader_1, Me._LstvNotation_ColumnHeader_2, Me._LstvNotation_ColumnHeader_3, Me._LstvNotation_ColumnHeader_4})
        Me.LstvNotation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstvNotation.FullRowSelect = True
        Me.LstvNotation.HideSelection = False
        Me.LstvNotation.Location = New System.Drawing.Point(8, 48)
        Me.LstvNotation.MultiSelect = False
        Me.LstvNotation.Name = "LstvNotation"
        Me.LstvNotation.Size = New System.Drawing.Size(297, 329)
        Me.LstvNotation.TabIndex = 1
        Me.LstvNotation.UseCompatibleStateImageBehavior = False
        Me.LstvNotation.View = System.Windows.Forms.View.Details
        '
        '_LstvNotation_ColumnHeader_1
        '
        Me._LstvNotation_ColumnHeader_1.Width = 126
        '
        '_LstvNotation_ColumnHeader_2
        '
        Me._LstvNotation_ColumnHeader_2.Width = 170
        '
        '_LstvNotation_ColumnHeader_3
        '
        Me._LstvNotation_ColumnHeader_3.Width = 170
        '
        '_LstvNotation_ColumnHeader_4
        '
        Me._LstvNotation_ColumnHeader_4.Width = 165
        '
        'LblNote
        '
        Me.LblNote.BackColor = System.Drawing.Color.Transparent
        Me.LblNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNote.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblNote.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblNote.Location = New System.Drawing.Point(8, 384)
        Me.LblNote.Name = "LblNote"
        Me.LblNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblNote.Size = New System.Drawing.Size(121, 17)
        Me.LblNote.TabIndex = 4
        Me.LblNote.Text = "Label1"
        Me.LblNote.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1FGNotes
        '
        Me.C1FGNotes.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGNotes.AllowEditing = False
        Me.C1FGNotes.AutoGenerateColumns = False
        Me.C1FGNotes.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGNotes.ColumnInfo = resources.GetString("C1FGNotes.ColumnInfo")
        Me.C1FGNotes.Location = New System.Drawing.Point(312, 48)
        Me.C1FGNotes.Name = "C1FGNotes"
        Me.C1FGNotes.Rows.Count = 1
        Me.C1FGNotes.Rows.DefaultSize = 19
        Me.C1FGNotes.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGNotes.Size = New System.Drawing.Size(472, 360)
        Me.C1FGNotes.TabIndex = 40
        '
        'FrmNotation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(790, 416)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1FGNotes)
        Me.Controls.Add(Me.TxtNote)
        Me.Controls.Add(Me.TlbNotation)
        Me.Controls.Add(Me.LstvNotation)
        Me.Controls.Add(Me.LblNote)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(8, 8)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmNotation"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TlbNotation.ResumeLayout(False)
        Me.TlbNotation.PerformLayout()
        CType(Me.C1FGNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
