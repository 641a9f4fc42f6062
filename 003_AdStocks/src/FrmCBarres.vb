' Lets the user build a list of pieces, equipment elements or intervenants, each with a copy count
' in grid column 3, and prints barcode labels for that list on sheets laid out by a chosen label
' model. Prechargement must run before the form is shown: it loads the models, sets up captions
' and toolbars for the mode in iNatureDesCB, and hooks PrDoc_PrintPage to the printer. The first
' Activated event then fills the grid. For pieces, four radio-button filters (family, order,
' supplier, store) rebuild the grid through RemplirVsFPieces, and for equipment the element filter
' goes through RemplirVsFDesti. ImpCB prepares the label control and the starting slot, then calls
' Print once per page, while PrDoc_PrintPage walks the grid rows and keeps its progress in
' form-level counters that ImpCB set.
Option Strict Off
Option Explicit On

Imports DortaDor
Imports System.Drawing.Printing
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1List

Friend Class FrmCBarres
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True from a successful Prechargement until the first Activated event. While it is True,
    ''' RemplirVsFPieces does nothing, so radio and combo events raised during setup do not query
    ''' the database.
    ''' </summary>
    Dim AffichageNumUn As Boolean
    ''' <summary>
    ''' Total labels to print, which is the sum of column 3 over all data rows. It is set by ImpCB,
    ''' and PrDoc_PrintPage stops drawing when iCompteur reaches it.
    ''' </summary>
    Dim iNbEtiquettes As Short
    ''' <summary>
    ''' 1-based row and column of the next label slot on the current sheet. They are shared between
    ''' ImpCB, which sets the starting slot, and PrDoc_PrintPage, which advances them.
    ''' </summary>
    Dim iLignEtiq As Short, iColEtiq As Short
    ''' <summary>
    ''' Top-left corner of the next label slot on the page. Each label part's rectangle is offset by
    ''' these values.
    ''' </summary>
    Dim PositHoriz As Integer, PositVerti As Integer
    ''' <summary>
    ''' Copies wanted for the grid row being printed, and how many of them are already drawn. When
    ''' the second reaches the first, PrDoc_PrintPage moves on to the next grid row.
    ''' </summary>
    Dim iNbCopie As Short, iNBCopieImprimee As Short
    ''' <summary>
    ''' Grid row whose data is currently composed into the label control.
    ''' </summary>
    Dim shNumLigneGrille As Short
    ''' <summary>
    ''' Labels drawn so far in the current print run, across all pages.
    ''' </summary>
    Dim iCompteur As Short

    ''' <summary>
    ''' Chooses the data source and layout: 0 gives pieces with 8 columns and filters, 1 gives
    ''' equipment elements with the element filter, and any other value gives intervenants. Callers
    ''' set it before Prechargement.
    ''' </summary>
    Public iNatureDesCB As Integer '0-Vsfpieces  1-Equipements  2-Interventions

    ''' <summary>
    ''' Kind of element filter used by RemplirVsFDesti: 0 one element, 1 an element and its
    ''' sub-assemblies, 2 a group, 3 a group and family, 4 all elements.
    ''' </summary>
    Dim vlTypeElem As Short

    Private Sub CmdFam_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFam.Click

        ' Global parameter read by the tree-choice dialog; it is set before the dialog opens.
        NumDElem = 6
        Dim Familles As New FrmChoixDArbo
        Familles.ShowDialog()

        ' The dialog reports its result through the global RetourValide and the
        ' vgIdGroupe/vgIdFamille globals rather than through its return value.
        If RetourValide Then
            ' The first option filters on the chosen group and family. The second sets "*" in both
            ' boxes, which means no filter. Otherwise both boxes are cleared, and RemplirVsFPieces
            ' turns that into pieces with no group.
            If Familles.RdbChoix0.Checked Then
                TxtFam0.Text = vgIdGroupe
                TxtFam1.Text = vgIdFamille
            Else
                If Familles.RdbChoix1.Checked Then
                    TxtFam0.Text = "*"
                    TxtFam1.Text = "*"
                Else
                    TxtFam0.Text = ""
                    TxtFam1.Text = ""
                End If
            End If
            ' The grid is refreshed only if the family filter is the active one. Otherwise the new
            ' value waits until that radio button is clicked.
            If RdbFiltre0.Checked Then RemplirVsFPieces()
        End If

        Familles.Close()
        Familles.Dispose()

    End Sub

    Private Sub CmdMag_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdMag.Click
        ' Parameter for the store/address dialog, set before it is shown. Its result comes back in
        ' vgIdMagasin, vgIdAdresse and RetourValide, which stay readable after Dispose.
        vgParamMagAdr = 0
        Dim ChoixAdrMag As New FrmChoixAdrMag
        ChoixAdrMag.ShowDialog()
        ChoixAdrMag.Dispose()
        If Not RetourValide Then Exit Sub

        TxtMag0.Text = vgIdMagasin
        TxtMag1.Text = vgIdAdresse
        ' As with the family button, the grid is reloaded only when the store filter is selected.
        If RdbFiltre3.Checked Then RemplirVsFPieces()

    End Sub

    Private Sub FrmCBarres_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        ' Activated fires each time the form regains focus. The flag limits the initial load and
        ' layout to the first activation.
        If Not AffichageNumUn Then Exit Sub
        ' Cleared before the fill call on purpose: RemplirVsFPieces skips its work while the flag
        ' is True.
        AffichageNumUn = False

        If iNatureDesCB = 0 Then
            RemplirVsFPieces()
        Else
            If iNatureDesCB = 1 Then    'Codes-barres pour des équipements
                RemplirVsFDesti()
                ' In equipment mode the model selector and grid are moved below the element filter
                ' frame. In intervenant mode they are moved up to the frame's top, because that
                ' mode has no filter.
                LblFiltre4.Top = FraDesti.Top + FraDesti.Height + 3
                CboModeles.Top = LblFiltre4.Top
                C1FGPieces.Top = LblFiltre4.Top + LblFiltre4.Height + 7
            Else             'Codes-barres pour des interventions
                RemplirVsFInterv()
                LblFiltre4.Top = FraDesti.Top + 2
                CboModeles.Top = LblFiltre4.Top
                C1FGPieces.Top = LblFiltre4.Top + LblFiltre4.Height + 7
            End If
        End If

        ' Stretches the form across the full width of the primary screen. The Resize handler then
        ' widens the grid to match.
        Me.Left = 0
        Me.Width = Screen.PrimaryScreen.Bounds.Width

    End Sub

    Private Sub FrmCBarres_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' The grid fills the client area to the right of its left edge and down to just above the
        ' bottom toolbar. The toolbar is then placed 2 pixels under the grid.
        C1FGPieces.Width = Me.ClientSize.Width - C1FGPieces.Left
        C1FGPieces.Height = Me.ClientSize.Height - C1FGPieces.Top - TlbFonctions.Height - 10
        TlbFonctions.Top = C1FGPieces.Top + C1FGPieces.Height + 2

    End Sub

    Sub Prechargement()

        Dim Modeles As DataSet
        ' Label models come from mod_cb in rg_mod order. Index 0 of the combo becomes the default
        ' model.
        OuvrirDataSet("select id_modcb from mod_cb order by rg_mod", Modeles)

        Dim i As Integer
        For i = 0 To Modeles.Tables(0).Rows.Count - 1
            CboModeles.Items.Add(Modeles.Tables(0).Rows(i).Item(0))
        Next i

        Modeles.Dispose()

        ' With no model nothing can be printed, so the method stops with RetourValide False.
        ' Neither the first-activation flag nor the print handler is set, and the caller is
        ' expected to test RetourValide.
        If CboModeles.Items.Count = 0 Then
            Obj_Res_AdStocks.Message(559)
            RetourValide = False
            Exit Sub
        End If

        AffichageNumUn = True
        Text = LireChaine(555)

        ' Both toolbars use items 0, 2 and 4; the odd indexes sit between them. The ButtonClick
        ' handlers switch on these same indexes.
        Obj_Res_AdStocks.InitToolStrip(TlbPieces, 3, New Short() {0, 2, 4}, New Short() {78, 26, 27}, New Short() {556, 21, 22})
        Obj_Res_AdStocks.InitToolStrip(TlbFonctions, 3, New Short() {0, 2, 4}, New Short() {38, 39, 40}, New Short() {212, 213, 214})

        LblFiltre4.Text = LireChaine(557)

        ' Pieces mode keeps all 8 grid columns: id, barcode, designation, quantity used as copy
        ' count, store, address, manufacturer reference and free field.
        If iNatureDesCB = 0 Then

            FraDesti.Visible = False
            FraPiece.Visible = True

            RdbFiltre0.Text = LireChaine(225) & " " & strTabVocab(8)
            RdbFiltre1.Text = LireChaine(560)
            RdbFiltre2.Text = LireChaine(561)
            RdbFiltre3.Text = LireChaine(539)

            C1FGPieces.Cols(0).Caption = strTabVocab(15)
            C1FGPieces.Cols(1).Caption = LireChaine(121)
            C1FGPieces.Cols(2).Caption = LireChaine(29)
            C1FGPieces.Cols(3).Caption = LireChaine(558)
            C1FGPieces.Cols(4).Caption = LireChaine(309)
            C1FGPieces.Cols(5).Caption = LireChaine(91)
            C1FGPieces.Cols(6).Caption = LireChaine(35)
            C1FGPieces.Cols(7).Caption = LireChaine(122)
            Init_C1FG(C1FGPieces, 1)

            ' "*" in a filter box means no restriction, so the initial family and store filters
            ' select every piece.
            TxtFam0.Text = "*"
            TxtFam1.Text = "*"
            TxtMag0.Text = "*"
            TxtMag1.Text = "*"

            ' Order combo lists only orders whose etat_cde is not 5. The supplier combo lists all
            ' tiers.
            RemplirC1Combo(C1Cbo_Cdes, LireChaine(264), "commandes", 2, LireChaine(264) & ";" & LireChaine(84), "n_cde,id_tiers", "where etat_cde <> 5", "n_cde", True)
            RemplirC1Combo(C1Cbo_Fourni, LireChaine(104), "tiers", 2, LireChaine(28) & ";" & LireChaine(88), "id_tiers,nom_tiers", "", "id_tiers", True)

        Else

            FraPiece.Visible = False

            ' In equipment and intervenant modes only the last function button (index 4, delete)
            ' stays visible. Rows come from the database and cannot be added or edited.
            TlbFonctions.Items(0).Visible = False
            TlbFonctions.Items(1).Visible = False
            TlbFonctions.Items(2).Visible = False
            TlbFonctions.Items(3).Visible = False

            ' Other modes use 4 columns: id, second identifier, description and copy count. ImpCB
            ' and CompositionEtiquette never read columns 4–7 outside pieces mode.
            C1FGPieces.Cols.Count = 4
            C1FGPieces.Cols(0).Caption = strTabVocab(15)
            C1FGPieces.Cols(1).Caption = LireChaine(121)
            C1FGPieces.Cols(2).Caption = LireChaine(29)
            C1FGPieces.Cols(3).Caption = LireChaine(558)
            Init_C1FG(C1FGPieces, 1)

            If iNatureDesCB = 1 Then  'Codes-barres pour les équipements

                FraDesti.Visible = True

                ' When an element is already selected globally, the list opens on that element and
                ' its sub-assemblies (type 1). Otherwise it shows all elements (type 4).
                If vgIdElem <> "" Then
                    vlTypeElem = 1
                    TxtFiltreCache.Text = vgIdElem
                    TxtFiltreVisible.Text = vgIdElem & " - " & vgLibElem
                Else
                    vlTypeElem = 4
                    TxtFiltreCache.Text = "*"
                    TxtFiltreVisible.Text = "*"
                End If

            End If

        End If

        RetourValide = True

        CboModeles.SelectedIndex = 0

        ' The handler is added on each successful Prechargement and draws labels from this form's
        ' grid state whenever Imprimante prints.
        AddHandler Imprimante.PrintPage, AddressOf PrDoc_PrintPage

    End Sub

    Private Sub RemplirVsFDesti()

        Dim StFiltre, StWhere As String
        Me.Cursor = Cursors.WaitCursor
        ' The hidden text box holds the raw filter value, and FcStr formats it for the SQL text.
        ' The visible box is only for display.
        StFiltre = FcStr(TxtFiltreCache.Text)

        Select Case vlTypeElem
            Case 0
                StWhere = "where id_elem=" & StFiltre
            Case 1
                ' Type 1 matches the element itself or any element whose pn1..pn6 column holds it.
                StWhere = "where id_elem=" & StFiltre & " or pn1=" & StFiltre & " or pn2=" & StFiltre & " or pn3=" & StFiltre & " or pn4=" & StFiltre & " or pn5=" & StFiltre & " or pn6=" & StFiltre
            Case 2
                ' Group and family filters read the vgIdGroupeEquip/vgIdFamilleEquip globals, not
                ' the text box.
                StWhere = "where id_grpfam=" & FcStr(vgIdGroupeEquip)
            Case 3
                StWhere = "where id_grpfam=" & FcStr(vgIdGroupeEquip) & " and id_felem=" & FcStr(vgIdFamilleEquip)
            ' Type 4 leaves StWhere empty, so every element is listed.
            Case 4
        End Select

        'Réalisation du Data Set
        Dim DSElements As DataSet
        OuvrirDataSet("select id_elem,id_second,des_elem from elements " & StWhere & " order by id_elem", DSElements)

        ' Keeps only the header row before the list is reloaded.
        C1FGPieces.Rows.Count = 1

        Dim i As Integer
        For i = 0 To DSElements.Tables(0).Rows.Count - 1
            ' Each element row gets a default copy count of "1" in column 3.
            C1FGPieces.AddItem(DSElements.Tables(0).Rows(i).Item(0) & vbTab & DSElements.Tables(0).Rows(i).Item(1) _
                            & vbTab & DSElements.Tables(0).Rows(i).Item(2) & vbTab & "1")
        Next i

        DSElements.Dispose()

        C1FGPieces.AutoSizeCols()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub RemplirVsFInterv()

        Dim Interventions As DataSet
        OuvrirDataSet("select id_int,nom_int,prenom_int from intervenants order by id_int", Interventions)

        C1FGPieces.Rows.Count = 1

        Dim iNumLigneAff As Integer
        For iNumLigneAff = 0 To Interventions.Tables(0).Rows.Count - 1
            ' The intervenant id fills both the first and second columns, and the name column
            ' joins nom and prénom with a space.
            C1FGPieces.AddItem(Interventions.Tables(0).Rows(iNumLigneAff).Item(0) & vbTab _
                            & Interventions.Tables(0).Rows(iNumLigneAff).Item(0) & vbTab _
                            & Interventions.Tables(0).Rows(iNumLigneAff).Item(1) & " " _
                            & Interventions.Tables(0).Rows(iNumLigneAff).Item(2) & vbTab & "1")
        Next iNumLigneAff

        Interventions.Dispose()

        C1FGPieces.AutoSizeCols()

    End Sub

    Private Sub RemplirVsFPieces()

        Me.Cursor = Cursors.WaitCursor

        Dim DsSelPiece As DataSet
        Dim StSelPiece As String
        Dim StWhere As String

        ' Skipped during setup, until the first Activated event clears the flag. The wait cursor
        ' is still reset on the way out.
        If Not AffichageNumUn Then

            If RdbFiltre0.Checked Then      'Famille

                ' Family filter cases: "*" in the group box leaves StWhere empty, so all pieces
                ' are listed. A group with a specific family filters on both. A group with "*" as
                ' family filters on the group only. An empty group box selects pieces with no
                ' group.
                If TxtFam0.Text <> "*" Then
                    If TxtFam1.Text <> "*" AndAlso TxtFam0.Text <> "" Then
                        StWhere = "where id_grfp=" & FcStr(TxtFam0.Text) & " and id_fp=" & FcStr(TxtFam1.Text)
                    Else
                        If TxtFam0.Text <> "" Then
                            StWhere = "where id_grfp=" & FcStr(TxtFam0.Text)
                        Else
                            StWhere = "where id_grfp is null"
                        End If
                    End If
                End If

                StSelPiece = "select id_piece,cbarres,des_piece,qte_stock,defmag,defadr,ref_fab,champ_cb from pieces " _
                            & StWhere & " order by id_piece"
            End If

            If RdbFiltre1.Checked Then              'Commande

                ' Without a selected order the grid is emptied instead of queried. In this query
                ' column 3 holds the ordered volume, so that becomes the default copy count.
                If C1Cbo_Cdes.Text <> "" Then
                    StSelPiece = "select pieces.id_piece,cbarres,des_piece,vol_cde,defmag,defadr,ref_fab,champ_cb from pieces,lignes" _
                                & " where pieces.id_piece=lignes.id_piece and n_cde=" & FcStr(C1Cbo_Cdes.Text) _
                                & " order by pieces.id_piece"
                Else
                    C1FGPieces.Rows.Count = 1
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

            End If

            If RdbFiltre2.Checked Then         'Fournisseur

                ' Index 0 of the supplier combo counts as no selection, which empties the grid.
                If C1Cbo_Fourni.SelectedIndex > 0 Then
                    StSelPiece = "select catalogues.id_piece,cbarres,des_piece,qte_stock,defmag,defadr,ref_fab,champ_cb from pieces,catalogues" _
                                & " where catalogues.id_piece=pieces.id_piece and id_tiers = " & FcStr(C1Cbo_Fourni.Text) _
                                & " order by catalogues.id_piece"
                Else
                    C1FGPieces.Rows.Count = 1
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

            End If

            If RdbFiltre3.Checked Then         'Magasin

                ' With a specific store the query joins the stock table, so columns 3–5 become
                ' stored quantity, store and address of each stock line. With "*" it falls back to
                ' each piece's stock total and default store/address.
                If TxtMag0.Text <> "*" Then

                    If TxtMag1.Text = "*" Then
                        StWhere = "and id_mag=" & FcStr(TxtMag0.Text)
                    Else
                        StWhere = " and id_mag=" & FcStr(TxtMag0.Text) & " and id_adr=" & FcStr(TxtMag1.Text)
                    End If

                    StSelPiece = "select stock.id_piece,cbarres,des_piece,qte_stockee,id_mag,id_adr,ref_fab,champ_cb" _
                                & " from pieces,stock where stock.id_piece=pieces.id_piece " & StWhere _
                                & " order by stock.id_piece"
                Else
                    StSelPiece = "select id_piece,cbarres,des_piece,qte_stock,defmag,defadr,ref_fab,champ_cb" _
                                & " from pieces order by id_piece"
                End If

            End If

            OuvrirDataSet(StSelPiece, DsSelPiece)
            ' Loads all 8 query columns into the grid from row 1. Column 3 is typed numeric, and
            ' its value then serves as the number of labels for that piece.
            RemplirC1FG_DS(C1FGPieces, DsSelPiece, 1, 0, 8, New Short() {0, 1, 2, 3, 4, 5, 6, 7}, New Char() {"T", "T", "T", "N", "T", "T", "T", "T"}, True)
            DsSelPiece.Dispose()

        End If

        Me.Cursor = Cursors.Default

    End Sub
    Private Sub TlbFonctions_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
    Handles _TlbFonctions_Button1.Click, _TlbFonctions_Button2.Click, _TlbFonctions_Button3.Click, _TlbFonctions_Button4.Click, _TlbFonctions_Button5.Click

        Dim ToolBtn As ToolStripItem = eventSender
        Dim iNbCop As Short, i As Short

        ' Dispatch is by the clicked item's position: 0 adds, 2 modifies, and any other index
        ' deletes the selected row.
        Select Case ToolBtn.Owner.Items.IndexOf(ToolBtn)
            Case 0 'Ajout
                vgTypeChoixG = 8
                Dim EditionLigne As New FrmEditionLigne
                EditionLigne.PreChargement()
                ' A new line defaults to one copy. Its 8 fields are appended in grid column order.
                EditionLigne.TxtTaches29.Text = "1"
                EditionLigne.ShowDialog()
                If RetourValide Then
                    C1FGPieces.AddItem(EditionLigne.TxtTaches26.Text & vbTab _
                                    & EditionLigne.TxtTaches27.Text & vbTab _
                                    & EditionLigne.TxtTaches28.Text & vbTab _
                                    & EditionLigne.TxtTaches29.Text & vbTab _
                                    & EditionLigne.TxtTaches30.Text & vbTab _
                                    & EditionLigne.TxtTaches31.Text & vbTab _
                                    & EditionLigne.TxtTaches32.Text & vbTab _
                                    & EditionLigne.TxtTaches33.Text)
                End If
                EditionLigne.Close()
                EditionLigne.Dispose()
            Case 2 'Modification
                ' Row 0 is the header, so it cannot be edited or removed.
                If C1FGPieces.Row <= 0 Then Exit Sub
                vgTypeChoixG = 9
                Dim EditionLigne As New FrmEditionLigne
                EditionLigne.PreChargement()
                EditionLigne.TxtTaches26.Text = C1FGPieces(C1FGPieces.Row, 0)
                EditionLigne.TxtTaches27.Text = C1FGPieces(C1FGPieces.Row, 1)
                EditionLigne.TxtTaches28.Text = C1FGPieces(C1FGPieces.Row, 2)
                EditionLigne.TxtTaches29.Text = C1FGPieces(C1FGPieces.Row, 3)
                EditionLigne.TxtTaches30.Text = C1FGPieces(C1FGPieces.Row, 4)
                EditionLigne.TxtTaches31.Text = C1FGPieces(C1FGPieces.Row, 5)
                EditionLigne.TxtTaches32.Text = C1FGPieces(C1FGPieces.Row, 6)
                EditionLigne.TxtTaches33.Text = C1FGPieces(C1FGPieces.Row, 7)
                EditionLigne.ShowDialog()
                If RetourValide Then
                    ' Columns 3–7 are written back unchanged. Column 0 (id) and column 2
                    ' (designation) are never taken from the dialog, and the barcode in column 1
                    ' goes through the check below.
                    C1FGPieces(C1FGPieces.Row, 3) = EditionLigne.TxtTaches29.Text
                    C1FGPieces(C1FGPieces.Row, 4) = EditionLigne.TxtTaches30.Text
                    C1FGPieces(C1FGPieces.Row, 5) = EditionLigne.TxtTaches31.Text
                    C1FGPieces(C1FGPieces.Row, 6) = EditionLigne.TxtTaches32.Text
                    C1FGPieces(C1FGPieces.Row, 7) = EditionLigne.TxtTaches33.Text

                    'ReferenceCB
                    If EditionLigne.TxtTaches27.Text <> C1FGPieces(C1FGPieces.Row, 1) Then
                        ' A changed barcode is stored only if CBExisteDeja reports no other piece
                        ' using it. If it does, message 854 is shown and the grid keeps the old
                        ' barcode. Otherwise the pieces table is updated at once, and
                        ' vgBoolCalcEcrPiece is raised.
                        If CBExisteDeja(0, FcStr(C1FGPieces(C1FGPieces.Row, 0)), FcStr(EditionLigne.TxtTaches27.Text)) Then
                            Obj_Res_AdStocks.Message(854, "")
                        Else
                            C1FGPieces(C1FGPieces.Row, 1) = EditionLigne.TxtTaches27.Text
                            Dim Ch_Mod_Sql As String
                            Ch_Mod_Sql = "update pieces set cbarres=" & FcStr(EditionLigne.TxtTaches27.Text) & " where id_piece=" & FcStr(C1FGPieces(C1FGPieces.Row, 0))
                            ExecuteSQL(Ch_Mod_Sql)
                            vgBoolCalcEcrPiece = True
                        End If
                    End If

                    ' More than 2 rows means at least two data rows besides the header. The user
                    ' may then copy this row's copy count to every row. For example, 5 copies on
                    ' row 2 sets column 3 of rows 1..n to 5.
                    If C1FGPieces.Rows.Count > 2 Then
                        If Obj_Res_AdStocks.Dialogue(563, 564, "", "", "", "") Then   'Voulez-vous appliquer la modification toutes colonnes identiques ?
                            iNbCop = C1FGPieces(C1FGPieces.Row, 3)  'Nombre de copies à toutes les pièces
                            For i = 1 To C1FGPieces.Rows.Count - 1
                                C1FGPieces(i, 3) = iNbCop
                            Next i
                        End If
                    End If
                End If
                EditionLigne.Close()
                EditionLigne.Dispose()
            Case Else 'Suppression
                If C1FGPieces.Row <= 0 Then Exit Sub
                C1FGPieces.RemoveItem(C1FGPieces.Row)
        End Select

    End Sub

    Private Sub CmdFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFiltre.Click

        ' Globals read by the shared element search dialog, which returns the selection kind in
        ' TypeSelEquip and the ids in vgIdElem, vgIdGroupeEquip and vgIdFamilleEquip.
        SelGrEquip = 3
        vgInutilisableOK = True  'Je peux modifier des éléments inutilisables
        vgFrmRechElem.ShowDialog()

        If RetourValide Then

            ' Sets the filter kind first, so the next RemplirVsFDesti builds the matching WHERE
            ' clause.
            vlTypeElem = TypeSelEquip

            Select Case vlTypeElem

                Case 0
                    TxtFiltreCache.Text = vgIdElem
                    TxtFiltreVisible.Text = vgIdElem & " - " & vgLibElem

                Case 1
                    TxtFiltreCache.Text = vgIdElem 'Pour les sous ensembles
                    TxtFiltreVisible.Text = vgIdElem & " - " & vgLibElem 'Pour les sous ensembles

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

            RemplirVsFDesti()

        End If

    End Sub

    Private Sub TlbPieces_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
    Handles _TlbPieces_Button1.Click, _TlbPieces_Button2.Click, _TlbPieces_Button3.Click, _TlbPieces_Button4.Click, _TlbPieces_Button5.Click

        Dim ToolBtn As ToolStripItem = eventSender

        Select Case ToolBtn.Owner.Items.IndexOf(ToolBtn)

            Case 0
                ' Design opens two dialogs in turn for the selected model: the page layout first,
                ' then the barcode layout.
                Dim Conception As New FrmCBAperPap
                Conception.strModele = CboModeles.Text
                Conception.Prechargement()
                Conception.ShowDialog()
                Conception.Dispose()

                Dim Conception1 As New FrmCBAperCodeBarres
                Conception1.iNatureDesCB = iNatureDesCB
                Conception1.strModele = CboModeles.Text
                Conception1.ShowDialog()
                Conception1.Dispose()

            Case 2
                ' If the print dialog is confirmed, its TxtVNum value is the number of label slots
                ' to leave empty at the top of the first sheet. It is converted implicitly to
                ' Short.
                Dim Imprimer As New FrmCBImprime
                Imprimer.strModele = CboModeles.Text
                Imprimer.ShowDialog()
                If RetourValide Then
                    ImpCB(Imprimer.TxtVNum.Text)
                End If
                Imprimer.Dispose()

            Case 4
                Me.Close()

        End Select

    End Sub

    Private Sub C1Cbo_Close(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles C1Cbo_Cdes.Close, C1Cbo_Fourni.Close

        ' Moving focus to the grid when a combo's list closes raises that combo's LostFocus, so
        ' the grid is refreshed right after a choice.
        C1FGPieces.Select()

    End Sub

    Private Sub C1Cbo_Cdes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Cdes.LostFocus
        If RdbFiltre1.Checked Then
            RemplirVsFPieces()
        End If
    End Sub

    Private Sub C1Cbo_Fourni_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Fourni.LostFocus
        If RdbFiltre2.Checked Then
            RemplirVsFPieces()
        End If
    End Sub


    Private Sub ImpCB(ByVal iNbEtiquettesVide As Short)

        Dim iNumLigneAff As Short

        Dim Modele As DataSet
        ' Reads the chosen model row. Its columns set paper, orientation, codification, label
        ' size, bar height and, for pieces, which parts are shown.
        OuvrirDataSet("select * from mod_cb where id_modcb = " & FcStr(CboModeles.Text), Modele)

        ' The paper name is changed only on a custom paper size. Model column 3 values 0, 1 and 2
        ' map to A5, A4 and A3, and 3 leaves it as is.
        If Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Kind = PaperKind.Custom Then
            Select Case Modele.Tables(0).Rows(0).Item(3)
                Case 0 : Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.PaperName = "A5"
                Case 1 : Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.PaperName = "A4"
                Case 2 : Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.PaperName = "A3"
                Case 3
            End Select
        End If

        If Modele.Tables(0).Rows(0).Item(4) = 0 Then
            Imprimante.DefaultPageSettings.Landscape = False
        Else
            Imprimante.DefaultPageSettings.Landscape = True 'Orientation Paysage
        End If

        ' Label setup and printing happen only when PreparePapier accepts the model.
        If PreparePapier(Modele) Then
            ctlCB.Codification = Modele.Tables(0).Rows(0).Item(2)
            ctlCB.LargeurEtiquette = Modele.Tables(0).Rows(0).Item(7)
            ctlCB.HauteurEtiquette = Modele.Tables(0).Rows(0).Item(8)
            ctlCB.HauteurBarre = Modele.Tables(0).Rows(0).Item(13)

            If iNatureDesCB = 0 Then
                ctlCB.VoirBarres = Modele.Tables(0).Rows(0).Item(14)
                ctlCB.VoirTxtCodifie = Modele.Tables(0).Rows(0).Item(15)
                ctlCB.VoirIdentifiant = Modele.Tables(0).Rows(0).Item(16)
                ctlCB.VoirDesignation = Modele.Tables(0).Rows(0).Item(17)
                ctlCB.VoirRefFabriquant = Modele.Tables(0).Rows(0).Item(18)
                ctlCB.VoirAdresse = Modele.Tables(0).Rows(0).Item(19)
                ctlCB.VoirChampLibre = Modele.Tables(0).Rows(0).Item(20)
            Else
                ' Non-piece grids have no columns 4–7, so fixed display settings replace model
                ' columns 14–20.
                ctlCB.VoirBarres = 2
                ctlCB.VoirTxtCodifie = 0
                ctlCB.VoirIdentifiant = 1
                ctlCB.VoirDesignation = 3
                ctlCB.VoirRefFabriquant = 0
                ctlCB.VoirAdresse = 0
                ctlCB.VoirChampLibre = 0
            End If

            iNbEtiquettes = 0
            Dim i As Short = 0

            ' Column 3 of every data row is summed. For example, rows with 3, 0 and 2 copies give
            ' 5 labels.
            For iNumLigneAff = 1 To C1FGPieces.Rows.Count - 1
                iNbEtiquettes = iNbEtiquettes + CShort(C1FGPieces(iNumLigneAff, 3))
            Next iNumLigneAff

            ' Page count estimate. With 25 labels on a 4×6 sheet, Int(25/24)+1 gives 2. It is only
            ' an upper bound for the Print loop, which mainly stops on iCompteur.
            i = CShort(Int(iNbEtiquettes / (NbLignEtiq * NbColEtiq)) + 1)

            'Placement de l'étiquette de début et calcul de la position sur la page

            If iNbEtiquettesVide = 0 Then
                iLignEtiq = 1
                iColEtiq = 1
                PositHoriz = MargeGaucheChoisie
                PositVerti = MargeHauteChoisie
            Else

                ' Converts the number of skipped slots into a 1-based row and column. With 7 empty
                ' slots and 3 columns, the row is Int(7/3)+1 = 3. Subtracting 3 from 7 until the
                ' remainder is below 3 leaves 1, so printing starts at column 2 of row 3.
                ' PositHoriz/PositVerti are then that slot's corner.
                iLignEtiq = CShort(Int(iNbEtiquettesVide / NbColEtiq) + 1)

                iNumLigneAff = iNbEtiquettesVide
                Do Until iNumLigneAff < NbColEtiq
                    iNumLigneAff = iNumLigneAff - NbColEtiq
                Loop

                iColEtiq = iNumLigneAff + 1

                PositHoriz = MargeGaucheChoisie + (iColEtiq - 1) * (LargeurEtiquette + EspaceInterColonnes)
                PositVerti = MargeHauteChoisie + (iLignEtiq - 1) * (HauteurEtiquette + EspaceInterLignes)

            End If

            ' No data rows means nothing to print. The model data set is released before leaving.
            If C1FGPieces.Rows.Count <= 1 Then
                Modele.Dispose()
                Exit Sub
            End If

            shNumLigneGrille = 1 'La première ligne de la grille
            iNbCopie = C1FGPieces(shNumLigneGrille, 3)

            ' Skips leading rows with zero copies, stopping at the last row, so the first composed
            ' label has copies to print.
            Do While iNbCopie = 0 And shNumLigneGrille < C1FGPieces.Rows.Count - 1
                shNumLigneGrille = shNumLigneGrille + 1
                iNbCopie = C1FGPieces(shNumLigneGrille, 3)  'Nombre copie
            Loop

            iNBCopieImprimee = 0
            iCompteur = 0
            ' Composes the first label before any page is drawn. PrDoc_PrintPage composes later
            ' rows only when it moves on.
            CompositionEtiquette(shNumLigneGrille)

            Try
                ' Each Print call raises PrDoc_PrintPage for one page, because the handler never
                ' sets HasMorePages. The loop repeats until every label is drawn or the page
                ' estimate runs out.
                Do While i >= 0 And iCompteur < iNbEtiquettes
                    i = i - 1
                    Imprimante.Print()
                Loop
            Catch excpt As Exception
                ' Printer errors end the run and show message 3 with the exception text.
                Obj_Res_AdStocks.Message(3, excpt.Message)
            End Try

        End If

        Modele.Dispose()

    End Sub

    Private Sub PrDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim Objfont As New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
        Dim ObjFontAd As Font
        Dim MyStringFormat As New StringFormat
        Dim rect As Rectangle

        MyStringFormat.LineAlignment = StringAlignment.Center
        MyStringFormat.Alignment = StringAlignment.Center

        e.Graphics.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality

        ' Fills slots left to right, then row by row, from the current slot until the sheet is
        ' full or every label is drawn. On the first page the start may be mid-sheet because of
        ' the empty slots.
        Do While iLignEtiq <= NbLignEtiq And iCompteur < iNbEtiquettes
            Do While iColEtiq <= NbColEtiq And iCompteur < iNbEtiquettes

                'Changer iNbCopie quand on a fini une ligne
                If iNBCopieImprimee >= iNbCopie Then

                    ' Moves to the next grid row with a non-zero copy count and recomposes the
                    ' label before drawing.
                    shNumLigneGrille = shNumLigneGrille + 1
                    iNbCopie = C1FGPieces(shNumLigneGrille, 3)
                    Do While iNbCopie = 0 And shNumLigneGrille < C1FGPieces.Rows.Count
                        shNumLigneGrille = shNumLigneGrille + 1
                        iNbCopie = C1FGPieces(shNumLigneGrille, 3)
                    Loop

                    CompositionEtiquette(shNumLigneGrille)
                    iNBCopieImprimee = 0

                End If

                ' Each part (top text, barcode image, bottom text) is placed by its own rectangle
                ' from the label control, offset by the slot corner. Text is scaled by TrouveFonte
                ' to fit its rectangle.
                If ctlCB.EtiquetteImpr.TexteHaut <> "" Then
                    rect = ctlCB.EtiquetteImpr.RectangleTH
                    rect.X = rect.X + PositHoriz
                    rect.Y = rect.Y + PositVerti
                    ObjFontAd = TrouveFonte(e.Graphics, ctlCB.EtiquetteImpr.TexteHaut, Objfont, rect.Size)
                    e.Graphics.DrawString(ctlCB.EtiquetteImpr.TexteHaut, ObjFontAd, Brushes.Black, rect, MyStringFormat)
                    ObjFontAd.Dispose()
                End If

                ' A zero-width barcode image is treated as no barcode, so the image is not drawn.
                If ctlCB.EtiquetteImpr.DessinCB.Width <> 0 Then
                    rect = ctlCB.EtiquetteImpr.RectangleImage
                    rect.X = rect.X + PositHoriz
                    rect.Y = rect.Y + PositVerti
                    e.Graphics.DrawImage(ctlCB.EtiquetteImpr.DessinCB, rect)
                End If

                If ctlCB.EtiquetteImpr.TexteBas <> "" Then
                    rect = ctlCB.EtiquetteImpr.RectangleTB
                    rect.X = rect.X + PositHoriz
                    rect.Y = rect.Y + PositVerti
                    ObjFontAd = TrouveFonte(e.Graphics, ctlCB.EtiquetteImpr.TexteBas, Objfont, rect.Size)
                    e.Graphics.DrawString(ctlCB.EtiquetteImpr.TexteBas, ObjFontAd, Brushes.Black, rect, MyStringFormat)
                    ObjFontAd.Dispose()
                End If

                iNBCopieImprimee = iNBCopieImprimee + 1
                iCompteur = iCompteur + 1

                ' Next slot to the right: one label width plus the column gap.
                PositHoriz = PositHoriz + LargeurEtiquette + EspaceInterColonnes

                iColEtiq = iColEtiq + 1

            Loop

            ' After a row ends, whether full or cut short by the last label, the position moves
            ' down one label height plus the row gap and back to the left margin.
            PositVerti = PositVerti + HauteurEtiquette + EspaceInterLignes
            iLignEtiq = iLignEtiq + 1
            PositHoriz = MargeGaucheChoisie
            iColEtiq = 1

        Loop

        ' Resets to the top of the sheet, so the next Print starts at row 1. The empty-slot offset
        ' from ImpCB therefore applies only to the first page.
        iLignEtiq = 1
        PositVerti = MargeHauteChoisie

        Objfont.Dispose()
        MyStringFormat.Dispose()

    End Sub

    ''' <summary>
    ''' Returns a new font in the same family, scaled so the text fits the given size. The caller
    ''' disposes it.
    ''' </summary>
    Private Function TrouveFonte(ByRef ObjG As System.Drawing.Graphics, ByVal strChaine As String, ByVal objFont As Font, ByVal Espace As System.Drawing.Size) As Font

        ' Measures the text at the base font size and uses the smaller of the height and width
        ' ratios. For example, a 100×20 box and text measuring 200×15 at 10 pt give ratios 1.33
        ' and 0.5, so the font becomes 5 pt.
        Dim ps As SizeF = ObjG.MeasureString(strChaine, objFont)
        Dim rSizeHeight As Decimal = Espace.Height / ps.Height
        Dim rSizeWidth As Decimal = Espace.Width / ps.Width
        Dim rFontSize As Decimal

        If rSizeHeight < rSizeWidth Then
            rFontSize = CSng(rSizeHeight) * objFont.Size
        Else
            rFontSize = CSng(rSizeWidth) * objFont.Size
        End If

        Return New Font(objFont.FontFamily, CSng(rFontSize))

    End Function

    ''' <summary>
    ''' Loads grid row i into the label control and builds the printable label (EtiquetteImpr) that
    ''' PrDoc_PrintPage draws.
    ''' </summary>
    Private Sub CompositionEtiquette(ByVal i As Short)

        ' The encoded string and the designation are fixed literals, while the identifier comes
        ' from column 0.
        ctlCB.ChaineACodifier = "AdStocks"
        ctlCB.Identifiant = C1FGPieces(i, 0)

        ' Address, free field and manufacturer reference come from columns 4–7, which exist only
        ' in the 8-column pieces grid.
        If iNatureDesCB = 0 Then
            ctlCB.Adresse = C1FGPieces(i, 4) & " - " & C1FGPieces(i, 5)
        End If

        If iNatureDesCB = 0 Then
            ctlCB.ChampLibre = C1FGPieces(i, 7)
        End If

        ctlCB.Designation = "AdStocks démonstration"

        If iNatureDesCB = 0 Then
            ctlCB.ReferenceFab = C1FGPieces(i, 6)
        End If

        ctlCB.ComposerImpression()

    End Sub

    Private Sub RdbFiltre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdbFiltre0.Click, RdbFiltre1.Click, RdbFiltre2.Click, RdbFiltre3.Click
        ' Click also fires on a button that unchecks, so only the newly checked filter reloads the
        ' grid. The late-bound sender.Checked relies on Option Strict Off.
        If CBool(sender.Checked) Then
            RemplirVsFPieces()
        End If
    End Sub

    Private Sub C1FGPieces_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGPieces.DoubleClick
        ' Only a data row, not the header, triggers the toolbar button.
        If C1FGPieces.Row > 0 Then
            _TlbFonctions_Button3.PerformClick()
        End If
    End Sub

    Private Sub C1FGPieces_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPieces.MouseDown
        If iNatureDesCB = 0 Then
            ' In pieces mode a right-click on a data row publishes the piece id, this grid and the
            ' form title to globals, then attaches the shared piece context menu to the form.
            If e.Button = Windows.Forms.MouseButtons.Right And C1FGPieces.Row > 0 Then
                vgIdPiece_Info = C1FGPieces(C1FGPieces.Row, 0)
                vgC1FGPrGrid = C1FGPieces
                vgTitrePrGrid = Text
                ContextMenuStrip = vgMenuPiece
            End If
        End If
    End Sub
End Class
