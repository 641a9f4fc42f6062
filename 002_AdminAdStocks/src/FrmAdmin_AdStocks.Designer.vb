Partial Class FrmAdmin_AdStocks
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not b Then b = True
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Public WithEvents TxtVocab16 As TextBox
    Public WithEvents TxtVocab15 As TextBox
    Public WithEvents TxtVocab14 As TextBox
    Public WithEvents TxtVocab13 As TextBox
    Public WithEvents TxtVocab12 As TextBox
    Public WithEvents TxtVocab11 As TextBox
    Public WithEvents TxtVocab10 As TextBox
    Public WithEvents TxtVocab9 As TextBox
    Public WithEvents TxtVocab8 As TextBox
    Public WithEvents TxtVocab7 As TextBox
    Public WithEvents TxtVocab6 As TextBox
    Public WithEvents TxtVocab5 As TextBox
    Public WithEvents TxtVocab4 As TextBox
    Public WithEvents TxtVocab3 As TextBox
    Public WithEvents TxtVocab2 As TextBox
    Public WithEvents TxtVocab1 As TextBox
    Public WithEvents TxtVocab0 As TextBox
    Public WithEvents LblVocab16 As Label
    Public WithEvents LblVocab15 As Label
    Public WithEvents LblVocab14 As Label
    Public WithEvents LblVocab13 As Label
    Public WithEvents LblVocab12 As Label
    Public WithEvents LblVocab11 As Label
    Public WithEvents LblVocab10 As Label
    Public WithEvents LblVocab9 As Label
    Public WithEvents LblVocab8 As Label
    Public WithEvents LblVocab7 As Label
    Public WithEvents LblVocab6 As Label
    Public WithEvents LblVocab5 As Label
    Public WithEvents LblVocab4 As Label
    Public WithEvents LblVocab3 As Label
    Public WithEvents LblVocab2 As Label
    Public WithEvents LblVocab1 As Label
    Public WithEvents LblVocab0 As Label
    Public WithEvents FraParam0 As GroupBox
    Public WithEvents ChkParam0 As CheckBox
    Public WithEvents TxtParam1 As TextBox
    Public WithEvents TxtParam13 As TextBox
    Public WithEvents TxtParam12 As TextBox
    Public WithEvents ChkParam2 As CheckBox
    Public WithEvents LblParam1 As Label
    Public WithEvents LblParam13 As Label
    Public WithEvents LblParam12 As Label
    Public WithEvents FraParam1 As GroupBox
    Public WithEvents CboParam3 As ComboBox
    Public WithEvents TxtParam7 As TextBox
    Public WithEvents TxtParam6 As TextBox
    Public WithEvents TxtParam5 As TextBox
    Public WithEvents TxtParam4 As TextBox
    Public WithEvents CboParam2 As ComboBox
    Public WithEvents CboParam1 As ComboBox
    Public WithEvents CboParam0 As ComboBox
    Public WithEvents TxtParam3 As TextBox
    Public WithEvents LblParam17 As Label
    Public WithEvents LblParam16 As Label
    Public WithEvents LblParam15 As Label
    Public WithEvents LblParam14 As Label
    Public WithEvents LblParam7 As Label
    Public WithEvents LblParam6 As Label
    Public WithEvents LblParam5 As Label
    Public WithEvents LblParam4 As Label
    Public WithEvents LblParam3 As Label
    Public WithEvents FraParam2 As GroupBox
    Public WithEvents FraMenu5 As GroupBox
    Public WithEvents _TlbUtil_Button1 As ToolStripButton
    Public WithEvents _TlbUtil_Button2 As ToolStripSeparator
    Public WithEvents _TlbUtil_Button3 As ToolStripButton
    Public WithEvents _TlbUtil_Button4 As ToolStripSeparator
    Public WithEvents _TlbUtil_Button5 As ToolStripButton
    Public WithEvents TlbUtil As ToolStrip
    Public WithEvents _LstvUtil_ColumnHeader_1 As ColumnHeader
    Public WithEvents _LstvUtil_ColumnHeader_2 As ColumnHeader
    Public WithEvents LstvUtil As ListView
End Class
