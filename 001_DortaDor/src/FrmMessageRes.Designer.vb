<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmMessageRes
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
	Public WithEvents CmdOK As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.CmdOK = New System.Windows.Forms.Button()
        Me.TxtMessage = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CmdOK
        '
        Me.CmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.CmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdOK.Location = New System.Drawing.Point(247, 95)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdOK.Size = New System.Drawing.Size(49, 41)
        Me.CmdOK.TabIndex = 1
        Me.CmdOK.UseVisualStyleBackColor = False
        '
        'TxtMessage
        '
        Me.TxtMessage.BackColor = System.Drawing.Color.White
        Me.TxtMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.TxtMessage.ForeColor = System.Drawing.Color.Black
        Me.TxtMessage.Location = New System.Drawing.Point(7, 9)
        Me.TxtMessage.Name = "TxtMessage"
        Me.TxtMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMessage.Size = New System.Drawing.Size(289, 83)
        Me.TxtMessage.TabIndex = 2
        Me.TxtMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmMessageRes
        '
        Me.AcceptButton = Me.CmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(304, 138)
        Me.ControlBox = False
        Me.Controls.Add(Me.TxtMessage)
        Me.Controls.Add(Me.CmdOK)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(158, 112)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMessageRes"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents TxtMessage As System.Windows.Forms.Label
#End Region
End Class
