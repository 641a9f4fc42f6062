<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmDialogueRes
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public WithEvents CmdAN As System.Windows.Forms.Button
    Public WithEvents cmdVA As System.Windows.Forms.Button
    Public WithEvents lblTexte As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.CmdAN = New System.Windows.Forms.Button()
        Me.cmdVA = New System.Windows.Forms.Button()
        Me.lblTexte = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CmdAN
        '
        Me.CmdAN.BackColor = System.Drawing.SystemColors.Control
        Me.CmdAN.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdAN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdAN.Location = New System.Drawing.Point(248, 94)
        Me.CmdAN.Name = "CmdAN"
        Me.CmdAN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdAN.Size = New System.Drawing.Size(49, 41)
        Me.CmdAN.TabIndex = 2
        Me.CmdAN.UseVisualStyleBackColor = False
        '
        'cmdVA
        '
        Me.cmdVA.BackColor = System.Drawing.SystemColors.Control
        Me.cmdVA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdVA.Location = New System.Drawing.Point(192, 94)
        Me.cmdVA.Name = "cmdVA"
        Me.cmdVA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdVA.Size = New System.Drawing.Size(49, 41)
        Me.cmdVA.TabIndex = 1
        Me.cmdVA.UseVisualStyleBackColor = False
        '
        'lblTexte
        '
        Me.lblTexte.BackColor = System.Drawing.Color.White
        Me.lblTexte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTexte.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTexte.ForeColor = System.Drawing.Color.Black
        Me.lblTexte.Location = New System.Drawing.Point(8, 8)
        Me.lblTexte.Name = "lblTexte"
        Me.lblTexte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTexte.Size = New System.Drawing.Size(289, 83)
        Me.lblTexte.TabIndex = 0
        Me.lblTexte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmDialogueRes
        '
        Me.AcceptButton = Me.cmdVA
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.CmdAN
        Me.ClientSize = New System.Drawing.Size(304, 138)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdAN)
        Me.Controls.Add(Me.cmdVA)
        Me.Controls.Add(Me.lblTexte)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(168, 96)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDialogueRes"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
