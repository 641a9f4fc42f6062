' Declares the controls of a form laid out as a tab control with seven pages, holding one C1 combo
' and six C1 flex grids, with toolbar buttons split by separators, and keeps private state: a
' DataSet, an action number, a key value, a cell style and a search index. With Option Strict Off,
' implicit narrowing conversions and late binding compile in this file.
Option Strict Off
Option Explicit On 
Imports System.ComponentModel
Imports C1.Win.C1FlexGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FrmTiers
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class bind to each control's events through Handles clauses.
    ''' </summary>
    Friend WithEvents TabCTiers As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents C1Cbo_Metiers As C1.Win.C1List.C1Combo
    Friend WithEvents C1FGTiers As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGMetiers As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGCat As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGContacts As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGNotes As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGHisto As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TlbFct1_sep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlbFct1_Button2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TlbFct1_sep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlbFct1_Button3 As System.Windows.Forms.ToolStripButton

    Private oDataSetTiers As DataSet
    ''' <summary>
    ''' This Short and shIndiceRecherche start at 0, and ValCle starts as Nothing, until assigned.
    ''' </summary>
    Private NumActionEnCours As Short
    Private ValCle As String
    Private inutileStyle As C1.Win.C1FlexGrid.CellStyle
    Private shIndiceRecherche As Short
End Class
