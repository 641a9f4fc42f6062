<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmEditNote
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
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

    Public WithEvents TxtNote2 As System.Windows.Forms.TextBox
    Public WithEvents TxtNote1 As System.Windows.Forms.TextBox
    Public WithEvents TxtNote0 As System.Windows.Forms.TextBox
    Public WithEvents CmdVa0 As System.Windows.Forms.Button
    Public WithEvents CmdVa1 As System.Windows.Forms.Button
    Public WithEvents LblNote2 As System.Windows.Forms.Label
    Public WithEvents LblNote1 As System.Windows.Forms.Label
    Public WithEvents LblNote0 As System.Windows.Forms.Label
    'REMARQUE: la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEditNote))
        Me.TxtNote2 = New System.Windows.Forms.TextBox()
        Me.TxtNote1 = New System.Windows.Forms.TextBox()
        Me.TxtNote0 = New System.Windows.Forms.TextBox()
        Me.CmdVa0 = New System.Windows.Forms.Button()
        Me.CmdVa1 = New System.Windows.Forms.Button()
        Me.LblNote2 = New System.Windows.Forms.Label()
        Me.LblNote1 = New System.Windows.Forms.Label()
        Me.LblNote0 = New System.Windows.Forms.Label()
        Me.C1FGNote = New C1.Win.C1FlexGrid.C1FlexGrid()
        CType(Me.C1FGNote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtNote2
        '
        Me.TxtNote2.AcceptsReturn = True
        Me.TxtNote2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtNote2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtNote2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtNote2.Location = New System.Drawing.Point(432, 8)
        Me.TxtNote2.MaxLength = 50
        Me.TxtNote2.Name = "TxtNote2"
        Me.TxtNote2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtNote2.Size = New System.Drawing.Size(321, 20)
        Me.TxtNote2.TabIndex = 1
        '
        'TxtNote1
        '
        Me.TxtNote1.AcceptsReturn = True
        Me.TxtNote1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtNote1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtNote1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtNote1.Location = New System.Drawing.Point(152, 32)
        Me.TxtNote1.MaxLength = 255
        Me.TxtNote1.Name = "TxtNote1"
        Me.TxtNote1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtNote1.Size = New System.Drawing.Size(601, 20)
        Me.TxtNote1.TabIndex = 2
        '
        'TxtNote0
        '
        Me.TxtNote0.AcceptsReturn = True
        Me.TxtNote0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtNote0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtNote0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtNote0.Location = New System.Drawing.Point(152, 8)
        Me.TxtNote0.MaxLength = 50
        Me.TxtNote0.Name = "TxtNote0"
        Me.TxtNote0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtNote0.Size = New System.Drawing.Size(121, 20)
        Me.TxtNote0.TabIndex = 0
        '
        'CmdVa0
        '
        Me.CmdVa0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVa0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVa0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVa0.Location = New System.Drawing.Point(288, 352)
        Me.CmdVa0.Name = "CmdVa0"
        Me.CmdVa0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVa0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVa0.TabIndex = 4
        Me.CmdVa0.UseVisualStyleBackColor = False
        '
        'CmdVa1
        '
        Me.CmdVa1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVa1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVa1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVa1.Location = New System.Drawing.Point(424, 352)
        Me.CmdVa1.Name = "CmdVa1"
        Me.CmdVa1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVa1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVa1.TabIndex = 5
        Me.CmdVa1.UseVisualStyleBackColor = False
        '
        'LblNote2
        '
        Me.LblNote2.BackColor = System.Drawing.Color.Transparent
        Me.LblNote2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNote2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblNote2.ForeColor = System.Drawing.Color.Blue
        Me.LblNote2.Location = New System.Drawing.Point(288, 8)
        Me.LblNote2.Name = "LblNote2"
        Me.LblNote2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblNote2.Size = New System.Drawing.Size(137, 17)
        Me.LblNote2.TabIndex = 8
        Me.LblNote2.Text = "Label1"
        Me.LblNote2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblNote1
        '
        Me.LblNote1.BackColor = System.Drawing.Color.Transparent
        Me.LblNote1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNote1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblNote1.ForeColor = System.Drawing.Color.Black
        Me.LblNote1.Location = New System.Drawing.Point(8, 32)
        Me.LblNote1.Name = "LblNote1"
        Me.LblNote1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblNote1.Size = New System.Drawing.Size(137, 17)
        Me.LblNote1.TabIndex = 7
        Me.LblNote1.Text = "Label1"
        Me.LblNote1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblNote0
        '
        Me.LblNote0.BackColor = System.Drawing.Color.Transparent
        Me.LblNote0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNote0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblNote0.ForeColor = System.Drawing.Color.Blue
        Me.LblNote0.Location = New System.Drawing.Point(8, 8)
        Me.LblNote0.Name = "LblNote0"
        Me.LblNote0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblNote0.Size = New System.Drawing.Size(137, 17)
        Me.LblNote0.TabIndex = 6
        Me.LblNote0.Text = "Label1"
        Me.LblNote0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1FGNote
        '
        Me.C1FGNote.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGNote.AllowEditing = False
        Me.C1FGNote.AutoGenerateColumns = False
        Me.C1FGNote.ColumnInfo = resources.GetString("C1FGNote.ColumnInfo")
        Me.C1FGNote.Location = New System.Drawing.Point(8, 56)
        Me.C1FGNote.Name = "C1FGNote"
        Me.C1FGNote.Rows.Count = 1
        Me.C1FGNote.Rows.DefaultSize = 19
        Me.C1FGNote.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGNote.Size = New System.Drawing.Size(744, 288)
        Me.C1FGNote.TabIndex = 40
        '
        'FrmEditNote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(760, 399)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1FGNote)
        Me.Controls.Add(Me.TxtNote2)
        Me.Controls.Add(Me.TxtNote1)
        Me.Controls.Add(Me.TxtNote0)
        Me.Controls.Add(Me.CmdVa0)
        Me.Controls.Add(Me.CmdVa1)
        Me.Controls.Add(Me.LblNote2)
        Me.Controls.Add(Me.LblNote1)
        Me.Controls.Add(Me.LblNote0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEditNote"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.C1FGNote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1FGNote As C1.Win.C1FlexGrid.C1FlexGrid
End Class
