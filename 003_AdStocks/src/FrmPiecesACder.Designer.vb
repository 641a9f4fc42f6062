<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmPiecesACder
    Inherits System.Windows.Forms.Form
#Region "Code généré par le Concepteur Windows Form "
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
    End Sub
    'La procédure substitue Dispose du formulaire pour effectuer un nettoyage de la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Public WithEvents _TlbLignes_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbLignes_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbLignes_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbLignes As System.Windows.Forms.ToolStrip
    Public WithEvents RdbFiltre2 As System.Windows.Forms.RadioButton
    Public WithEvents RdbFiltre1 As System.Windows.Forms.RadioButton
    Public WithEvents RdbFiltre0 As System.Windows.Forms.RadioButton
    Public WithEvents TxtFam1 As System.Windows.Forms.TextBox
    Public WithEvents TxtFam0 As System.Windows.Forms.TextBox
    Public WithEvents FraFam As System.Windows.Forms.GroupBox
    Public WithEvents CmdGrFam1 As System.Windows.Forms.Button
    Public WithEvents CmdGrFam0 As System.Windows.Forms.Button
    Friend WithEvents C1FGLignes As C1.Win.C1FlexGrid.C1FlexGrid

#End Region

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPiecesACder))
        Me.TlbLignes = New System.Windows.Forms.ToolStrip()
        Me._TlbLignes_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbLignes_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbLignes_Button3 = New System.Windows.Forms.ToolStripButton()
        Me.RdbFiltre2 = New System.Windows.Forms.RadioButton()
        Me.RdbFiltre1 = New System.Windows.Forms.RadioButton()
        Me.RdbFiltre0 = New System.Windows.Forms.RadioButton()
        Me.FraFam = New System.Windows.Forms.GroupBox()
        Me.TxtFam1 = New System.Windows.Forms.TextBox()
        Me.TxtFam0 = New System.Windows.Forms.TextBox()
        Me.CmdGrFam1 = New System.Windows.Forms.Button()
        Me.CmdGrFam0 = New System.Windows.Forms.Button()
        Me.C1FGLignes = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TlbLignes.SuspendLayout()
        Me.FraFam.SuspendLayout()
        CType(Me.C1FGLignes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlbLignes
        '
        Me.TlbLignes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbLignes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbLignes_Button1, Me._TlbLignes_Button2, Me._TlbLignes_Button3})
        Me.TlbLignes.Location = New System.Drawing.Point(0, 0)
        Me.TlbLignes.Name = "TlbLignes"
        Me.TlbLignes.Size = New System.Drawing.Size(760, 25)
        Me.TlbLignes.TabIndex = 8
        '
        '_TlbLignes_Button1
        '
        Me._TlbLignes_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbLignes_Button1.Name = "_TlbLignes_Button1"
        Me._TlbLignes_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbLignes_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbLignes_Button2
        '
        Me._TlbLignes_Button2.Name = "_TlbLignes_Button2"
        Me._TlbLignes_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbLignes_Button3
        '
        Me._TlbLignes_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbLignes_Button3.Name = "_TlbLignes_Button3"
        Me._TlbLignes_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbLignes_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'RdbFiltre2
        '
        Me.RdbFiltre2.BackColor = System.Drawing.SystemColors.Control
        Me.RdbFiltre2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbFiltre2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbFiltre2.Location = New System.Drawing.Point(608, 48)
        Me.RdbFiltre2.Name = "RdbFiltre2"
        Me.RdbFiltre2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbFiltre2.Size = New System.Drawing.Size(145, 17)
        Me.RdbFiltre2.TabIndex = 7
        Me.RdbFiltre2.TabStop = True
        Me.RdbFiltre2.Text = "Option1"
        Me.RdbFiltre2.UseVisualStyleBackColor = False
        '
        'RdbFiltre1
        '
        Me.RdbFiltre1.BackColor = System.Drawing.SystemColors.Control
        Me.RdbFiltre1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbFiltre1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbFiltre1.Location = New System.Drawing.Point(408, 48)
        Me.RdbFiltre1.Name = "RdbFiltre1"
        Me.RdbFiltre1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbFiltre1.Size = New System.Drawing.Size(193, 17)
        Me.RdbFiltre1.TabIndex = 6
        Me.RdbFiltre1.TabStop = True
        Me.RdbFiltre1.Text = "Option1"
        Me.RdbFiltre1.UseVisualStyleBackColor = False
        '
        'RdbFiltre0
        '
        Me.RdbFiltre0.BackColor = System.Drawing.SystemColors.Control
        Me.RdbFiltre0.Checked = True
        Me.RdbFiltre0.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbFiltre0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbFiltre0.Location = New System.Drawing.Point(288, 48)
        Me.RdbFiltre0.Name = "RdbFiltre0"
        Me.RdbFiltre0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbFiltre0.Size = New System.Drawing.Size(113, 17)
        Me.RdbFiltre0.TabIndex = 5
        Me.RdbFiltre0.TabStop = True
        Me.RdbFiltre0.Text = "Option1"
        Me.RdbFiltre0.UseVisualStyleBackColor = False
        '
        'FraFam
        '
        Me.FraFam.BackColor = System.Drawing.SystemColors.Control
        Me.FraFam.Controls.Add(Me.TxtFam1)
        Me.FraFam.Controls.Add(Me.TxtFam0)
        Me.FraFam.Enabled = False
        Me.FraFam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraFam.Location = New System.Drawing.Point(0, 40)
        Me.FraFam.Name = "FraFam"
        Me.FraFam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraFam.Size = New System.Drawing.Size(232, 62)
        Me.FraFam.TabIndex = 2
        Me.FraFam.TabStop = False
        '
        'TxtFam1
        '
        Me.TxtFam1.AcceptsReturn = True
        Me.TxtFam1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFam1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFam1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFam1.Location = New System.Drawing.Point(3, 35)
        Me.TxtFam1.MaxLength = 0
        Me.TxtFam1.Name = "TxtFam1"
        Me.TxtFam1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFam1.Size = New System.Drawing.Size(225, 20)
        Me.TxtFam1.TabIndex = 4
        '
        'TxtFam0
        '
        Me.TxtFam0.AcceptsReturn = True
        Me.TxtFam0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFam0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFam0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFam0.Location = New System.Drawing.Point(4, 13)
        Me.TxtFam0.MaxLength = 0
        Me.TxtFam0.Name = "TxtFam0"
        Me.TxtFam0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFam0.Size = New System.Drawing.Size(162, 20)
        Me.TxtFam0.TabIndex = 3
        '
        'CmdGrFam1
        '
        Me.CmdGrFam1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdGrFam1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdGrFam1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdGrFam1.Location = New System.Drawing.Point(240, 80)
        Me.CmdGrFam1.Name = "CmdGrFam1"
        Me.CmdGrFam1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdGrFam1.Size = New System.Drawing.Size(22, 19)
        Me.CmdGrFam1.TabIndex = 1
        Me.CmdGrFam1.Text = "..."
        Me.CmdGrFam1.UseVisualStyleBackColor = False
        '
        'CmdGrFam0
        '
        Me.CmdGrFam0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdGrFam0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdGrFam0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdGrFam0.Location = New System.Drawing.Point(240, 48)
        Me.CmdGrFam0.Name = "CmdGrFam0"
        Me.CmdGrFam0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdGrFam0.Size = New System.Drawing.Size(22, 19)
        Me.CmdGrFam0.TabIndex = 0
        Me.CmdGrFam0.Text = "?"
        Me.CmdGrFam0.UseVisualStyleBackColor = False
        '
        'C1FGLignes
        '
        Me.C1FGLignes.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGLignes.AllowEditing = False
        Me.C1FGLignes.AutoGenerateColumns = False
        Me.C1FGLignes.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGLignes.ColumnInfo = resources.GetString("C1FGLignes.ColumnInfo")
        Me.C1FGLignes.Location = New System.Drawing.Point(0, 108)
        Me.C1FGLignes.Name = "C1FGLignes"
        Me.C1FGLignes.Rows.Count = 1
        Me.C1FGLignes.Rows.DefaultSize = 19
        Me.C1FGLignes.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGLignes.Size = New System.Drawing.Size(760, 416)
        Me.C1FGLignes.TabIndex = 40
        '
        'FrmPiecesACder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(760, 526)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1FGLignes)
        Me.Controls.Add(Me.TlbLignes)
        Me.Controls.Add(Me.RdbFiltre2)
        Me.Controls.Add(Me.RdbFiltre1)
        Me.Controls.Add(Me.RdbFiltre0)
        Me.Controls.Add(Me.FraFam)
        Me.Controls.Add(Me.CmdGrFam1)
        Me.Controls.Add(Me.CmdGrFam0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 4)
        Me.Name = "FrmPiecesACder"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TlbLignes.ResumeLayout(False)
        Me.TlbLignes.PerformLayout()
        Me.FraFam.ResumeLayout(False)
        Me.FraFam.PerformLayout()
        CType(Me.C1FGLignes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
