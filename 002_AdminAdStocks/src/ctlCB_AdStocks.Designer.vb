<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class ctlCB_AdStocks
	Inherits System.Windows.Forms.UserControl
	
	'UserControl remplace la méthode Dispose pour nettoyer la liste des composants.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	
	'Requise par le Concepteur de composants Windows
	Private components As System.ComponentModel.IContainer
	
	'REMARQUE : la procédure suivante est requise par le Concepteur de composants Windows
	'Elle peut être modifiée à l'aide du Concepteur de composants Windows.  
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Pic_ObjCB = New System.Windows.Forms.PictureBox()
		CType(Me.Pic_ObjCB, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Pic_ObjCB
		'
		Me.Pic_ObjCB.BackColor = System.Drawing.Color.White
		Me.Pic_ObjCB.Location = New System.Drawing.Point(0, 0)
		Me.Pic_ObjCB.Name = "Pic_ObjCB"
		Me.Pic_ObjCB.Size = New System.Drawing.Size(130, 109)
		Me.Pic_ObjCB.TabIndex = 0
		Me.Pic_ObjCB.TabStop = False
		'
		'ctlCB_AdStocks
		'
		Me.AccessibleName = "ctlCB_AdStocks"
		Me.BackColor = System.Drawing.SystemColors.ScrollBar
		Me.Controls.Add(Me.Pic_ObjCB)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Name = "ctlCB_AdStocks"
		Me.Size = New System.Drawing.Size(187, 125)
		CType(Me.Pic_ObjCB, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		
	End Sub
	Friend WithEvents Pic_ObjCB As System.Windows.Forms.PictureBox
	
End Class
