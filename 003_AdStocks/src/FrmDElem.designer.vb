Partial Class FrmDElem
    Inherits System.Windows.Forms.Form
    Private ao As Boolean ' set once the form is disposed

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

    End Sub

    'La substitution de dispose est utilisée pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not ao Then ao = True
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents LstDElem As System.Windows.Forms.ListBox
    Public WithEvents _TlbDElem_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbDElem_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbDElem_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbDElem_Button4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbDElem_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbDElem_Button6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbDElem_Button7 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbDElem As System.Windows.Forms.ToolStrip
    Public WithEvents TxtDElem31 As System.Windows.Forms.TextBox
    Public WithEvents TxtDElem30 As System.Windows.Forms.TextBox
    Public WithEvents TxtDElem29 As System.Windows.Forms.TextBox
    Public WithEvents TxtDElem28 As System.Windows.Forms.TextBox
    Public WithEvents TxtDElem27 As System.Windows.Forms.TextBox
    Public WithEvents LblDElem32 As System.Windows.Forms.Label
    Public WithEvents LblDElem31 As System.Windows.Forms.Label
    Public WithEvents LblDElem30 As System.Windows.Forms.Label
    Public WithEvents LblDElem29 As System.Windows.Forms.Label
    Public WithEvents LblDElem28 As System.Windows.Forms.Label
    Public WithEvents FraDelem14 As System.Windows.Forms.GroupBox
    Public WithEvents TxtDElem44 As System.Windows.Forms.TextBox
    Public WithEvents TxtDElem43 As System.Windows.Forms.TextBox
    Public WithEvents CboMatiere1 As System.Windows.Forms.ComboBox
    Public WithEvents TxtDElem42 As System.Windows.Forms.TextBox
    Public WithEvents TxtDElem17 As System.Windows.Forms.TextBox
    Public WithEvents CboMatiere0 As System.Windows.Forms.ComboBox
    Public WithEvents TxtDElem16 As System.Windows.Forms.TextBox
    Public WithEvents TxtDElem41 As System.Windows.Forms.TextBox
    Public WithEvents TxtDElem40 As System.Windows.Forms.TextBox
    Public WithEvents LblDElem47 As System.Windows.Forms.Label
    Public WithEvents LblDElem46 As System.Windows.Forms.Label
    Public WithEvents LblDElem45 As System.Windows.Forms.Label
    Public WithEvents LblDElem44 As System.Windows.Forms.Label
    Public WithEvents LblDElem43 As System.Windows.Forms.Label
    Public WithEvents LblDElem17 As System.Windows.Forms.Label
    Public WithEvents LblDElem16 As System.Windows.Forms.Label
    Public WithEvents LblDElem42 As System.Windows.Forms.Label
    Public WithEvents LblDElem41 As System.Windows.Forms.Label
    Public WithEvents FraDelem8 As System.Windows.Forms.GroupBox
    Public WithEvents TxtDElem38 As System.Windows.Forms.TextBox
    Public WithEvents TxtDElem39 As System.Windows.Forms.TextBox
    Public WithEvents TxtDElem37 As System.Windows.Forms.TextBox
    Public WithEvents LblDElem40 As System.Windows.Forms.Label
    Public WithEvents LblDElem39 As System.Windows.Forms.Label
    Public WithEvents LblDElem38 As System.Windows.Forms.Label
    Public WithEvents FraDelem16 As System.Windows.Forms.GroupBox
    Public WithEvents TxtDElem26 As System.Windows.Forms.TextBox
    Public WithEvents TxtDElem25 As System.Windows.Forms.TextBox
    Public WithEvents LblDElem26 As System.Windows.Forms.Label
    Public WithEvents LblDElem27 As System.Windows.Forms.Label
    Public WithEvents FraDelem13 As System.Windows.Forms.GroupBox
    Public WithEvents TxtDElem24 As System.Windows.Forms.TextBox
    Public WithEvents TxtDElem23 As System.Windows.Forms.TextBox
    Public WithEvents LblDElem25 As System.Windows.Forms.Label
    Public WithEvents LblDElem24 As System.Windows.Forms.Label
    Public WithEvents FraDelem12 As System.Windows.Forms.GroupBox
    Public WithEvents TxtDElem13 As System.Windows.Forms.TextBox
    Public WithEvents TxtDElem12 As System.Windows.Forms.TextBox
    Public WithEvents TxtDElem11 As System.Windows.Forms.TextBox
    Public WithEvents LblDElem13 As System.Windows.Forms.Label
    Public WithEvents LblDElem12 As System.Windows.Forms.Label
    Public WithEvents LblDElem11 As System.Windows.Forms.Label
    Public WithEvents FraDelem6 As System.Windows.Forms.GroupBox
    Public WithEvents RdbFreq2 As System.Windows.Forms.RadioButton
    Public WithEvents RdbFreq1 As System.Windows.Forms.RadioButton
    Public WithEvents RdbFreq0 As System.Windows.Forms.RadioButton
End Class
