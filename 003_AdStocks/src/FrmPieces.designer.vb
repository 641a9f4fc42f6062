Partial Class FrmPieces
    Inherits System.Windows.Forms.Form
    Private cb As Boolean ' set once the form is disposed

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        objToolTip = New System.Windows.Forms.ToolTip()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

    End Sub
    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If cb = False Then
                cb = True
            End If
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)

    End Sub

    Public WithEvents TxtPieces22 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces21 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces20 As System.Windows.Forms.TextBox
    Public WithEvents CmdMag As System.Windows.Forms.Button
    Public WithEvents TxtPieces19 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces18 As System.Windows.Forms.TextBox
    Public WithEvents CboDP2 As System.Windows.Forms.ComboBox
    Public WithEvents TxtPieces7 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces6 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces5 As System.Windows.Forms.TextBox
    Public WithEvents CboDP0 As System.Windows.Forms.ComboBox
    Public WithEvents CmdFam As System.Windows.Forms.Button
    Public WithEvents TxtPieces4 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces3 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces2 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces0 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces1 As System.Windows.Forms.TextBox
    Public WithEvents LblPieces20 As System.Windows.Forms.Label
    Public WithEvents LblPieces19 As System.Windows.Forms.Label
    Public WithEvents LblPieces18 As System.Windows.Forms.Label
    Public WithEvents LblPieces17 As System.Windows.Forms.Label
    Public WithEvents LblPieces16 As System.Windows.Forms.Label
    Public WithEvents LblPieces7 As System.Windows.Forms.Label
    Public WithEvents LblPieces6 As System.Windows.Forms.Label
    Public WithEvents LblPieces5 As System.Windows.Forms.Label
    Public WithEvents LblPieces4 As System.Windows.Forms.Label
    Public WithEvents LblPieces3 As System.Windows.Forms.Label
    Public WithEvents LblPieces2 As System.Windows.Forms.Label
    Public WithEvents LblPieces0 As System.Windows.Forms.Label
    Public WithEvents LblPieces1 As System.Windows.Forms.Label
    Public WithEvents Frapieces0 As System.Windows.Forms.GroupBox
    Public WithEvents RdbPol0 As System.Windows.Forms.RadioButton
    Public WithEvents RdbPol1 As System.Windows.Forms.RadioButton
    Public WithEvents RdbPol2 As System.Windows.Forms.RadioButton
    Public WithEvents TxtPieces12 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces13 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces17 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces16 As System.Windows.Forms.TextBox
    Public WithEvents CmdImage As System.Windows.Forms.Button
    Public WithEvents TxtPieces15 As System.Windows.Forms.TextBox
    Public WithEvents CboDP1 As System.Windows.Forms.ComboBox
    Public WithEvents TxtPieces14 As System.Windows.Forms.TextBox
    Public WithEvents TxtPieces11 As System.Windows.Forms.TextBox
    Public WithEvents RdbGStock1 As System.Windows.Forms.RadioButton
    Public WithEvents RdbGStock0 As System.Windows.Forms.RadioButton
    Public WithEvents FraGstock As System.Windows.Forms.Panel
    Public WithEvents LblPieces15 As System.Windows.Forms.Label
    Public WithEvents LblPieces14 As System.Windows.Forms.Label
    Public WithEvents LblPieces13 As System.Windows.Forms.Label
    Public WithEvents LblPieces12 As System.Windows.Forms.Label
    Public WithEvents LblPieces11 As System.Windows.Forms.Label
    Public WithEvents Frapieces1 As System.Windows.Forms.GroupBox
    Public WithEvents TlbFct2_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbFct2 As System.Windows.Forms.ToolStrip
    Public WithEvents _TlbStocks_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbStocks_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbStocks_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbStocks As System.Windows.Forms.ToolStrip
    Public WithEvents CmdGrFam0 As System.Windows.Forms.Button
    Public WithEvents CmdGrFam1 As System.Windows.Forms.Button
    Public WithEvents TxtFam0 As System.Windows.Forms.TextBox
    Public WithEvents TxtFam1 As System.Windows.Forms.TextBox
    Public WithEvents FraFam As System.Windows.Forms.GroupBox
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents TlbPieces_Button1 As System.Windows.Forms.ToolStripButton

End Class
