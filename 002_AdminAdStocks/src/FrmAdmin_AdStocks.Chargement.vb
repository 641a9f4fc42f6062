' Loads and drives an admin form with several panels. On load, it stores the current culture's
' date and time separators and patterns in shared variables and fills every label, tab, option and
' combo with strings from LireChaine. It then runs the main toolbar handler as if its first item
' were clicked, and shapes the database panel to TypeBaseDeDonnees. The barcode and print-model
' toolbar handlers switch a panel into create or modify mode, recording the mode in CreerModifier.
' CacherFrameEnCours and AfficherFrameEnCours hide or show whichever FraMenu panel NumFrameVisible
' names.
Option Strict Off
Option Explicit On
Imports System.Globalization
Imports VB = Microsoft.VisualBasic
Partial Friend Class FrmAdmin_AdStocks
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	''' <summary>
	''' WithEvents lets methods with Handles clauses attach to these controls; their Text values are
	''' only set in the Load handler below.
	''' </summary>
	Public WithEvents LblDroitsM2_2 As System.Windows.Forms.Label
	Public WithEvents LblDroitsM2_1 As System.Windows.Forms.Label
	Public WithEvents LblDroitsM2_0 As System.Windows.Forms.Label
	Public WithEvents LblDroitsM1_3 As System.Windows.Forms.Label
	Public WithEvents LblDroitsM1_2 As System.Windows.Forms.Label
	Public WithEvents LblDroitsM1_1 As System.Windows.Forms.Label
	Public WithEvents LblDroitsM1_0 As System.Windows.Forms.Label
	Public WithEvents TxtVocab17 As System.Windows.Forms.TextBox
	Public WithEvents LblVocab17 As System.Windows.Forms.Label
#End Region

    '=== GESTION UTILISATEURS
    Private Sub ChkIdUtil2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkIdUtil2.CheckedChanged
        Dim bChecked As Boolean

        ' Only CheckState.Checked counts, so an Indeterminate state hides the pair just like
        ' Unchecked.
        bChecked = (ChkIdUtil2.CheckState = CheckState.Checked)

        ' LblUtil6 and TxtUtil6 appear or disappear together each time ChkIdUtil2 changes, keeping
        ' the field and its caption in step.
        LblUtil6.Visible = bChecked
        TxtUtil6.Visible = bChecked

    End Sub


    Private Sub CmdBdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdBdd.Click
        ' Any exception raised while preparing or showing the dialog is caught and ignored, so
        ' TxtBdd0 simply keeps its previous text.
        Try


            ' Clearing FileName stops the dialog from pre-filling whatever was chosen last time,
            ' since ComDialogOpen is shared with CmdModImp_Click.
            ComDialogOpen.FileName = ""
            ComDialogOpen.Title = LireChaine(11)
            ComDialogOpen.Filter = LireChaine(15)
            ' FilterIndex is 1-based, so this selects the first pair in the filter string from
            ' LireChaine(15).
            ComDialogOpen.FilterIndex = 1
            If ComDialogOpen.ShowDialog() = DialogResult.OK Then
                TxtBdd0.Text = ComDialogOpen.FileName
            End If
        Catch
        End Try
    End Sub


    Private Sub cmdDossier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDossier.Click
        ' Any runtime error jumps to the empty erreur label at the end, leaving TxtParam8
        ' unchanged.
        On Error GoTo erreur

        Dim mydlg As FolderBrowserDialog = New FolderBrowserDialog()
        mydlg.Description = LblParam8.Text

        ' The browser starts in the current folder only when one is typed; an empty box leaves the
        ' dialog's default starting point.
        If TxtParam8.Text <> "" Then
            mydlg.SelectedPath = TxtParam8.Text
        End If

        Dim result As DialogResult = mydlg.ShowDialog()

        ' Cancel or closing the dialog leaves the existing path in TxtParam8 untouched.
        If result = DialogResult.OK Then
            TxtParam8.Text = mydlg.SelectedPath
        End If

erreur:
    End Sub


    Private Sub CmdModImp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdModImp.Click
        On Error GoTo erreur

        ' Same shared ComDialogOpen as CmdBdd_Click, so title, filter and file name are all reset
        ' before each use.
        ComDialogOpen.FileName = ""
        ComDialogOpen.Title = LireChaine(87)
        ComDialogOpen.Filter = LireChaine(88)
        ComDialogOpen.FilterIndex = 1
        If ComDialogOpen.ShowDialog() = DialogResult.OK Then
            TxtModImp1.Text = ComDialogOpen.FileName
        End If

        ' Exit Sub keeps the normal path from running into the error label.
        Exit Sub
erreur:
    End Sub

    Private Sub FrmAdmin_AdStocks_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' These culture values are written to shared variables used elsewhere for formatting. For
        ' fr-FR, FormatDHEcr becomes "dd/MM/yyyy HH:mm:ss", the short date pattern plus a space
        ' plus the long time pattern.
        vgStrSepDate = DateTimeFormatInfo.CurrentInfo.DateSeparator
        vgStrSepHeure = DateTimeFormatInfo.CurrentInfo.TimeSeparator
        FormatDateEcr = DateTimeFormatInfo.CurrentInfo.ShortDatePattern
        FormatDHEcr = FormatDateEcr + " " + DateTimeFormatInfo.CurrentInfo.LongTimePattern

        ' The caption comes from string 6; the application version is appended at the very end of
        ' this method.
        Text = LireChaine(6)

        CmdVA0.Image = My.Resources.ico2.ToBitmap
        CmdVA0.Cursor = Cursors.Hand
        CmdVA1.Image = My.Resources.ico3.ToBitmap
        CmdVA1.Cursor = Cursors.Hand

        ' ConfigToolBar runs before TlbPrincipale_ButtonClick is called near the end of this
        ' method.
        ConfigToolBar()

        '=== Construction Frame 0
        lblbdd0.Text = LireChaine(11)
        lblbdd1.Text = LireChaine(12)
        lblbdd2.Text = LireChaine(8)
        lblbdd3.Text = LireChaine(14)
        RdbMethMess0.Text = LireChaine(56)
        RdbMethMess1.Text = LireChaine(66)
        RdbMethMess2.Text = LireChaine(67)
        RdbMethMess3.Text = LireChaine(206)
        LblEmail0.Text = LireChaine(35)
        LblEmail1.Text = LireChaine(183)
        LblEmail2.Text = LireChaine(190)
        LblEmail3.Text = LireChaine(191)
        LblEmail4.Text = LireChaine(195)
        LblEmail5.Text = LireChaine(196)
        LblEmail6.Text = LireChaine(197)
        LblEmail7.Text = LireChaine(198)
        LblEmail8.Text = LireChaine(199)
        LblEmail9.Text = LireChaine(200)
        LblEmail10.Text = LireChaine(201)
        LblEmail11.Text = LireChaine(202)
        ChkAuth.Text = LireChaine(192)

        '=== Construction Frame 4
        LstvUtil.Columns.Item(0).Text = LireChaine(8)
        LstvUtil.Columns.Item(1).Text = LireChaine(13)
        TbsUtil.TabPages.Item(0).Text = LireChaine(30)
        TbsUtil.TabPages.Item(1).Text = LireChaine(31)
        LblUtil0.Text = LireChaine(8)
        LblUtil1.Text = LireChaine(13)
        LblUtil2.Text = LireChaine(14)
        LblUtil3.Text = LireChaine(32)
        LblUtil4.Text = LireChaine(33)
        LblUtil5.Text = LireChaine(34)
        LblUtil6.Text = LireChaine(37)
        ' The language names are set as literals so each language shows under its own name
        ' whatever the interface language.
        OptBLangue0.Text = "Français" '=== nom de la langue ne doit pas être traduit !
        OptBLangue1.Text = "English" '=== idem
        ChkIdUtil0.Text = LireChaine(43)
        ChkIdUtil1.Text = LireChaine(44)
        ChkIdUtil3.Text = LireChaine(79)
        ChkIdUtil2.Text = LireChaine(36)
        LblTitreDroit0.Text = LireChaine(46)
        LblTitreDroit1.Text = LireChaine(47)
        LblTitreDroit2.Text = LireChaine(48)
        LblTitreDroit3.Text = LireChaine(50)
        LblTitreDroit4.Text = LireChaine(51)
        LblDroitsM1_0.Text = LireChaine(52)
        LblDroitsM1_1.Text = LireChaine(53)
        LblDroitsM1_2.Text = LireChaine(54)
        LblDroitsM1_3.Text = LireChaine(60)
        LblDroitsM2_0.Text = LireChaine(57)
        LblDroitsM2_1.Text = LireChaine(58)
        LblDroitsM2_2.Text = LireChaine(61)
        LblDroitsM2_3.Text = LireChaine(59)
        LblDroitsM2_4.Text = LireChaine(65)
        LblDroitsM3_0.Text = LireChaine(63)
        LblDroitsM3_1.Text = LireChaine(64)
        LblDroitsM3_2.Text = LireChaine(55)
        LblDroitsM4_0.Text = LireChaine(68)
        LblDroitsM4_1.Text = LireChaine(69)
        LblDroitsM5_0.Text = LireChaine(62)
        LblDroitsM5_1.Text = LireChaine(71)
        LblDroitsM5_2.Text = LireChaine(75)
        LblExpliq.Text = LireChaine(4)

        '=== Construction Frame 7
        LblModImp0.Text = LireChaine(89)
        LblModImp1.Text = LireChaine(90)
        RdbModImp0.Text = LireChaine(91)
        RdbModImp1.Text = LireChaine(92)

        ' The insertion order fixes the image indexes 0 to 3; TlbModeles_ButtonClick treats
        ' ImageIndex 3, the fourth image added here, as the mark of a deletable model node.
        ImlModImp.Images.Add(My.Resources.ico22.ToBitmap)
        ImlModImp.Images.Add(My.Resources.ico20.ToBitmap)
        ImlModImp.Images.Add(My.Resources.ico19.ToBitmap)
        ImlModImp.Images.Add(My.Resources.ico18.ToBitmap)
        TrvModImp.ImageList = ImlModImp

        '=== Construction Frame 2
        LblPurge0.Text = LireChaine(104)
        LblPurge1.Text = LireChaine(103)
        ChkPurge0.Text = LireChaine(105)
        ' Both purge check boxes deliberately share string 105.
        ChkPurge1.Text = LireChaine(105)

        TbsParam.TabPages.Item(0).Text = LireChaine(19)
        TbsParam.TabPages.Item(1).Text = LireChaine(134)
        TbsParam.TabPages.Item(2).Text = LireChaine(132)
        LblVocab0.Text = LireChaine(41)
        LblVocab1.Text = LireChaine(45)
        LblVocab2.Text = LireChaine(49)
        LblVocab3.Text = LireChaine(70)
        LblVocab4.Text = LireChaine(72)
        LblVocab5.Text = LireChaine(73)
        LblVocab6.Text = LireChaine(74)
        LblVocab7.Text = LireChaine(96)
        LblVocab8.Text = LireChaine(97)
        LblVocab9.Text = LireChaine(113)
        LblVocab10.Text = LireChaine(123)
        LblVocab11.Text = LireChaine(124)
        LblVocab12.Text = LireChaine(125)
        LblVocab13.Text = LireChaine(184)
        LblVocab14.Text = LireChaine(185)
        LblVocab15.Text = LireChaine(186)
        LblVocab16.Text = LireChaine(187)
        LblVocab17.Text = LireChaine(188) 'retours

        LblParam1.Text = LireChaine(39)
        LblParam2.Text = LireChaine(80)
        LblParam3.Text = LireChaine(133)
        LblParam4.Text = LireChaine(170)
        LblParam5.Text = LireChaine(171)
        LblParam6.Text = LireChaine(172)
        LblParam7.Text = LireChaine(173)
        LblParam8.Text = LireChaine(194)
        LblParam9.Text = LireChaine(207)
        LblParam14.Text = LireChaine(174)
        LblParam15.Text = LireChaine(175)
        LblParam16.Text = LireChaine(176)
        LblParam17.Text = LireChaine(177)
        ' CboParam0 gets two localized entries and CboParam3 three, while CboParam1 and CboParam2
        ' get the fixed symbols +, - and =, which need no translation.
        CboParam0.Items.Add(LireChaine(178))
        CboParam0.Items.Add(LireChaine(179))
        CboParam1.Items.Add("+")
        CboParam1.Items.Add("-")
        CboParam1.Items.Add("=")
        CboParam2.Items.Add("+")
        CboParam2.Items.Add("-")
        CboParam2.Items.Add("=")
        CboParam3.Items.Add(LireChaine(178))
        CboParam3.Items.Add(LireChaine(179))
        CboParam3.Items.Add(LireChaine(180))
        LblParam12.Text = LireChaine(129)
        LblParam13.Text = LireChaine(130)
        ChkParam0.Text = LireChaine(126) 'imprimante par defaut
        ChkParam1.Text = LireChaine(189)
        ChkParam2.Text = LireChaine(128)
        ChkParam4.Text = LireChaine(203)
        ChkParam5.Text = LireChaine(204)

        '=== Construction Frame 6
        LstvCB.Columns(0).Text = LireChaine(137)
        TbsCB.TabPages.Item(0).Text = LireChaine(135)
        TbsCB.TabPages.Item(1).Text = LireChaine(136)
        RdbOrient0.Text = LireChaine(140)
        RdbOrient1.Text = LireChaine(141)
        LblCB0.Text = LireChaine(138)
        LblCB1.Text = LireChaine(139)
        LblCB2.Text = LireChaine(142)
        LblCB3.Text = LireChaine(143)
        LblCB4.Text = LireChaine(144)
        LblCB5.Text = LireChaine(145)
        LblCB6.Text = LireChaine(146)
        LblCB7.Text = LireChaine(147)
        LblCB8.Text = LireChaine(148)
        LblCB9.Text = LireChaine(149)
        LblCB10.Text = LireChaine(150)
        LblCB11.Text = LireChaine(151)
        RdbCodif0.Text = LireChaine(42)
        RdbCodif1.Text = LireChaine(131)
        ChkVoir0.Text = LireChaine(152)
        ChkVoir1.Text = LireChaine(153)
        ChkVoir2.Text = LireChaine(154) 'texte libre
        ChkVoir3.Text = LireChaine(155)
        ChkVoir4.Text = LireChaine(156)
        ChkVoir5.Text = LireChaine(157) 'logo
        ChkVoir6.Text = LireChaine(158)
        ' All seven position labels share the same string 162.
        LblPosition0.Text = LireChaine(162)
        LblPosition1.Text = LireChaine(162)
        LblPosition2.Text = LireChaine(162)
        LblPosition3.Text = LireChaine(162)
        LblPosition4.Text = LireChaine(162)
        LblPosition5.Text = LireChaine(162)
        LblPosition6.Text = LireChaine(162)
        ' The three ISO paper sizes are literal, and only the fourth entry comes from the string
        ' table.
        CboPapier.Items.Add("A5 (148x210)") '=== format non traduisibles
        CboPapier.Items.Add("A4 (210x297)")
        CboPapier.Items.Add("A3 (297x420)")
        CboPapier.Items.Add(LireChaine(159))

        ' Runs the main toolbar handler with its first item as sender, as if the user had clicked
        ' it, after every text has been set.
        TlbPrincipale_ButtonClick(TlbPrincipale.Items.Item(0), New System.EventArgs())

        '=== Vérification des paramètres
        TxtBdd0.Text = NomBaseDeDonnees
        ' Types 0, -1 and 4 hide the server, user and password fields with their labels. Any other
        ' type moves TxtBdd0 to the left edge and width of TxtBdd1, fills the connection fields
        ' from the shared values, and hides the CmdBdd browse button.
        If TypeBaseDeDonnees = 0 Or TypeBaseDeDonnees = -1 Or TypeBaseDeDonnees = 4 Then '=== nouvelle bdd ou access
            TxtBdd1.Visible = False
            TxtBdd2.Visible = False
            TxtBdd3.Visible = False
            lblbdd1.Visible = False
            lblbdd2.Visible = False
            lblbdd3.Visible = False
            FraMenu0.Enabled = False '=== impossible de modifier les paramètres de la base de données si on est en Access
        Else
            TxtBdd0.Left = TxtBdd1.Left
            TxtBdd0.Width = TxtBdd1.Width
            TxtBdd1.Text = NomServeur
            TxtBdd2.Text = NomUser
            TxtBdd3.Text = PasswordUser
            CmdBdd.Visible = False
        End If

        ' -1 means neither mode is active, since the toolbar handlers set CreerModifier to the
        ' clicked index, 0 for create or 2 for modify.
        CreerModifier = -1
        Text = Text & " - v" & My.Application.Info.Version.ToString

    End Sub

#Region "TOOLBARS CATALOGUE+BANC CODEBARRES"
    '====================================================================
    '=== Outils de maintenance catalogue (Clic sur la toolBar CB)
    '====================================================================
    Private Sub TlbCB_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbCB_Button1.Click, _TlbCB_Button2.Click, _TlbCB_Button3.Click, _TlbCB_Button4.Click, _TlbCB_Button5.Click, _TlbCB_Button6.Click, _TlbCB_Button7.Click
        ' The index is the item's position in its owning strip's Items collection, so the Case
        ' values are positions; only positions 0, 2, 4 and 6 are acted on, and any other click
        ' does nothing.
        Dim btnClick As ToolStripItem = CType(eventSender, ToolStripItem)
        Dim btnIndex As Integer = btnClick.Owner.Items.IndexOf(btnClick)
        Select Case btnIndex
            Case 0, 2
                ' Entering edit mode locks navigation: the main toolbar, the list and the CB
                ' toolbar are disabled or hidden, while the edit frames and CmdVA0 and CmdVA1
                ' become available.
                TlbPrincipale.Enabled = False
                LstvCB.Enabled = False
                TlbCB.Visible = False
                FraCB0.Enabled = True
                FraCB1.Enabled = True
                CmdVA0.Visible = True
                CmdVA1.Visible = True
                ' CreerModifier keeps 0 for create or 2 for modify, so later code can tell which
                ' mode is active.
                CreerModifier = btnIndex
                If CreerModifier = 0 Then
                    '=== creer
                    EffaceCB()
                Else
                    '=== modifier
                    ModCBCourant = TxtCB0.Text
                End If
            Case 4 '=== suppprimer
                Dialogue(160, 161)
                ' ReponseOui is read just after Dialogue(160, 161), and a row is only deleted when
                ' a list item also has focus.
                If ReponseOui AndAlso LstvCB.FocusedItem IsNot Nothing Then
                    ExecuteSQL("delete from mod_cb where id_modcb=" & FcStr(LstvCB.FocusedItem.Text))
                    ' After the delete the list is rebuilt. An empty list clears the fields;
                    ' otherwise the first item gets focus and its fields are reloaded.
                    RemplirLstvCB()
                    If LstvCB.Items.Count = 0 Then
                        EffaceCB()
                    Else
                        LstvCB.FocusedItem = LstvCB.Items(0)
                        MajChampsCB()
                    End If

                End If
            Case 6
                Dim MyFrm As FrmCBAperCodeBarres
                ' ShowDialog is modal, so the paper form opens only after the barcode form closes,
                ' and each form is disposed once it returns.
                MyFrm = New FrmCBAperCodeBarres
                MyFrm.ShowDialog()
                MyFrm.Dispose()
                '=== papier
                Dim MyFrm2 As FrmCBAperPap
                MyFrm2 = New FrmCBAperPap
                MyFrm2.ShowDialog()
                MyFrm2.Dispose()

        End Select
    End Sub
#End Region


#Region "ROUTINE POUR PRODUIRE LA LISTE DE MODELE D'IMPRIME DANS UN NOUVEL ONGLET (Suppression)"

    '====================================================================
    '=== Outils de maintenance des modèles d'imprimés (Clic sur la toolBar modeles)
    '====================================================================

    Private Sub TlbModeles_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbModeles_Button1.Click, _TlbModeles_Button2.Click, _TlbModeles_Button3.Click, _TlbModeles_Button4.Click, _TlbModeles_Button5.Click
        Dim btnClick As ToolStripItem = CType(eventSender, ToolStripItem)
        ' Same position-based index as TlbCB_ButtonClick: 0 creates, 2 modifies and 4 deletes.
        Dim btnIndex As Integer = btnClick.Owner.Items.IndexOf(btnClick)
        Select Case btnIndex
            Case 0, 2 '=== creer + modifier
                TlbPrincipale.Enabled = False
                TrvModImp.Enabled = False
                TlbModeles.Visible = False
                FraModImp.Enabled = True
                CmdVA0.Visible = True
                CmdVA1.Visible = True
                CreerModifier = btnIndex
                If CreerModifier = 0 Then
                    '=== creer
                    TxtModImp0.Text = ""
                    TxtModImp1.Text = ""
                    ' In create mode both text boxes are emptied and the first model option is
                    ' pre-selected.
                    RdbModImp0.Checked = True
                Else
                    '=== modifier
                    idModImpEnCours = TxtModImp0.Text
                End If
                ' Focus goes to the first model field in both create and modify mode.
                TxtModImp0.Focus()
            Case 4 '=== suppprimer
                ' Any other node type only beeps, so grouping nodes can never be deleted from
                ' here.
                If TrvModImp.SelectedNode.ImageIndex = 3 Then '=== seule un modele peut être supprimer
                    Dialogue(99, 100)
                    If ReponseOui Then
                        ' The row is deleted from the database first; the tree node is only
                        ' removed afterwards.
                        ExecuteSQL("delete from modeles_imp where modele=" & FcStr(TrvModImp.SelectedNode.Text))
                        Dim MyNodeRetour As TreeNode
                        ' The parent must be read before Remove, because a removed node no longer
                        ' has a parent to return.
                        MyNodeRetour = TrvModImp.SelectedNode.Parent '=== recupération du node parent pour le selectionner ensuite
                        TrvModImp.SelectedNode.Remove() ' Mono's Nodes.Remove only removes a node of that collection itself
                        ' Selecting the parent and calling MajChampsModImp keeps the fields
                        ' matched to a node that still exists.
                        TrvModImp.SelectedNode = MyNodeRetour
                        MajChampsModImp()
                    End If
                Else
                    '=== seule un modele peut être supprimer
                    Beep()
                End If
        End Select
    End Sub
#End Region

    ''' <summary>
    ''' Only the panel named by NumFrameVisible is hidden; a value with no Case, such as 1, hides
    ''' nothing.
    ''' </summary>
    Private Sub CacherFrameEnCours()
        Select Case NumFrameVisible
            Case 0
                FraMenu0.Visible = False
            Case 2
                FraMenu2.Visible = False
            Case 3
                FraMenu3.Visible = False
            Case 4
                FraMenu4.Visible = False
            Case 5
                FraMenu5.Visible = False
            Case 6
                FraMenu6.Visible = False
            Case 7
                FraMenu7.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Panels 4 and 6 also focus the first list item and reload its fields when the list has items,
    ''' and panel 7 selects the first root node of the model tree.
    ''' </summary>
    Private Sub AfficherFrameEnCours()
        Select Case NumFrameVisible
            Case 0
                FraMenu0.Visible = True
            Case 2
                FraMenu2.Visible = True
            Case 3
                FraMenu3.Visible = True
            Case 4
                FraMenu4.Visible = True
                If LstvUtil.Items.Count > 0 Then
                    LstvUtil.FocusedItem = LstvUtil.Items(0)
                    MajChampsUtil()
                End If
            Case 5
                FraMenu5.Visible = True
            Case 6
                FraMenu6.Visible = True
                If LstvCB.Items.Count > 0 Then
                    LstvCB.FocusedItem = LstvCB.Items(0)
                    MajChampsCB()
                End If
            Case 7
                FraMenu7.Visible = True
                TrvModImp.SelectedNode = TrvModImp.Nodes(0)
        End Select
    End Sub

End Class
