<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmChoixLots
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmChoixLots))
        Me.LblPiece = New System.Windows.Forms.Label
        Me.LblQteStock = New System.Windows.Forms.Label
        Me._TlbLignes_Button1 = New System.Windows.Forms.ToolStripButton
        Me.TlbLots = New System.Windows.Forms.ToolStrip
        Me.LblEmplacement = New System.Windows.Forms.Label
        Me.C1FGLots = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.TlbLots.SuspendLayout()
        CType(Me.C1FGLots, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblPiece
        '
        Me.LblPiece.AutoSize = True
        Me.LblPiece.Location = New System.Drawing.Point(12, 45)
        Me.LblPiece.Name = "LblPiece"
        Me.LblPiece.Size = New System.Drawing.Size(39, 13)
        Me.LblPiece.TabIndex = 44
        Me.LblPiece.Text = "Label1"
        '
        'LblQteStock
        '
        Me.LblQteStock.AutoSize = True
        Me.LblQteStock.Location = New System.Drawing.Point(12, 248)
        Me.LblQteStock.Name = "LblQteStock"
        Me.LblQteStock.Size = New System.Drawing.Size(39, 13)
        Me.LblQteStock.TabIndex = 47
        Me.LblQteStock.Text = "Label1"
        '
        '_TlbLignes_Button1
        '
        Me._TlbLignes_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbLignes_Button1.Name = "_TlbLignes_Button1"
        Me._TlbLignes_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbLignes_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TlbLots
        '
        Me.TlbLots.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbLots.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbLignes_Button1})
        Me.TlbLots.Location = New System.Drawing.Point(0, 0)
        Me.TlbLots.Name = "TlbLots"
        Me.TlbLots.Size = New System.Drawing.Size(491, 25)
        Me.TlbLots.TabIndex = 3
        '
        'LblEmplacement
        '
        Me.LblEmplacement.AutoSize = True
        Me.LblEmplacement.Location = New System.Drawing.Point(12, 67)
        Me.LblEmplacement.Name = "LblEmplacement"
        Me.LblEmplacement.Size = New System.Drawing.Size(39, 13)
        Me.LblEmplacement.TabIndex = 48
        Me.LblEmplacement.Text = "Label1"
        '
        'C1FGLots
        '
        Me.C1FGLots.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGLots.AutoGenerateColumns = False
        Me.C1FGLots.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGLots.ColumnInfo = resources.GetString("C1FGLots.ColumnInfo")
        Me.C1FGLots.Location = New System.Drawing.Point(0, 92)
        Me.C1FGLots.Name = "C1FGLots"
        Me.C1FGLots.Rows.Count = 1
        Me.C1FGLots.Rows.DefaultSize = 19
        Me.C1FGLots.Size = New System.Drawing.Size(491, 144)
        Me.C1FGLots.TabIndex = 49
        '
        'FrmChoixLots
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(491, 276)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1FGLots)
        Me.Controls.Add(Me.LblEmplacement)
        Me.Controls.Add(Me.LblQteStock)
        Me.Controls.Add(Me.LblPiece)
        Me.Controls.Add(Me.TlbLots)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmChoixLots"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ChoixLots"
        Me.TlbLots.ResumeLayout(False)
        Me.TlbLots.PerformLayout()
        CType(Me.C1FGLots, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblPiece As System.Windows.Forms.Label
    Friend WithEvents LblQteStock As System.Windows.Forms.Label
    Public WithEvents _TlbLignes_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbLots As System.Windows.Forms.ToolStrip
    Friend WithEvents LblEmplacement As System.Windows.Forms.Label
    Friend WithEvents C1FGLots As C1.Win.C1FlexGrid.C1FlexGrid
End Class
