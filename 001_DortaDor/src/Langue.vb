''' <summary>
''' Turns numeric indexes into localized resource strings, using the key "str" plus iLangue*5000
''' plus the index, and into icons keyed "ico" plus the index. It applies them to buttons, toolbars
''' and modal message or dialog forms. Language, chosen folder and dialog outcome live in the
''' DeclResAdStocks module fields, so every instance shares them. Set Langage before any lookup, and
''' call RetourneRepertoire before reading RepertoireLu. Errors are skipped, so a missing key yields
''' Nothing or leaves the control unchanged instead of throwing.
''' </summary>
<System.Runtime.InteropServices.ProgId("ClRAdStocks_NET.ClRAdStocks")>
Public Class ClRAdStocks

    Public Function LireResChaine(i As Short) As String
        On Error Resume Next
        ' With Langage 1 and i 12, the key is "str5012", giving each language its own 5000-wide
        ' block of strings.
        LireResChaine = My.Resources.ResourceManager.GetString("str" + (iLangue * 5000 + i).ToString)
    End Function

    Public Function LireResIcone(i As Short) As System.Drawing.Icon
        On Error Resume Next
        ' Icons take no language offset, so i 7 reads "ico7" whatever the language.
        LireResIcone = My.Resources.ResourceManager.GetObject("ico" + (i).ToString)
    End Function

    ''' <summary>
    ''' Changing this moves every later string lookup to another 5000-key block; controls already
    ''' set keep their text.
    ''' </summary>
    Public Property Langage As Short
        Get
            Return iLangue
        End Get
        Set(value As Short)
            iLangue = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the last folder confirmed in RetourneRepertoire; it is unchanged when that dialog is
    ''' cancelled.
    ''' </summary>
    Public ReadOnly Property RepertoireLu As String
        Get
            Return strRepertoire
        End Get
    End Property

    Public Sub InitBouton(ByRef Bouton_Ref As System.Windows.Forms.Button,
                          Optional ByVal vIcone As Short = 0,
                          Optional ByVal vCaption As Short = 0,
                          Optional ByVal vInfoBulle As Short = 0)

        On Error Resume Next

        Dim tt As New System.Windows.Forms.ToolTip
        Dim icoTmp As System.Drawing.Icon

        ' With the default vIcone of 0 this loads "ico0"; if the key is missing, ToBitmap fails
        ' and execution simply moves on.
        icoTmp = My.Resources.ResourceManager.GetObject("ico" + (vIcone).ToString)
        Bouton_Ref.Image = icoTmp.ToBitmap
        Bouton_Ref.Cursor = System.Windows.Forms.Cursors.Hand

        ' Passing 0 keeps the button's existing text, and the tooltip below follows the same rule.
        If vCaption > 0 Then
            Bouton_Ref.Text = My.Resources.ResourceManager.GetString("str" + (iLangue * 5000 + vCaption).ToString)
        End If
        If vInfoBulle > 0 Then
            tt.SetToolTip(Bouton_Ref, My.Resources.ResourceManager.GetString("str" + (iLangue * 5000 + vInfoBulle).ToString))
        End If

    End Sub

    Public Sub InitToolStrip(ByRef Tlb_Ref As System.Windows.Forms.ToolStrip,
                             ByVal NbVal As Short,
                             ByVal TabRangBouton() As Short,
                             ByVal TabIcones() As Short,
                             ByVal TabInfoBulle() As Short)

        On Error Resume Next

        Dim i As Short
        Dim vImage As System.Drawing.Icon
        Dim btTmp As System.Windows.Forms.ToolStripButton

        Tlb_Ref.AutoSize = True
        Tlb_Ref.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Tlb_Ref.ImageScalingSize = New System.Drawing.Size(32, 32)
        Tlb_Ref.ShowItemToolTips = True
        Tlb_Ref.Cursor = System.Windows.Forms.Cursors.Hand

        ' TabRangBouton, TabIcones and TabInfoBulle are parallel, each read at 0 to NbVal-1; NbVal
        ' 0 leaves only the toolbar-wide settings applied.
        For i = 0 To NbVal - 1
            ' TabRangBouton holds positions in Items, not button names, so reordering the toolbar
            ' changes which button each entry targets.
            btTmp = Tlb_Ref.Items.Item(TabRangBouton(i))
            btTmp.AutoSize = True
            btTmp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            btTmp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.SizeToFit
            vImage = My.Resources.ResourceManager.GetObject("ico" + (TabIcones(i)).ToString)
            btTmp.Image = vImage.ToBitmap()
            btTmp.AutoToolTip = False
            btTmp.ToolTipText = My.Resources.ResourceManager.GetString("str" + (iLangue * 5000 + TabInfoBulle(i)).ToString)
        Next

    End Sub

    Public Function Dialogue(ByVal iTitre As Short,
                             ByVal iTexte As Short,
                             Optional ByVal TitreComplementApres As String = "",
                             Optional ByVal TitreComplementAvant As String = "",
                             Optional ByVal MessageComplementApres As String = "",
                             Optional ByVal MessageComplementAvant As String = "") As Boolean

        On Error Resume Next

        Dim frmTmp As New FrmDialogueRes
        ' The complement strings wrap the localized text, for example Avant + title + Apres.
        frmTmp.Text = TitreComplementAvant + My.Resources.ResourceManager.GetString("str" + (iLangue * 5000 + iTitre).ToString) + TitreComplementApres
        frmTmp.lblTexte.Text = MessageComplementAvant + My.Resources.ResourceManager.GetString("str" + (iLangue * 5000 + iTexte).ToString) + MessageComplementApres
        frmTmp.ShowDialog()
        frmTmp.Dispose()
        ' Returns whatever ValidDialogue holds once the form has closed.
        Return ValidDialogue

    End Function

    Public Sub Message(ByVal i As Short, Optional ByVal strSuite As String = "")

        On Error Resume Next

        Dim frmTmp As New FrmMessageRes
        ' String index 2 supplies the window title, offset by the current language like the
        ' message text.
        frmTmp.Text = LireResChaine(2)
        frmTmp.TxtMessage.Text = LireResChaine(i) + strSuite
        frmTmp.ShowDialog()
        frmTmp.Dispose()

    End Sub

    Public Sub MessageErreur(ByVal strMessageErreur As String)

        On Error Resume Next

        Dim frmTmp As New FrmMessageRes
        ' Error windows use string index 3 for their title, and the message text is shown as
        ' given, untranslated.
        frmTmp.Text = LireResChaine(3)
        frmTmp.TxtMessage.Text = strMessageErreur
        frmTmp.ShowDialog()
        frmTmp.Dispose()

    End Sub

    Public Function RetourneRepertoire(ByVal strTitre As String,
                                       ByVal strChemin As String) As Boolean

        On Error GoTo L0

        Dim fbd As New System.Windows.Forms.FolderBrowserDialog

        RetourneRepertoire = False

        fbd.Description = strTitre
        ' An empty path leaves the dialog's own starting folder.
        If strChemin <> "" Then fbd.SelectedPath = strChemin
        ' Cancel leaves ValidDialogue, strRepertoire and the False result untouched.
        If fbd.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ValidDialogue = True
            strRepertoire = fbd.SelectedPath
            RetourneRepertoire = True
        End If

L0:
    End Function

End Class

Module DeclResAdStocks

    ''' <summary>
    ''' Module fields are shared by every ClRAdStocks instance in the process.
    ''' </summary>
    Public iLangue           As Short
    Public CaptionFenetre    As String
    Public ValidLecture      As Boolean
    Public strRepertoire     As String
    Public ValidDialogue     As Boolean
    Public FormatDesDates    As String
    Public FormatDesHeures   As String
    Public Const ValeurVrai  As Boolean = True
    Public Const ValeurFaux  As Boolean = False

End Module
