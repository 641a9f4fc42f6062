<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmParametres
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            Static fTermineAppelADispose As Boolean
            If fTermineAppelADispose = False Then
                fTermineAppelADispose = True
            End If
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Public WithEvents LstvParam As System.Windows.Forms.ListView
    Public WithEvents _TlbParam_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbParam As System.Windows.Forms.ToolStrip
    Public WithEvents ImlLstv As System.Windows.Forms.ImageList
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.LstvParam = New System.Windows.Forms.ListView()
		Me.ImlLstv = New System.Windows.Forms.ImageList(Me.components)
		Me.TlbParam = New System.Windows.Forms.ToolStrip()
		Me._TlbParam_Button1 = New System.Windows.Forms.ToolStripButton()
		Me.TlbParam.SuspendLayout()
		Me.SuspendLayout()
		'
		'LstvParam
		'
		Me.LstvParam.BackColor = System.Drawing.SystemColors.Window
		Me.LstvParam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LstvParam.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LstvParam.LargeImageList = Me.ImlLstv
		Me.LstvParam.Location = New System.Drawing.Point(0, 48)
		Me.LstvParam.MultiSelect = False
		Me.LstvParam.Name = "LstvParam"
		Me.LstvParam.Size = New System.Drawing.Size(578, 296)
		Me.LstvParam.TabIndex = 1
		Me.LstvParam.UseCompatibleStateImageBehavior = False
		'
		'ImlLstv
		'
		Me.ImlLstv.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
		Me.ImlLstv.ImageSize = New System.Drawing.Size(48, 48)
		Me.ImlLstv.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		'
		'TlbParam
		'
		Me.TlbParam.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbParam.ImageScalingSize = New System.Drawing.Size(32, 32)
		Me.TlbParam.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbParam_Button1})
		Me.TlbParam.Location = New System.Drawing.Point(0, 0)
		Me.TlbParam.Name = "TlbParam"
		Me.TlbParam.Size = New System.Drawing.Size(578, 25)
		Me.TlbParam.TabIndex = 0
		'
		'_TlbParam_Button1
		'
		Me._TlbParam_Button1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbParam_Button1.Name = "_TlbParam_Button1"
		Me._TlbParam_Button1.Size = New System.Drawing.Size(23, 22)
		Me._TlbParam_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'FrmParametres
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(578, 346)
		Me.ControlBox = False
		Me.Controls.Add(Me.LstvParam)
		Me.Controls.Add(Me.TlbParam)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(3, 3)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmParametres"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.TlbParam.ResumeLayout(False)
		Me.TlbParam.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
End Class
