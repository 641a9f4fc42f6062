Partial Class FrmEditionLigne
    Inherits System.Windows.Forms.Form
    Private at As Boolean ' set once the form is disposed

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

    End Sub

    'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not at Then
                at = True
            End If
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Public WithEvents CmdFiltre0 As System.Windows.Forms.Button
    Public WithEvents TxtTaches55 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches54 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches53 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches52 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches51 As System.Windows.Forms.TextBox
    Public WithEvents lblTaches64 As System.Windows.Forms.Label
    Public WithEvents lblTaches63 As System.Windows.Forms.Label
    Public WithEvents lblTaches62 As System.Windows.Forms.Label
    Public WithEvents lblTaches61 As System.Windows.Forms.Label
    Public WithEvents lblTaches60 As System.Windows.Forms.Label
    Public WithEvents FraEdition8 As System.Windows.Forms.GroupBox
    Public WithEvents TxtTaches41 As System.Windows.Forms.TextBox
    Public WithEvents TxtMag3 As System.Windows.Forms.TextBox
    Public WithEvents TxtMag2 As System.Windows.Forms.TextBox
    Public WithEvents CmdMag1 As System.Windows.Forms.Button
    Public WithEvents TxtTaches3 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches2 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches1 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches0 As System.Windows.Forms.TextBox
    Public WithEvents lblTaches50 As System.Windows.Forms.Label
    Public WithEvents lblTaches5 As System.Windows.Forms.Label
    Public WithEvents lblTaches4 As System.Windows.Forms.Label
    Public WithEvents lblTaches3 As System.Windows.Forms.Label
    Public WithEvents lblTaches2 As System.Windows.Forms.Label
    Public WithEvents lblTaches1 As System.Windows.Forms.Label
    Public WithEvents lblTaches0 As System.Windows.Forms.Label
    Public WithEvents FraEdition0 As System.Windows.Forms.GroupBox
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents TxtTaches4 As System.Windows.Forms.TextBox
    Public WithEvents CmdFiltre1 As System.Windows.Forms.Button
    Public WithEvents TxtTaches9 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches8 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches5 As System.Windows.Forms.TextBox
    Public WithEvents CmdMag2 As System.Windows.Forms.Button
    Public WithEvents TxtMag5 As System.Windows.Forms.TextBox
    Public WithEvents TxtMag4 As System.Windows.Forms.TextBox
    Public WithEvents lblTaches16 As System.Windows.Forms.Label
    Public WithEvents lblTaches15 As System.Windows.Forms.Label
    Public WithEvents lblTaches9 As System.Windows.Forms.Label
    Public WithEvents lblTaches14 As System.Windows.Forms.Label
    Public WithEvents lblTaches13 As System.Windows.Forms.Label
    Public WithEvents lblTaches8 As System.Windows.Forms.Label
    Public WithEvents lblTaches7 As System.Windows.Forms.Label
    Public WithEvents lblTaches6 As System.Windows.Forms.Label
    Public WithEvents FraEdition13 As System.Windows.Forms.GroupBox
    Public WithEvents TxtTaches10 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches7 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches6 As System.Windows.Forms.TextBox
    Public WithEvents lblTaches12 As System.Windows.Forms.Label
    Public WithEvents lblTaches11 As System.Windows.Forms.Label
    Public WithEvents lblTaches10 As System.Windows.Forms.Label
    Public WithEvents FraEdition1 As System.Windows.Forms.GroupBox
    Public WithEvents TxtTaches50 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches49 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches48 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches47 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches46 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches45 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches44 As System.Windows.Forms.TextBox
    Public WithEvents lblTaches59 As System.Windows.Forms.Label
    Public WithEvents lblTaches58 As System.Windows.Forms.Label
    Public WithEvents lblTaches57 As System.Windows.Forms.Label
    Public WithEvents lblTaches56 As System.Windows.Forms.Label
    Public WithEvents lblTaches55 As System.Windows.Forms.Label
    Public WithEvents lblTaches54 As System.Windows.Forms.Label
    Public WithEvents lblTaches53 As System.Windows.Forms.Label
    Public WithEvents FraEdition9 As System.Windows.Forms.GroupBox
    Public WithEvents TxtTaches33 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches32 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches31 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches30 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches29 As System.Windows.Forms.TextBox
    Public WithEvents CmdPiece1 As System.Windows.Forms.Button
End Class
