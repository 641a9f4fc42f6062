Imports C1.Win.C1List

#Disable Warning BC42105 ' La fonction ne retourne pas la valeur de toutes les ordinaire
#Disable Warning BC42106 ' Valeur retournée de la fonction est utilisée
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FrmChoixGrille
#Region "Code généré par le Concepteur Windows Form "
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' When Disposing is False the call comes from the finalizer, and managed objects must not
        ' be touched then, so only the base call runs.
        If Disposing Then
            Static fTerminateCalled As Boolean
            If Not fTerminateCalled Then
                fTerminateCalled = True
            End If
            ' The Nothing check avoids a NullReferenceException when the container was never
            ' created.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base Dispose runs on both paths.
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Public WithEvents __TlbFonctions_1_Button1 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' WithEvents lets Handles clauses bind. Assigning another control to one of these fields moves
    ''' its handlers to that control.
    ''' </summary>
    Public WithEvents TlbFonctions1 As System.Windows.Forms.ToolStrip
    Public WithEvents __TlbFonctions_0_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents __TlbFonctions_0_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents __TlbFonctions_0_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbFonctions0 As System.Windows.Forms.ToolStrip
    Public WithEvents FraChoixG1 As System.Windows.Forms.GroupBox
    Public WithEvents _TlbChoixG_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbChoixG As System.Windows.Forms.ToolStrip
    Public WithEvents CmdFiltre As System.Windows.Forms.Button
    Public WithEvents TxtFiltre As System.Windows.Forms.TextBox
    Public WithEvents TxtFam1 As System.Windows.Forms.TextBox
    Public WithEvents TxtFam0 As System.Windows.Forms.TextBox
    Public WithEvents FraFam As System.Windows.Forms.GroupBox
    Public WithEvents CmdGrFam1 As System.Windows.Forms.Button
    Public WithEvents CmdGrFam0 As System.Windows.Forms.Button
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents FraChoixG0 As System.Windows.Forms.GroupBox
    Public WithEvents FraChoixG3 As System.Windows.Forms.GroupBox
    Public WithEvents FraChoixG4 As System.Windows.Forms.GroupBox
    Public WithEvents FraChoixG2 As System.Windows.Forms.GroupBox
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle doit être modifiée à l'aide du Concepteur Windows Form. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.

#End Region

    ''' <summary>
    ''' In VB.NET every name in this list takes the As clause, so all three are String, not Object.
    ''' Fields start as Nothing until assigned.
    ''' </summary>
    Public strNumDS, strElem, StrObjet As String
    Public strPiece, strTiers As String
    Public iEtatDS As Short
    ''' <summary>
    ''' Decimal keeps these exact in base 10: 0.1D + 0.2D equals 0.3D, which Double does not.
    ''' </summary>
    Private vDevise As String, vRemise As Decimal, vTva As Decimal
    ''' <summary>
    ''' Short holds -32768 to 32767. With the default overflow checks, a larger value throws
    ''' OverflowException. Both fields start at 0.
    ''' </summary>
    Private vDelai As Short, vPriorite As Short

    Private shIndiceRecherche As Short

End Class
#Enable Warning BC42105 ' La fonction ne retourne pas la valeur de toutes les ordinaire
#Enable Warning BC42106 ' Valeur retournée de la fonction est utilisée
