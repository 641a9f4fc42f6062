''' <summary>
''' Shows a filterable list of BS records from the bs table in one grid and, when asked, the lines
''' of the current BS (lignes_bs joined to pieces) in a second grid. Two tool strips drive creation,
''' modification, stock issue and return, deletion, closing to etat 2, reactivation and printing.
''' AfficheListeBS builds a where-clause from the date boxes, the element filter (vlTypeElem with
''' TxtFiltreCache), the demandeur combo and the three state boxes, and reloads only when that
''' clause differs from strReqEnCours, so actions that change data clear strReqEnCours first. Every
''' action finds its BS through column 4 (BS number) and hidden column 11 (element id) of a grid
''' row. Exchange with the other forms goes through shared globals such as vgIdElem, vgNumBS,
''' vgActionBS and RetourValide, set before a dialog opens and read right after it closes.
''' </summary>
Friend Class FrmGestionBS
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True while the lines panel FraDetail is shown. Only CmdLigne_Click flips it. It decides
    ''' whether a list refresh or a row change refills C1FGPieces, and how the Resize handler splits
    ''' the height.
    ''' </summary>
    Dim bLignesVisible As Boolean
    ''' <summary>
    ''' Element filter mode shared by AfficheListeBS and the journal print: 0 one element, 1 the
    ''' element and those whose pn1..pn6 equal it, 2 group vgIdGroupeEquip, 3 group plus family
    ''' vgIdFamilleEquip, 4 no element condition. Set to 1 or 4 on load and to TypeSelEquip after
    ''' the filter dialog.
    ''' </summary>
    Dim vlTypeElem As Short
    ''' <summary>
    ''' Demandeur text taken from the combo when an entry past index 1 is chosen; "" adds no
    ''' demandeur condition.
    ''' </summary>
    Dim strDemandeur As String
    ''' <summary>
    ''' Where-clause tail of the list now in C1FGBS. The first real clause always starts with a date
    ''' literal, so the initial "" never matches and the first call loads.
    ''' </summary>
    Dim strReqEnCours As String = ""

    ''' <summary>
    ''' Both styles are red on light yellow: the BS one marks late rows, the lines one marks
    ''' quantities not fully issued.
    ''' </summary>
    Dim BS_RetardStyle As C1.Win.C1FlexGrid.CellStyle
    Dim Lignes_RetardStyle As C1.Win.C1FlexGrid.CellStyle
    ''' <summary>
    ''' Scratch range reused each time a style is applied to a block of cells.
    ''' </summary>
    Dim rg As C1.Win.C1FlexGrid.CellRange

    ''' <summary>
    ''' Does nothing while the list has only its header row. The lines are filled before the panel
    ''' is shown, so it never opens on stale content.
    ''' </summary>
    Private Sub CmdLigne_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdLigne.Click
        If C1FGBS.Rows.Count > 1 Then
            If bLignesVisible Then
                FraDetail.Visible = False
                CmdLigne.Text = ">>"
            Else
                RemplirC1FGLignes()
                FraDetail.Visible = True
                CmdLigne.Text = "<<"
            End If
            ' Flipped after the panel change so the Resize call below already sees the new state.
            bLignesVisible = Not bLignesVisible
            ' Called directly because showing or hiding the panel does not change the form size,
            ' so no Resize event would fire.
            FrmGestionBS_Resize(Me, New System.EventArgs())
        End If

    End Sub
    ''' <summary>
    ''' Loads the lines of the BS on the current row of C1FGBS into C1FGPieces, then highlights
    ''' lines whose issued quantity is below the requested one. Called whenever the current BS
    ''' changes while the panel is open, and after any action that changes issued quantities.
    ''' </summary>
    Private Sub RemplirC1FGLignes()

        Dim strNumBS As String, strIdElem As String
        Dim dsLignes As DataSet

        ' A BS is keyed by the pair BS number (column 4) and element id (hidden column 11). Both
        ' are needed because the same number can exist for different elements.
        strNumBS = C1FGBS.Item(C1FGBS.Row, 4)
        strIdElem = C1FGBS.Item(C1FGBS.Row, 11)

        ' The selected columns nl_bs, id_piece, des_piece, qte_bs, qs_bs, objet land in grid
        ' columns 0 to 5 in that order, and the later checks rely on it.
        OuvrirDataSet("select nl_bs,lignes_bs.id_piece,des_piece,qte_bs,qs_bs,objet from lignes_bs,pieces where lignes_bs.id_piece=pieces.id_piece and lignes_bs.num_bs=" & FcStr(strNumBS) & " and lignes_bs.id_elem=" & FcStr(strIdElem) & " order by nl_bs", dsLignes)
        RemplirC1FG_DS(C1FGPieces, dsLignes, 1, 0, 6, New Short() {0, 1, 2, 3, 4, 5}, New Char() {"N", "T", "T", "S", "S", "T"}, True)
        ' The dataset is released as soon as its rows are copied into the grid.
        dsLignes.Dispose()

        Dim i As Short
        ' Starts at 1 to skip the header. Column 4 is qs_bs (already issued) and column 3 is
        ' qte_bs (requested). With 5 requested and 2 issued, cells 3 and 4 turn red; with 5 and 5
        ' they stay plain.
        For i = 1 To C1FGPieces.Rows.Count - 1
            If C1FGPieces.Item(i, 4) < C1FGPieces.Item(i, 3) Then
                rg = C1FGPieces.GetCellRange(i, 3, i, 4)
                rg.Style = Lignes_RetardStyle
            End If
        Next

    End Sub
    ''' <summary>
    ''' Sets captions, date range, tool strips, styles and the initial element filter, then loads
    ''' the list. The styles must exist before the first AfficheListeBS call because it applies
    ''' them.
    ''' </summary>
    Private Sub FrmGestionBS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim i As Short
        Dim dsTemp As DataSet

        Me.Text = strTabVocab(11)

        bLignesVisible = False

        LblDate0.Text = LireChaine(252) '252 Lancé du 
        LblDate1.Text = LireChaine(253) '253 au

        ' Earliest creation date among BS not in etat 2. MIN over no rows returns NULL, which
        ' takes the fallback of six months before today.
        OuvrirDataSet("select min(dcrea_bs) from bs where etat<>2", dsTemp)
        If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item(0)) Then
            TxtDate0.Text = AfficheDate(0, dsTemp.Tables(0).Rows(0).Item(0))
        Else
            TxtDate0.Text = AfficheDate(0, DateAdd(DateInterval.Month, -6, Today))
        End If
        dsTemp.Dispose()

        ' Clamps the start date so it is never later than the first of January of the current
        ' year. An earliest open BS from a previous year keeps its own date.
        If CDate(TxtDate0.Text) > CDate("01/01/" & Year(Today)) Then
            TxtDate0.Text = "01/01/" & Year(Today)
        End If
        ' The end date is six months after today, so recently created BS are all inside the range.
        TxtDate1.Text = AfficheDate(0, DateAdd(DateInterval.Month, 6, Today))

        'Barre des outils 
        Obj_Res_AdStocks.InitToolStrip(TlbOTs, 10, New Short() {0, 2, 4, 6, 8, 10, 12, 14, 16, 18}, New Short() {30, 66, 22, 84, 83, 23, 75, 87, 26, 27}, New Short() {75, 180, 17, 522, 523, 18, 179, 178, 21, 22})
        'Barre des fonctions
        Obj_Res_AdStocks.InitToolStrip(TlbFonctions, 1, New Short() {0}, New Short() {39}, New Short() {710})

        ' Unless the third character of DroitsTLBAcquisitions is "1", items 0 to 17 of TlbOTs and
        ' the whole functions strip are hidden. Item 18, the close button, stays visible.
        ' C1FGPieces_DoubleClick checks TlbFonctions.Visible, so the double-click shortcut is
        ' disabled as well.
        If Mid(DroitsTLBAcquisitions, 3, 1) <> "1" Then 'Les droits du TLB Acquisitions sont gérés par les outils
            For i = 0 To 17
                TlbOTs.Items(i).Visible = False
            Next
            TlbFonctions.Visible = False
        End If


        ' Captions for data columns 1 to 10. Column 0 holds each row's check box and column 11
        ' holds the element id.
        C1FGBS.Cols(1).Caption = LireChaine(248) 'Etat
        C1FGBS.Cols(2).Caption = strTabVocab(0) 'Elément
        C1FGBS.Cols(3).Caption = LireChaine(427) 'Dem
        C1FGBS.Cols(4).Caption = strTabVocab(11) 'BS
        C1FGBS.Cols(5).Caption = LireChaine(183) 'Prio
        C1FGBS.Cols(6).Caption = LireChaine(314) 'Objet
        C1FGBS.Cols(7).Caption = strTabVocab(17) 'DS
        C1FGBS.Cols(8).Caption = LireChaine(79) 'Serv
        C1FGBS.Cols(9).Caption = LireChaine(176) 'Lancé le
        C1FGBS.Cols(10).Caption = LireChaine(313) 'Soldé le
        C1FGBS.Cols(1).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        C1FGBS.Cols(9).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter

        Init_C1FG(C1FGBS, 2)

        ' Each grid has its own style collection, so each takes its own first custom slot and
        ' renames it.
        BS_RetardStyle = C1FGBS.Styles(C1.Win.C1FlexGrid.CellStyleEnum.FirstCustomStyle)
        BS_RetardStyle.Name = "BS_RetardStyle"
        BS_RetardStyle.ForeColor = Color.Red
        BS_RetardStyle.BackColor = Color.LightYellow


        C1FGPieces.Cols(0).Caption = LireChaine(205) 'nl
        C1FGPieces.Cols(1).Caption = strTabVocab(15) 'pièce
        C1FGPieces.Cols(2).Caption = LireChaine(29) 'designation
        C1FGPieces.Cols(3).Caption = LireChaine(760) 'Qte à sortir
        C1FGPieces.Cols(4).Caption = LireChaine(177) 'Déjà sortis
        C1FGPieces.Cols(5).Caption = LireChaine(314) 'Objet

        Init_C1FG(C1FGPieces, 2)

        Lignes_RetardStyle = C1FGPieces.Styles(C1.Win.C1FlexGrid.CellStyleEnum.FirstCustomStyle)
        Lignes_RetardStyle.Name = "Lignes_RetardStyle"
        Lignes_RetardStyle.ForeColor = Color.Red
        Lignes_RetardStyle.BackColor = Color.LightYellow

        ' An element already in vgIdElem when the form opens starts the list in mode 1 on that
        ' element. Otherwise "*" is shown and mode 4 adds no element condition.
        If vgIdElem <> "" Then
            vlTypeElem = 1
            TxtFiltreCache.Text = vgIdElem
            TxtFiltreVisible.Text = vgIdElem & " - " & vgLibElem
        Else
            vlTypeElem = 4
            TxtFiltreCache.Text = "*"
            TxtFiltreVisible.Text = "*"
        End If

        ChkEtat0.Text = LireChaine(171) 'Ouvert
        ChkEtat1.Text = LireChaine(159) 'accepté
        ChkEtat2.Text = LireChaine(173) 'soldé

        ' The combo lists intervenants with present=1. AfficheListeBS treats index 0 as "demandeur
        ' is null", index 1 as no restriction, and C1Cbo_Dem_LostFocus copies the text of any
        ' later entry into strDemandeur.
        RemplirC1Combo(C1Cbo_Dem, LireChaine(313), "intervenants", 3, LireChaine(28) & ";" & LireChaine(88) & ";" & LireChaine(142), "id_int,nom_int,prenom_int", "where present=1", "id_int", True, True, False, False)

        strDemandeur = "" 'Aucune restriction
        ' Column 11 stays in the grid as the element key but is hidden.
        C1FGBS.Cols(11).Visible = False 'Colonne id_elem en cachée pour ne pas la mettre en multiligne

        AfficheListeBS()

    End Sub
    ''' <summary>
    ''' Rebuilds the BS list from the current filters. The combined clause is the cache key against
    ''' strReqEnCours, so an unchanged clause leaves the grid, its check boxes and the current row
    ''' untouched.
    ''' </summary>
    Private Sub AfficheListeBS()

        Me.Cursor = Cursors.WaitCursor

        Dim strReq As String, strEtat As String, strLibEtat As String, strCritDem As String, strReqBS As String, strFiltre As String
        Dim dsTemp As DataSet
        Dim i As Int32

        ' Index 0 wins over strDemandeur, so a previously kept name is ignored while that entry is
        ' selected.
        If C1Cbo_Dem.SelectedIndex = 0 Then
            strCritDem = " and demandeur is null" 'Demandeurs NULL - dans le choix "Tous" + "Demandeurs NULL"
        Else
            If strDemandeur <> "" Then
                strCritDem = " and demandeur=" & FcStr(strDemandeur) 'Demandeur sélectionné
            Else
                strCritDem = "" 'Aucune restriction
            End If
        End If

        ' The filter value is quoted once and reused in every element condition below.
        strFiltre = FcStr(TxtFiltreCache.Text)

        ' Modes 2 and 3 read vgIdGroupeEquip and vgIdFamilleEquip directly, not TxtFiltreCache.
        ' Mode 4 leaves the condition empty.
        Select Case vlTypeElem
            Case 0 ' un elem
                strCritDem = strCritDem & " and bs.id_elem=" & strFiltre
            Case 1 ' un ens
                strCritDem = strCritDem & " and (bs.id_elem in (select id_elem from elements where id_elem=" & strFiltre & " or pn1 =" & strFiltre & " or pn2 =" & strFiltre & " or pn3 =" & strFiltre & " or pn4 =" & strFiltre & " or pn5 =" & strFiltre & " or pn6 =" & strFiltre & "))"
            Case 2 ' du même groupe d'équipement
                strCritDem = strCritDem & " and bs.id_elem in (select id_elem from elements where id_grpfam =" & FcStr(vgIdGroupeEquip) & ")"
            Case 3 ' de la même famille d'équipement
                strCritDem = strCritDem & " and bs.id_elem in (select id_elem from elements where id_grpfam =" & FcStr(vgIdGroupeEquip) & " and id_felem=" & FcStr(vgIdFamilleEquip) & ")"
            Case 4
        End Select

        'Etat
        If ChkEtat0.CheckState = System.Windows.Forms.CheckState.Checked Then
            ' Each checked box adds one etat term inside a single parenthesised OR. Boxes 0 and 2
            ' give " and (etat=0 or etat=2)", box 1 alone gives " and (etat=1 )", and no box at
            ' all gives "" so every state is listed.
            strEtat = " and (etat=0"
        Else
            strEtat = ""
        End If

        If ChkEtat1.CheckState = System.Windows.Forms.CheckState.Checked Then
            If strEtat = "" Then
                strEtat = " and (etat=1 "
            Else
                strEtat = strEtat & " or etat=1"
            End If
        End If

        ' The ChkEtat2 branch closes the parenthesis itself. Otherwise the Else closes it, but
        ' only when one was opened.
        If ChkEtat2.CheckState = System.Windows.Forms.CheckState.Checked Then
            If strEtat = "" Then
                strEtat = " and (etat=2) "
            Else
                strEtat = strEtat & " or etat=2)"
            End If
        Else
            If strEtat <> "" Then
                strEtat = strEtat & ")"
            End If
        End If


        ' Starts with the bare start-date literal because the query below ends in "dcrea_bs>=" and
        ' appends this string. The same text serves as query tail and cache key.
        strReqBS = FcDate(1, TxtDate0.Text) & " and dcrea_bs<=" & FcDate(1, TxtDate1.Text) & strCritDem & strEtat

        ' Focus events (date Leave, combo LostFocus) call this often, and an identical clause
        ' skips the database round trip.
        If strReqBS <> strReqEnCours Then

            strReqEnCours = strReqBS

            ' One remaining row keeps only the header. Redraw stays off during the fill and is
            ' turned back on after autosizing.
            C1FGBS.Rows.Count = 1
            C1FGBS.Redraw = False

            ' Result columns by index: 0 dcrea_bs, 1 id_elem, 2 etat, 3 num_bs, 4 priorite, 5
            ' objet, 6 id_ccbs, 7 n_ext_bs, 8 dldem, 9 des_elem, 10 demandeur. The AddItem below
            ' reads them by these indexes.
            strReq = "select dcrea_bs,bs.id_elem,etat,num_bs,priorite,bs.objet,id_ccbs,n_ext_bs,dldem,des_elem,demandeur from bs,elements where bs.id_elem=elements.id_elem and dcrea_bs>=" & strReqBS & " order by dcrea_bs,bs.id_elem"

            OuvrirDataSet(strReq, dsTemp)

            For i = 0 To dsTemp.Tables(0).Rows.Count - 1
                Select Case dsTemp.Tables(0).Rows(i).Item(2)
                    Case 0
                        strLibEtat = LireChaine(171) ' Ouvert
                    Case 1
                        strLibEtat = LireChaine(159) ' accepté
                    Case 2
                        strLibEtat = LireChaine(173) ' soldé
                End Select


                ' Tab-separated cells: 0 unchecked box, 1 creation date, 2 "id - designation", 3
                ' state label, 4 num_bs, 5 priorite, 6 left empty, 7 id_ccbs, 8 n_ext_bs, 9 dldem,
                ' 10 demandeur, 11 id_elem.
                C1FGBS.AddItem(False & vbTab & AfficheDate(0, dsTemp.Tables(0).Rows(i).Item(0)) & vbTab & dsTemp.Tables(0).Rows(i).Item(1) & " - " & AfficheStr(dsTemp.Tables(0).Rows(i).Item(9)) & vbTab & strLibEtat & vbTab & dsTemp.Tables(0).Rows(i).Item(3) & vbTab & AfficheStr(dsTemp.Tables(0).Rows(i).Item(4)) & vbTab & vbTab & AfficheStr(dsTemp.Tables(0).Rows(i).Item(6)) & vbTab & dsTemp.Tables(0).Rows(i).Item(7) & vbTab & AfficheDate(0, dsTemp.Tables(0).Rows(i).Item(8)) & vbTab & AfficheStr(dsTemp.Tables(0).Rows(i).Item(10)) & vbTab & AfficheStr(dsTemp.Tables(0).Rows(i).Item(1)))
                ' objet is written into column 6 directly instead of through AddItem, so a tab
                ' inside it cannot be taken as a column separator.
                C1FGBS.Item(C1FGBS.Rows.Count - 1, 6) = AfficheStr(dsTemp.Tables(0).Rows(i).Item(5))

                ' A row is late when its BS is in etat 0 or 1 and dldem is before today. Columns 1
                ' to 10 are styled and the check-box column is left plain. A BS in etat 2 is never
                ' marked.
                If dsTemp.Tables(0).Rows(i).Item(2) < 2 Then 'BS pas soldé
                    If dsTemp.Tables(0).Rows(i).Item(8) < Today Then 'Date prévue < Aujourdui
                        rg = C1FGBS.GetCellRange(C1FGBS.Rows.Count - 1, 1, C1FGBS.Rows.Count - 1, 10)
                        rg.Style = BS_RetardStyle
                    End If
                End If
            Next

            dsTemp.Dispose()

            C1FGBS.AutoSizeCols()
            C1FGBS.AutoSizeRows()
            C1FGBS.Redraw = True

            ' After a reload the first BS becomes current and its lines are shown if the panel is
            ' open. An empty list also empties the lines grid, so it cannot show lines of a BS
            ' that is no longer listed.
            If C1FGBS.Rows.Count > 1 Then
                C1FGBS.Row = 1
                If bLignesVisible Then
                    RemplirC1FGLignes()
                End If
            Else
                C1FGPieces.Rows.Count = 1
            End If

        End If 'Requete BS <> Requete BS en cours

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Opens the shared element search with SelGrEquip and vgInutilisableOK set beforehand, then
    ''' maps the chosen selection type to vlTypeElem. TxtFiltreCache holds the value the query uses
    ''' and TxtFiltreVisible the text shown.
    ''' </summary>
    Private Sub CmdFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFiltre.Click

        SelGrEquip = 3 'Choix équipement seulement
        vgInutilisableOK = True 'l'équipement n'est pas forcément utilisable pour montrer aussi les équipements réformés
        vgFrmRechElem.ShowDialog()
        If RetourValide = True Then

            vlTypeElem = TypeSelEquip

            Select Case vlTypeElem
                Case 0
                    TxtFiltreCache.Text = vgIdElem
                    TxtFiltreVisible.Text = vgIdElem & " - " & vgLibElem
                Case 1
                    TxtFiltreCache.Text = vgIdElem
                    TxtFiltreVisible.Text = vgIdElem & " - " & vgLibElem
                Case 2
                    TxtFiltreCache.Text = vgIdGroupeEquip
                    TxtFiltreVisible.Text = strTabVocab(6) & " : " & vgIdGroupeEquip
                Case 3
                    TxtFiltreCache.Text = vgIdFamilleEquip
                    TxtFiltreVisible.Text = strTabVocab(5) & " : " & vgIdFamilleEquip
                Case 4
                    TxtFiltreCache.Text = "*"
                    TxtFiltreVisible.Text = "*"
            End Select

            ' A new filter changes the clause, so this call reloads unless the same selection was
            ' made again.
            AfficheListeBS()

        End If

    End Sub

    ''' <summary>
    ''' Fills the client width with both grids. The list takes the full height when the panel is
    ''' hidden, or the height minus FraDetail with the panel placed just below it.
    ''' </summary>
    Private Sub FrmGestionBS_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        ' Any failing size assignment is skipped and the next line still runs.
        On Error Resume Next

        C1FGBS.Width = Me.ClientSize.Width - C1FGBS.Left
        FraDetail.Width = C1FGBS.Width

        C1FGPieces.Width = FraDetail.Width - C1FGPieces.Left - 2

        If bLignesVisible Then
            C1FGBS.Height = Me.ClientSize.Height - FraDetail.Height - C1FGBS.Top
            FraDetail.Top = C1FGBS.Top + C1FGBS.Height
        Else
            C1FGBS.Height = Me.ClientSize.Height - C1FGBS.Top
        End If

    End Sub
    ''' <summary>
    ''' Returns the etat of the BS keyed by element and number. It reads the first row without
    ''' checking for one, so the BS must exist. Callers treat a value below 2 as still open and 2 as
    ''' closed.
    ''' </summary>
    Private Function LireEtatBS(ByVal strElem As String, ByVal strBS As String) As Short

        Dim dsTemp As DataSet

        OuvrirDataSet("select etat from bs where id_elem=" & FcStr(strElem) & " and num_bs=" & FcStr(strBS), dsTemp)
        LireEtatBS = dsTemp.Tables(0).Rows(0).Item(0)
        dsTemp.Dispose()

    End Function
    ''' <summary>
    ''' Counts rows whose column 0 box is checked. Callers treat 0 as "act on the current row only".
    ''' </summary>
    Private Function CompteSelection() As Short

        Dim cpt As Short, i As Short

        cpt = 0
        For i = 1 To C1FGBS.Rows.Count - 1
            If C1FGBS.Item(i, 0) = True Then cpt = cpt + 1
        Next i

        CompteSelection = cpt

    End Function
    ''' <summary>
    ''' Edits one BS through FrmCreaBS in mode vgActionBS=2 and, on a valid return, rewrites grid
    ''' row iLigne from the database instead of reloading the list, so check boxes and position are
    ''' kept. A BS in etat 2 only shows message 181.
    ''' </summary>
    Private Sub ModifierBS(ByVal strElem As String, ByVal strNumBS As String, ByVal iLigne As Short)

        Dim FrmC As FrmCreaBS
        Dim FrmSP As FrmSortiePiecesBS
        Dim dsTemp As DataSet

        If LireEtatBS(strElem, strNumBS) < 2 Then

            vgIdElem = strElem
            vgNumBS = strNumBS
            vgActionBS = 2
            FrmC = New FrmCreaBS()
            FrmC.ShowDialog()
            If RetourValide Then
                ' Uses vgIdElem as it stands after the dialog and writes it back into column 11,
                ' so the row keeps matching the record read. Result indexes: 0 dcrea_bs, 1
                ' des_elem, 2 priorite, 3 objet, 4 n_ext_bs, 5 dldem, 6 demandeur, 7 id_ccbs.
                OuvrirDataSet("select dcrea_bs,des_elem,priorite,bs.objet,n_ext_bs,dldem,demandeur,id_ccbs from bs,elements where bs.id_elem=elements.id_elem and bs.id_elem=" & FcStr(vgIdElem) & " and num_bs=" & FcStr(strNumBS), dsTemp)
                C1FGBS.Item(iLigne, 1) = AfficheDate(0, dsTemp.Tables(0).Rows(0).Item(0))
                C1FGBS.Item(iLigne, 2) = vgIdElem & " - " & dsTemp.Tables(0).Rows(0).Item(1)
                C1FGBS.Item(iLigne, 5) = dsTemp.Tables(0).Rows(0).Item(2)
                C1FGBS.Item(iLigne, 6) = dsTemp.Tables(0).Rows(0).Item(3)
                C1FGBS.Item(iLigne, 7) = dsTemp.Tables(0).Rows(0).Item(7)
                C1FGBS.Item(iLigne, 8) = dsTemp.Tables(0).Rows(0).Item(4)
                C1FGBS.Item(iLigne, 9) = AfficheDate(0, dsTemp.Tables(0).Rows(0).Item(5))
                C1FGBS.Item(iLigne, 10) = dsTemp.Tables(0).Rows(0).Item(6)
                C1FGBS.Item(iLigne, 11) = vgIdElem
                dsTemp.Dispose()
                ' The pieces form opens after each successful edit and receives the objet just
                ' written into column 6.
                FrmSP = New FrmSortiePiecesBS()
                FrmSP.strObjetBS = C1FGBS.Item(iLigne, 6)
                FrmSP.ShowDialog()

                If bLignesVisible Then
                    RemplirC1FGLignes()
                End If

            End If

        Else
            Obj_Res_AdStocks.Message(181, "")
        End If
    End Sub
    ''' <summary>
    ''' Deletes the bs row only when the BS is not in etat 2, none of its lines has qs_bs above 0,
    ''' and the user confirms. The three refusals show messages 181, 189 and 190. The caller reloads
    ''' the list afterwards.
    ''' </summary>
    Private Sub SupprimerBS(ByVal strElem As String, ByVal strNumBS As String)

        Dim dsTemp As DataSet

        If LireEtatBS(strElem, strNumBS) < 2 Then
            OuvrirDataSet("select qs_bs from lignes_bs where num_bs=" & FcStr(strNumBS) & " and id_elem=" & FcStr(strElem) & " and qs_bs>0", dsTemp)

            If dsTemp.Tables(0).Rows.Count = 0 Then

                If Obj_Res_AdStocks.Dialogue(23, 188, " (" & strNumBS & ")", "", "", "") Then
                    Try
                        ExecuteSQL("delete from bs where num_bs=" & FcStr(strNumBS) & " and id_elem=" & FcStr(strElem))
                    Catch
                        Obj_Res_AdStocks.Message(190, "")
                    End Try
                End If
            Else
                Obj_Res_AdStocks.Message(189, "")
            End If
            ' Released on both branches of the inner test, whether or not the delete ran.
            dsTemp.Dispose()
        Else
            Obj_Res_AdStocks.Message(181, "")
        End If

    End Sub
    ''' <summary>
    ''' Only a BS in etat 2 is touched. It and all its lines go back to etat 1 in one transaction,
    ''' and a failure rolls both back without a message.
    ''' </summary>
    Private Sub ReactiverBS(ByVal strElem As String, ByVal strNumBS As String)

        If LireEtatBS(strElem, strNumBS) = 2 Then

            vgTransaction = vgConnexion.BeginTransaction
            Try
                ExecuteSQL("update bs set etat =1 where num_bs=" & FcStr(strNumBS) & " and id_elem=" & FcStr(strElem))
                ExecuteSQL("update lignes_bs set etat =1 where num_bs=" & FcStr(strNumBS) & " and id_elem=" & FcStr(strElem))

                vgTransaction.Commit()
            Catch
                vgTransaction.Rollback()
            End Try

        End If

    End Sub
    ''' <summary>
    ''' Closes a BS that is not already in etat 2. The closing date is the first ddate of its lines
    ''' ordered descending, or today when there are no lines or that first value is NULL. Then the
    ''' bs row, its lines and the linked ds row are updated in one transaction.
    ''' </summary>
    Private Sub SolderBS(ByVal strElem As String, ByVal strNumBS As String)

        Dim dtDate As Date, ds As DataSet

        If LireEtatBS(strElem, strNumBS) < 2 Then

            OuvrirDataSet("select ddate from lignes_bs where num_bs=" & FcStr(strNumBS) & " and id_elem=" & FcStr(strElem) & " order by ddate desc", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                If IsDBNull(ds.Tables(0).Rows(0).Item(0)) Then
                    dtDate = Today
                Else
                    dtDate = ds.Tables(0).Rows(0).Item(0)
                End If
            Else
                dtDate = Today
            End If
            ds.Dispose()

            ' numds is read before the transaction starts and reused inside it. The ds update runs
            ' only when the BS has a linked DS.
            OuvrirDataSet("select numds from bs where num_bs=" & FcStr(strNumBS) & " and id_elem=" & FcStr(strElem), ds)

            vgTransaction = vgConnexion.BeginTransaction
            Try
                ExecuteSQL("update bs set etat =2,dfin_bs=" & FcDate(1, dtDate) & " where num_bs=" & FcStr(strNumBS) & " and id_elem=" & FcStr(strElem))
                ExecuteSQL("update lignes_bs set etat=2 where num_bs=" & FcStr(strNumBS) & " and id_elem=" & FcStr(strElem))
                If Not IsDBNull(ds.Tables(0).Rows(0).Item(0)) Then
                    ' Only a DS with etat above 0 moves to etat 3; a DS in etat 0 keeps it.
                    ExecuteSQL("update ds set etat=3 where etat > 0 and num_ds=" & FcStr(ds.Tables(0).Rows(0).Item(0)) & " and id_elem=" & FcStr(strElem))
                End If

                vgTransaction.Commit()

            Catch
                vgTransaction.Rollback()
                Obj_Res_AdStocks.Message(191, "")
            End Try

            ds.Dispose()

        End If

    End Sub
    ''' <summary>
    ''' Handles the single button of the functions strip: change the issued quantity of the selected
    ''' line of the current BS. It requires a current BS not in etat 2 and a selected line.
    ''' Otherwise it beeps, and for a BS in etat 2 it also shows message 181.
    ''' </summary>
    Private Sub TlbFonctions_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbFonctions_Button1.Click

        Dim dsMag As DataSet
        Dim FrmP As FrmLectNum
        Dim FrmSP As FrmCreaAdrBS
        Dim dcBSCour As Decimal, dcQtendue As Decimal, dcQAjout As Decimal
        Dim strReq2 As String, dsTemp As DataSet
        Dim Item As ToolStripItem

        Item = CType(eventSender, ToolStripItem)

        If C1FGBS.Row > 0 Then

            If LireEtatBS(C1FGBS.Item(C1FGBS.Row, 11), C1FGBS.Item(C1FGBS.Row, 4)) < 2 Then 'BS pas soldé

                ' The button's position in its strip picks the action. Only position 0 exists.
                Select Case Item.Owner.Items.IndexOf(Item)

                    Case 0 '1ère fonction : Sorties
                        If C1FGPieces.Row > 0 Then

                            ' The globals carry the BS, its demandeur and the selected line to the
                            ' stock routines and forms called below.
                            vgIdElem = C1FGBS.Item(C1FGBS.Row, 11)
                            vgNumBS = C1FGBS.Item(C1FGBS.Row, 4)
                            VgDemandeur = C1FGBS.Item(C1FGBS.Row, 10)

                            vgIdPiece = C1FGPieces.Item(C1FGPieces.Row, 1)
                            vgNLBS = C1FGPieces.Item(C1FGPieces.Row, 0)

                            OuvrirDataSet("select gest_stock from pieces where id_piece=" & FcStr(vgIdPiece), dsTemp)

                            ' A gest_stock of 0 is handled here with a number prompt. Any other
                            ' value goes to FrmCreaAdrBS, where the issue is tied to a store
                            ' address.
                            If dsTemp.Tables(0).Rows(0).Item(0) = 0 Then 'Pas de gestion de stocks

                                FrmP = New FrmLectNum
                                ValObligPositive = True
                                FrmP.LblVNum.Text = LireChaine(773) 'Quantités déja sorties
                                ' The prompt is prefilled with the current qs_bs, and the user
                                ' enters the new total, not a delta.
                                FrmP.TxtVNum.Text = C1FGPieces.Item(C1FGPieces.Row, 4)
                                FrmP.ShowDialog()

                                If RetourValide Then
                                    dcBSCour = C1FGPieces.Item(C1FGPieces.Row, 4) 'lignes_bs.qs_bs
                                    dcQtendue = CDec(FrmP.TxtVNum.Text)  'Nouvelle Qsbs
                                    ' Current 3 and new 5 give +2, so 2 pieces are issued and cout
                                    ' grows by 2 × prix. New 1 gives -2, so 2 are returned. An
                                    ' unchanged total gives 0, which takes the return branch with
                                    ' a quantity of 0.
                                    dcQAjout = dcQtendue - dcBSCour
                                    If dcQAjout > 0 Then 'Sorties
                                        OuvrirDataSet("select prix from pieces where id_piece=" & FcStr(vgIdPiece), dsMag)
                                        ' The stock movement and the line update run between
                                        ' BeginTransaction and Commit. Any exception rolls back
                                        ' and its text is shown.
                                        vgTransaction = vgConnexion.BeginTransaction
                                        Try
                                            SortirPieceMagAdr(vgIdPiece, dcQAjout, vgNLBS, "", "", "", Today, vgIdElem, VgDemandeur)
                                            ExecuteSQL("update lignes_bs set etat=1,qs_bs=qs_bs+" & FcNum(dcQAjout) & ",ddate=" & FcDate(1, Today) & ",cout=cout+" & FcNum(dcQAjout * dsMag.Tables(0).Rows(0).Item(0)) & " where num_bs= " & FcStr(vgNumBS) & " and id_elem=" & FcStr(vgIdElem) & " and nl_bs=" & vgNLBS)
                                            vgTransaction.Commit()
                                        Catch ex As Exception
                                            vgTransaction.Rollback()
                                            MsgBox(ex.Message)
                                        End Try
                                        dsMag.Dispose()
                                    Else 'Retours
                                        ' RetourStockAdrBS gets the positive quantity. The line's
                                        ' average unit cost cout/qs_bs then scales the cost
                                        ' reduction: cout 10 over qs_bs 2 gives 5 per piece, so
                                        ' returning 2 takes 10 off.
                                        If RetourStockAdrBS(-dcQAjout, "", "") Then
                                            OuvrirDataSet("select cout/qs_bs,qs_bs from lignes_bs where num_bs= " & FcStr(vgNumBS) & " and id_elem=" & FcStr(vgIdElem) & " and nl_bs=" & CStr(vgNLBS), dsMag)
                                            ' A line that falls to 0 issued goes back to etat 0,
                                            ' and ModifEtatBS is called for the element.
                                            If dsMag.Tables(0).Rows(0).Item(1) + dcQAjout = 0 Then
                                                strReq2 = "etat=0,"
                                            Else
                                                strReq2 = ""
                                            End If
                                            ExecuteSQL("update lignes_bs set " & strReq2 & "qs_bs=qs_bs+" & FcNum(dcQAjout) & ",cout=cout+" & FcNum(dcQAjout * dsMag.Tables(0).Rows(0).Item(0)) & " where num_bs=" & FcStr(vgNumBS) & " and id_elem=" & FcStr(vgIdElem) & " and nl_bs=" & vgNLBS)
                                            If strReq2 <> "" Then
                                                ModifEtatBS(vgIdElem)
                                            End If
                                            dsMag.Dispose()
                                        End If
                                    End If
                                End If 'Retour OK
                                FrmP.Close()
                            Else
                                ' The address form receives, in its boxes 0 to 6, the BS number,
                                ' the element, the piece, the designation, the line number, the
                                ' requested quantity and the line objet.
                                FrmSP = New FrmCreaAdrBS
                                FrmSP.TxtAdrBS0.Text = vgNumBS
                                FrmSP.TxtAdrBS1.Text = vgIdElem
                                FrmSP.TxtAdrBS2.Text = vgIdPiece
                                FrmSP.TxtAdrBS3.Text = C1FGPieces.Item(C1FGPieces.Row, 2)
                                FrmSP.TxtAdrBS4.Text = vgNLBS
                                FrmSP.TxtAdrBS5.Text = C1FGPieces.Item(C1FGPieces.Row, 3)
                                FrmSP.TxtAdrBS6.Text = C1FGPieces.Item(C1FGPieces.Row, 5)
                                FrmSP.ShowDialog()
                            End If
                            ' Both branches end by rereading the lines, so the grid shows the new
                            ' quantities.
                            RemplirC1FGLignes()
                            dsTemp.Dispose()

                        Else
                            Beep()
                        End If


                End Select


            Else
                Beep()
                Obj_Res_AdStocks.Message(181, "")
            End If

        Else
            Beep()

        End If

    End Sub
    ''' <summary>
    ''' Makes the row whose column 4 equals the given BS number current, starting the search at row
    ''' 1, scrolls to it and refreshes the lines panel. Only the number is matched, so the first row
    ''' with that number wins even for another element. Nothing happens when no row matches.
    ''' </summary>
    Private Sub RetrouveBS(ByVal BSARetrouver As String)

        Dim i As Short

        i = C1FGBS.FindRow(BSARetrouver, 1, 4, True)
        If i > 0 Then
            C1FGBS.Row = i
            C1FGBS.ShowCell(i, 1)
            If bLignesVisible Then
                RemplirC1FGLignes()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Reads the objet of the BS in vgIdElem/vgNumBS, returning "" for NULL. The BS must exist
    ''' because the first row is read unchecked.
    ''' </summary>
    Private Function LireObjetBS() As String
        Dim dscmd As DataSet

        OuvrirDataSet("select objet from bs where id_elem=" & FcStr(vgIdElem) & " and num_bs=" & FcStr(vgNumBS), dscmd)
        If IsDBNull(dscmd.Tables(0).Rows(0).Item(0)) Then
            LireObjetBS = ""
        Else
            LireObjetBS = dscmd.Tables(0).Rows(0).Item(0)
        End If
        dscmd.Dispose()

    End Function
    ''' <summary>
    ''' Dispatches on the clicked item's position in TlbOTs. Only even positions are handled: 0 and
    ''' 2 create, 4 modify, 6 issue all, 8 return all, 10 delete, 12 close or reactivate, 14 and 16
    ''' print, 18 close the form. Actions on several BS use the checked rows and fall back to the
    ''' current row when none is checked.
    ''' </summary>
    Private Sub TlbOTs_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbOTs_Button1.Click, _TlbOTs_Button3.Click, _TlbOTs_Button5.Click, _TlbOTs_Button7.Click, _TlbOTs_Button9.Click, _TlbOTs_Button11.Click, _TlbOTs_Button13.Click, _TlbOTs_Button15.Click, _TlbOTs_Button17.Click, _TlbOTs_Button19.Click

        ' Despite its name this is a Boolean flag used while building the state part of the print
        ' formula.
        Dim strReq2 As Boolean
        Dim i As Short, l As Int32, NLigne As Short
        Dim FrmD As FrmRechDS, FrmBS As FrmCreaBS, FrmSP As FrmSortiePiecesBS
        Dim FrmP As FrmLectNum
        Dim dsTemp As DataSet, dcqtePlanif As Decimal
        Dim Item As ToolStripItem

        Item = CType(eventSender, ToolStripItem)

        Select Case Item.Owner.Items.IndexOf(Item)

            ' Position 0 creates an empty BS, so RetourValide is forced True to enter the shared
            ' path. Position 2 first picks DS records in FrmRechDS, and that form is kept alive
            ' after ShowDialog because its grid is read later.
            Case 0, 2
                If Item.Owner.Items.IndexOf(Item) = 0 Then
                    vgActionBS = 0
                    RetourValide = True
                Else
                    FrmD = New FrmRechDS()
                    FrmD.ShowDialog()

                    If RetourValide = True Then
                        vgActionBS = 1
                    End If
                End If
                If RetourValide = True Then
                    'on crée d'abord le BS
                    FrmBS = New FrmCreaBS()
                    FrmBS.ShowDialog()
                    If RetourValide Then

                        ' From DS only: the user gives a coefficient (default 1, also used on
                        ' cancel), then every line of every checked DS is copied into the new BS
                        ' with its quantity multiplied by it. Two DS with 3 and 2 lines give nl_bs
                        ' 1 to 5, and coefficient 2 turns a quantity of 4 into 8.
                        If vgActionBS = 1 Then
                            FrmP = New FrmLectNum
                            ValObligPositive = True
                            FrmP.LblVNum.Text = LireChaine(856) 'Coef
                            FrmP.TxtVNum.Text = 1
                            FrmP.ShowDialog()

                            If RetourValide = True Then
                                dcqtePlanif = CDec(FrmP.TxtVNum.Text)
                            Else
                                dcqtePlanif = 1
                            End If
                            FrmP.Close()

                            NLigne = 1
                            For i = 1 To FrmD.C1FGDS.Rows.Count - 1
                                If FrmD.C1FGDS.Item(i, 0) = True Then
                                    'on le lie ensuite à la DS
                                    ExecuteSQL("update ds set etat=2,dlanc=" & FcDate(1, Today) & " where etat=1 and num_ds=" & FcStr(FrmD.C1FGDS.Item(i, 2)) & " and id_elem=" & FcStr(FrmD.C1FGDS.Item(i, 1)))
                                    OuvrirDataSet("select * from lignes_ds where num_ds=" & FcStr(FrmD.C1FGDS.Item(i, 2)) & " and id_elem=" & FcStr(FrmD.C1FGDS.Item(i, 1)), dsTemp)
                                    For l = 0 To dsTemp.Tables(0).Rows.Count - 1
                                        ' Positional insert in the column order of lignes_bs. It
                                        ' copies DS line columns 3, 5, 7 and 8 and column 4 times
                                        ' the coefficient, with fixed zeros and NULLs elsewhere,
                                        ' so a change in either table's columns breaks this
                                        ' statement.
                                        ExecuteSQL("insert into lignes_bs values(" & FcStr(vgIdElem) & "," & FcStr(vgNumBS) & "," & NLigne & "," & FcStr(dsTemp.Tables(0).Rows(l).Item(3)) & "," & FcNum(dsTemp.Tables(0).Rows(l).Item(4) * dcqtePlanif) & "," & FcStr(dsTemp.Tables(0).Rows(l).Item(5)) & ",0,0,null," & FcStr(dsTemp.Tables(0).Rows(l).Item(7)) & "," & FcStr(dsTemp.Tables(0).Rows(l).Item(8)) & ",0,null)")
                                        NLigne = NLigne + 1
                                    Next
                                    dsTemp.Dispose()
                                End If
                            Next
                            FrmD.Close()
                        End If

                        ' Both creation paths then open the pieces form with the objet read back
                        ' from the new BS.
                        FrmSP = New FrmSortiePiecesBS()
                        FrmSP.strObjetBS = LireObjetBS()
                        FrmSP.ShowDialog()

                        ' The print offer appears only for users with vgUtilImprime = 1. The
                        ' record selection limits the report to the pair just created.
                        If vgUtilImprime = 1 Then
                            If Obj_Res_AdStocks.Dialogue(217, 218, "", "", "", "") Then 'Voulez vous imprimer ce bs?
                                'On imprime
                                ObjImpression.IdFonction = 14 'BS

                                ObjImpression.ParamCourt = "({bs.num_bs}=""" & vgNumBS & """ and {bs.id_elem}=""" & vgIdElem & """)"
                                ObjImpression.ParamLong = ObjImpression.ParamCourt
                                ObjImpression.Titre = LireChaine(221)

                                PrepareExportImpressionBS(vgNumBS)

                                ObjImpression.Imprime()
                            End If

                        End If

                        strReqEnCours = "" 'Force la relecture au cas où on a crée des demandes de sorties pour fermeture
                        AfficheListeBS()
                        ' After the forced reload the new BS is made current so the user sees it.
                        RetrouveBS(vgNumBS)

                    Else
                        ' Cancelling the BS creation still closes the DS picker kept open above.
                        If vgActionBS = 1 Then
                            FrmD.Close()
                        End If
                    End If
                End If
            ' Each checked BS is edited in turn, each through its own dialog. With no check, only
            ' the current row is edited. Rows are rewritten in place, so only autosizing follows.
            Case 4 'Modifier
                If C1FGBS.Row > 0 Then
                    If CompteSelection() > 0 Then
                        For i = 1 To C1FGBS.Rows.Count - 1
                            If C1FGBS.Item(i, 0) = True Then 'Modif uniquement si la case est cochée
                                ModifierBS(C1FGBS.Item(i, 11), C1FGBS.Item(i, 4), i)
                            End If
                        Next i
                    Else
                        ModifierBS(C1FGBS.Item(C1FGBS.Row, 11), C1FGBS.Item(C1FGBS.Row, 4), C1FGBS.Row)
                    End If
                    C1FGBS.AutoSizeCols()
                    C1FGBS.AutoSizeRows()
                Else
                    Beep()
                End If
            ' Confirmation 524/525, then every line of the current BS is issued as far as stock
            ' allows.
            Case 6 'Sorties
                If C1FGBS.Row > 0 Then
                    If LireEtatBS(C1FGBS.Item(C1FGBS.Row, 11), C1FGBS.Item(C1FGBS.Row, 4)) < 2 Then 'BS pas soldé
                        If Obj_Res_AdStocks.Dialogue(524, 525, "", "", "", "") Then
                            ToutSortir()
                            If bLignesVisible Then
                                RemplirC1FGLignes()
                            End If
                        End If
                    Else
                        Beep()
                        Obj_Res_AdStocks.Message(181, "")
                    End If

                Else
                    Beep()
                End If

            ' Confirmation 526/527, then everything issued for the current BS is returned.
            Case 8 'Retours
                If C1FGBS.Row > 0 Then
                    If LireEtatBS(C1FGBS.Item(C1FGBS.Row, 11), C1FGBS.Item(C1FGBS.Row, 4)) < 2 Then 'BS pas soldé
                        If Obj_Res_AdStocks.Dialogue(526, 527, "", "", "", "") Then
                            ToutRentrer()
                            If bLignesVisible Then
                                RemplirC1FGLignes()
                            End If
                        End If
                    Else
                        Beep()
                        Obj_Res_AdStocks.Message(181, "")
                    End If

                Else
                    Beep()
                End If

            ' The list is reloaded even when nothing was deleted, and the lines grid is emptied
            ' because the current BS may be gone.
            Case 10 'Supprimer la sélection
                If C1FGBS.Rows.Count > 1 Then
                    If CompteSelection() > 0 Then
                        For i = 1 To C1FGBS.Rows.Count - 1
                            If C1FGBS.Item(i, 0) = True Then
                                SupprimerBS(C1FGBS.Item(i, 11), C1FGBS.Item(i, 4))
                            End If
                        Next i
                    Else
                        If C1FGBS.Row > 0 Then
                            SupprimerBS(C1FGBS.Item(C1FGBS.Row, 11), C1FGBS.Item(C1FGBS.Row, 4))
                        End If
                    End If

                    strReqEnCours = "" 'Force la relecture au cas où on a une BS supprimé
                    AfficheListeBS()
                    C1FGPieces.Rows.Count = 1

                Else
                    Beep()
                End If

            ' The ChkEtat2 box decides the action. When closed BS are being listed, the button
            ' reactivates them; ReactiverBS skips any selected BS not in etat 2. Otherwise it
            ' closes them, and SolderBS skips those already closed.
            Case 12 'Solder ou réactiver
                If C1FGBS.Rows.Count > 1 Then
                    If ChkEtat2.CheckState = System.Windows.Forms.CheckState.Checked Then 'Soldés
                        If CompteSelection() > 0 Then 'Réactiver une sélection
                            If Obj_Res_AdStocks.Dialogue(207, 208, "", "", "", "") Then 'Voulez vous réactiver...
                                For i = 1 To C1FGBS.Rows.Count - 1
                                    If C1FGBS.Item(i, 0) = True Then
                                        ReactiverBS(C1FGBS.Item(i, 11), C1FGBS.Item(i, 4))
                                    End If
                                Next i
                            End If
                        Else
                            If C1FGBS.Row > 0 Then 'Réactiver une BS
                                If Obj_Res_AdStocks.Dialogue(207, 209, "", "", "", "") Then 'Voulez vous réactiver...
                                    ReactiverBS(C1FGBS.Item(C1FGBS.Row, 11), C1FGBS.Item(C1FGBS.Row, 4))
                                End If
                            End If

                        End If
                        strReqEnCours = "" 'Force la relecture au cas où on a réactivée une BS
                        AfficheListeBS()
                    Else 'BS non soldées
                        If CompteSelection() > 0 Then
                            If Obj_Res_AdStocks.Dialogue(207, 210, "", "", "", "") Then 'Voulez vous solder...
                                For i = 1 To C1FGBS.Rows.Count - 1
                                    If C1FGBS.Item(i, 0) = True Then
                                        SolderBS(C1FGBS.Item(i, 11), C1FGBS.Item(i, 4))
                                    End If
                                Next i
                            End If
                        Else
                            If C1FGBS.Row > 0 Then
                                If Obj_Res_AdStocks.Dialogue(207, 215, "", "", "", "") Then 'Voulez vous solder cette BS...
                                    SolderBS(C1FGBS.Item(C1FGBS.Row, 11), C1FGBS.Item(C1FGBS.Row, 4))
                                End If
                            End If
                        End If
                        strReqEnCours = "" 'Force la relecture au cas où on a soldée une BS
                        AfficheListeBS()
                        C1FGPieces.Rows.Count = 1
                    End If
                Else
                    Beep()
                End If
            ' Opens the pieces print form without waiting for it.
            Case 14 'Imprimer les stocks
                Dim FrmIP As New FrmImpPieces

                FrmIP.Prechargement()
                FrmIP.Show()

            ' Builds a report selection from the checked rows (or the current row) in ParamCourt,
            ' and from the same filters as the list in ParamLong, using the report's field syntax.
            Case 16 'Imprimer le journal des BS
                If C1FGBS.Rows.Count > 1 And vgUtilImprime = 1 Then

                    ObjImpression.ParamCourt = ""
                    ObjImpression.IdFonction = 14 'BS

                    If CompteSelection() > 0 Then
                        For i = 1 To C1FGBS.Rows.Count - 1
                            If C1FGBS.Item(i, 0) = True Then
                                ObjImpression.ParamCourt = ObjImpression.ParamCourt & "({bs.num_bs}=""" & C1FGBS.Item(i, 4) & """ and {bs.id_elem}=""" & C1FGBS.Item(i, 11) & """) Or "
                            End If
                        Next i
                        ' Removes the last 3 characters of the trailing " Or ". A single pair
                        ' "(...) Or " becomes "(...) ", with the space kept.
                        ObjImpression.ParamCourt = Mid(ObjImpression.ParamCourt, 1, Len(ObjImpression.ParamCourt) - 3)
                    Else
                        ObjImpression.ParamCourt = "({bs.num_bs}=""" & C1FGBS.Item(C1FGBS.Row, 4) & """ and {bs.id_elem}=""" & C1FGBS.Item(C1FGBS.Row, 11) & """)"
                    End If

                    ' Mirrors the etat clause of AfficheListeBS. With no state box checked the
                    ' formula is "True", so the state is not restricted.
                    strReq2 = False

                    If ChkEtat0.CheckState = System.Windows.Forms.CheckState.Checked Then
                        ObjImpression.ParamLong = "({bs.etat}=0"
                        strReq2 = True
                    End If

                    If ChkEtat1.CheckState = System.Windows.Forms.CheckState.Checked Then
                        If strReq2 Then
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " or {bs.etat}=1"
                        Else
                            ObjImpression.ParamLong = "({bs.etat}=1"
                            strReq2 = True
                        End If
                    End If

                    If ChkEtat2.CheckState = System.Windows.Forms.CheckState.Checked Then
                        If strReq2 Then
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " or {bs.etat}=2"
                        Else
                            ObjImpression.ParamLong = "({bs.etat}=2"
                            strReq2 = True
                        End If
                    End If

                    If strReq2 Then ObjImpression.ParamLong = ObjImpression.ParamLong & ")" Else ObjImpression.ParamLong = "True"

                    ' Same element modes as the list. Mode 1 compares the pn fields of elements
                    ' directly instead of using a subquery.
                    Select Case vlTypeElem
                        Case 0 'Un élément
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({bs.id_elem}= """ & TxtFiltreCache.Text & """)"
                        Case 1 'Même ensemble
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({bs.id_elem}= """ & TxtFiltreCache.Text & """ or {elements.pn1}= """ & TxtFiltreCache.Text & """ or {elements.pn2}= """ & TxtFiltreCache.Text & """ or {elements.pn3}= """ & TxtFiltreCache.Text & """ or {elements.pn4}= """ & TxtFiltreCache.Text & """ or {elements.pn5}= """ & TxtFiltreCache.Text & """ or {elements.pn6}= """ & TxtFiltreCache.Text & """)"
                        Case 2 'Même groupe d'équipement
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({elements.id_grpfam}=""" & vgIdGroupeEquip & """)"
                        Case 3 'de la même famille
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({elements.id_grpfam}=""" & vgIdGroupeEquip & """ and {elements.id_felem}=""" & vgIdFamilleEquip & """)"
                        Case 4 'tous
                    End Select


                    If C1Cbo_Dem.SelectedIndex = 0 Then
                        ObjImpression.ParamLong = ObjImpression.ParamLong & " and isnull({bs.demandeur}) "
                    Else
                        If strDemandeur <> "" Then
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({bs.demandeur}=""" & strDemandeur & """)"
                        End If
                    End If


                    ' Each date is written as year,month,day with two-digit month and day inside
                    ' the report's date() syntax, and the range includes both ends.
                    ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({bs.dcrea_bs} in date (" & Format(CDate(TxtDate0.Text), "yyyy,MM,dd") & ") to date (" & Format(CDate(TxtDate1.Text), "yyyy,MM,dd") & "))"
                    ObjImpression.Titre = LireChaine(221)

                    ' Receives the current row's BS number, also when several rows are checked.
                    PrepareExportImpressionBS(C1FGBS.Item(C1FGBS.Row, 4))

                    ObjImpression.Imprime()
                Else
                    Beep()
                End If
            Case 18 'quitter
                Me.Close()
        End Select

    End Sub
    ''' <summary>
    ''' Issues the outstanding quantity of every line of the current BS, one transaction per line,
    ''' taking from the line's own address, from the piece's default address, or from its only stock
    ''' location. Lines are cut to what stock holds. bTous records any shortfall or failure, and
    ''' bLigneOK records that at least one line was issued.
    ''' </summary>
    Private Sub ToutSortir()

        Dim strNumBS As String, strIdElem As String, strTemp As String, strTemp2 As String, strTemp3 As String, strIntervenant As String
        Dim dsTemp As DataSet, ds As DataSet
        Dim dcQte As Decimal, dcprixmoyen As Decimal
        Dim i As Int32
        Dim bTous As Boolean, bLigneOK As Boolean

        bTous = True
        bLigneOK = False

        strNumBS = C1FGBS.Item(C1FGBS.Row, 4)
        vgNumBS = strNumBS
        strIdElem = C1FGBS.Item(C1FGBS.Row, 11)

        ' The intervenant is passed to the stock movement only when vgUtilInterv is set.
        If vgUtilInterv Then
            strIntervenant = vgId_Intervenant
        Else
            strIntervenant = ""
        End If

        OuvrirDataSet("select * from lignes_bs where lignes_bs.num_bs=" & FcStr(strNumBS) & " and lignes_bs.id_elem=" & FcStr(strIdElem), dsTemp)

        For i = 0 To dsTemp.Tables(0).Rows.Count - 1

            'vérifier qte à sortir (confirmation pour soustraire de la qte excédentaire)
            dcQte = dsTemp.Tables(0).Rows(i).Item(4) - dsTemp.Tables(0).Rows(i).Item(6)

            ' Outstanding is column 4 minus column 6 of the line: 5 and 2 give 3. Lines with
            ' nothing outstanding, or over-issued, are skipped.
            If dcQte > 0 Then 'souci d'autres pieces enlevées entre la planif et la sortie
                If Not IsDBNull(dsTemp.Tables(0).Rows(i).Item(10)) Then 'Stock par adresse
                    OuvrirDataSet("select qte_stockee from stock where id_piece=" & FcStr(dsTemp.Tables(0).Rows(i).Item(3)) & " and id_mag=" & FcStr(dsTemp.Tables(0).Rows(i).Item(9)) & " and id_adr=" & FcStr(dsTemp.Tables(0).Rows(i).Item(10)), ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        ' Stock 1 against 3 outstanding issues 1 and marks the BS as not fully
                        ' issued. No stock row for that address issues nothing.
                        If ds.Tables(0).Rows(0).Item(0) < dcQte Then 'Il ne reste pas assez pour sortir tout
                            dcQte = ds.Tables(0).Rows(0).Item(0) 'Reliquat sortable
                            bTous = False 'Sortie entière impossible
                        End If
                        ds.Dispose()

                        OuvrirDataSet("select prix from pieces where id_piece=" & FcStr(dsTemp.Tables(0).Rows(i).Item(3)), ds)
                        If IsDBNull(dsTemp.Tables(0).Rows(i).Item(5)) Then
                            strTemp2 = ""
                        Else
                            strTemp2 = dsTemp.Tables(0).Rows(i).Item(5)
                        End If

                        vgTransaction = vgConnexion.BeginTransaction
                        Try
                            SortirPieceMagAdr(dsTemp.Tables(0).Rows(i).Item(3), dcQte, dsTemp.Tables(0).Rows(i).Item(2), dsTemp.Tables(0).Rows(i).Item(9), dsTemp.Tables(0).Rows(i).Item(10), strTemp2, Today, strIdElem, strIntervenant) 'Insert dans mvtstock
                            ExecuteSQL("update lignes_bs set qs_bs=qs_bs+" & FcNum(dcQte) & ",etat=1,ddate=" & FcDate(1, Today) & ",cout=cout+" & FcNum(dcQte * ds.Tables(0).Rows(0).Item(0)) & " where num_bs= " & FcStr(strNumBS) & " and id_elem=" & FcStr(strIdElem) & " and nl_bs=" & dsTemp.Tables(0).Rows(i).Item(2))
                            vgTransaction.Commit()
                            bLigneOK = True
                        Catch
                            vgTransaction.Rollback()
                            bTous = False
                        End Try

                    Else
                        bTous = False
                    End If
                    ds.Dispose()
                Else 'Stock sans adresse
                    ' Saisie de la pièce , la quantité , sortir....

                    OuvrirDataSet("select defmag,defadr,prix,gest_stock from pieces where id_piece=" & FcStr(dsTemp.Tables(0).Rows(i).Item(3)), ds)
                    ' A piece with gest_stock 0 is issued in full without any stock check or
                    ' address.
                    If ds.Tables(0).Rows(0).Item(3) = 0 Then
                        If IsDBNull(dsTemp.Tables(0).Rows(i).Item(5)) Then
                            strTemp2 = ""
                        Else
                            strTemp2 = dsTemp.Tables(0).Rows(i).Item(5)
                        End If
                        vgTransaction = vgConnexion.BeginTransaction
                        Try
                            SortirPieceMagAdr(dsTemp.Tables(0).Rows(i).Item(3), dcQte, dsTemp.Tables(0).Rows(i).Item(2), "", "", strTemp2, Today, strIdElem, strIntervenant) 'Insert dans mvtstock
                            ExecuteSQL("update lignes_bs set qs_bs=qs_bs+" & FcNum(dcQte) & ",etat=1,ddate=" & FcDate(1, Today) & ",cout=cout+" & FcNum(dcQte * ds.Tables(0).Rows(0).Item(2)) & " where num_bs= " & FcStr(strNumBS) & " and id_elem=" & FcStr(strIdElem) & " and nl_bs=" & dsTemp.Tables(0).Rows(i).Item(2))
                            vgTransaction.Commit()
                            bLigneOK = True
                        Catch
                            vgTransaction.Rollback()
                            bTous = False
                        End Try
                    Else
                        ' With a default store, only the quantity at that store and default
                        ' address is used.
                        If Not IsDBNull(ds.Tables(0).Rows(0).Item(0)) Then 'Si magasin par défaut n'est pas null
                            strTemp = ds.Tables(0).Rows(0).Item(0)
                            strTemp2 = ds.Tables(0).Rows(0).Item(1)
                            dcprixmoyen = ds.Tables(0).Rows(0).Item(2)
                            ds.Dispose()
                            OuvrirDataSet("select qte_stockee from stock where id_piece=" & FcStr(dsTemp.Tables(0).Rows(i).Item(3)) & " and id_mag=" & FcStr(strTemp) & " and id_adr=" & FcStr(strTemp2), ds)
                            If ds.Tables(0).Rows.Count > 0 Then
                                If ds.Tables(0).Rows(0).Item(0) < dcQte Then
                                    dcQte = ds.Tables(0).Rows(0).Item(0)  'On sort ce qui reste
                                    bTous = False
                                End If
                                If IsDBNull(dsTemp.Tables(0).Rows(i).Item(5)) Then
                                    strTemp3 = ""
                                Else
                                    strTemp3 = dsTemp.Tables(0).Rows(i).Item(5)
                                End If
                                vgTransaction = vgConnexion.BeginTransaction
                                Try
                                    SortirPieceMagAdr(dsTemp.Tables(0).Rows(i).Item(3), dcQte, dsTemp.Tables(0).Rows(i).Item(2), strTemp, strTemp2, strTemp3, Today, strIdElem, strIntervenant) 'Insert dans mvtstock
                                    ExecuteSQL("update lignes_bs set qs_bs=qs_bs+" & FcNum(dcQte) & ",etat=1,ddate=" & FcDate(1, Today) & ",cout=cout+" & FcNum(dcQte * dcprixmoyen) & " where num_bs=" & FcStr(strNumBS) & " and id_elem=" & FcStr(strIdElem) & " and nl_bs=" & dsTemp.Tables(0).Rows(i).Item(2))
                                    vgTransaction.Commit()
                                    bLigneOK = True
                                Catch
                                    vgTransaction.Rollback()
                                    bTous = False
                                End Try
                            Else
                                bTous = False
                            End If
                        Else 'Si magasin par défaut est null
                            ' Without a default store the average price falls back to 0 when NULL.
                            If IsDBNull(ds.Tables(0).Rows(0).Item(2)) Then
                                dcprixmoyen = 0
                            Else
                                dcprixmoyen = ds.Tables(0).Rows(0).Item(2)
                            End If
                            ds.Dispose()
                            OuvrirDataSet("select id_mag,id_adr,qte_stockee from stock where id_piece=" & FcStr(dsTemp.Tables(0).Rows(i).Item(3)), ds)
                            ' Exactly one stock location is required. None, or several, leave the
                            ' line unissued and clear bTous.
                            If ds.Tables(0).Rows.Count = 1 Then 'Un seul emplacement de stock
                                If ds.Tables(0).Rows(0).Item(2) < dcQte Then
                                    dcQte = ds.Tables(0).Rows(0).Item(2)  'On sort ce qui reste
                                    bTous = False
                                End If
                                strTemp = ds.Tables(0).Rows(0).Item(0)
                                strTemp2 = ds.Tables(0).Rows(0).Item(1)
                                If IsDBNull(dsTemp.Tables(0).Rows(i).Item(5)) Then
                                    strTemp3 = ""
                                Else
                                    strTemp3 = dsTemp.Tables(0).Rows(i).Item(5)
                                End If
                                vgTransaction = vgConnexion.BeginTransaction
                                Try
                                    SortirPieceMagAdr(dsTemp.Tables(0).Rows(i).Item(3), dcQte, dsTemp.Tables(0).Rows(i).Item(2), strTemp, strTemp2, strTemp3, Today, strIdElem, strIntervenant) 'Insert dans mvtstock
                                    ExecuteSQL("update lignes_bs set qs_bs=qs_bs+" & FcNum(dcQte) & ",etat=1,ddate=" & FcDate(1, Today) & ",cout=cout+" & FcNum(dcQte * dcprixmoyen) & " where num_bs=" & FcStr(strNumBS) & " and id_elem=" & FcStr(strIdElem) & " and nl_bs=" & dsTemp.Tables(0).Rows(i).Item(2))
                                    vgTransaction.Commit()
                                    bLigneOK = True
                                Catch
                                    vgTransaction.Rollback()
                                    bTous = False
                                End Try

                            Else
                                bTous = False
                            End If
                        End If
                    End If
                    ds.Dispose()

                End If

            End If

        Next i

        dsTemp.Dispose()

        ' Only the state text in column 3 of the grid is changed here.
        If bLigneOK Then
            C1FGBS.Item(C1FGBS.Row, 3) = LireChaine(159) 'Accepté
        End If

        If Not bTous Then
            Obj_Res_AdStocks.Message(529, "") '529 Une des pièces de ce BS n'était pas disponible en stock pour être sortie complétement
        End If

    End Sub
    ''' <summary>
    ''' Returns everything issued for the current BS in two passes and puts the BS back in etat 0
    ''' only when every return succeeded; otherwise message 528 is shown. vgIdPiece and vgNLBS are
    ''' set right before each RetourStockAdrBS call, which takes only quantity, store and address as
    ''' arguments.
    ''' </summary>
    Private Sub ToutRentrer()

        Dim strNumBS As String, strIdElem As String
        Dim dsTemp As DataSet, ds As DataSet
        Dim dcqteenCours As Decimal, i As Int32
        Dim bLigneOK As Boolean

        bLigneOK = True

        strNumBS = C1FGBS.Item(C1FGBS.Row, 4)
        vgNumBS = strNumBS

        strIdElem = C1FGBS.Item(C1FGBS.Row, 11)
        vgIdElem = strIdElem

        ' First pass over adr_bs, the per-address issue records of this BS. Each is returned to
        ' its own store and address, its quantity is taken off the line's qs_bs, and the record is
        ' deleted.
        OuvrirDataSet("select * from adr_bs where num_bs=" & FcStr(strNumBS) & " and id_elem=" & FcStr(strIdElem), dsTemp)

        For i = 0 To dsTemp.Tables(0).Rows.Count - 1
            'récupérer ce qui est sorti
            OuvrirDataSet("select id_piece,qs_bs from lignes_bs where num_bs= " & FcStr(strNumBS) & " and id_elem=" & FcStr(strIdElem) & " and nl_bs=" & dsTemp.Tables(0).Rows(i).Item(2), ds)

            ' The line is read without checking for a row, so every adr_bs record must have its
            ' line.
            vgIdPiece = ds.Tables(0).Rows(0).Item(0)
            dcqteenCours = ds.Tables(0).Rows(0).Item(1) 'Qs_bs ligne bs
            ds.Dispose()

            vgNLBS = dsTemp.Tables(0).Rows(i).Item(2)
            If RetourStockAdrBS(dsTemp.Tables(0).Rows(i).Item(5), dsTemp.Tables(0).Rows(i).Item(3), dsTemp.Tables(0).Rows(i).Item(4)) Then
                ExecuteSQL("update lignes_bs set qs_bs=" & FcNum(dcqteenCours - dsTemp.Tables(0).Rows(i).Item(5)) & ",cout=0,etat=0 where num_bs= " & FcStr(strNumBS) & " and id_elem=" & FcStr(strIdElem) & " and nl_bs=" & dsTemp.Tables(0).Rows(i).Item(2))
                ExecuteSQL("delete from adr_bs where num_bs=" & FcStr(strNumBS) & " and id_elem=" & FcStr(strIdElem) & " and nl_bs=" & dsTemp.Tables(0).Rows(i).Item(2) & " and id_mag=" & FcStr(dsTemp.Tables(0).Rows(i).Item(3)) & " and id_adr=" & FcStr(dsTemp.Tables(0).Rows(i).Item(4)))
            Else
                bLigneOK = False
            End If
        Next i

        dsTemp.Dispose()

        ' Second pass covers what the first pass left. A line at qs_bs 5 with address records of 3
        ' and 2 reaches 0 and is skipped; with only 3 recorded, the remaining 2 go back to the
        ' piece's default address.
        OuvrirDataSet("select id_piece,qs_bs,nl_bs from lignes_bs where qs_bs<> 0 and num_bs=" & FcStr(strNumBS) & " and id_elem=" & FcStr(strIdElem), dsTemp)
        For i = 0 To dsTemp.Tables(0).Rows.Count - 1

            vgIdPiece = dsTemp.Tables(0).Rows(i).Item(0)
            OuvrirDataSet("select gest_stock,defmag,defadr from pieces where id_piece=" & FcStr(dsTemp.Tables(0).Rows(i).Item(0)), ds)
            vgNLBS = dsTemp.Tables(0).Rows(i).Item(2)
            If ds.Tables(0).Rows(0).Item(0) = 0 Then 'Sans gestion stock
                If RetourStockAdrBS(dsTemp.Tables(0).Rows(i).Item(1), "", "") Then
                    ExecuteSQL("update lignes_bs set qs_bs=0,cout=0,etat=0 where num_bs=" & FcStr(strNumBS) & " and id_elem=" & FcStr(strIdElem) & " and nl_bs=" & dsTemp.Tables(0).Rows(i).Item(2)) 'Update Lignes BS
                Else
                    bLigneOK = False
                End If
            Else 'Avec gestion stock
                ' A stock-managed piece without a default address cannot be returned here and
                ' blocks the BS reset.
                If IsDBNull(ds.Tables(0).Rows(0).Item(2)) Then
                    bLigneOK = False
                Else
                    If RetourStockAdrBS(dsTemp.Tables(0).Rows(i).Item(1), ds.Tables(0).Rows(0).Item(1), ds.Tables(0).Rows(0).Item(2)) Then
                        ExecuteSQL("update lignes_bs set qs_bs=0,cout=0,etat=0 where num_bs= " & FcStr(strNumBS) & " and id_elem=" & FcStr(strIdElem) & " and nl_bs=" & dsTemp.Tables(0).Rows(i).Item(2)) 'Update Lignes BS
                    Else
                        bLigneOK = False
                    End If
                End If
            End If
            ds.Dispose()
        Next i
        dsTemp.Dispose()

        If Not bLigneOK Then
            Obj_Res_AdStocks.Message(528, "")
        Else
            ExecuteSQL("update bs set etat=0 where num_bs= " & FcStr(strNumBS) & " and id_elem=" & FcStr(strIdElem))
        End If

    End Sub
    ''' <summary>
    ''' Both date boxes share the same text, double-click and leave handlers.
    ''' </summary>
    Private Sub TxtDate_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate0.TextChanged, TxtDate1.TextChanged
        ChangeChampDate(eventSender)
    End Sub
    Private Sub TxtDate_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate0.DoubleClick, TxtDate1.DoubleClick

        ' Both boxes are passed so the helper can work on the range, and focus then goes to the
        ' list.
        DoubleClicPlageDate(TxtDate0, TxtDate1)
        C1FGBS.Select()

    End Sub
    Private Sub TxtDate_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate0.Leave, TxtDate1.Leave
        QuitteChampDate(eventSender)
        ' Leaving a box refreshes the list; an unchanged date gives the same clause and no reload.
        AfficheListeBS()
    End Sub

    Private Sub C1Cbo_Dem_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Dem.Close
        ' Moving focus to the grid makes the combo lose focus, which runs the LostFocus handler
        ' below and refreshes the list.
        C1FGBS.Select()
    End Sub
    Private Sub C1Cbo_Dem_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Dem.LostFocus
        ' Entries 0 and 1 clear strDemandeur. AfficheListeBS still tells them apart through
        ' SelectedIndex.
        If C1Cbo_Dem.SelectedIndex > 1 Then
            strDemandeur = C1Cbo_Dem.Text
        Else
            strDemandeur = ""
        End If
        AfficheListeBS()
    End Sub
    Private Sub ChkEtat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkEtat0.Click, ChkEtat1.Click, ChkEtat2.Click
        AfficheListeBS()
    End Sub

    Private Sub C1FGPieces_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGPieces.DoubleClick
        ' Gives the same action as the functions button, but only when access rights left that
        ' strip visible.
        If TlbFonctions.Visible Then
            _TlbFonctions_Button1.PerformClick()
        End If
    End Sub
    Private Sub C1FGPieces_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPieces.MouseDown

        ' A right-click on a line publishes the piece, the grid and the title through globals for
        ' the shared piece menu. The menu then stays attached to the form.
        If e.Button = MouseButtons.Right And C1FGPieces.Row > 0 Then 'Bouton droit
            vgIdPiece_Info = C1FGPieces.Item(C1FGPieces.Row, 1)
            vgC1FGPrGrid = C1FGPieces
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If

    End Sub

    Private Sub C1FGBS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGBS.Click
        ' Click and key-up both refill the lines so the panel follows the current BS.
        If bLignesVisible And C1FGBS.Row > 0 Then
            RemplirC1FGLignes()
        End If
    End Sub
    Private Sub C1FGBS_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGBS.DoubleClick

        If C1FGBS.Row > 0 Then
            ' A double-click on the column 0 header inverts every row's box one by one, so checked
            ' rows become unchecked. Anywhere else the current row's box is inverted.
            If C1FGBS.MouseCol = 0 Then

                If C1FGBS.MouseRow = 0 Then

                    Dim i As Short
                    For i = 1 To C1FGBS.Rows.Count - 1
                        C1FGBS.Item(i, 0) = Not (C1FGBS.Item(i, 0))
                    Next

                Else
                    C1FGBS.Item(C1FGBS.Row, 0) = Not (C1FGBS.Item(C1FGBS.Row, 0))
                End If
            Else

                C1FGBS.Item(C1FGBS.Row, 0) = Not (C1FGBS.Item(C1FGBS.Row, 0))
            End If

        End If

    End Sub
    Private Sub C1FGBS_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C1FGBS.KeyUp

        If bLignesVisible And C1FGBS.Row > 0 Then
            RemplirC1FGLignes()
        End If

    End Sub
    Private Sub C1FGBS_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGBS.MouseDown

        ' Same pattern as the lines grid: the BS key is published for the shared BS menu.
        If e.Button = MouseButtons.Right And C1FGBS.Row > 0 Then 'Bouton droit
            vgIdElem_Info = C1FGBS.Item(C1FGBS.Row, 11)
            vgBS_Info = C1FGBS.Item(C1FGBS.Row, 4)
            vgC1FGPrGrid = C1FGBS
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuBS
        End If
        ' A left press in column 0 toggles the current row's box, which is what CompteSelection
        ' and the multi-row actions read.
        If e.Button = MouseButtons.Left And C1FGBS.Row > 0 And C1FGBS.Col = 0 Then

            If C1FGBS.Item(C1FGBS.Row, 0) = True Then
                C1FGBS.Item(C1FGBS.Row, 0) = False
            Else
                C1FGBS.Item(C1FGBS.Row, 0) = True
            End If
        End If

    End Sub
End Class
