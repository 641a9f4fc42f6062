<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmInventaire
#Region "Code généré par le Concepteur Windows Form "
	Inherits System.Windows.Forms.Form
	
	Public Sub New()
		MyBase.New()
		'Cet appel est requis par le Concepteur Windows Form.
		InitializeComponent()
	End Sub
	
	'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
	Protected Overloads Overrides Sub Dispose(ByVal [Disposing] As Boolean)
		If [Disposing] Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose([Disposing])
	End Sub
	
	'Requise par le Concepteur Windows Form
	Private components As System.ComponentModel.IContainer
	Public WithEvents _TlbInventaire_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbInventaire_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbInventaire_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbInventaire_Button4 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbInventaire_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbInventaire_Button6 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbInventaire_Button7 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbInventaire_Button8 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbInventaire_Button9 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbInventaire As System.Windows.Forms.ToolStrip
	'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInventaire))
        Me.TlbInventaire = New System.Windows.Forms.ToolStrip()
        Me._TlbInventaire_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbInventaire_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbInventaire_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbInventaire_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbInventaire_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._TlbInventaire_Button6 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbInventaire_Button7 = New System.Windows.Forms.ToolStripButton()
        Me._TlbInventaire_Button8 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbInventaire_Button9 = New System.Windows.Forms.ToolStripButton()
        Me.C1FGInvent = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1FGLignes = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TlbInventaire.SuspendLayout()
        CType(Me.C1FGInvent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGLignes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlbInventaire
        '
        Me.TlbInventaire.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbInventaire.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbInventaire_Button1, Me._TlbInventaire_Button2, Me._TlbInventaire_Button3, Me._TlbInventaire_Button4, Me._TlbInventaire_Button5, Me._TlbInventaire_Button6, Me._TlbInventaire_Button7, Me._TlbInventaire_Button8, Me._TlbInventaire_Button9})
        Me.TlbInventaire.Location = New System.Drawing.Point(0, 0)
        Me.TlbInventaire.Name = "TlbInventaire"
        Me.TlbInventaire.Size = New System.Drawing.Size(759, 25)
        Me.TlbInventaire.TabIndex = 0
        '
        '_TlbInventaire_Button1
        '
        Me._TlbInventaire_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbInventaire_Button1.Name = "_TlbInventaire_Button1"
        Me._TlbInventaire_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbInventaire_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbInventaire_Button2
        '
        Me._TlbInventaire_Button2.Name = "_TlbInventaire_Button2"
        Me._TlbInventaire_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbInventaire_Button3
        '
        Me._TlbInventaire_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbInventaire_Button3.Name = "_TlbInventaire_Button3"
        Me._TlbInventaire_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbInventaire_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbInventaire_Button4
        '
        Me._TlbInventaire_Button4.Name = "_TlbInventaire_Button4"
        Me._TlbInventaire_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbInventaire_Button5
        '
        Me._TlbInventaire_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbInventaire_Button5.Name = "_TlbInventaire_Button5"
        Me._TlbInventaire_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbInventaire_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbInventaire_Button6
        '
        Me._TlbInventaire_Button6.Name = "_TlbInventaire_Button6"
        Me._TlbInventaire_Button6.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbInventaire_Button7
        '
        Me._TlbInventaire_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbInventaire_Button7.Name = "_TlbInventaire_Button7"
        Me._TlbInventaire_Button7.Size = New System.Drawing.Size(23, 22)
        Me._TlbInventaire_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbInventaire_Button8
        '
        Me._TlbInventaire_Button8.Name = "_TlbInventaire_Button8"
        Me._TlbInventaire_Button8.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbInventaire_Button9
        '
        Me._TlbInventaire_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbInventaire_Button9.Name = "_TlbInventaire_Button9"
        Me._TlbInventaire_Button9.Size = New System.Drawing.Size(23, 22)
        Me._TlbInventaire_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'C1FGInvent
        '
        Me.C1FGInvent.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGInvent.AllowEditing = False
        Me.C1FGInvent.AutoGenerateColumns = False
        Me.C1FGInvent.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGInvent.ColumnInfo = resources.GetString("C1FGInvent.ColumnInfo")
        Me.C1FGInvent.Location = New System.Drawing.Point(0, 40)
        Me.C1FGInvent.Name = "C1FGInvent"
        Me.C1FGInvent.Rows.Count = 1
        Me.C1FGInvent.Rows.DefaultSize = 19
        Me.C1FGInvent.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGInvent.Size = New System.Drawing.Size(760, 116)
        Me.C1FGInvent.TabIndex = 40
        '
        'C1FGLignes
        '
        Me.C1FGLignes.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGLignes.AllowEditing = False
        Me.C1FGLignes.AutoGenerateColumns = False
        Me.C1FGLignes.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGLignes.ColumnInfo = resources.GetString("C1FGLignes.ColumnInfo")
        Me.C1FGLignes.Location = New System.Drawing.Point(0, 160)
        Me.C1FGLignes.Name = "C1FGLignes"
        Me.C1FGLignes.Rows.Count = 1
        Me.C1FGLignes.Rows.DefaultSize = 19
        Me.C1FGLignes.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGLignes.Size = New System.Drawing.Size(760, 360)
        Me.C1FGLignes.TabIndex = 41
        '
        'FrmInventaire
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(759, 522)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1FGLignes)
        Me.Controls.Add(Me.C1FGInvent)
        Me.Controls.Add(Me.TlbInventaire)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInventaire"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TlbInventaire.ResumeLayout(False)
        Me.TlbInventaire.PerformLayout()
        CType(Me.C1FGInvent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGLignes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1FGInvent As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGLignes As C1.Win.C1FlexGrid.C1FlexGrid
#End Region
End Class
