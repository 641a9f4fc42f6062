<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGestionLots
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGestionLots))
        Me.TlbLots = New System.Windows.Forms.ToolStrip
        Me._TlbLignes_Button1 = New System.Windows.Forms.ToolStripButton
        Me.C1FGLots = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.TlbFonctions = New System.Windows.Forms.ToolStrip
        Me._TlbFonctions_Button1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me._TlbFonctions_Button2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me._TlbFonctions_Button3 = New System.Windows.Forms.ToolStripButton
        Me.LblPiece = New System.Windows.Forms.Label
        Me.LblQteStock = New System.Windows.Forms.Label
        Me.lblInfo = New System.Windows.Forms.Label
        Me.TlbLots.SuspendLayout()
        CType(Me.C1FGLots, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbFonctions.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlbLots
        '
        Me.TlbLots.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbLots.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbLignes_Button1})
        Me.TlbLots.Location = New System.Drawing.Point(0, 0)
        Me.TlbLots.Name = "TlbLots"
        Me.TlbLots.Size = New System.Drawing.Size(910, 25)
        Me.TlbLots.TabIndex = 2
        '
        '_TlbLignes_Button1
        '
        Me._TlbLignes_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbLignes_Button1.Name = "_TlbLignes_Button1"
        Me._TlbLignes_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbLignes_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'C1FGLots
        '
        Me.C1FGLots.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGLots.AllowEditing = False
        Me.C1FGLots.AutoGenerateColumns = False
        Me.C1FGLots.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGLots.ColumnInfo = resources.GetString("C1FGLots.ColumnInfo")
        Me.C1FGLots.Location = New System.Drawing.Point(0, 89)
        Me.C1FGLots.Name = "C1FGLots"
        Me.C1FGLots.Rows.Count = 1
        Me.C1FGLots.Rows.DefaultSize = 19
        Me.C1FGLots.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGLots.Size = New System.Drawing.Size(807, 250)
        Me.C1FGLots.TabIndex = 41
        '
        'TlbFonctions
        '
        Me.TlbFonctions.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFonctions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFonctions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbFonctions_Button1, Me.ToolStripSeparator1, Me._TlbFonctions_Button2, Me.ToolStripSeparator2, Me._TlbFonctions_Button3})
        Me.TlbFonctions.Location = New System.Drawing.Point(9, 352)
        Me.TlbFonctions.Name = "TlbFonctions"
        Me.TlbFonctions.Size = New System.Drawing.Size(84, 25)
        Me.TlbFonctions.TabIndex = 42
        '
        '_TlbFonctions_Button1
        '
        Me._TlbFonctions_Button1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbFonctions_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button1.Name = "_TlbFonctions_Button1"
        Me._TlbFonctions_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbFonctions_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbFonctions_Button2
        '
        Me._TlbFonctions_Button2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbFonctions_Button2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._TlbFonctions_Button2.Name = "_TlbFonctions_Button2"
        Me._TlbFonctions_Button2.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbFonctions_Button3
        '
        Me._TlbFonctions_Button3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbFonctions_Button3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._TlbFonctions_Button3.Name = "_TlbFonctions_Button3"
        Me._TlbFonctions_Button3.Size = New System.Drawing.Size(23, 22)
        '
        'LblPiece
        '
        Me.LblPiece.AutoSize = True
        Me.LblPiece.Location = New System.Drawing.Point(6, 42)
        Me.LblPiece.Name = "LblPiece"
        Me.LblPiece.Size = New System.Drawing.Size(39, 13)
        Me.LblPiece.TabIndex = 43
        Me.LblPiece.Text = "Label1"
        '
        'LblQteStock
        '
        Me.LblQteStock.AutoSize = True
        Me.LblQteStock.Location = New System.Drawing.Point(399, 352)
        Me.LblQteStock.Name = "LblQteStock"
        Me.LblQteStock.Size = New System.Drawing.Size(39, 13)
        Me.LblQteStock.TabIndex = 44
        Me.LblQteStock.Text = "Label1"
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Location = New System.Drawing.Point(6, 64)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(39, 13)
        Me.lblInfo.TabIndex = 45
        Me.lblInfo.Text = "Label1"
        '
        'FrmGestionLots
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(910, 407)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.LblQteStock)
        Me.Controls.Add(Me.LblPiece)
        Me.Controls.Add(Me.TlbFonctions)
        Me.Controls.Add(Me.C1FGLots)
        Me.Controls.Add(Me.TlbLots)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmGestionLots"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GestionLots"
        Me.TlbLots.ResumeLayout(False)
        Me.TlbLots.PerformLayout()
        CType(Me.C1FGLots, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbFonctions.ResumeLayout(False)
        Me.TlbFonctions.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents TlbLots As System.Windows.Forms.ToolStrip
    Public WithEvents _TlbLignes_Button1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents C1FGLots As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents TlbFonctions As System.Windows.Forms.ToolStrip
    Public WithEvents _TlbFonctions_Button1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _TlbFonctions_Button2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _TlbFonctions_Button3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents LblPiece As System.Windows.Forms.Label
    Friend WithEvents LblQteStock As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
End Class
