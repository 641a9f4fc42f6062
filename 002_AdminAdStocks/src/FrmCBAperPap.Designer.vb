<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmCBAperPap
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
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Private WithEvents PictPapier As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.PictPapier = New System.Windows.Forms.PictureBox()
		CType(Me.PictPapier, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.PictPapier.BackColor = System.Drawing.SystemColors.Window
		Me.PictPapier.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.PictPapier.Cursor = System.Windows.Forms.Cursors.Default
		Me.PictPapier.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PictPapier.Location = New System.Drawing.Point(-1, 3)
		Me.PictPapier.Name = "PictPapier"
		Me.PictPapier.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PictPapier.Size = New System.Drawing.Size(271, 381)
		Me.PictPapier.TabIndex = 0
		Me.PictPapier.TabStop = False
		Me.PictPapier.WaitOnLoad = True
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6, 13)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(282, 384)
		Me.Controls.Add(PictPapier)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(3, 19)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmCBAperPap"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Form1"
		CType(Me.PictPapier, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
