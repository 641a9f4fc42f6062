<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAfficheBilans
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    Public WithEvents _TlbBilans_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbBilans_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbBilans_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbBilans_Button4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbBilans_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbBilans As System.Windows.Forms.ToolStrip
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAfficheBilans))
        Me.TlbBilans = New System.Windows.Forms.ToolStrip()
        Me._TlbBilans_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbBilans_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbBilans_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbBilans_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbBilans_Button5 = New System.Windows.Forms.ToolStripButton()
        Me.C1FGBilans = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TlbBilans.SuspendLayout()
        CType(Me.C1FGBilans, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlbBilans
        '
        Me.TlbBilans.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbBilans.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TlbBilans.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbBilans_Button1, Me._TlbBilans_Button2, Me._TlbBilans_Button3, Me._TlbBilans_Button4, Me._TlbBilans_Button5})
        Me.TlbBilans.Location = New System.Drawing.Point(0, 0)
        Me.TlbBilans.Name = "TlbBilans"
        Me.TlbBilans.Size = New System.Drawing.Size(772, 25)
        Me.TlbBilans.TabIndex = 1
        '
        '_TlbBilans_Button1
        '
        Me._TlbBilans_Button1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbBilans_Button1.Name = "_TlbBilans_Button1"
        Me._TlbBilans_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbBilans_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbBilans_Button2
        '
        Me._TlbBilans_Button2.Name = "_TlbBilans_Button2"
        Me._TlbBilans_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbBilans_Button3
        '
        Me._TlbBilans_Button3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbBilans_Button3.Name = "_TlbBilans_Button3"
        Me._TlbBilans_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbBilans_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbBilans_Button4
        '
        Me._TlbBilans_Button4.Name = "_TlbBilans_Button4"
        Me._TlbBilans_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbBilans_Button5
        '
        Me._TlbBilans_Button5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbBilans_Button5.Name = "_TlbBilans_Button5"
        Me._TlbBilans_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbBilans_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'C1FGBilans
        '
        Me.C1FGBilans.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGBilans.AllowEditing = False
        Me.C1FGBilans.AutoGenerateColumns = False
        Me.C1FGBilans.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGBilans.ColumnInfo = "2,0,0,0,0,95,Columns:0{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & vbTab & "1{Styl" & _
    "e:""DataType:System.Single;TextAlign:GeneralCenter;"";}" & vbTab
        Me.C1FGBilans.Location = New System.Drawing.Point(4, 40)
        Me.C1FGBilans.Name = "C1FGBilans"
        Me.C1FGBilans.Rows.Count = 1
        Me.C1FGBilans.Rows.DefaultSize = 19
        Me.C1FGBilans.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGBilans.Size = New System.Drawing.Size(760, 260)
        Me.C1FGBilans.TabIndex = 38
        '
        'FrmAfficheBilans
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(772, 508)
        Me.Controls.Add(Me.C1FGBilans)
        Me.Controls.Add(Me.TlbBilans)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "FrmAfficheBilans"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TlbBilans.ResumeLayout(False)
        Me.TlbBilans.PerformLayout()
        CType(Me.C1FGBilans, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1FGBilans As C1.Win.C1FlexGrid.C1FlexGrid
End Class
