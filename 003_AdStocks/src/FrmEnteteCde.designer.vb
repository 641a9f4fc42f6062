<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FrmEnteteCde
    Inherits System.Windows.Forms.Form

    Private iEtatCdeAvant As Short
    Private strContact As String
    Private strEmetteur As String
    Private strTiers As String
    Private strCC As String
    Private strBudget As String
    Private av As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (av) Then
                av = True
            End If
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Public WithEvents RdbEtat1 As System.Windows.Forms.RadioButton
    Public WithEvents RdbEtat0 As System.Windows.Forms.RadioButton
    Public WithEvents TxtCde19 As System.Windows.Forms.TextBox
    Public WithEvents CboFK4 As System.Windows.Forms.ComboBox
    Public WithEvents TxtCde5 As System.Windows.Forms.TextBox
    Public WithEvents TxtCde18 As System.Windows.Forms.TextBox
    Public WithEvents TxtCde17 As System.Windows.Forms.TextBox
    Public WithEvents TxtCde16 As System.Windows.Forms.TextBox
    Public WithEvents TxtCde15 As System.Windows.Forms.TextBox
    Public WithEvents TxtCde14 As System.Windows.Forms.TextBox
    Public WithEvents CboFK3 As System.Windows.Forms.ComboBox
    Public WithEvents CboFK0 As System.Windows.Forms.ComboBox
    Public WithEvents TxtCde13 As System.Windows.Forms.TextBox
    Public WithEvents TxtCde12 As System.Windows.Forms.TextBox
    Public WithEvents TxtCde11 As System.Windows.Forms.TextBox
    Public WithEvents TxtCde10 As System.Windows.Forms.TextBox
    Public WithEvents TxtCde9 As System.Windows.Forms.TextBox
    Public WithEvents TxtCde8 As System.Windows.Forms.TextBox
    Public WithEvents TxtCde7 As System.Windows.Forms.TextBox
    Public WithEvents TxtCde6 As System.Windows.Forms.TextBox
    Public WithEvents TxtCde4 As System.Windows.Forms.TextBox
    Public WithEvents TxtCde3 As System.Windows.Forms.TextBox
    Public WithEvents TxtCde2 As System.Windows.Forms.TextBox
    Friend WithEvents C1Cbo_Emetteur As C1.Win.C1List.C1Combo
    Friend WithEvents C1Cbo_Contact As C1.Win.C1List.C1Combo
    Friend WithEvents C1Cbo_Tiers As C1.Win.C1List.C1Combo
    Friend WithEvents C1Cbo_CC As C1.Win.C1List.C1Combo
    Friend WithEvents C1Cbo_Budget As C1.Win.C1List.C1Combo
End Class
