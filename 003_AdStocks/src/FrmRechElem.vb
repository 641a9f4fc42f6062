' Shows a modal picker over the elements table as a C1FlexGrid tree, where the user chooses an
' element or its nature, group or family. The choice goes back through shared variables rather
' than return values. PreChargement is the only code that fills the grid, so it must run before
' the form is used. Activated then enables the radio choices from SelGrEquip and TypeSelEquip.
' Validating writes RetourValide, TypeSelEquip and the vg identifiers and closes with DialogResult
' OK, while cancelling clears RetourValide. The toolbar search opens FrmChercheEquip and, when it
' returns valid, unfolds the tree down to the element found.
Option Strict Off
Option Explicit On

Imports C1.Win.C1FlexGrid
Friend Class FrmRechElem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every activation, so the radio states are recomputed each time the form regains
    ''' focus. SelGrEquip 0 disables choices 1 to 4 and checks 0, and SelGrEquip 1 disables 1 to 3
    ''' and checks 4. Any other value enables 1 to 4 and restores the last TypeSelEquip; a type
    ''' outside 1..4 leaves the check as it was.
    ''' </summary>
    Private Sub FrmRechElem_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        If SelGrEquip = 0 Then
            RdbChoix1.Enabled = False : RdbChoix2.Enabled = False : RdbChoix3.Enabled = False : RdbChoix4.Enabled = False
            RdbChoix0.Checked = True
        ElseIf SelGrEquip = 1 Then
            RdbChoix1.Enabled = False : RdbChoix2.Enabled = False : RdbChoix3.Enabled = False
            RdbChoix4.Checked = True
        Else
            RdbChoix1.Enabled = True : RdbChoix2.Enabled = True : RdbChoix3.Enabled = True : RdbChoix4.Enabled = True
            Select Case TypeSelEquip
                Case 1
                    RdbChoix1.Checked = True
                Case 2
                    RdbChoix2.Checked = True
                Case 3
                    RdbChoix3.Checked = True
                Case 4
                    RdbChoix4.Checked = True
            End Select
        End If
    End Sub

    Public Sub PreChargement()
        ' initialisations graphique

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Dim dsGen As DataSet
        Dim strOrderBy As String
        Dim iCpt As Integer
        Dim iCptFG As Short
        Dim lrsStyle As CellStyle
        Dim lvvsR As CellRange

        ' ---- chargement du titre de la feuille
        Obj_Res_AdStocks.InitToolStrip(Me.TlbEquip, (1), New Short(0) {}, New Short(0) {46}, New Short(0) {818}) ' equipement
        ' SelGrEquip 3 titles the form with string 160, and every other value uses 161.
        If SelGrEquip = 3 Then
            'Titre 160=Outillage
            Me.Text = LireChaine(160)
        Else
            'Titre 161=Equipement
            Me.Text = LireChaine(161)
        End If

        Obj_Res_AdStocks.InitBouton(Me.CmdVA0, 2)
        Obj_Res_AdStocks.InitBouton(Me.CmdVA1, 3)
        'Choisir
        Me.FraChoix.Text = LireChaine(74)
        'A partir de l'outillage ou de l'équipement sélectionnez
        Me.RdbChoix0.Text = LireChaine(163) ' outillage
        Me.RdbChoix1.Text = LireChaine(164) ' Nature
        Me.RdbChoix2.Text = LireChaine(165) ' Groupe
        Me.RdbChoix3.Text = LireChaine(166) ' Famille
        Me.RdbChoix4.Text = LireChaine(167) ' Equipement

        ' initialisation colonne du C1FG equipement
        Me.C1FGEquip.Cols(0).Caption = LireChaine(150)  'Code
        Me.C1FGEquip.Cols(0).TextAlign = TextAlignEnum.LeftCenter

        Me.C1FGEquip.Cols(1).Caption = LireChaine(29)  'Libellé
        Me.C1FGEquip.Cols(1).TextAlign = TextAlignEnum.LeftCenter

        Me.C1FGEquip.Cols(2).Caption = strTabVocab(TVoc.Groupe)
        Me.C1FGEquip.Cols(2).TextAlign = TextAlignEnum.LeftCenter

        Me.C1FGEquip.Cols(3).Caption = strTabVocab(TVoc.Famille)
        Me.C1FGEquip.Cols(3).TextAlign = TextAlignEnum.LeftCenter

        ' standart d'initialisations des FG
        Init_C1FG(Me.C1FGEquip, 2)

        ' config mode arboresance
        Me.C1FGEquip.Tree.Column = 0 'positionne la colonne avec l'arboresance
        Me.C1FGEquip.Tree.Style = TreeStyleFlags.Simple ' dotted line with [+,-] style
        Me.C1FGEquip.Tree.LineColor = Color.DarkOliveGreen
        Me.C1FGEquip.Tree.LineStyle = Drawing2D.DashStyle.Solid

        ' The first custom style is reused for rows whose utilisable flag is not 1, showing them
        ' in italic tomato on light yellow.
        lrsStyle = Me.C1FGEquip.Styles(CellStyleEnum.FirstCustomStyle)
        lrsStyle.Name = "inutileStyle"
        lrsStyle.ForeColor = Color.Tomato
        lrsStyle.BackColor = Color.LightYellow
        lrsStyle.Font = New Font(Me.C1FGEquip.Font, FontStyle.Italic)

        ' chargement des elements
        If TypeBaseDeDonnees = 2 Then
            strOrderBy = "pn1 desc,pn2 desc,pn3 desc,pn4 desc,pn5 desc,pn6 desc,niv asc,id_elem desc"
        Else
            strOrderBy = "pn1,pn2,pn3,pn4,pn5,pn6,niv,id_elem"
        End If
        OuvrirDataSet("select pn1,pn2,pn3,pn4,pn5,pn6,id_elem,des_elem,id_grpfam,id_felem,niv,utilisable from elements order by " & strOrderBy, dsGen)

        ' Keeps only the header row, so element rows start at index 1 and iCptFG always holds the
        ' index of the row being added.
        Me.C1FGEquip.Rows.Count = 1
        iCptFG = 1

        For iCpt = 0 To dsGen.Tables(0).Rows.Count - 1
            ' The tab-separated string fills columns 0 to 3 with id_elem, des_elem, id_grpfam and
            ' id_felem. CmdVa0 later reads the group and family back from columns 2 and 3.
            Me.C1FGEquip.AddItem(dsGen.Tables(0).Rows(iCpt).Item(6) & vbTab & dsGen.Tables(0).Rows(iCpt).Item(7) & vbTab & dsGen.Tables(0).Rows(iCpt).Item(8) & vbTab & dsGen.Tables(0).Rows(iCpt).Item(9))
            Me.C1FGEquip.Rows(iCptFG).IsNode = True
            ' niv becomes the node depth, so a row with niv 3 nests under the nearest preceding
            ' row of lower level.
            Me.C1FGEquip.Rows(iCptFG).Node.Level = dsGen.Tables(0).Rows(iCpt).Item(10)

            ' Any utilisable value other than 1 marks the row, and the style covers cells 0 to 3
            ' of that row only.
            If dsGen.Tables(0).Rows(iCpt).Item(11) <> 1 Then
                lvvsR = Me.C1FGEquip.GetCellRange(iCptFG, 0, iCptFG, 3)
                lvvsR.Style = lrsStyle
            End If

            iCptFG = iCptFG + 1
        Next iCpt

        dsGen.Dispose()

        ' autosisze de la première colonne
        Me.C1FGEquip.AutoSizeCols()

        ' on realise un collapse (les grandes families peuvent en comporté 10 000)
        For iCptFG = 6 To 1 Step (-1)
            Me.C1FGEquip.Tree.Show(iCptFG) ' redessine l'arbo
        Next iCptFG
        ' désactivation du bouton 'valider' si pas d'équipement
        If Me.C1FGEquip.Rows.Count = 1 Then
            Me.CmdVA0.Enabled = False
        End If

        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Passes when a row below the header is current, or when choice 4 is checked, because that
    ''' choice reads no cell. Each failure path shows a message and exits before DialogResult is
    ''' set, so the dialog stays open.
    ''' </summary>
    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        ' Valider
        If C1FGEquip.Row > 0 Or RdbChoix4.Checked = True Then
            'Identifiant choisi
            RetourValide = True
            ' When SelGrEquip is 0, TypeSelEquip keeps its previous value even though choice 0 is
            ' taken.
            If RdbChoix0.Checked = True Then
                'type de recherche = Outillage
                If SelGrEquip <> 0 Then
                    'Type de recherche possible sur l'Outillage
                    TypeSelEquip = 0
                End If
                'Chaine de caractere contenant l'element choisi
                vgIdElem = Me.C1FGEquip.Item(Me.C1FGEquip.Row, 0)
                vgLibElem = Me.C1FGEquip.Item(Me.C1FGEquip.Row, 1)
                ' vgInutilisableOK True lets unusable elements through; otherwise the flag is
                ' re-read from the database for vgIdElem.
                If vgInutilisableOK = False Then
                    If EquipUtilisable() = False Then
                        Call Obj_Res_AdStocks.Message(158, "")
                        Exit Sub
                    End If
                End If
            ElseIf RdbChoix1.Checked = True Then
                'Type de recherche = Nature
                TypeSelEquip = 1 'type de recherche = Nature
                'Chaine de caractere contenant l'element choisi
                vgIdElem = Me.C1FGEquip.Item(Me.C1FGEquip.Row, 0)
                vgLibElem = Me.C1FGEquip.Item(Me.C1FGEquip.Row, 1)

            ElseIf RdbChoix2.Checked = True Then
                ' The group comes from column 2, and an empty cell on the current row aborts with
                ' message 168.
                vgIdGroupeEquip = Me.C1FGEquip.Item(Me.C1FGEquip.Row, 2)
                If vgIdGroupeEquip = "" Then
                    'Pas de groupe sur le niveau sélectionné
                    Call Obj_Res_AdStocks.Message(168, "")
                    Exit Sub
                End If
                TypeSelEquip = 2 'type de recherche = Groupe

            ElseIf RdbChoix3.Checked = True Then
                'Type de recherche = Famille
                vgIdFamilleEquip = Me.C1FGEquip.Item(Me.C1FGEquip.Row, 3)
                ' A family is only accepted with its group, so vgIdGroupeEquip is also taken from
                ' column 2.
                If vgIdFamilleEquip = "" Then
                    'Pas de famille sur le niveau sélectionné
                    Call Obj_Res_AdStocks.Message(169, "")
                    Exit Sub
                End If
                'Chaine de caractere contenant le groupe de l'element choisi
                vgIdGroupeEquip = Me.C1FGEquip.Item(Me.C1FGEquip.Row, 2)
                TypeSelEquip = 3 'type de recherche = Famille

            Else
                ' Choice 4 sets only the type, so the vg identifiers keep whatever values they
                ' already held.
                TypeSelEquip = 4 ' type recherche = Equipement

            End If
        Else
            Call Obj_Res_AdStocks.Message(195, "")
            Exit Sub
        End If
        ' DialogResult, not Close: callers read the result from the shared variables and can show the
        ' form again.
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' vgIdElem must be set first. Returns True only when utilisable equals 1, and reads the first
    ''' result row, so the id must exist in elements.
    ''' </summary>
    Private Function EquipUtilisable() As Boolean
        ' retour :
        ' true si l'équipement est marque utilisable
        ' fasle sinon
        Dim dsinfo As DataSet
        OuvrirDataSet("select utilisable from elements where id_elem=" & FcStr(vgIdElem), dsinfo)
        If dsinfo.Tables(0).Rows(0).Item(0) = 1 Then
            EquipUtilisable = True
        Else
            EquipUtilisable = False
        End If
        dsinfo.Dispose()
    End Function

    ''' <summary>
    ''' After the search dialog, a True RetourValide unfolds the tree to vgIdElem_Info. Group,
    ''' family or equipment mode is then switched to Nature if enabled, otherwise to choice 0, so
    ''' the single element found is what validation reads.
    ''' </summary>
    Private Sub TlbEquip_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbEquip_Button1.Click
        Dim Button As System.Windows.Forms.ToolStripItem = eventSender
        Dim Cherche As FrmChercheEquip
        Cherche = New FrmChercheEquip
        Cherche.ShowDialog()
        If RetourValide Then
            OuvrirArbo(Me.C1FGEquip, vgIdElem_Info)
            If Not (RdbChoix0.Checked = True Or RdbChoix1.Checked = True) Then
                If Not RdbChoix1.Enabled Then
                    RdbChoix0.Checked = True
                Else
                    RdbChoix1.Checked = True
                End If
            End If
        End If
    End Sub

    Private Sub OuvrirArbo(ByRef vVsF As C1FlexGrid, ByVal strElem As String)
        ' Cette methode deplie les branches des noeuds du
        ' FG (chemin de [pn1..niv] de strElem)
        ' le noeud de niv est present. il est visible et selectionne

        On Error Resume Next
        Dim dsOpen As DataSet
        Dim iRowFg As Short

        iRowFg = vVsF.FindRow(strElem, 0, 0, True)

        OuvrirDataSet("select pn1,pn2,pn3,pn4,pn5,pn6,niv from elements where id_elem=" & FcStr(strElem), dsOpen)
        ' Unfolds ancestors by level: niv 4 expands the rows whose column 0 equals pn2, pn3 and
        ' pn4 in turn, and pn1 is never searched. The guard iRowFg > 0 skips values that are not
        ' found as well as the header.
        If dsOpen.Tables(0).Rows(0).Item(6) > 1 Then
            iRowFg = vVsF.FindRow(dsOpen.Tables(0).Rows(0).Item(1), 0, 0, True)
            If iRowFg > 0 Then vVsF.Rows(iRowFg).Node.Expanded = True
            If dsOpen.Tables(0).Rows(0).Item(6) > 2 Then
                iRowFg = vVsF.FindRow(dsOpen.Tables(0).Rows(0).Item(2), 0, 0, True)
                If iRowFg > 0 Then vVsF.Rows(iRowFg).Node.Expanded = True
                If dsOpen.Tables(0).Rows(0).Item(6) > 3 Then
                    iRowFg = vVsF.FindRow(dsOpen.Tables(0).Rows(0).Item(3), 0, 0, True)
                    If iRowFg > 0 Then vVsF.Rows(iRowFg).Node.Expanded = True
                    If dsOpen.Tables(0).Rows(0).Item(6) > 4 Then
                        iRowFg = vVsF.FindRow(dsOpen.Tables(0).Rows(0).Item(4), 0, 0, True)
                        If iRowFg > 0 Then vVsF.Rows(iRowFg).Node.Expanded = True
                        If dsOpen.Tables(0).Rows(0).Item(6) > 5 Then
                            iRowFg = vVsF.FindRow(dsOpen.Tables(0).Rows(0).Item(5), 0, 0, True)
                            If iRowFg > 0 Then vVsF.Rows(iRowFg).Node.Expanded = True
                        End If
                    End If
                End If
            End If
        End If

        dsOpen.Dispose()

        ' The element is looked up again after expanding. ShowCell scrolls to it, and Select makes
        ' it the current row that CmdVa0 reads.
        iRowFg = vVsF.FindRow(strElem, 0, 0, True)

        vVsF.ShowCell(iRowFg, 0)  ' rends visible la branche
        vVsF.Rows(iRowFg).Visible = True
        vVsF.Select(iRowFg, 0)
    End Sub

    Private Sub C1FGEquip_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles C1FGEquip.Click
        ' Clicking a row while choice 4 is checked switches to Nature, so the clicked row is the
        ' one used on validation.
        If RdbChoix1.Enabled = True And RdbChoix4.Checked = True Then
            RdbChoix1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' A right-click publishes the current row id, the grid and the title in shared variables for
    ''' the equipment context menu, then attaches that menu to the form. The grid's current row is
    ''' used, which may not be the row under the pointer.
    ''' </summary>
    Private Sub C1FGEquip_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles C1FGEquip.MouseDown
        If eventArgs.Button = MouseButtons.Right And C1FGEquip.Row > 0 Then
            vgIdElem_Info = Me.C1FGEquip.Item(Me.C1FGEquip.Row, 0)
            vgC1FGPrGrid = Me.C1FGEquip
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuEquipement
        End If
    End Sub

    Private Sub C1FGEquip_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles C1FGEquip.DoubleClick
        ' Only column 0, which holds the tree, toggles the node, so double-clicks elsewhere do
        ' nothing.
        If Me.C1FGEquip.MouseCol = 0 Then
            If Me.C1FGEquip.Rows(Me.C1FGEquip.Row).IsNode Then
                Me.C1FGEquip.Rows(Me.C1FGEquip.Row).Node.Collapsed = Not Me.C1FGEquip.Rows(Me.C1FGEquip.Row).Node.Collapsed
            End If
        End If
    End Sub

    Private Sub C1FGEquip_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles C1FGEquip.KeyPress
        ' Enter toggles the current node the same way a double-click does.
        If eventArgs.KeyChar = vbCr Then
            If Me.C1FGEquip.Rows(Me.C1FGEquip.Row).IsNode Then
                Me.C1FGEquip.Rows(Me.C1FGEquip.Row).Node.Collapsed = Not Me.C1FGEquip.Rows(Me.C1FGEquip.Row).Node.Collapsed
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clearing RetourValide tells callers to ignore the vg values before the dialog closes with
    ''' Cancel.
    ''' </summary>
    Private Sub CmdVA1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA1.Click
        RetourValide = False
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
