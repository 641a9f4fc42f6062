<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmCreaMultiPieces
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCreaMultiPieces))
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.C1FGPieces = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FraFam = New System.Windows.Forms.GroupBox()
        Me.TxtFam0 = New System.Windows.Forms.TextBox()
        Me.TxtFam1 = New System.Windows.Forms.TextBox()
        Me.CmdGrFam0 = New System.Windows.Forms.Button()
        Me.FraMag = New System.Windows.Forms.GroupBox()
        Me.TxtMag = New System.Windows.Forms.TextBox()
        Me.TxtAdr = New System.Windows.Forms.TextBox()
        Me.cmdEmp = New System.Windows.Forms.Button()
        Me.LblFamille = New System.Windows.Forms.Label()
        Me.LblMag = New System.Windows.Forms.Label()
        CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraFam.SuspendLayout()
        Me.FraMag.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(369, 485)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 6
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(456, 485)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 5
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'C1FGPieces
        '
        Me.C1FGPieces.AllowAddNew = True
        Me.C1FGPieces.AllowDelete = True
        Me.C1FGPieces.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGPieces.AutoGenerateColumns = False
        Me.C1FGPieces.ColumnInfo = resources.GetString("C1FGPieces.ColumnInfo")
        Me.C1FGPieces.DragMode = C1.Win.C1FlexGrid.DragModeEnum.Automatic
        Me.C1FGPieces.DropMode = C1.Win.C1FlexGrid.DropModeEnum.Automatic
        Me.C1FGPieces.ExtendLastCol = True
        Me.C1FGPieces.Location = New System.Drawing.Point(2, 95)
        Me.C1FGPieces.Name = "C1FGPieces"
        Me.C1FGPieces.Rows.Count = 201
        Me.C1FGPieces.Rows.DefaultSize = 19
        Me.C1FGPieces.Size = New System.Drawing.Size(864, 356)
        Me.C1FGPieces.TabIndex = 94
        '
        'FraFam
        '
        Me.FraFam.BackColor = System.Drawing.SystemColors.Control
        Me.FraFam.Controls.Add(Me.TxtFam0)
        Me.FraFam.Controls.Add(Me.TxtFam1)
        Me.FraFam.Enabled = False
        Me.FraFam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraFam.Location = New System.Drawing.Point(2, 27)
        Me.FraFam.Name = "FraFam"
        Me.FraFam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraFam.Size = New System.Drawing.Size(232, 62)
        Me.FraFam.TabIndex = 95
        Me.FraFam.TabStop = False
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
        Me.TxtFam0.TabIndex = 42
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
        Me.TxtFam1.TabIndex = 41
        '
        'CmdGrFam0
        '
        Me.CmdGrFam0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdGrFam0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdGrFam0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdGrFam0.Location = New System.Drawing.Point(240, 40)
        Me.CmdGrFam0.Name = "CmdGrFam0"
        Me.CmdGrFam0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdGrFam0.Size = New System.Drawing.Size(24, 19)
        Me.CmdGrFam0.TabIndex = 96
        Me.CmdGrFam0.Text = "?"
        Me.CmdGrFam0.UseVisualStyleBackColor = False
        '
        'FraMag
        '
        Me.FraMag.BackColor = System.Drawing.SystemColors.Control
        Me.FraMag.Controls.Add(Me.TxtMag)
        Me.FraMag.Controls.Add(Me.TxtAdr)
        Me.FraMag.Enabled = False
        Me.FraMag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraMag.Location = New System.Drawing.Point(318, 27)
        Me.FraMag.Name = "FraMag"
        Me.FraMag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraMag.Size = New System.Drawing.Size(172, 62)
        Me.FraMag.TabIndex = 97
        Me.FraMag.TabStop = False
        '
        'TxtMag
        '
        Me.TxtMag.AcceptsReturn = True
        Me.TxtMag.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMag.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMag.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMag.Location = New System.Drawing.Point(4, 13)
        Me.TxtMag.MaxLength = 0
        Me.TxtMag.Name = "TxtMag"
        Me.TxtMag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMag.Size = New System.Drawing.Size(162, 20)
        Me.TxtMag.TabIndex = 42
        '
        'TxtAdr
        '
        Me.TxtAdr.AcceptsReturn = True
        Me.TxtAdr.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAdr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAdr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAdr.Location = New System.Drawing.Point(3, 35)
        Me.TxtAdr.MaxLength = 0
        Me.TxtAdr.Name = "TxtAdr"
        Me.TxtAdr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAdr.Size = New System.Drawing.Size(163, 20)
        Me.TxtAdr.TabIndex = 41
        '
        'cmdEmp
        '
        Me.cmdEmp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEmp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEmp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEmp.Location = New System.Drawing.Point(496, 40)
        Me.cmdEmp.Name = "cmdEmp"
        Me.cmdEmp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEmp.Size = New System.Drawing.Size(24, 19)
        Me.cmdEmp.TabIndex = 98
        Me.cmdEmp.Text = "?"
        Me.cmdEmp.UseVisualStyleBackColor = False
        '
        'LblFamille
        '
        Me.LblFamille.AutoSize = True
        Me.LblFamille.Location = New System.Drawing.Point(8, 11)
        Me.LblFamille.Name = "LblFamille"
        Me.LblFamille.Size = New System.Drawing.Size(39, 13)
        Me.LblFamille.TabIndex = 99
        Me.LblFamille.Text = "Label1"
        '
        'LblMag
        '
        Me.LblMag.AutoSize = True
        Me.LblMag.Location = New System.Drawing.Point(318, 9)
        Me.LblMag.Name = "LblMag"
        Me.LblMag.Size = New System.Drawing.Size(39, 13)
        Me.LblMag.TabIndex = 100
        Me.LblMag.Text = "Label1"
        '
        'FrmCreaMultiPieces
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(896, 628)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblMag)
        Me.Controls.Add(Me.LblFamille)
        Me.Controls.Add(Me.cmdEmp)
        Me.Controls.Add(Me.FraMag)
        Me.Controls.Add(Me.CmdGrFam0)
        Me.Controls.Add(Me.FraFam)
        Me.Controls.Add(Me.C1FGPieces)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Name = "FrmCreaMultiPieces"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraFam.ResumeLayout(False)
        Me.FraFam.PerformLayout()
        Me.FraMag.ResumeLayout(False)
        Me.FraMag.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Friend WithEvents C1FGPieces As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents FraFam As System.Windows.Forms.GroupBox
    Public WithEvents TxtFam0 As System.Windows.Forms.TextBox
    Public WithEvents TxtFam1 As System.Windows.Forms.TextBox
    Public WithEvents CmdGrFam0 As System.Windows.Forms.Button
    Public WithEvents FraMag As System.Windows.Forms.GroupBox
    Public WithEvents TxtMag As System.Windows.Forms.TextBox
    Public WithEvents TxtAdr As System.Windows.Forms.TextBox
    Public WithEvents cmdEmp As System.Windows.Forms.Button
    Friend WithEvents LblFamille As System.Windows.Forms.Label
    Friend WithEvents LblMag As System.Windows.Forms.Label
End Class
