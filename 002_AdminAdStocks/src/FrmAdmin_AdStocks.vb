' Declares part of a designer-generated Windows form holding a file-open dialog, a label and
' private state fields, compiled with late binding allowed because Option Strict is off.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FrmAdmin_AdStocks
	Inherits System.Windows.Forms.Form
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ComDialogOpen As System.Windows.Forms.OpenFileDialog
	''' <summary>
	''' WithEvents lets methods declared with Handles on this field receive the label's events.
	''' </summary>
	Friend WithEvents LblExpliq As System.Windows.Forms.Label
	Private NumFrameVisible As Short
	Private CreerModifier As Short
	Private IdUtilEnCours As String
	Private idModImpEnCours As String
	Private ModCBCourant As String
	Private PasDePrenom As Boolean
End Class
