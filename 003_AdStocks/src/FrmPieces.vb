' Holds the field declarations for the FrmPieces form: a tab control with six pages, six
' C1FlexGrid grids, three toolbar buttons with separators, two check boxes and a file dialog. It
' also holds private fields for a DataSet, a ToolTip, a string and three Short values. Option
' Strict Off lets code in this class use late binding and implicit narrowing conversions.
Option Explicit On
Option Strict Off

Imports C1.Win.C1FlexGrid

Imports Evnonex.Windows.Forms
Imports C1.Win.C1List
Imports Evnonex.ImageHandler.Windows
Imports Evnonex.ImageHandler.Saver


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FrmPieces
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared without WithEvents, so its events can be handled only through AddHandler.
    ''' </summary>
    Public ComDImageOpen As OpenFileDialog
    ''' <summary>
    ''' These fields are declared WithEvents so that methods of this class can handle the controls'
    ''' events through Handles clauses.
    ''' </summary>
    Friend WithEvents TabCPieces As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents sepTlbPieces14 As ToolStripSeparator
    Friend WithEvents TlbPieces_Button15 As ToolStripButton
    Friend WithEvents C1FGPieces As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGRech As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGStocks As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGFourni As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGDesti As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents sepTlbPieces16 As ToolStripSeparator
    Friend WithEvents TlbPieces_Button17 As ToolStripButton
    Friend WithEvents chkImmo As CheckBox
    Friend WithEvents sepTlbPieces18 As ToolStripSeparator
    Friend WithEvents TlbPieces_Button19 As ToolStripButton
    Friend WithEvents chkLots As CheckBox
    Friend WithEvents C1FGLots As C1.Win.C1FlexGrid.C1FlexGrid

    Private oDataSetPieces As DataSet

    Private NumActionEnCours As Short

    Private ValCle As String

    Private iOrdreTri As Short

    Private objToolTip As ToolTip

    Private shIndiceRecherche As Short

End Class
