<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmGenereCatXML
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGenereCatXML))
        Me.C1FGCat = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.CmdFI = New System.Windows.Forms.Button()
        Me.Txtchemin = New System.Windows.Forms.TextBox()
        Me.Txtmail = New System.Windows.Forms.TextBox()
        Me.LblChemin = New System.Windows.Forms.Label()
        Me.chkMail = New System.Windows.Forms.CheckBox()
        CType(Me.C1FGCat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1FGCat
        '
        Me.C1FGCat.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGCat.AllowEditing = False
        Me.C1FGCat.AutoGenerateColumns = False
        Me.C1FGCat.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGCat.ColumnInfo = resources.GetString("C1FGCat.ColumnInfo")
        Me.C1FGCat.Location = New System.Drawing.Point(4, 4)
        Me.C1FGCat.Name = "C1FGCat"
        Me.C1FGCat.Rows.Count = 1
        Me.C1FGCat.Rows.DefaultSize = 19
        Me.C1FGCat.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGCat.Size = New System.Drawing.Size(848, 291)
        Me.C1FGCat.TabIndex = 41
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(336, 372)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 44
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(472, 372)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 45
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'CmdFI
        '
        Me.CmdFI.BackColor = System.Drawing.SystemColors.Control
        Me.CmdFI.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdFI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFI.Location = New System.Drawing.Point(716, 308)
        Me.CmdFI.Name = "CmdFI"
        Me.CmdFI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdFI.Size = New System.Drawing.Size(24, 20)
        Me.CmdFI.TabIndex = 47
        Me.CmdFI.Text = "..."
        Me.CmdFI.UseVisualStyleBackColor = False
        '
        'Txtchemin
        '
        Me.Txtchemin.AcceptsReturn = True
        Me.Txtchemin.BackColor = System.Drawing.SystemColors.Window
        Me.Txtchemin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txtchemin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txtchemin.Location = New System.Drawing.Point(252, 308)
        Me.Txtchemin.MaxLength = 0
        Me.Txtchemin.Name = "Txtchemin"
        Me.Txtchemin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txtchemin.Size = New System.Drawing.Size(457, 20)
        Me.Txtchemin.TabIndex = 46
        '
        'Txtmail
        '
        Me.Txtmail.AcceptsReturn = True
        Me.Txtmail.BackColor = System.Drawing.SystemColors.Window
        Me.Txtmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txtmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txtmail.Location = New System.Drawing.Point(252, 336)
        Me.Txtmail.MaxLength = 0
        Me.Txtmail.Name = "Txtmail"
        Me.Txtmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txtmail.Size = New System.Drawing.Size(456, 20)
        Me.Txtmail.TabIndex = 48
        '
        'LblChemin
        '
        Me.LblChemin.Location = New System.Drawing.Point(16, 308)
        Me.LblChemin.Name = "LblChemin"
        Me.LblChemin.Size = New System.Drawing.Size(227, 13)
        Me.LblChemin.TabIndex = 49
        Me.LblChemin.Text = "Label1"
        Me.LblChemin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkMail
        '
        Me.chkMail.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMail.Location = New System.Drawing.Point(12, 340)
        Me.chkMail.Name = "chkMail"
        Me.chkMail.Size = New System.Drawing.Size(229, 17)
        Me.chkMail.TabIndex = 50
        Me.chkMail.Text = "CheckBox1"
        Me.chkMail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMail.UseVisualStyleBackColor = True
        '
        'FrmGenereCatXML
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(858, 423)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkMail)
        Me.Controls.Add(Me.LblChemin)
        Me.Controls.Add(Me.Txtmail)
        Me.Controls.Add(Me.CmdFI)
        Me.Controls.Add(Me.Txtchemin)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.C1FGCat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmGenereCatXML"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.C1FGCat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1FGCat As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents CmdFI As System.Windows.Forms.Button
    Public WithEvents Txtchemin As System.Windows.Forms.TextBox
    Public WithEvents Txtmail As System.Windows.Forms.TextBox
    Friend WithEvents LblChemin As System.Windows.Forms.Label
    Friend WithEvents chkMail As System.Windows.Forms.CheckBox
End Class
