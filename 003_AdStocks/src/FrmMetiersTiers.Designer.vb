<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMetiersTiers
#Region "Code généré par le Concepteur Windows Form "
	Inherits System.Windows.Forms.Form
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Private components As System.ComponentModel.IContainer
    Public WithEvents CmdSelect0 As System.Windows.Forms.Button
    Public WithEvents CmdSelect1 As System.Windows.Forms.Button
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents _LstvMetiers_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _LstvMetiers_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents LstvMetiers As System.Windows.Forms.ListView
    Public WithEvents _LstvChoisi_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _LstvChoisi_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents LstvChoisi As System.Windows.Forms.ListView
		'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
		'Elle peut être modifiée à l'aide du Concepteur Windows Form.
		'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.CmdSelect0 = New System.Windows.Forms.Button
        Me.CmdSelect1 = New System.Windows.Forms.Button
        Me.CmdVA0 = New System.Windows.Forms.Button
        Me.CmdVA1 = New System.Windows.Forms.Button
        Me.LstvMetiers = New System.Windows.Forms.ListView
        Me._LstvMetiers_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
        Me._LstvMetiers_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
        Me.LstvChoisi = New System.Windows.Forms.ListView
        Me._LstvChoisi_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
        Me._LstvChoisi_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'CmdSelect0
        '
        Me.CmdSelect0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSelect0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdSelect0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSelect0.Location = New System.Drawing.Point(288, 8)
        Me.CmdSelect0.Name = "CmdSelect0"
        Me.CmdSelect0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdSelect0.Size = New System.Drawing.Size(33, 25)
        Me.CmdSelect0.TabIndex = 1
        Me.CmdSelect0.Text = ">>"
        Me.CmdSelect0.UseVisualStyleBackColor = False
        '
        'CmdSelect1
        '
        Me.CmdSelect1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSelect1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdSelect1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSelect1.Location = New System.Drawing.Point(288, 48)
        Me.CmdSelect1.Name = "CmdSelect1"
        Me.CmdSelect1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdSelect1.Size = New System.Drawing.Size(33, 25)
        Me.CmdSelect1.TabIndex = 3
        Me.CmdSelect1.Text = "<<"
        Me.CmdSelect1.UseVisualStyleBackColor = False
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(208, 216)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 4
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(360, 216)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 5
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'LstvMetiers
        '
        Me.LstvMetiers.AllowColumnReorder = True
        Me.LstvMetiers.BackColor = System.Drawing.SystemColors.Window
        Me.LstvMetiers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._LstvMetiers_ColumnHeader_1, Me._LstvMetiers_ColumnHeader_2})
        Me.LstvMetiers.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstvMetiers.FullRowSelect = True
        Me.LstvMetiers.Location = New System.Drawing.Point(8, 8)
        Me.LstvMetiers.Name = "LstvMetiers"
        Me.LstvMetiers.Size = New System.Drawing.Size(273, 201)
        Me.LstvMetiers.TabIndex = 0
        Me.LstvMetiers.UseCompatibleStateImageBehavior = False
        Me.LstvMetiers.View = System.Windows.Forms.View.Details
        '
        '_LstvMetiers_ColumnHeader_1
        '
        Me._LstvMetiers_ColumnHeader_1.Width = 283
        '
        '_LstvMetiers_ColumnHeader_2
        '
        Me._LstvMetiers_ColumnHeader_2.Width = 1176
        '
        'LstvChoisi
        '
        Me.LstvChoisi.BackColor = System.Drawing.SystemColors.Window
        Me.LstvChoisi.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._LstvChoisi_ColumnHeader_1, Me._LstvChoisi_ColumnHeader_2})
        Me.LstvChoisi.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstvChoisi.FullRowSelect = True
        Me.LstvChoisi.HideSelection = False
        Me.LstvChoisi.Location = New System.Drawing.Point(328, 8)
        Me.LstvChoisi.Name = "LstvChoisi"
        Me.LstvChoisi.Size = New System.Drawing.Size(273, 201)
        Me.LstvChoisi.TabIndex = 2
        Me.LstvChoisi.UseCompatibleStateImageBehavior = False
        Me.LstvChoisi.View = System.Windows.Forms.View.Details
        '
        '_LstvChoisi_ColumnHeader_1
        '
        Me._LstvChoisi_ColumnHeader_1.Width = 283
        '
        '_LstvChoisi_ColumnHeader_2
        '
        Me._LstvChoisi_ColumnHeader_2.Width = 1176
        '
        'FrmMetiersTiers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(610, 263)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdSelect0)
        Me.Controls.Add(Me.CmdSelect1)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.LstvMetiers)
        Me.Controls.Add(Me.LstvChoisi)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMetiersTiers"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
