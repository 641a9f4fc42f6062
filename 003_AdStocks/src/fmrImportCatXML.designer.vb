<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmrImportCatXML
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmrImportCatXML))
        Me.C1FGImport = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1FGCat = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TlbImportXML = New System.Windows.Forms.ToolStrip()
        Me.TlbButton1 = New System.Windows.Forms.ToolStripButton()
        Me.TlbAjout = New System.Windows.Forms.ToolStrip()
        Me.TlbAjout_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.chkCrea = New System.Windows.Forms.CheckBox()
        CType(Me.C1FGImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGCat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbImportXML.SuspendLayout()
        Me.TlbAjout.SuspendLayout()
        Me.SuspendLayout()
        '
        'C1FGImport
        '
        Me.C1FGImport.AllowDelete = True
        Me.C1FGImport.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGImport.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.C1FGImport.AutoGenerateColumns = False
        Me.C1FGImport.ColumnInfo = resources.GetString("C1FGImport.ColumnInfo")
        Me.C1FGImport.Location = New System.Drawing.Point(4, 44)
        Me.C1FGImport.Name = "C1FGImport"
        Me.C1FGImport.Rows.Count = 1
        Me.C1FGImport.Rows.DefaultSize = 19
        Me.C1FGImport.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGImport.Size = New System.Drawing.Size(1060, 260)
        Me.C1FGImport.TabIndex = 42
        '
        'C1FGCat
        '
        Me.C1FGCat.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGCat.AllowEditing = False
        Me.C1FGCat.AutoGenerateColumns = False
        Me.C1FGCat.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGCat.ColumnInfo = resources.GetString("C1FGCat.ColumnInfo")
        Me.C1FGCat.Location = New System.Drawing.Point(4, 356)
        Me.C1FGCat.Name = "C1FGCat"
        Me.C1FGCat.Rows.Count = 1
        Me.C1FGCat.Rows.DefaultSize = 19
        Me.C1FGCat.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGCat.Size = New System.Drawing.Size(912, 236)
        Me.C1FGCat.TabIndex = 72
        '
        'TlbImportXML
        '
        Me.TlbImportXML.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbImportXML.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlbButton1})
        Me.TlbImportXML.Location = New System.Drawing.Point(0, 0)
        Me.TlbImportXML.Name = "TlbImportXML"
        Me.TlbImportXML.Size = New System.Drawing.Size(1089, 25)
        Me.TlbImportXML.TabIndex = 73
        '
        'TlbButton1
        '
        Me.TlbButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbButton1.Name = "TlbButton1"
        Me.TlbButton1.Size = New System.Drawing.Size(23, 22)
        Me.TlbButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TlbAjout
        '
        Me.TlbAjout.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbAjout.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbAjout.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlbAjout_Button1})
        Me.TlbAjout.Location = New System.Drawing.Point(8, 312)
        Me.TlbAjout.Name = "TlbAjout"
        Me.TlbAjout.Size = New System.Drawing.Size(26, 25)
        Me.TlbAjout.TabIndex = 74
        '
        'TlbAjout_Button1
        '
        Me.TlbAjout_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbAjout_Button1.Name = "TlbAjout_Button1"
        Me.TlbAjout_Button1.Size = New System.Drawing.Size(23, 22)
        Me.TlbAjout_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'chkCrea
        '
        Me.chkCrea.AutoSize = True
        Me.chkCrea.Location = New System.Drawing.Point(128, 316)
        Me.chkCrea.Name = "chkCrea"
        Me.chkCrea.Size = New System.Drawing.Size(81, 17)
        Me.chkCrea.TabIndex = 75
        Me.chkCrea.Text = "CheckBox1"
        Me.chkCrea.UseVisualStyleBackColor = True
        '
        'fmrImportCatXML
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1089, 606)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkCrea)
        Me.Controls.Add(Me.TlbAjout)
        Me.Controls.Add(Me.TlbImportXML)
        Me.Controls.Add(Me.C1FGCat)
        Me.Controls.Add(Me.C1FGImport)
        Me.Name = "fmrImportCatXML"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ImportCatXML"
        CType(Me.C1FGImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGCat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbImportXML.ResumeLayout(False)
        Me.TlbImportXML.PerformLayout()
        Me.TlbAjout.ResumeLayout(False)
        Me.TlbAjout.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1FGImport As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGCat As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents TlbImportXML As System.Windows.Forms.ToolStrip
    Public WithEvents TlbButton1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbAjout As System.Windows.Forms.ToolStrip
    Public WithEvents TlbAjout_Button1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents chkCrea As System.Windows.Forms.CheckBox
End Class
