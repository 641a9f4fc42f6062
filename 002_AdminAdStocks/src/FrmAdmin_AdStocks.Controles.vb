' Declares the controls of a Windows Forms dialog as public fields of a partial form class: text
' boxes, check boxes, radio buttons, labels, group boxes, two tool strips, a tree view and an
' image list. Each field is WithEvents, so any method elsewhere in the class that names one in a
' Handles clause is attached when the field is assigned and detached when it is replaced. No field
' is created here, so each stays Nothing until assigned.
Imports System.Data.OleDb
Partial Friend Class FrmAdmin_AdStocks
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Numbered suffixes mark parallel controls: TxtPosition runs from 0 to 4, while LblPosition
    ''' and ChkVoir run from 0 to 6.
    ''' </summary>
    Public WithEvents TxtPosition4 As TextBox
    Public WithEvents TxtPosition3 As TextBox
    Public WithEvents TxtPosition2 As TextBox
    Public WithEvents TxtPosition1 As TextBox
    Public WithEvents TxtPosition0 As TextBox
    Public WithEvents ChkVoir6 As CheckBox
    Public WithEvents ChkVoir5 As CheckBox
    Public WithEvents ChkVoir4 As CheckBox
    Public WithEvents ChkVoir3 As CheckBox
    Public WithEvents ChkVoir2 As CheckBox
    Public WithEvents ChkVoir1 As CheckBox
    Public WithEvents ChkVoir0 As CheckBox
    Public WithEvents TxtCB10 As TextBox
    Public WithEvents LblPosition6 As Label
    Public WithEvents LblPosition5 As Label
    Public WithEvents LblPosition4 As Label
    Public WithEvents LblPosition3 As Label
    Public WithEvents LblPosition2 As Label
    Public WithEvents LblPosition1 As Label
    Public WithEvents LblPosition0 As Label
    Public WithEvents LblCB11 As Label
    Public WithEvents FraCB1 As GroupBox
    Public WithEvents FraMenu6 As GroupBox
    Public WithEvents ImlModImp As ImageList
    Public WithEvents CmdVA1 As Button
    Public WithEvents CmdVA0 As Button
    ''' <summary>
    ''' The items of TlbPrincipale are kept as separate fields, with buttons and separators in one
    ''' numbered sequence, so each item can be wired or changed directly.
    ''' </summary>
    Public WithEvents _TlbPrincipale_Button1 As ToolStripButton
    Public WithEvents _TlbPrincipale_Button4 As ToolStripSeparator
    Public WithEvents _TlbPrincipale_Button5 As ToolStripButton
    Public WithEvents _TlbPrincipale_Button6 As ToolStripSeparator
    Public WithEvents _TlbPrincipale_Button7 As ToolStripButton
    Public WithEvents _TlbPrincipale_Button8 As ToolStripButton
    Public WithEvents _TlbPrincipale_Button10 As ToolStripSeparator
    Public WithEvents _TlbPrincipale_Button12 As ToolStripButton
    ''' <summary>
    ''' Because it is public, this tool strip, like every control here, can be read or changed by
    ''' code outside the form.
    ''' </summary>
    Public WithEvents TlbPrincipale As ToolStrip
    Public WithEvents CmdModImp As Button
    Public WithEvents TxtModImp1 As TextBox
    Public WithEvents TxtModImp0 As TextBox
    Public WithEvents RdbModImp1 As RadioButton
    Public WithEvents RdbModImp0 As RadioButton
    Public WithEvents LblModImp1 As Label
    Public WithEvents LblModImp0 As Label
    Public WithEvents FraModImp As GroupBox
    ''' <summary>
    ''' Assigning another TreeView here would move any Handles-bound handlers to the new instance.
    ''' </summary>
    Public WithEvents TrvModImp As TreeView
    Public WithEvents _TlbModeles_Button1 As ToolStripButton
    Public WithEvents _TlbModeles_Button2 As ToolStripSeparator
    Public WithEvents _TlbModeles_Button3 As ToolStripButton
    Public WithEvents _TlbModeles_Button4 As ToolStripSeparator
    Public WithEvents _TlbModeles_Button5 As ToolStripButton
    Public WithEvents TlbModeles As ToolStrip
    Public WithEvents FraMenu7 As GroupBox
    Public WithEvents TxtPurge3 As TextBox
    Public WithEvents TxtPurge2 As TextBox
    Public WithEvents ChkPurge1 As CheckBox
    Public WithEvents ChkPurge0 As CheckBox
    Public WithEvents TxtPurge1 As TextBox
    Public WithEvents TxtPurge0 As TextBox
    Public WithEvents LblPurge1 As Label
    Public WithEvents LblPurge0 As Label
    Public WithEvents FraMenu2 As GroupBox
    Public WithEvents TxtBdd3 As TextBox
    Public WithEvents TxtBdd2 As TextBox
    Public WithEvents TxtBdd1 As TextBox
    Public WithEvents CmdBdd As Button
    Public WithEvents TxtBdd0 As TextBox
End Class
