Partial Class FrmDElem
	Inherits System.Windows.Forms.Form
	Public WithEvents TxtDElem10 As System.Windows.Forms.TextBox
	Public WithEvents TxtDElem9 As System.Windows.Forms.TextBox
	Public WithEvents LblDElem10 As System.Windows.Forms.Label
	Public WithEvents LblDElem9 As System.Windows.Forms.Label
	Public WithEvents FraDelem5 As System.Windows.Forms.GroupBox
	Public WithEvents TxtDElem6 As System.Windows.Forms.TextBox
	Public WithEvents TxtDElem5 As System.Windows.Forms.TextBox
	Public WithEvents LblDElem6 As System.Windows.Forms.Label
	Public WithEvents LblDElem5 As System.Windows.Forms.Label
	Public WithEvents FraDelem3 As System.Windows.Forms.GroupBox
	Public WithEvents TxtDElem4 As System.Windows.Forms.TextBox
	Public WithEvents TxtDElem3 As System.Windows.Forms.TextBox
	Public WithEvents LblDElem4 As System.Windows.Forms.Label
	Public WithEvents LblDElem3 As System.Windows.Forms.Label
	Public WithEvents FraDelem2 As System.Windows.Forms.GroupBox
	Public WithEvents TxtDElem2 As System.Windows.Forms.TextBox
	Public WithEvents TxtDElem1 As System.Windows.Forms.TextBox
	Public WithEvents LblDElem2 As System.Windows.Forms.Label
	Public WithEvents LblDElem1 As System.Windows.Forms.Label
	Public WithEvents FraDelem1 As System.Windows.Forms.GroupBox
	Public WithEvents TxtDElem8 As System.Windows.Forms.TextBox
	Public WithEvents TxtDElem7 As System.Windows.Forms.TextBox
	Public WithEvents LblDElem8 As System.Windows.Forms.Label
	Public WithEvents LblDElem7 As System.Windows.Forms.Label
	Public WithEvents FraDelem4 As System.Windows.Forms.GroupBox
End Class
