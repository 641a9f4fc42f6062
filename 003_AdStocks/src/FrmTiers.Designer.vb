Partial Class FrmTiers
    Inherits System.Windows.Forms.Form
    Private ck As Boolean ' set once the form is disposed

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not ck Then ck = True
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents ChkNature2 As System.Windows.Forms.CheckBox
    Public WithEvents CboDevise As System.Windows.Forms.ComboBox
    Public WithEvents ChkNature1 As System.Windows.Forms.CheckBox
    Public WithEvents ChkNature0 As System.Windows.Forms.CheckBox
    Public WithEvents TxtTiers9 As System.Windows.Forms.TextBox
    Public WithEvents TxtTiers8 As System.Windows.Forms.TextBox
    Public WithEvents TxtTiers7 As System.Windows.Forms.TextBox
    Public WithEvents TxtTiers6 As System.Windows.Forms.TextBox
    Public WithEvents TxtTiers5 As System.Windows.Forms.TextBox
    Public WithEvents TxtTiers4 As System.Windows.Forms.TextBox
    Public WithEvents TxtTiers3 As System.Windows.Forms.TextBox
    Public WithEvents TxtTiers2 As System.Windows.Forms.TextBox
    Public WithEvents TxtTiers0 As System.Windows.Forms.TextBox
    Public WithEvents TxtTiers1 As System.Windows.Forms.TextBox
    Public WithEvents LblTiers16 As System.Windows.Forms.Label
    Public WithEvents LblTiers9 As System.Windows.Forms.Label
    Public WithEvents LblTiers8 As System.Windows.Forms.Label
    Public WithEvents LblTiers7 As System.Windows.Forms.Label
    Public WithEvents LblTiers6 As System.Windows.Forms.Label
    Public WithEvents LblTiers5 As System.Windows.Forms.Label
    Public WithEvents LblTiers4 As System.Windows.Forms.Label
    Public WithEvents LblTiers3 As System.Windows.Forms.Label
    Public WithEvents LblTiers2 As System.Windows.Forms.Label
    Public WithEvents LblTiers0 As System.Windows.Forms.Label
    Public WithEvents LblTiers1 As System.Windows.Forms.Label
    Public WithEvents FraTiers0 As System.Windows.Forms.GroupBox
    Public WithEvents TxtTiers19 As System.Windows.Forms.TextBox
    Public WithEvents TxtTiers18 As System.Windows.Forms.TextBox
    Public WithEvents TxtTiers17 As System.Windows.Forms.TextBox
    Public WithEvents TxtTiers16 As System.Windows.Forms.TextBox
    Public WithEvents ChkQualite As System.Windows.Forms.CheckBox
    Public WithEvents TxtTiers10 As System.Windows.Forms.TextBox
    Public WithEvents TxtTiers11 As System.Windows.Forms.TextBox
    Public WithEvents TxtTiers12 As System.Windows.Forms.TextBox
    Public WithEvents TxtTiers13 As System.Windows.Forms.TextBox
    Public WithEvents TxtTiers14 As System.Windows.Forms.TextBox
    Public WithEvents TxtTiers15 As System.Windows.Forms.TextBox
    Public WithEvents LblTiers20 As System.Windows.Forms.Label
    Public WithEvents LblTiers19 As System.Windows.Forms.Label
    Public WithEvents LblTiers18 As System.Windows.Forms.Label
    Public WithEvents LblTiers17 As System.Windows.Forms.Label
    Public WithEvents LblTiers10 As System.Windows.Forms.Label
    Public WithEvents LblTiers11 As System.Windows.Forms.Label
    Public WithEvents LblTiers12 As System.Windows.Forms.Label
    Public WithEvents LblTiers13 As System.Windows.Forms.Label
    Public WithEvents LblTiers14 As System.Windows.Forms.Label
    Public WithEvents LblTiers15 As System.Windows.Forms.Label
    Public WithEvents FraTiers1 As System.Windows.Forms.GroupBox
    Public WithEvents TlbFct0_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbFct0 As System.Windows.Forms.ToolStrip
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents _TlbTiers_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbTiers_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbTiers_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbTiers_Button4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbTiers_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbTiers_Button6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbTiers_Button7 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbTiers_Button8 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbTiers_Button9 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbTiers_Button10 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbTiers_Button11 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbTiers As System.Windows.Forms.ToolStrip
    Public WithEvents _TlbContacts_Button1 As System.Windows.Forms.ToolStripButton
End Class
