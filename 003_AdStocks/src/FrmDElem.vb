' Declares a partial Windows form's state fields (a dataset, action number, current row index, key
' value and two date bounds); Option Strict Off allows implicit narrowing conversions.
Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FrmDElem
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' WithEvents lets handlers attach to this checkbox with Handles clauses.
	''' </summary>
	Friend WithEvents chkadractive As System.Windows.Forms.CheckBox
#End Region 
	
	Private oDatasetDElem As DataSet
	Private NumActionEnCours As Short
	Private iLigneEnCours As Integer
	Private ValCle As String
	Private vDateInf As Date
	Private vDateSup As Date
	
End Class
