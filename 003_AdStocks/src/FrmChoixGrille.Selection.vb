' Lets the user pick rows from lookup grids of suppliers, parts and equipment elements and copy
' them into destination grids, with each handler's behaviour switched by the shared mode value
' vgTypeChoixG. Filter buttons open dialogs whose results land in the filter text boxes; a Remplir
' routine then builds a WHERE clause from those boxes, loads a DataSet through OuvrirDataSet and
' passes it to RemplirC1FG_DS for the grid of the current mode. The add button reads the selected
' source row and appends a tab-separated row to the matching destination grid, sometimes after an
' edit dialog. Dialogs report back through shared values such as RetourValide and the group,
' family and element ids, so these are read right after ShowDialog returns.
Partial Friend Class FrmChoixGrille
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only mode 5 reacts here. Combo index 2 opens FrmDElem with NumDElem 4 and then calls
    ''' RemplirCboFiltre; any other index reloads the supplier grid under the index rules of
    ''' RemplirGrFournisseurs.
    ''' </summary>
    Private Sub C1Cbo_Metiers_LostFocus(sender As Object, e As EventArgs) Handles C1Cbo_Metiers.LostFocus
        Select Case vgTypeChoixG
            Case 5
                If C1Cbo_Metiers.SelectedIndex = 2 Then
                    NumDElem = 4
                    Dim FrmDElem1 As New FrmDElem
                    FrmDElem1.ShowDialog()
                    RemplirCboFiltre()
                Else
                    RemplirGrFournisseurs()
                End If
        End Select
    End Sub

    ' filtrage sur le sélecteur d'elements
    Private Sub CmdFiltre_Click(eventSender As Object, eventArgs As EventArgs) Handles CmdFiltre.Click
        ' Shared values are set before the search dialog is shown; once it closes, RetourValide
        ' tells whether a choice was made and TypeSelEquip tells which kind of id to copy.
        SelGrEquip = 3
        vgInutilisableOK = True
        vgFrmRechElem.ShowDialog()
        If RetourValide Then
            ' Types 0 and 1 both copy the element id, 2 and 3 copy the group or family id, and 4
            ' writes the '*' that RemplirGrelements treats as no filter; any other type leaves the
            ' box unchanged.
            Select Case TypeSelEquip
                Case 0
                    TxtFiltre.Text = vgIdElem
                Case 1
                    TxtFiltre.Text = vgIdElem
                Case 2
                    TxtFiltre.Text = vgIdGroupeEquip
                Case 3
                    TxtFiltre.Text = vgIdFamilleEquip
                Case 4
                    TxtFiltre.Text = "*"
            End Select
            ' The element grid is reloaded only in mode 6; other modes just keep the new filter
            ' text.
            If vgTypeChoixG = 6 Then RemplirGrelements()
        End If
    End Sub

    Private Sub RemplirGrFournisseurs()
        Dim rs As DataSet
        Dim strOrdreSQL As String

        ' Only tiers rows with fourni=1 are listed. Index 0 keeps suppliers with no metiers_de
        ' row, indexes 1 and 2 add no trade condition, and index 3 or higher keeps suppliers
        ' linked to the trade whose id is the combo text. With no selection, SelectedIndex is -1,
        ' so no trade condition is added either.
        strOrdreSQL = "where fourni=1 "
        If C1Cbo_Metiers.SelectedIndex = 0 Then
            strOrdreSQL = strOrdreSQL & "and id_tiers not in (select id_tiers from metiers_de)"
        Else
            If C1Cbo_Metiers.SelectedIndex > 2 Then
                strOrdreSQL = strOrdreSQL & "and id_tiers in (select id_tiers from metiers_de where id_mt=" & FcStr(C1Cbo_Metiers.Text) & ")"
            End If
        End If

        OuvrirDataSet("select id_tiers,nom_tiers,ville from tiers " & strOrdreSQL & " order by id_tiers", rs)
        RemplirC1FG_DS(C1FGFourni, rs, 1, 0, 3, {0, 1, 2}, {"T"c, "T"c, "T"c}, True)
        ' The DataSet is needed only while the grid is filled, so it is disposed straight after.
        rs.Dispose()
    End Sub

    Private Sub RemplirGrPieces()
        Dim rs As DataSet
        Dim strOrdreSQL As String

        ' The wait cursor covers the query and grid fill and is reset at the end.
        Cursor = Cursors.WaitCursor
        ' An empty group box lists parts with no group, '*' in the group box lists all parts, '*'
        ' in the family box lists the whole group, and otherwise both group and family must match.
        If TxtFam0.Text = "" Then
            strOrdreSQL = "where id_grfp is null"
        Else
            If TxtFam0.Text = "*" Then
                strOrdreSQL = ""
            Else
                If TxtFam1.Text = "*" Then
                    strOrdreSQL = "where id_grfp=" & FcStr(TxtFam0.Text)
                Else
                    strOrdreSQL = "where id_grfp=" & FcStr(TxtFam0.Text) & " and id_fp=" & FcStr(TxtFam1.Text)
                End If
            End If
        End If

        OuvrirDataSet("select id_piece,des_piece,ref_fab,defmag,defadr,cbarres from pieces " & strOrdreSQL & " order by id_piece", rs)
        ' Mode 1 fills C1FGPG0 and mode 7 fills C1FGPG1 with all six query fields. Every other
        ' mode fills C1FGPGene, whose index list {0,1,2,5} skips positions 3 and 4 of the query,
        ' defmag and defadr.
        If vgTypeChoixG = 1 Then
            RemplirC1FG_DS(C1FGPG0, rs, 1, 0, 6, {0, 1, 3, 4, 2, 5}, {"T"c, "T"c, "T"c, "T"c, "T"c, "T"c}, True)
        Else
            If vgTypeChoixG = 7 Then
                RemplirC1FG_DS(C1FGPG1, rs, 1, 0, 6, {0, 1, 3, 4, 2, 5}, {"T"c, "T"c, "T"c, "T"c, "T"c, "T"c}, True)
            Else
                RemplirC1FG_DS(C1FGPGene, rs, 1, 0, 4, {0, 1, 2, 5}, {"T"c, "T"c, "T"c, "T"c}, True)
            End If
        End If
        rs.Dispose()
        Cursor = Cursors.Default
    End Sub

    Private Sub RemplirGrelements()
        Dim rs As DataSet
        Dim strOrdreSQL As String

        ' A local String left unassigned is Nothing, which concatenates as an empty string, so a
        ' type outside 0 to 3 adds no condition.
        Cursor = Cursors.WaitCursor
        If TxtFiltre.Text = "*" Then
            strOrdreSQL = ""
        Else
            Select Case TypeSelEquip
                Case 0
                    strOrdreSQL = "where id_elem=" & FcStr(TxtFiltre.Text)
                Case 1
                    ' Type 1 matches the filter text against pn1 to pn6 as well as the element id
                    ' itself.
                    strOrdreSQL = "where id_elem in (select id_elem from elements where pn1=" & FcStr(TxtFiltre.Text) & " or pn2=" & FcStr(TxtFiltre.Text) & " or pn3=" & FcStr(TxtFiltre.Text) & " or pn4=" & FcStr(TxtFiltre.Text) & " or pn5=" & FcStr(TxtFiltre.Text) & " or pn6=" & FcStr(TxtFiltre.Text) & " or id_elem=" & FcStr(TxtFiltre.Text) & ")"
                Case 2
                    ' Types 2 and 3 take their group and family from the shared ids set by the
                    ' search dialog, not from the text box.
                    strOrdreSQL = "where id_elem in (select id_elem from elements where id_grpfam=" & FcStr(vgIdGroupeEquip) & ")"
                Case 3
                    strOrdreSQL = "where id_elem in (select id_elem from elements where id_grpfam=" & FcStr(vgIdGroupeEquip) & " and id_felem=" & FcStr(vgIdFamilleEquip) & ")"
            End Select
        End If

        OuvrirDataSet("select id_elem,des_elem from elements " & strOrdreSQL & " order by id_elem", rs)
        RemplirC1FG_DS(C1FGEquip, rs, 1, 0, 2, {0, 1}, {"T"c, "T"c}, True)
        rs.Dispose()
        Cursor = Cursors.Default
    End Sub

    Private Sub TlbChoixG_ButtonClick(eventSender As Object, eventArgs As EventArgs) Handles _TlbChoixG_Button1.Click
        Dim Button As ToolStripItem = CType(eventSender, ToolStripItem)
        ' Opens the creation dialog for the current mode, then reloads the source grid so the new
        ' record shows; modes other than those listed do nothing.
        Select Case vgTypeChoixG
            Case 5
                NumDElem = 21
                Dim FrmDElem1 As New FrmDElem
                FrmDElem1.ShowDialog()
                RemplirGrFournisseurs()
            Case 1, 7, 12, 14
                Dim FrmCreaPieces1 As New FrmCreaPieces
                FrmCreaPieces1.ShowDialog()
                FrmCreaPieces1.Dispose()
                RemplirGrPieces()
        End Select
    End Sub

    ' renvoie le prochain numéro de ligne
    Private Function ProchainNumLigne() As Short
        Dim I As Short

        ' Scans column 0 from row 1, past the header row, and returns one more than the largest
        ' number seen, or 1 when there are no data rows. For values 1, 5 and 3 the result goes 2,
        ' then 6, and stays 6; gaps are not reused.
        ProchainNumLigne = 1
        For I = 1 To C1FGPDS.Rows.Count - 1
            If ProchainNumLigne <= C1FGPDS(I, 0) Then ProchainNumLigne = C1FGPDS(I, 0) + 1
        Next
    End Function

    Private Sub CmdGrFam0_Click(sender As Object, e As EventArgs) Handles CmdGrFam0.Click
        NumDElem = 6
        Dim FrmChoixDArboFP As New FrmChoixDArbo
        FrmChoixDArboFP.ShowDialog()

        ' The first radio button copies the chosen group and family ids, the second sets both
        ' boxes to '*', and any other choice clears them so RemplirGrPieces lists parts without a
        ' group.
        If RetourValide Then
            If FrmChoixDArboFP.RdbChoix0.Checked Then
                TxtFam0.Text = vgIdGroupe
                TxtFam1.Text = vgIdFamille
            Else
                If FrmChoixDArboFP.RdbChoix1.Checked Then
                    TxtFam0.Text = "*"
                    TxtFam1.Text = "*"
                Else
                    TxtFam0.Text = ""
                    TxtFam1.Text = ""
                End If
            End If
        End If
        ' The dialog's radio buttons are read before it is closed and disposed.
        FrmChoixDArboFP.Close()
        FrmChoixDArboFP.Dispose()

        If RetourValide Then RemplirGrPieces()
    End Sub

    Private Sub CmdGrFam1_Click(sender As Object, e As EventArgs) Handles CmdGrFam1.Click
        NumDElem = 6
        ' Same flow as CmdGrFam0_Click, but through the element tree dialog with SelectGroupe set
        ' first; the two label texts are copied unchanged into the group and family boxes.
        SelectGroupe = True
        Dim FrmDArboElem1 As New FrmDArboElem
        FrmDArboElem1.ShowDialog()

        If RetourValide Then
            TxtFam0.Text = FrmDArboElem1.LblChoix0.Text
            TxtFam1.Text = FrmDArboElem1.LblChoix1.Text
        End If
        FrmDArboElem1.Close()
        FrmDArboElem1.Dispose()

        If RetourValide Then RemplirGrPieces()
    End Sub

    Private Sub CmdVA1_Click(sender As Object, e As EventArgs) Handles CmdVA1.Click
        ' RetourValide is cleared before closing so it reports that no choice was made.
        RetourValide = False
        Close()
    End Sub

    Private Sub __TlbFonctions_1_Button1_Click(sender As Object, e As EventArgs) Handles __TlbFonctions_1_Button1.Click
        ' Row 0 is the header, so Row > 0 means a data row is selected. Modes 1 and 7 beep when
        ' nothing is selected, the others ignore the click, and modes 2 and 3 have no action.
        Select Case vgTypeChoixG
            Case 1
                If C1FGPG0.Row > 0 Then
                    Dim FrmEL As New FrmEditionLigne
                    FrmEL.PreChargement()
                    FrmEL.TxtTaches0.Text = "1" ' quantité 1 par défaut
                    FrmEL.TxtTaches1.Text = C1FGPG0(C1FGPG0.Row, 0)
                    FrmEL.TxtTaches41.Text = C1FGPG0(C1FGPG0.Row, 1)
                    ' attribution automatique du N° de ligne suivant
                    FrmEL.TxtTaches2.Text = ProchainNumLigne()
                    FrmEL.TxtMag2.Text = C1FGPG0(C1FGPG0.Row, 2)
                    FrmEL.TxtMag3.Text = C1FGPG0(C1FGPG0.Row, 3)
                    FrmEL.ShowDialog()
                    If RetourValide Then
                        ' The row holds line number, quantity, the two location fields, part id,
                        ' description and TxtTaches3, joined with tabs so AddItem spreads them
                        ' across cells.
                        C1FGPDS.AddItem(FrmEL.TxtTaches2.Text & vbTab & FrmEL.TxtTaches0.Text & vbTab & FrmEL.TxtMag2.Text & vbTab & FrmEL.TxtMag3.Text & vbTab & C1FGPG0(C1FGPG0.Row, 0) & vbTab & C1FGPG0(C1FGPG0.Row, 1) & vbTab & FrmEL.TxtTaches3.Text)
                        C1FGPDS.AutoSizeCols()
                    End If
                    FrmEL.Close()
                Else
                    Beep()
                End If
            Case 4 ' gammes génériques
                If C1FGPGene.Row > 0 Then
                    ' Mode 4 adds quantity 1, part id, description and a single space; mode 12
                    ' below differs only by an empty last cell.
                    C1FGPieces.AddItem("1" & vbTab & C1FGPGene(C1FGPGene.Row, 0) & vbTab & C1FGPGene(C1FGPGene.Row, 1) & vbTab & " ")
                    C1FGPieces.AutoSizeCols()
                End If
            Case 5
                If C1FGFourni.Row > 0 Then
                    ' Supplier id, default values, vgDevise, then two empty cells produced by
                    ' consecutive tabs, followed by a 1 and trailing defaults.
                    C1FGFoConnus.AddItem(C1FGFourni(C1FGFourni.Row, 0) & vbTab & "0" & vbTab & "0" & vbTab & vgDevise & vbTab & "0" & vbTab & vbTab & vbTab & "1" & vbTab & "0" & vbTab & "")
                    C1FGFoConnus.AutoSizeCols()
                End If
            Case 6
                If C1FGEquip.Row > 0 Then
                    C1FGPiEquip.AddItem(C1FGEquip(C1FGEquip.Row, 0) & vbTab & "1" & vbTab & " ")
                    C1FGPiEquip.AutoSizeCols()
                End If
            Case 7
                If C1FGPG1.Row > 0 Then
                    Dim FrmEL As New FrmEditionLigne
                    FrmEL.PreChargement()
                    ' The dialog is prefilled with the values kept from the previous accepted
                    ' line, so repeated additions reuse them.
                    FrmEL.TxtTaches51.Text = C1FGPG1(C1FGPG1.Row, 0)
                    FrmEL.TxtTaches52.Text = "1" ' quantité
                    FrmEL.TxtTaches53.Text = StrObjet
                    FrmEL.TxtTaches54.Text = vPriorite
                    FrmEL.TxtTaches55.Text = strElem
                    FrmEL.ShowDialog()
                    If RetourValide Then
                        ' on mémorise les informations saisies, pour éviter que la fenêtre de dialogue n'ait à redemander le même objet technique
                        StrObjet = FrmEL.TxtTaches53.Text
                        vPriorite = FrmEL.TxtTaches54.Text
                        strElem = FrmEL.TxtTaches55.Text
                        C1FGPDAM.AddItem(C1FGPG1(C1FGPG1.Row, 0) & vbTab & C1FGPG1(C1FGPG1.Row, 1) & vbTab & FrmEL.TxtTaches52.Text & vbTab & FrmEL.TxtTaches53.Text & vbTab & FrmEL.TxtTaches54.Text & vbTab & FrmEL.TxtTaches55.Text)
                        C1FGPDAM.AutoSizeCols()
                    End If
                    FrmEL.Close()
                Else
                    Beep()
                End If
            Case 12
                If C1FGPGene.Row > 0 Then
                    C1FGPieces.AddItem("1" & vbTab & C1FGPGene(C1FGPGene.Row, 0) & vbTab & C1FGPGene(C1FGPGene.Row, 1) & vbTab & "")
                    C1FGPieces.AutoSizeCols()
                End If
            Case 14
                If C1FGPGene.Row > 0 Then
                    Dim vPiece As Integer

                    ' FindRow searches column 0 from row 1 for an exact, case-sensitive match
                    ' without wrapping and returns -1 when nothing is found.
                    vPiece = C1FGPieces.FindRow(CStr(C1FGPGene(C1FGPGene.Row, 0)), 1, 0, True, True, False)
                    If Not vPiece = -1 Then
                        ' A part already present is not added twice: its row is scrolled into view
                        ' and selected, with a beep.
                        Beep()
                        C1FGPieces.ShowCell(vPiece, 0)
                        C1FGPieces.Row = vPiece
                    Else
                        ' The new row takes the shared vRemise, vDevise, vDelai and vTva values
                        ' with '0' and '1' defaults, and is then selected and scrolled into view.
                        C1FGPieces.AddItem(C1FGPGene(C1FGPGene.Row, 0) & vbTab & C1FGPGene(C1FGPGene.Row, 1) & vbTab & "0" & vbTab & vRemise & vbTab & vDevise & vbTab & vDelai & vbTab & "" _
                                          & vbTab & "" & vbTab & "1" & vbTab & vTva & vbTab & "")
                        C1FGPieces.AutoSizeCols()
                        C1FGPieces.Row = C1FGPieces.Rows.Count - 1 ' se positionne automatiquement sur la dernière ligne
                        C1FGPieces.ShowCell(C1FGPieces.Rows.Count - 1, 0)
                    End If
                End If
            Case 2
            Case 3
        End Select
    End Sub

    Private Sub C1FGFoConnus_DoubleClick(sender As Object, e As EventArgs) Handles C1FGFoConnus.DoubleClick
        ' Double-clicking a destination grid runs the handler of __TlbFonctions_0_Button1 through
        ' PerformClick.
        __TlbFonctions_0_Button1.PerformClick()
    End Sub

    Private Sub C1FGFourni_DoubleClick(sender As Object, e As EventArgs) Handles C1FGFourni.DoubleClick
        ' Double-clicking a source grid runs the add handler above for the current mode.
        __TlbFonctions_1_Button1.PerformClick()
    End Sub

    Private Sub C1FGPGene_Click(sender As Object, e As EventArgs) Handles C1FGPGene.Click
        ' The clicked column chooses the search label and shIndiceRecherche. This mirrors
        ' C1FGPG0's handler, except that columns 3 and 2 take the place of 5 and 4 because this
        ' grid holds four columns instead of six.
        Select Case C1FGPGene.Col
            Case 1
                LblPiece.Text = LireChaine(486) & LireChaine(29)
                shIndiceRecherche = 1
            Case 3
                LblPiece.Text = LireChaine(486) & LireChaine(121)
                shIndiceRecherche = 2
            Case 2
                LblPiece.Text = LireChaine(486) & LireChaine(35)
                shIndiceRecherche = 3
            Case Else
                LblPiece.Text = LireChaine(486) & strTabVocab(15)
                shIndiceRecherche = 0
        End Select
    End Sub

    Private Sub C1FGPGene_DoubleClick(sender As Object, e As EventArgs) Handles C1FGPGene.DoubleClick
        __TlbFonctions_1_Button1.PerformClick()
    End Sub

    Private Sub C1FGPieces_DoubleClick(sender As Object, e As EventArgs) Handles C1FGPieces.DoubleClick
        __TlbFonctions_0_Button1.PerformClick()
    End Sub

    Private Sub C1FGPG1_Click(sender As Object, e As EventArgs) Handles C1FGPG1.Click
        ' Column 1 gives index 1, column 5 gives 2, column 4 gives 3 and any other column gives 0,
        ' with the matching label.
        Select Case C1FGPG1.Col
            Case 1
                LblPiece.Text = LireChaine(486) & LireChaine(29)
                shIndiceRecherche = 1
            Case 5
                LblPiece.Text = LireChaine(486) & LireChaine(121)
                shIndiceRecherche = 2
            Case 4
                LblPiece.Text = LireChaine(486) & LireChaine(35)
                shIndiceRecherche = 3
            Case Else
                LblPiece.Text = LireChaine(486) & strTabVocab(15)
                shIndiceRecherche = 0
        End Select
    End Sub

    Private Sub C1FGPG1_DoubleClick(sender As Object, e As EventArgs) Handles C1FGPG1.DoubleClick
        __TlbFonctions_1_Button1.PerformClick()
    End Sub

    Private Sub C1FGPG1_MouseDown(sender As Object, e As MouseEventArgs) Handles C1FGPG1.MouseDown
        ' A right click on a data row publishes the current row's part id, the grid and the form
        ' title in shared values, then attaches the shared part menu to the form. The current row
        ' is used, which need not be the row under the pointer.
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGPG1.Row > 0 Then
            vgIdPiece_Info = C1FGPG1(C1FGPG1.Row, 0)
            vgC1FGPrGrid = C1FGPG1
            vgTitrePrGrid = Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub

    Private Sub C1FGPDAM_DoubleClick(sender As Object, e As EventArgs) Handles C1FGPDAM.DoubleClick
        __TlbFonctions_0_Button1.PerformClick()
    End Sub

    Private Sub C1FGPDAM_MouseDown(sender As Object, e As MouseEventArgs) Handles C1FGPDAM.MouseDown
        ' Same publishing as for C1FGPG1, for a row of the destination grid.
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGPDAM.Row > 0 Then
            vgIdPiece_Info = C1FGPDAM(C1FGPDAM.Row, 0)
            vgC1FGPrGrid = C1FGPDAM
            vgTitrePrGrid = Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub

    Private Sub C1FGPG0_Click(sender As Object, e As EventArgs) Handles C1FGPG0.Click
        ' Same column-to-index mapping as C1FGPG1, as both grids are filled with the same six
        ' columns.
        Select Case C1FGPG0.Col
            Case 1
                LblPiece.Text = LireChaine(486) & LireChaine(29)
                shIndiceRecherche = 1
            Case 5
                LblPiece.Text = LireChaine(486) & LireChaine(121)
                shIndiceRecherche = 2
            Case 4
                LblPiece.Text = LireChaine(486) & LireChaine(35)
                shIndiceRecherche = 3
            Case Else
                LblPiece.Text = LireChaine(486) & strTabVocab(15)
                shIndiceRecherche = 0
        End Select
    End Sub

    Private Sub C1FGPG0_DoubleClick(sender As Object, e As EventArgs) Handles C1FGPG0.DoubleClick
        __TlbFonctions_1_Button1.PerformClick()
    End Sub

    Private Sub C1FGPG0_MouseDown(sender As Object, e As MouseEventArgs) Handles C1FGPG0.MouseDown
        ' Same right-click publishing as for C1FGPG1, for this grid.
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGPG0.Row > 0 Then
            vgIdPiece_Info = C1FGPG0(C1FGPG0.Row, 0)
            vgC1FGPrGrid = C1FGPG0
            vgTitrePrGrid = Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub

    Private Sub C1FGPDS_DoubleClick(sender As Object, e As EventArgs) Handles C1FGPDS.DoubleClick
        ' Like the other destination grids, a double click triggers __TlbFonctions_0_Button1.
        __TlbFonctions_0_Button1.PerformClick()
    End Sub

End Class
