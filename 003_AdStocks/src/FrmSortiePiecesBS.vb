' Lets the user issue parts onto one exit voucher line set (vgNumBS plus the element id captured
' at load), return them, or delete voucher lines. AffichePiecesChoix fills the left grid C1FGPGene
' with candidate parts under one of four filters (RdbFiltre0 to RdbFiltre3). AffichePiecesSorties
' fills the right grid C1FGBS with the lines already on the voucher. Dialogs pass their choices
' back through shared globals such as RetourValide, vgIdElem, vgIdPiece and vgNLBS, so each caller
' sets those before a dialog or helper runs and reads them right after it. Every add, return or
' delete ends by reloading both grids and putting the selection back on a valid row. Multi-step
' stock updates run inside vgTransaction on vgConnexion.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Friend Class FrmSortiePiecesBS
    Inherits System.Windows.Forms.Form
    '===============================================================================
    ' But : Gestion de la sortie de pièces sur un bon de sortie  (V3.0.00)
    ' Modif : V4.3.xx =>V6.0.0
    '===============================================================================
    Dim strLocalIdElem As String
    ''' <summary>
    ''' Search mode for the part search box, set by InfoPGene from the clicked column and reset to 0
    ''' by CmdPiece. It is passed to Fsh_AffichePieceCherchee and is also used as the column index
    ''' given to ShowCell after a hit.
    ''' </summary>
    Dim shIndiceRecherche As Short

    ''' <summary>
    ''' Public so the caller can set it before showing the form. It is passed as the object text to
    ''' SortiePieceSurBS and FrmEditionAdrBS. The import mode passes "" instead.
    ''' </summary>
    Public strObjetBS As String 'objet du bon de sortie lors de l'arrivée en atelie

    ''' <summary>
    ''' Non-modal lot window, created together with this form. InfoPGene recreates it if it no
    ''' longer exists, AffichePiecesChoix hides it on every reload, and FormClosing closes it.
    ''' </summary>
    Dim vFrmLots As New FrmAfficheLots

    ''' <summary>
    ''' Sets SelGrEquip and vgInutilisableOK for the element search dialog, then reads back
    ''' whichever global matches the selection type. AffichePiecesChoix later builds its element
    ''' filter from TypeSelEquip. Types 2 and 3 query vgIdGroupeEquip and vgIdFamilleEquip directly,
    ''' so TxtFiltre only displays the choice for those types.
    ''' </summary>
    Private Sub CmdFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFiltre.Click
        SelGrEquip = 3
        vgInutilisableOK = True 'Equipement actif ou non
        vgFrmRechElem.ShowDialog()
        If RetourValide Then
            ' Types 0 and 1 both show the element id, and 4 shows "*". For example, choosing a
            ' family gives TypeSelEquip 3, and the list then holds parts of all elements in that
            ' group and family.
            Select Case TypeSelEquip
                Case 0 : TxtFiltre.Text = vgIdElem
                Case 1 : TxtFiltre.Text = vgIdElem
                Case 2 : TxtFiltre.Text = vgIdGroupeEquip
                Case 3 : TxtFiltre.Text = vgIdFamilleEquip
                Case 4 : TxtFiltre.Text = "*"
            End Select
            AffichePiecesChoix()
        End If
    End Sub

    ''' <summary>
    ''' vgParamMagAdr is set to 0 before the store/address dialog opens. A valid return copies
    ''' vgIdMagasin and vgIdAdresse into TxtMag0 and TxtMag1. If the user cancels and no store has
    ''' ever been chosen, the view falls back to RdbFiltre0, so the store query never runs with an
    ''' empty TxtMag0.
    ''' </summary>
    Private Sub CmdMag_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdMag.Click
        vgParamMagAdr = 0
        Dim frmChxMag As New FrmChoixAdrMag
        frmChxMag.ShowDialog()
        frmChxMag.Dispose()
        If RetourValide Then
            TxtMag0.Text = vgIdMagasin
            TxtMag1.Text = vgIdAdresse
            AffichePiecesChoix()
        Else
            If TxtMag0.Text = "" Then RdbFiltre0.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' NumDElem is set to 6 before the tree chooser opens. RdbChoix0 gives a specific group and
    ''' family, and RdbChoix1 gives "*" for all parts. Any other choice leaves both boxes empty,
    ''' which AffichePiecesChoix turns into "id_grfp is null", meaning parts without a group. The
    ''' chooser's radio buttons are read before it is closed and disposed.
    ''' </summary>
    Private Sub CmdGrFam_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdGrFam.Click
        NumDElem = 6
        Dim FrmCDA As New FrmChoixDArbo
        FrmCDA.ShowDialog()
        If RetourValide Then
            If FrmCDA.RdbChoix0.Checked Then
                TxtFam0.Text = vgIdGroupe
                TxtFam1.Text = vgIdFamille
            Else
                If FrmCDA.RdbChoix1.Checked Then
                    TxtFam0.Text = "*"
                    TxtFam1.Text = "*"
                Else
                    TxtFam0.Text = ""
                    TxtFam1.Text = ""
                End If
            End If
            AffichePiecesChoix()
        End If
        FrmCDA.Close()
        FrmCDA.Dispose()
    End Sub


    ''' <summary>
    ''' Loads the right grid from lignes_bs joined to pieces, for the current voucher and
    ''' strLocalIdElem only, in nl_bs order. The column order matters elsewhere: column 0 is nl_bs,
    ''' 1 is the part id, 2 the designation, 3 the planned qty_bs, 4 the qs_bs already issued, and 5
    ''' the object. The return and delete code reads these positions directly.
    ''' </summary>
    Private Sub AffichePiecesSorties()
        'remplissage du grid des pièces sorties sur l'objet courant
        Dim RsAffP As DataSet
        OuvrirDataSet("select nl_bs,lignes_bs.id_piece,des_piece,qte_bs,qs_bs,objet from " & _
        "lignes_bs,pieces where lignes_bs.id_piece=pieces.id_piece and num_bs =" & FcStr(vgNumBS) & _
        " and id_elem =" & FcStr(strLocalIdElem) & " order by nl_bs", RsAffP)
        RemplirC1FG_DS(C1FGBS, RsAffP, 1, 0, 6, New Short() {0, 1, 2, 3, 4, 5}, New Char() {"T", "T", "T", "S", "S", "T"}, True)
        RsAffP.Dispose()
    End Sub

    ''' <summary>
    ''' The lot window is shown with Show rather than as a dialog, so it would outlive this form
    ''' unless it is closed here.
    ''' </summary>
    Private Sub FrmSortiePiecesBS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If vFrmLots.Created Then vFrmLots.Close()
    End Sub

    ''' <summary>
    ''' strLocalIdElem must be captured before anything else can change vgIdElem. Captions are set
    ''' before Init_C1FG, and both grids are loaded last, once the filter defaults exist.
    ''' </summary>
    Private Sub FrmSortiePiecesBS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        strLocalIdElem = vgIdElem
        Obj_Res_AdStocks.InitToolStrip(TlbLignes, 1, New Int16() {0}, New Int16() {27}, New Int16() {22})
        Obj_Res_AdStocks.InitToolStrip(TlbFonctions0, 2, New Int16() {0, 2}, New Int16() {39, 40}, New Int16() {213, 214})
        Obj_Res_AdStocks.InitToolStrip(TlbFonctions1, 1, New Int16() {0}, New Int16() {41}, New Int16() {211})
        Obj_Res_AdStocks.InitToolStrip(TlbFonctions2, 2, New Int16() {0}, New Int16() {79}, New Int16() {588})
        Obj_Res_AdStocks.InitToolStrip(TlbImport, 1, New Int16() {0}, New Int16() {11}, New Int16() {845})

        Obj_Res_AdStocks.InitBouton(CmdPiece, 46, 0, 295)

        'Affichage des informations du lot
        LblPiece.Text = LireChaine(486) & strTabVocab(15)
        ' Searches start on the part id until a column click in the left grid changes the mode.
        shIndiceRecherche = 0
        'Import SCB
        TlbImport.Visible = False
        Text = LireChaine(224) & " " & vgNumBS
        RdbFiltre0.Text = LireChaine(225) & " " & strTabVocab(0)   'choix des pièces
        RdbFiltre1.Text = LireChaine(225) & " " & strTabVocab(8) 'par famille de pieces
        RdbFiltre2.Text = LireChaine(225) & " " & strTabVocab(2) 'par magasin
        RdbFiltre3.Text = LireChaine(226) 'Import SCB
        RdbSortir0.Text = LireChaine(227)
        RdbSortir1.Text = LireChaine(601)
        RdbSortir2.Text = LireChaine(625)
        RdbSortir0.Checked = True

        ' When the form opens for a specific element, the default list holds the parts of that
        ' element and of every element that names it in pn1 to pn6. Otherwise TypeSelEquip 4 lists
        ' every part linked to any element.
        If vgIdElem <> "" Then
            TypeSelEquip = 1
            TxtFiltre.Text = vgIdElem
        Else
            TypeSelEquip = 4
            TxtFiltre.Text = "*"
        End If
        ' "*" makes the family filter list every part until a group is chosen.
        TxtFam0.Text = "*"

        'les champs titres de colonnes du grid de gauche, qui correspond aux pièces liée au bon de sortie
        C1FGPGene.Cols(0).Caption = strTabVocab(15)
        C1FGPGene.Cols(1).Caption = LireChaine(29)
        C1FGPGene.Cols(2).Caption = LireChaine(115)
        C1FGPGene.Cols(3).Caption = LireChaine(121)
        C1FGPGene.Cols(4).Caption = LireChaine(35)
        C1FGPGene.Cols(5).Caption = strTabVocab(2)
        C1FGPGene.Cols(6).Caption = strTabVocab(3)
        ' Column 7 holds the aveclot flag. It stays hidden, but InfoPGene reads it to decide
        ' whether to show the lot window.
        C1FGPGene.Cols(7).Visible = False
        Init_C1FG(C1FGPGene, 2) 'type de choix multi colonne

        'les champs titres du grid de droite qui correspond aux pièces sorties sur le bs
        C1FGBS.Cols(0).Caption = LireChaine(205)
        C1FGBS.Cols(1).Caption = strTabVocab(15)
        C1FGBS.Cols(2).Caption = LireChaine(29)
        C1FGBS.Cols(3).Caption = LireChaine(760)
        C1FGBS.Cols(4).Caption = LireChaine(177)
        C1FGBS.Cols(5).Caption = LireChaine(314)
        Init_C1FG(C1FGBS, 2) 'type de choix multi colonne

        AffichePiecesSorties()
        AffichePiecesChoix()
        ' The form is pinned to the left edge at full screen width, and the Resize handler then
        ' lays out both grids.
        Me.Left = 0 'Signale position maximale à gauche de l'écran pour ajustageAuto
        Me.Width = Screen.PrimaryScreen.Bounds.Width  'pleine largeur de l'écran principal
    End Sub

    ''' <summary>
    ''' Builds one of four queries from the checked filter radio. Each query returns eight columns
    ''' in the same order: part id, designation, quantity, barcode (or exit date in import mode),
    ''' reference (or barcode), store, address and the lot flag. Columns 5 and 6 are later used as
    ''' the store and address to issue from. They hold the part's defaults in modes 0 and 1, the
    ''' actual stock location in mode 2, and the recorded location in mode 3.
    ''' </summary>
    Private Sub AffichePiecesChoix()
        Dim strSQLFiltre As String
        Dim RsAffP As DataSet

        Me.Cursor = Cursors.WaitCursor

        ' Element filter. For example, TypeSelEquip 1 with "E1" keeps parts linked to E1 itself or
        ' to any element whose pn1 to pn6 column equals E1. DISTINCT collapses a part linked to
        ' several matching elements into one row.
        If RdbFiltre0.Checked Then
            'filtrage sur les pièces affectés à l'objet
            Select Case TypeSelEquip
                Case 0 : strSQLFiltre = "and pieces_elem.id_elem=" & FcStr(TxtFiltre.Text)
                Case 1 : strSQLFiltre = "and pieces_elem.id_elem in " & _
                    "(select id_elem from elements where pn1=" & FcStr(TxtFiltre.Text) & _
                    " or pn2=" & FcStr(TxtFiltre.Text) & _
                    " or pn3=" & FcStr(TxtFiltre.Text) & _
                    " or pn4=" & FcStr(TxtFiltre.Text) & _
                    " or pn5=" & FcStr(TxtFiltre.Text) & _
                    " or pn6=" & FcStr(TxtFiltre.Text) & _
                    " or id_elem=" & FcStr(TxtFiltre.Text) & ")"
                Case 2 : strSQLFiltre = "and pieces_elem.id_elem in " & _
                    "(select id_elem from elements where id_grpfam=" & FcStr(vgIdGroupeEquip) & ")"
                Case 3 : strSQLFiltre = "and pieces_elem.id_elem in " & _
                    "(select id_elem from elements where id_grpfam=" & FcStr(vgIdGroupeEquip) & " and id_felem=" & FcStr(vgIdFamilleEquip) & ")"
                Case 4 : 'tous les équipements, toutes les pièces
                    strSQLFiltre = ""
            End Select
            OuvrirDataSet("select distinct pieces_elem.id_piece,des_piece,qte_stock,cbarres,ref_fab,defmag,defadr,aveclot " & _
            "from pieces,pieces_elem where pieces_elem.id_piece=pieces.id_piece " & strSQLFiltre & _
            " order by pieces_elem.id_piece", RsAffP)
        Else
            ' Family filter rules: an empty group gives parts with no group, "*" gives all parts,
            ' a group with family "*" gives the whole group, and otherwise the exact group and
            ' family pair.
            If RdbFiltre1.Checked Then
                If TxtFam0.Text = "" Then
                    strSQLFiltre = "where id_grfp is null"
                Else
                    If TxtFam0.Text = "*" Then
                        strSQLFiltre = ""
                    Else
                        If TxtFam1.Text = "*" Then
                            strSQLFiltre = "where id_grfp = " & FcStr(TxtFam0.Text)
                        Else
                            strSQLFiltre = "where id_grfp = " & FcStr(TxtFam0.Text) & " and id_fp = " & FcStr(TxtFam1.Text)
                        End If
                    End If
                End If
                OuvrirDataSet("select id_piece,des_piece,qte_stock,cbarres,ref_fab,defmag,defadr,aveclot " & _
                "from pieces " & strSQLFiltre & _
                " order by id_piece", RsAffP)
            Else
                ' Store mode lists the stock rows themselves, so a part stored at two addresses
                ' appears twice, with qte_stockee as its quantity. An address of "*" keeps every
                ' address of the store.
                If RdbFiltre2.Checked Then
                    If TxtMag1.Text = "*" Then
                        strSQLFiltre = "and id_mag=" & FcStr(TxtMag0.Text)
                    Else
                        strSQLFiltre = "and id_mag=" & FcStr(TxtMag0.Text) & _
                        " and id_adr=" & FcStr(TxtMag1.Text)
                    End If
                    OuvrirDataSet("select stock.id_piece,des_piece,qte_stockee,cbarres,ref_fab,id_mag,id_adr,aveclot " & _
                    "from pieces,stock where stock.id_piece=pieces.id_piece " & strSQLFiltre & _
                    " order by stock.id_piece", RsAffP)
                Else
                    'affichage des pièces sorties sur les bons de sortie actifs
                    OuvrirDataSet("select pieces_sorties.id_piece,des_piece,qte,dh_sortie,cbarres,idmag,idadr,aveclot " & _
                    "from pieces,pieces_sorties where pieces_sorties.id_piece=pieces.id_piece " & _
                    " order by pieces_sorties.id_piece", RsAffP)
                End If
            End If
        End If

        ' The selected row can change after a reload, so the lot window is hidden until InfoPGene
        ' decides again.
        vFrmLots.Hide()
        ' In import mode, columns 2 and 3 are renamed and column 3 becomes a DateTime with general
        ' format and type code "H". The other modes restore the captions and the String type,
        ' because the same grid is reused across modes. TlbImport is only visible in import mode.
        If RdbFiltre3.Checked Then
            C1FGPGene.Cols(2).Caption = LireChaine(177)
            C1FGPGene.Cols(3).Caption = LireChaine(248)
            C1FGPGene.Cols(3).DataType = GetType(DateTime)
            C1FGPGene.Cols(3).Format = "G"
            RemplirC1FG_DS(C1FGPGene, RsAffP, 1, 0, 8, New Short() {0, 1, 2, 3, 4, 5, 6, 7}, New Char() {"T", "T", "S", "H", "T", "T", "T", "S"}, True)
            TlbImport.Visible = True
        Else
            C1FGPGene.Cols(2).Caption = LireChaine(115)
            C1FGPGene.Cols(3).Caption = LireChaine(121)
            C1FGPGene.Cols(3).DataType = GetType(String)
            RemplirC1FG_DS(C1FGPGene, RsAffP, 1, 0, 8, New Short() {0, 1, 2, 3, 4, 5, 6, 7}, New Char() {"T", "T", "S", "T", "T", "T", "T", "S"}, True)
            TlbImport.Visible = False
        End If
        RsAffP.Dispose()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Any exception from a size or position assignment is skipped and layout continues. The top
    ''' grid gets half the height below its top, less the toolbar and 2 pixels. For example, a
    ''' client height of 800 and a grid top of 100 with a 25-pixel toolbar give 350 - 25 - 2 = 323.
    ''' The radio buttons stack under TlbFonctions1, and the bottom grid fills what remains above
    ''' TlbFonctions0.
    ''' </summary>
    Private Sub FrmSortiePiecesBS_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

        On Error Resume Next
        C1FGPGene.Width = ClientSize.Width - C1FGPGene.Left - 1
        C1FGBS.Width = C1FGPGene.Width

        C1FGPGene.Height = CShort((ClientSize.Height - C1FGPGene.Top) / 2) - TlbFonctions1.Height - 2

        TlbFonctions1.Top = C1FGPGene.Height + C1FGPGene.Top + 4
        RdbSortir0.Top = TlbFonctions1.Top
        RdbSortir1.Top = RdbSortir0.Top + RdbSortir0.Height
        RdbSortir2.Top = RdbSortir1.Top + RdbSortir1.Height

        TlbFonctions2.Top = TlbFonctions1.Top
        ' Keeps TlbFonctions2 aligned with the right edge of the top grid.
        TlbFonctions2.Left = C1FGPGene.Width - TlbFonctions2.Width - 2


        C1FGBS.Top = RdbSortir2.Top + RdbSortir2.Height
        C1FGBS.Height = ClientSize.Height - C1FGBS.Top - TlbFonctions0.Height - 2

        TlbFonctions0.Top = C1FGBS.Height + C1FGBS.Top + 4


    End Sub

    ''' <summary>
    ''' Enabled only in import mode. After confirmation it walks every data row (row 0 is the
    ''' header) and looks up the part's default store and address. If a default exists, it copies it
    ''' into grid columns 5 and 6 and into the pieces_sorties row matched by part id and dh_sortie.
    ''' Rows whose part has no default store keep their location. vgBoolCalcEcrPiece marks that part
    ''' data changed.
    ''' </summary>
    Private Sub TlbFonctions2_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles __TlbFonctions_2_Button1.Click
        '*--- Acquisition du stock courant et des dates de DA et de Cde
        Dim Rs As DataSet
        Dim i As Short

        If C1FGPGene.Rows.Count > 1 Then
            If Obj_Res_AdStocks.Dialogue(585, 586, "", "", "", "") Then
                Me.Cursor = Cursors.WaitCursor
                For i = 1 To C1FGPGene.Rows.Count - 1
                    OuvrirDataSet("select defmag,defadr from pieces where id_piece=" & FcStr(C1FGPGene.Item(i, 0)), Rs)
                    If Not IsDBNull(Rs.Tables(0).Rows(0).Item(0)) Then
                        C1FGPGene.Item(i, 5) = Rs.Tables(0).Rows(0).Item(0)
                        C1FGPGene.Item(i, 6) = Rs.Tables(0).Rows(0).Item(1)
                        ExecuteSQL("update pieces_sorties set idmag=" & FcStr(Rs.Tables(0).Rows(0).Item(0)) & ",idadr=" & FcStr(Rs.Tables(0).Rows(0).Item(1)) & _
                        " where id_piece=" & FcStr(C1FGPGene.Item(i, 0)) & " and dh_sortie=" & FcDate(2, C1FGPGene.Item(i, 3)))
                        vgBoolCalcEcrPiece = True
                    End If
                    Rs.Dispose()
                Next i
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True at once when gest_stock is 0, because no stock is tracked. Otherwise it needs a
    ''' stock row at exactly that store and address holding at least decQte. For example, with 5 in
    ''' stock, asking 5 gives True, asking 6 gives False, and a missing row gives False. Any
    ''' exception also yields False.
    ''' </summary>
    Private Function ControleQuantite(ByVal strPiece As String, ByVal strMagasin As String, ByVal strAdr As String, ByVal decQte As Decimal) As Boolean
        'vérification de la quantité présente en stock sur la pièce , le magasin et l'adresse
        'si la gestion de stock sur la pièce concernée est active
        Dim Rs As DataSet

        Try
            OuvrirDataSet("select gest_stock from pieces where id_piece=" & FcStr(strPiece), Rs)
            If Rs.Tables(0).Rows(0).Item(0) = 0 Then
                ControleQuantite = True
            Else
                Rs.Dispose()
                OuvrirDataSet("select qte_stockee from stock where id_piece=" & FcStr(strPiece) & _
                " and id_mag=" & FcStr(strMagasin) & _
                " and id_adr=" & FcStr(strAdr), Rs)
                If Rs.Tables(0).Rows.Count = 0 Then
                    ControleQuantite = False
                Else
                    If Rs.Tables(0).Rows(0).Item(0) >= decQte Then
                        ControleQuantite = True
                    Else
                        ControleQuantite = False
                    End If
                End If
            End If
        Catch
            ControleQuantite = False
        End Try
        Rs.Dispose()
    End Function

    ''' <summary>
    ''' Puts back into stock what voucher line iLigne had issued, and returns True on success. When
    ''' adr_bs holds per-location records for the line, each record is returned to its own store and
    ''' address in one transaction. Without such records, RetourStockAdrBS does a simple return to
    ''' the part's default location. After either path succeeds, lot data is reconciled. iLigne is
    ''' only needed for the adr_bs query and vgNLBS before it is reused as the loop index.
    ''' </summary>
    Private Function RetournePiecesLigne(ByVal iLigne As Int16, ByVal strPiece As String) As Boolean
        Dim RsLigneMag, Rs As DataSet
        Dim strMag, strAdr, strCrit As String
        Dim decQteRetour, decQteEnStock, decQtDA, decNouvPrix As Decimal
        Dim decPrixRetour, decQteAvantRetour, decQteAjout As Decimal

        OuvrirDataSet("select id_mag,id_adr,qte_sort,prix from adr_bs where id_elem=" & FcStr(strLocalIdElem) & _
        " and num_bs=" & FcStr(vgNumBS) & _
        " and nl_bs=" & CStr(iLigne), RsLigneMag) 'récupérationdes infos sur les mag/adr sorties

        If RsLigneMag.Tables(0).Rows.Count > 0 Then
            ' A single transaction covers every location record. Any exception rolls all of them
            ' back, and the method returns False.
            vgTransaction = vgConnexion.BeginTransaction
            Try
                'gestion des retours multi magasin pour la ligne courante
                For iLigne = 0 To RsLigneMag.Tables(0).Rows.Count - 1
                    strMag = FcStr(RsLigneMag.Tables(0).Rows(iLigne).Item(0))
                    strAdr = FcStr(RsLigneMag.Tables(0).Rows(iLigne).Item(1))
                    decQteRetour = RsLigneMag.Tables(0).Rows(iLigne).Item(2)
                    ' decPrixRetour is the adr_bs price of this location at issue time; it prices the
                    ' returned quantity.
                    decPrixRetour = RsLigneMag.Tables(0).Rows(iLigne).Item(3)
                    ' strMag and strAdr have already been passed through FcStr, so they are
                    ' concatenated into later SQL without further wrapping.
                    strCrit = " id_mag=" & strMag & " and id_adr=" & strAdr

                    OuvrirDataSet("select * from ad_stockage where" & strCrit, Rs) 'Recherche des critères
                    ' If the store/address pair is not defined, it is created, with the store
                    ' inserted first when it is missing as well. This happens before any stock row
                    ' refers to the pair.
                    If Rs.Tables(0).Rows.Count = 0 Then
                        Rs.Dispose()
                        OuvrirDataSet("select * from magasins where id_mag=" & strMag, Rs) 'Recherche du mag
                        If Rs.Tables(0).Rows.Count = 0 Then
                            'Création du magasin
                            ExecuteSQL("insert into magasins values (" & strMag & ",null,'')")
                        End If
                        'Création des critères
                        ExecuteSQL("insert into ad_stockage values (" & strMag & "," & strAdr & ",'')")
                    End If
                    Rs.Dispose()

                    OuvrirDataSet("select prix,qte_stock,gest_stock,seuil,qt_da,qt_cde from pieces where id_piece=" & FcStr(strPiece), Rs)

                    'Mise à jour de la pièce
                    If Rs.Tables(0).Rows(0).Item(2) = 1 Then
                        'classe C 
                        decQteEnStock = Rs.Tables(0).Rows(0).Item(1) + decQteRetour
                        decQtDA = Rs.Tables(0).Rows(0).Item(3) - decQteEnStock - Rs.Tables(0).Rows(0).Item(5)
                        If decQtDA < 0 Then
                            decQtDA = 0
                        End If
                    Else
                        decQteEnStock = 0
                        decQtDA = 0
                    End If
                    'calcul du prix de la pièce
                    decQteAvantRetour = Rs.Tables(0).Rows(0).Item(1)
                    ' Weighted average: price 4 on 3 in stock plus 2 returned at 10 gives (4*3 +
                    ' 10*2) / 5 = 6.4. With no stock before the return, or 0 after it, the line
                    ' price decPrixRetour becomes the part price.
                    If decQteAvantRetour > 0 Then
                        'Si la piéce n'est pas en stock on prend le dernier prix connu
                        If decQteEnStock > 0 Then
                            'calcul du nouveau prix
                            decNouvPrix = ((Rs.Tables(0).Rows(0).Item(0) * decQteAvantRetour) + (decPrixRetour * decQteRetour)) / decQteEnStock
                        Else
                            'si zero en stock on prend le cout de la demandeur
                            decNouvPrix = decPrixRetour
                        End If
                    Else
                        'si la pièce n'est pas en stock on prend le prix de la request
                        decNouvPrix = decPrixRetour
                    End If
                    Rs.Dispose()
                    ' Writes the new total, the request quantity and the averaged price back to
                    ' the part in a single update.
                    ExecuteSQL("update pieces set qte_stock=" & FcNum(decQteEnStock) & ",qt_da=" & FcNum(decQtDA) & _
                    ",prix=" & FcNum(decNouvPrix) & _
                    " where id_piece=" & FcStr(strPiece))

                    'historique des mvts
                    ExecuteSQL("insert into mvts_pieces values(" & FcStr(strPiece) & "," & _
                    FcStr(LireChaine(542)) & "," & _
                    FcDate(2, Now) & "," & _
                    FcNum(decQteRetour) & "," & FcNum(decQteEnStock) & "," & _
                    FcNum(decPrixRetour) & "," & _
                    FcStr(strLocalIdElem) & ",null,null," & _
                    strMag & "," & strAdr & "," & _
                    FcStr(vgNomUtil) & ",null," & FcStr(vgNumBS) & ",6,null,null,null)")

                    'si zero dans cette adresse on insère sinon on met à jour
                    If (decQteEnStock > 0) Then
                        If decQteAvantRetour < 0 Then
                            decQteAjout = decQteEnStock
                        Else
                            decQteAjout = decQteRetour
                        End If
                        ' Adds to an existing stock row for this location, or inserts a new row
                        ' holding the credited quantity.
                        OuvrirDataSet("select qte_stockee from stock where " & strCrit & " and id_piece=" & FcStr(strPiece), Rs)
                        If Rs.Tables(0).Rows.Count > 0 Then
                            'stock mise à jour
                            ExecuteSQL("update stock set qte_stockee=qte_stockee + " & FcNum(decQteAjout) & " where " & strCrit & " and id_piece=" & FcStr(strPiece))
                        Else
                            'création mag/adr
                            ExecuteSQL("insert into stock values(" & FcStr(strPiece) & "," & strMag & "," & strAdr & "," & FcNum(decQteAjout) & ")")
                        End If
                        Rs.Dispose()
                    End If

                Next iLigne

                ' On success the records are disposed before commit. The Catch path disposes
                ' whichever dataset is still set.
                RsLigneMag.Dispose()
                vgTransaction.Commit()
                RetournePiecesLigne = True
            Catch
                vgTransaction.Rollback()
                If Not IsNothing(Rs) Then Rs.Dispose()
                If Not IsNothing(RsLigneMag) Then RsLigneMag.Dispose()
                RetournePiecesLigne = False
            End Try

        Else

            'Gestion d'un retour simple sans changement d'adresse
            RsLigneMag.Dispose()
            decQteRetour = C1FGBS.Item(C1FGBS.Row, 4)
            vgIdPiece = strPiece
            vgNLBS = iLigne
            OuvrirDataSet("select gest_stock,defmag,defadr from pieces where id_piece=" & FcStr(strPiece), RsLigneMag)
            ' Unmanaged parts are returned with an empty store and address. Managed parts need a
            ' default address; without one nothing is returned and the result is False.
            If RsLigneMag.Tables(0).Rows(0).Item(0) = 0 Then
                'Sans gestion de stock
                RetournePiecesLigne = RetourStockAdrBS(decQteRetour, "", "")
            Else
                If IsDBNull(RsLigneMag.Tables(0).Rows(0).Item(2)) Then
                    'La pièce n'a jamais été stockée 
                    RetournePiecesLigne = False
                Else
                    RetournePiecesLigne = RetourStockAdrBS(decQteRetour, RsLigneMag.Tables(0).Rows(0).Item(1), RsLigneMag.Tables(0).Rows(0).Item(2))
                End If
            End If
            RsLigneMag.Dispose()
        End If

        'Gestion des lots
        If RetournePiecesLigne = True Then
            Dim rsLot As DataSet

            OuvrirDataSet("select aveclot,qte_stock,des_piece,defmag,defadr from pieces where id_piece=" & FcStr(strPiece), rsLot)
            If rsLot.Tables(0).Rows(0).Item(0) = 1 Then
                vgQteLots = rsLot.Tables(0).Rows(0).Item(1)
                If vgQteLots = 0 Then
                    ExecuteSQL("delete from lots where id_piece=" & FcStr(strPiece))
                Else 'il existe un lot lors du retour
                    vgIdPiece = strPiece
                    vgDesignPiece = rsLot.Tables(0).Rows(0).Item(2)
                    vgIdMagasin = rsLot.Tables(0).Rows(0).Item(3)
                    vgIdAdresse = rsLot.Tables(0).Rows(0).Item(4)

                    Dim FrmGesLots As New FrmGestionLots
                    FrmGesLots.ShowDialog()
                End If
            End If
            rsLot.Dispose()
        End If
        ' Set after every call, whether the return succeeded or not.
        vgBoolCalcEcrPiece = True
        Exit Function

    End Function

    ''' <summary>
    ''' Restores vgIdElem to the element this form was opened with before closing, since other
    ''' dialogs may have changed it.
    ''' </summary>
    Private Sub TlbLignes_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbLignes_Button1.Click
        '*--- Choix du bon de sortie sur lequel mettre l'identifiant
        Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
        'retour de bon de sortie 
        vgIdElem = strLocalIdElem
        Me.Close()
    End Sub

    ''' <summary>
    ''' The non-import filters disable TlbFonctions2 and allow all three issue modes. The list
    ''' reloads on every click.
    ''' </summary>
    Private Sub RdbFiltre0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdbFiltre0.Click
        If sender.Checked Then
            TlbFonctions2.Enabled = False
            RdbSortir1.Enabled = True
            RdbSortir2.Enabled = True
        End If
        AffichePiecesChoix()
    End Sub

    ''' <summary>
    ''' The part search box and its label are only shown while the family filter is active.
    ''' </summary>
    Private Sub RdbFiltre1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdbFiltre1.CheckedChanged
        TxtPieceCh.Visible = RdbFiltre1.Checked
        LblPiece.Visible = TxtPieceCh.Visible
    End Sub

    Private Sub RdbFiltre1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdbFiltre1.Click
        If sender.Checked Then
            TlbFonctions2.Enabled = False
            RdbSortir1.Enabled = True
            RdbSortir2.Enabled = True
            AffichePiecesChoix()
        End If
    End Sub

    ''' <summary>
    ''' If no store has been chosen yet, the store dialog opens first. If it is cancelled,
    ''' CmdMag_Click switches back to RdbFiltre0 before this reload runs.
    ''' </summary>
    Private Sub RdbFiltre2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdbFiltre2.Click
        If sender.Checked Then
            TlbFonctions2.Enabled = False
            RdbSortir1.Enabled = True
            RdbSortir2.Enabled = True
        End If
        If TxtMag0.Text = "" Then CmdMag_Click(CmdMag, New System.EventArgs())
        AffichePiecesChoix()
    End Sub

    ''' <summary>
    ''' Import mode forces the plain issue mode, disables the other two and enables the
    ''' default-location button, because rows are issued from their recorded location.
    ''' </summary>
    Private Sub RdbFiltre3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdbFiltre3.Click
        If sender.Checked Then
            RdbSortir0.Checked = True
            RdbSortir1.Enabled = False
            RdbSortir2.Enabled = False
            TlbFonctions2.Enabled = True
            AffichePiecesChoix()
        End If
    End Sub

    ''' <summary>
    ''' Issues a quantity of the selected left-grid part. The quantity must be positive, and in
    ''' import mode it is prefilled with the row's remaining quantity. The branch depends on mode:
    ''' import, abandon (RdbSortir2), direct issue (RdbSortir0), or issue that may come from another
    ''' location (RdbSortir1).
    ''' </summary>
    Private Sub __TlbFonctions_1_Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles __TlbFonctions_1_Button1.Click
        'ajout ou retour de pièce
        Dim rowPGene As Int16

        If C1FGPGene.Row > 0 Then
            Dim decQte, decRest As Decimal
            vgIdPiece = C1FGPGene.Item(C1FGPGene.Row, 0)
            Dim FrmSaisieQte As New FrmLectNum
            ValObligPositive = True
            FrmSaisieQte.LblVNum.Text = LireChaine(541)
            If RdbFiltre3.Checked Then FrmSaisieQte.TxtVNum.Text = C1FGPGene.Item(C1FGPGene.Row, 2)
            FrmSaisieQte.ShowDialog()
            If RetourValide Then
                rowPGene = C1FGPGene.Row
                ' Text is converted implicitly to Decimal here (Option Strict Off).
                decQte = FrmSaisieQte.TxtVNum.Text
                If RdbFiltre3.Checked Then 'Import SCB
                    ' Import: when stock is sufficient, the full quantity is issued from the row's
                    ' location. Otherwise the line is recorded with 0 issued and the requested
                    ' quantity, and message 604 is shown. Either way the pending row shrinks. For
                    ' example, a remainder of 5 minus an entry of 3 leaves 2, while entering 5
                    ' deletes the row from the table and the grid.
                    If ControleQuantite(vgIdPiece, C1FGPGene.Item(rowPGene, 5), C1FGPGene.Item(rowPGene, 6), decQte) Then
                        SortiePieceSurBS(vgIdPiece, decQte, decQte, C1FGPGene.Item(rowPGene, 5), C1FGPGene.Item(rowPGene, 6), "", Today, strLocalIdElem, VgDemandeur, 1)
                    Else  'Insuffisant
                        SortiePieceSurBS(vgIdPiece, 0, decQte, "", "", "", Today, strLocalIdElem, VgDemandeur, 1)
                        Obj_Res_AdStocks.Message(604, "")
                    End If
                    decRest = CDec(C1FGPGene.Item(rowPGene, 2)) - decQte
                    If decRest <= 0 Then
                        ExecuteSQL("delete from pieces_sorties where id_piece=" & FcStr(vgIdPiece) & _
                        " and dh_sortie=" & FcDate(2, C1FGPGene.Item(rowPGene, 3)))
                        C1FGPGene.RemoveItem(rowPGene)

                    Else
                        ExecuteSQL("update pieces_sorties set qte=" & FcNum(decRest) & " where id_piece=" & FcStr(vgIdPiece) & _
                        " and dh_sortie=" & FcDate(2, C1FGPGene.Item(rowPGene, 3)))
                        C1FGPGene.Item(rowPGene, 2) = decRest
                    End If
                Else
                    ' Abandon mode always records 0 issued against the requested quantity, without
                    ' any stock check.
                    If RdbSortir2.Checked Then
                        'abandon (modif le 28/11/2007)
                        SortiePieceSurBS(vgIdPiece, 0, decQte, C1FGPGene.Item(rowPGene, 5), C1FGPGene.Item(rowPGene, 6), strObjetBS, Today, strLocalIdElem, VgDemandeur, 1)
                        Obj_Res_AdStocks.Message(604, "")
                    Else
                        If RdbSortir0.Checked Then
                            Call AjoutBS(rowPGene, decQte)
                        Else
                            'sortie : on vérifie l'existence d'autre stockage
                            If boolF_VoirSiAutresStockages(C1FGPGene.Item(rowPGene, 5), C1FGPGene.Item(rowPGene, 6)) Then
                                vgActionLigneBS = 3
                                vgIdElem = strLocalIdElem
                                Dim frmSoBS As New FrmEditionAdrBS
                                frmSoBS.strObjetLigneBS = strObjetBS
                                frmSoBS.TxtLigne0.Text = FrmSaisieQte.TxtVNum.Text
                                frmSoBS.ShowDialog() 'on rajoute à une ligne existante ou pas existante mais déjà dans la table Adr_bs
                                If RetourValide Then
                                    decRest = CDec(C1FGPGene.Item(rowPGene, 2)) - decQte
                                    C1FGPGene.Item(rowPGene, 2) = decRest
                                End If
                            Else
                                'sortie depuis l'endroit de stockage : on ajoute directement dans les lignes de BS
                                Call AjoutBS(rowPGene, decQte)
                            End If
                        End If
                    End If
                End If
                ' Keeps the selection valid after an import row has been removed. For example,
                ' with a header plus 3 rows, removing row 3 leaves Count 3, so the selection moves
                ' to row 2.
                If C1FGPGene.Rows.Count > 1 Then
                    If rowPGene = C1FGPGene.Rows.Count Then
                        rowPGene = rowPGene - 1
                    End If
                    C1FGPGene.Row = rowPGene
                    C1FGPGene.ShowCell(C1FGPGene.Row, 0)
                End If
                ' The right grid is reloaded in nl_bs order, and its last row is selected as the
                ' newest line.
                AffichePiecesSorties()
                C1FGBS.Row = C1FGBS.Rows.Count - 1
                C1FGBS.ShowCell(C1FGBS.Row, 0)
            End If
            FrmSaisieQte.Close()
        End If
    End Sub

    ''' <summary>
    ''' Issues decQteASortir from the row's store and address (columns 5 and 6) when
    ''' ControleQuantite allows it. It then lowers the displayed quantity, clamped at 0, so 4 shown
    ''' minus 6 issued displays 0. When stock is short, the second argument passed to
    ''' SortiePieceSurBS is 0 while the third keeps the requested quantity, and message 604 is
    ''' shown.
    ''' </summary>
    Private Sub AjoutBS(ByVal iLigne As Int16, ByVal decQteASortir As Decimal)
        Dim decRest As Decimal

        'sortie depuis l'endroit de stockage : on ajoute directement dans les lignes de BS
        If ControleQuantite(vgIdPiece, C1FGPGene.Item(iLigne, 5), C1FGPGene.Item(iLigne, 6), decQteASortir) Then
            SortiePieceSurBS(vgIdPiece, decQteASortir, decQteASortir, C1FGPGene.Item(iLigne, 5), C1FGPGene.Item(iLigne, 6), strObjetBS, Today, strLocalIdElem, VgDemandeur, 1)
            decRest = CDec(C1FGPGene.Item(iLigne, 2)) - decQteASortir
            If decRest < 0 Then decRest = 0
            C1FGPGene.Item(iLigne, 2) = decRest
        Else
            'on enregistre une sortie non imputée sans passer par l'adresse de stockage 28/11/2007
            'on fait un retrait du stock non imputé 
            SortiePieceSurBS(vgIdPiece, 0, decQteASortir, C1FGPGene.Item(iLigne, 5), C1FGPGene.Item(iLigne, 6), strObjetBS, Today, strLocalIdElem, VgDemandeur, 1)
            Obj_Res_AdStocks.Message(604, "")  'quantité insuffisante sur l'adresse de stockage
        End If
    End Sub

    ''' <summary>
    ''' Looks at every stock row of vgIdPiece, so the caller must set vgIdPiece first. Returns False
    ''' when there is no row, or when there is exactly one row at vMag/vAdr. Returns True for a
    ''' single row elsewhere or for two or more rows.
    ''' </summary>
    Private Function boolF_VoirSiAutresStockages(ByVal vMag As String, ByVal vAdr As String) As Boolean
        Dim rds As DataSet

        OuvrirDataSet("select id_mag,id_adr from stock where id_piece=" & FcStr(vgIdPiece), rds)
        If rds.Tables(0).Rows.Count < 1 Then 'pas de pièces sur ce critère
            boolF_VoirSiAutresStockages = False
        Else
            If rds.Tables(0).Rows.Count = 1 Then 'stockage unique
                If rds.Tables(0).Rows(0).Item(0) = vMag And rds.Tables(0).Rows(0).Item(1) = vAdr Then
                    boolF_VoirSiAutresStockages = False
                Else
                    boolF_VoirSiAutresStockages = True
                End If
            Else
                boolF_VoirSiAutresStockages = True
            End If
        End If
        rds.Dispose()
    End Function

    ''' <summary>
    ''' Shared by two buttons, told apart by their position in the owning tool strip. Position 0
    ''' adjusts the issued quantity of the selected voucher line; any other position deletes the
    ''' line.
    ''' </summary>
    Private Sub __TlbFonctions_0_Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles __TlbFonctions_0_Button1.Click, __TlbFonctions_0_Button3.Click
        'choix d'une pièce sur un bon de sortie
        '--- Retour d'une pièce hors variation du stock 
        Dim tButton As System.Windows.Forms.ToolStripItem = CType(sender, System.Windows.Forms.ToolStripItem)
        'position courante du grid PGene
        Dim rowPGene As Int16 = C1FGPGene.Row
        'position de la ligne à traiter  dans le grid
        Dim rowBS As Int16

        If tButton.Owner.Items.IndexOf(tButton) = 0 Then

            'Modif a1.3 (BS pas de chagement dans les quantités du stock , magasin, aucun comportement 1ier 2ième)
            '-- Retour de pièce sur bon de sortie de lignes ---------
            If C1FGBS.Row > 0 Then
                Dim RsNQte, RsCout As DataSet
                Dim decQte, decVar, QteSupp As Decimal
                Dim vGestStockPiece As String

                ' Globals are loaded from the selected right-grid row for the issue and return
                ' helpers: column 0 gives vgNLBS and column 1 gives vgIdPiece.
                rowBS = C1FGBS.Row
                vgIdElem = strLocalIdElem
                vgNLBS = C1FGBS.Item(rowBS, 0)
                vgIdPiece = C1FGBS.Item(rowBS, 1)

                OuvrirDataSet("select gest_stock from pieces where id_piece=" & FcStr(vgIdPiece), RsNQte)

                ' Unmanaged stock. The entered value is the new issued total, and decVar is its
                ' difference from the current qs_bs in column 4. For example, with 3 issued,
                ' entering 5 issues 2 more and adds 2 × price to the line cost inside a
                ' transaction. Entering 1 returns 2. A difference of 0 also goes down the return
                ' branch, with quantity 0.
                If RsNQte.Tables(0).Rows(0).Item(0) = 0 Then
                    'gestion "non" active des quantités de stock
                    '
                    Dim FrmSaisieQte As New FrmLectNum
                    ValObligPositive = True
                    FrmSaisieQte.LblVNum.Text = LireChaine(773)
                    FrmSaisieQte.TxtVNum.Text = C1FGBS.Item(rowBS, 3)
                    FrmSaisieQte.ShowDialog()

                    If RetourValide Then
                        QteSupp = C1FGBS.Item(rowBS, 4) 'quantité déjà sorti sur la ligne de BS
                        decQte = CDec(FrmSaisieQte.TxtVNum.Text)

                        decVar = decQte - QteSupp
                        If decVar > 0 Then
                            OuvrirDataSet("select prix from pieces where id_piece=" & FcStr(vgIdPiece), RsCout)
                            vgTransaction = vgConnexion.BeginTransaction
                            Try
                                SortirPieceMagAdr(vgIdPiece, decVar, vgNLBS, "", "", strObjetBS, Today, vgIdElem, VgDemandeur)
                                'mise à jour de la ligne du bon de sortie
                                ExecuteSQL("update lignes_bs set etat=1,qs_bs=qs_bs+" & FcNum(decVar) & ",ddate=" & FcDate(1, Today) & ",cout=cout+" & _
                                FcNum(decVar * RsCout.Tables(0).Rows(0).Item(0)) & _
                                " where num_bs=" & FcStr(vgNumBS) & _
                                " and id_elem = " & FcStr(vgIdElem) & _
                                " and nl_bs=" & vgNLBS)
                                vgTransaction.Commit()
                            Catch ex As Exception
                                vgTransaction.Rollback()
                                MsgBox(ex.Message)
                            End Try
                            RsCout.Dispose()
                        Else
                            'decVar négatif on retourne de la pièce 
                            If RetourStockAdrBS(decVar * -1, "", "") Then
                                ' The average unit cost (cout/qs_bs) is read before the update
                                ' changes qs_bs. For example, cout 30 and qs_bs 3 give 10, and a
                                ' return of 2 lowers cout by 20. When qs_bs reaches 0, etat is
                                ' reset to 0 and the voucher state is recomputed.
                                OuvrirDataSet("select cout/qs_bs,qs_bs from lignes_bs where num_bs=" & FcStr(vgNumBS) & _
                                " and id_elem=" & FcStr(vgIdElem) & _
                                " and nl_bs=" & vgNLBS, RsCout)

                                If RsCout.Tables(0).Rows(0).Item(1) + decVar = 0 Then
                                    vGestStockPiece = "etat=0,"
                                Else
                                    vGestStockPiece = ""
                                End If

                                ExecuteSQL("update lignes_bs set " & vGestStockPiece & "qs_bs=qs_bs+" & FcNum(decVar) & ",cout=cout+" & _
                                FcNum(decVar * RsCout.Tables(0).Rows(0).Item(0)) & " where num_bs= " & FcStr(vgNumBS) & _
                                " and id_elem = " & FcStr(vgIdElem) & _
                                " and nl_bs=" & vgNLBS)
                                If vGestStockPiece <> "" Then ModifEtatBS(vgIdElem)
                                RsCout.Dispose()
                            End If
                        End If
                    End If
                    FrmSaisieQte.Close()
                Else

                    'gestion "oui" active des quantités de stock

                    Dim FrmAdrBS As New FrmCreaAdrBS

                    FrmAdrBS.TxtAdrBS0.Text = vgNumBS
                    FrmAdrBS.TxtAdrBS1.Text = strLocalIdElem
                    FrmAdrBS.TxtAdrBS2.Text = vgIdPiece
                    FrmAdrBS.TxtAdrBS3.Text = C1FGBS.Item(rowBS, 2) 'designation de la pièce
                    FrmAdrBS.TxtAdrBS4.Text = vgNLBS
                    FrmAdrBS.TxtAdrBS5.Text = C1FGBS.Item(rowBS, 3) 'quantité du BS
                    FrmAdrBS.TxtAdrBS6.Text = C1FGBS.Item(rowBS, 5) 'adresse de retour de la pièce

                    FrmAdrBS.ShowDialog()

                End If
                ' Both grids are reloaded, and each earlier row index is restored if it still
                ' exists. The right grid otherwise falls back to row 1.
                RsNQte.Dispose()
                AffichePiecesChoix()
                'positonnement sur la dernière ligne du grid PGene
                If CInt(C1FGPGene.Rows.Count) > 1 And rowPGene < C1FGPGene.Rows.Count Then
                    C1FGPGene.Row = rowPGene
                    C1FGPGene.ShowCell(C1FGPGene.Row, 0)
                End If
                AffichePiecesSorties()
                If rowBS < CInt(C1FGBS.Rows.Count) Then
                    C1FGBS.Row = rowBS
                Else
                    If CInt(C1FGBS.Rows.Count) > 0 Then
                        C1FGBS.Row = 1
                    End If
                End If
                C1FGBS.ShowCell(C1FGBS.Row, 0)
            End If
        Else
            'suppression de pièce sur bon de sortie
            If C1FGBS.Row > 0 Then
                rowBS = C1FGBS.Row - 1 'pour ajustage de la position du curseur
                If Obj_Res_AdStocks.Dialogue(606, 607, "", "", "", "") Then
                    ' If something was issued, the stock is returned first, and the line is
                    ' deleted only when RetournePiecesLigne succeeds; on failure message 228 is
                    ' shown and the line stays. The selected row must not change before that call,
                    ' because its simple-return path reads column 4 of the current row. The user
                    ' may also remove the part from the element's parts list (pieces_elem).
                    If CDec(C1FGBS.Item(C1FGBS.Row, 4)) > 0 Then 'quantité retournée > 0
                        If RetournePiecesLigne(C1FGBS.Item(C1FGBS.Row, 0), CStr(C1FGBS.Item(C1FGBS.Row, 1))) Then
                            'on supprime la pièce pour la ligne
                            ExecuteSQL("delete from lignes_bs where id_elem=" & FcStr(strLocalIdElem) & " and num_bs=" & FcStr(vgNumBS) & _
                            " and nl_bs=" & C1FGBS.Item(C1FGBS.Row, 0))
                            'modif de l'état du BS
                            ModifEtatBS(strLocalIdElem)

                            'supprimer pièce de la nomenclature / non
                            If Obj_Res_AdStocks.Dialogue(811, 812, "", "", "", "") Then
                                ExecuteSQL("delete from pieces_elem where id_elem =" & FcStr(strLocalIdElem) & " and id_piece=" & FcStr(C1FGBS.Item(C1FGBS.Row, 1)))
                            End If
                        Else
                            'Problème de retour -> rollBack pas de HT
                            Obj_Res_AdStocks.Message(228, "")
                        End If
                    Else
                        'suppression de pièce sur bon de sortie
                        ExecuteSQL("delete from lignes_bs where id_elem =" & FcStr(strLocalIdElem) & " and num_bs = " & FcStr(vgNumBS) & " and nl_bs = " & C1FGBS.Item(C1FGBS.Row, 0))

                        'modif de l'état du BS
                        ModifEtatBS(strLocalIdElem)

                        If Obj_Res_AdStocks.Dialogue(811, 812, "", "", "", "") Then
                            'supprimer pièce de la nomenclature / non
                            ExecuteSQL("delete from pieces_elem where id_elem =" & FcStr(strLocalIdElem) & " and id_piece = " & FcStr(C1FGBS.Item(C1FGBS.Row, 1)))
                        End If
                    End If
                    AffichePiecesChoix()
                    If C1FGPGene.Rows.Count > 1 And rowPGene < C1FGPGene.Rows.Count Then
                        C1FGPGene.Row = rowPGene
                        C1FGPGene.ShowCell(C1FGPGene.Row, 0)
                    End If
                    AffichePiecesSorties()
                    ' After deletion the right grid selects the line above the deleted one, or row
                    ' 1 when the first line was removed.
                    If C1FGBS.Rows.Count > 1 Then
                        If rowBS > 0 Then
                            C1FGBS.Row = rowBS
                        Else
                            C1FGBS.Row = 1
                        End If
                        C1FGBS.ShowCell(C1FGBS.Row, 0)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the import dialog and reloads the candidate list only when it returns valid.
    ''' </summary>
    Private Sub ToolSB_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolSB_Import.Click
        Dim frmImportSCB As New FrmISCB_AdStocks
        frmImportSCB.ShowDialog()
        If RetourValide Then
            AffichePiecesChoix()
        End If
    End Sub

    '---- Gestion de la section Ajout/Retour
    Private Sub C1FGPGene_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGPGene.Click
        ' Clicking or moving with the keys in the left grid updates the search mode and the lot
        ' window for the current cell.
        InfoPGene()
    End Sub


    Private Sub C1FGPGene_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGPGene.DoubleClick
        ' Double-click is a shortcut for the add/issue button.
        __TlbFonctions_1_Button1.PerformClick()
    End Sub

    Private Sub C1FGPGene_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C1FGPGene.KeyUp
        InfoPGene()
    End Sub

    ''' <summary>
    ''' Chooses the search field from the clicked column. Import mode shifts the mapping because
    ''' column 3 holds the exit date and column 4 the barcode there. When the hidden lot flag in
    ''' column 7 is 1, the lot window is shown and filled for vgIdPiece_Info, and focus returns to
    ''' this form.
    ''' </summary>
    Private Sub InfoPGene()
        'Affiche les caractéristiques de la pièce à gauche du grid
        If C1FGPGene.Rows.Count <= 1 Then Exit Sub
        Select Case C1FGPGene.Col
            Case 1 'clic sur la désignation de la pièce
                LblPiece.Text = LireChaine(486) & LireChaine(29) : shIndiceRecherche = 1
            Case 3 'clic sur colonne stock
                If RdbFiltre3.Checked Then
                    LblPiece.Text = LireChaine(486) & strTabVocab(15)   'id_piece
                    shIndiceRecherche = 0
                Else
                    LblPiece.Text = LireChaine(486) & LireChaine(121)    'cbarres
                    shIndiceRecherche = 2
                End If
            Case 4
                If RdbFiltre3.Checked Then
                    LblPiece.Text = LireChaine(486) & LireChaine(121)    'cbarres
                    shIndiceRecherche = 2
                Else
                    LblPiece.Text = LireChaine(486) & LireChaine(35)    'réf fabricant
                    shIndiceRecherche = 3
                End If
            Case Else
                LblPiece.Text = LireChaine(486) & strTabVocab(15)   'defaut id_piece
                shIndiceRecherche = 0
        End Select
        If C1FGPGene.Item(C1FGPGene.Row, 7) = 1 Then
            vgIdPiece_Info = C1FGPGene.Item(C1FGPGene.Row, 0)
            If vFrmLots.Created = False Then vFrmLots = New FrmAfficheLots
            If vFrmLots.Visible = False Then vFrmLots.Show() 'Affichage du lot
            vFrmLots.RemplirC1FGLots()
            Me.Select()
        Else
            vFrmLots.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Right-click hands the part, the grid and the form title to the shared part context menu
    ''' through globals, then attaches that menu to this form.
    ''' </summary>
    Private Sub C1FGPGene_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPGene.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGPGene.Row > 0 Then
            vgIdPiece_Info = C1FGPGene.Item(C1FGPGene.Row, 0)
            vgC1FGPrGrid = C1FGPGene
            vgTitrePrGrid = Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub

    Private Sub C1FGBS_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGBS.DoubleClick
        ' Double-click triggers the voucher-line adjust/return action of the shared toolbar
        ' handler.
        __TlbFonctions_0_Button1.PerformClick()
    End Sub

    Private Sub C1FGBS_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGBS.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGBS.Row > 0 Then
            vgIdPiece_Info = C1FGBS.Item(C1FGBS.Row, 1)
            vgC1FGPrGrid = C1FGBS
            vgTitrePrGrid = Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub

    ''' <summary>
    ''' FindRow looks for an exact match in column 0 starting at row 1. A result of -1 leaves the
    ''' selection unchanged.
    ''' </summary>
    Private Sub AfficheElement(ByVal vIdent As String)
        'Affiche la ligne dans le grid
        Dim iRow As Integer = C1FGPGene.FindRow(vIdent, 1, 0, True, True, False)

        If iRow <> -1 Then
            C1FGPGene.Row = iRow
            C1FGPGene.ShowCell(C1FGPGene.Row, 0)
        End If
    End Sub

    ''' <summary>
    ''' Enter is swallowed and focus moves to the grid, which raises Validated on the search box and
    ''' runs the search.
    ''' </summary>
    Private Sub TxtPieceCh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPieceCh.KeyPress
        Dim iKeyAscii As Short
        iKeyAscii = Asc(e.KeyChar)
        If iKeyAscii = 13 Then
            iKeyAscii = 0
            C1FGPGene.Select()
        End If
        e.KeyChar = Chr(iKeyAscii)
        If iKeyAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' An empty search text simply reloads the list. Otherwise Fsh_AffichePieceCherchee returns -1
    ''' (beep), 1, or 2, and 2 switches to the family filter. For any positive result, the row whose
    ''' id equals vgIdPiece after the call is selected, and column shIndiceRecherche is scrolled
    ''' into view.
    ''' </summary>
    Private Sub TxtPieceCh_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPieceCh.Validated
        Dim vRetourRecherche As Short

        'Recherche la pièce saisie dans le grid
        If Trim(TxtPieceCh.Text) = "" Then
            'Affichage des pièces
            AffichePiecesChoix()
            Exit Sub
        End If

        vRetourRecherche = Fsh_AffichePieceCherchee(shIndiceRecherche, RdbFiltre1.Checked, TxtFam0, TxtFam1, TxtPieceCh)

        Select Case vRetourRecherche
            Case -1
                Beep()
            Case 1
            Case 2
                RdbFiltre1.PerformClick()
        End Select

        If vRetourRecherche > 0 Then
            C1FGPGene.Row = C1FGPGene.FindRow(vgIdPiece, 1, 0, True, True, False)
            C1FGPGene.ShowCell(C1FGPGene.Row, shIndiceRecherche)
        End If
    End Sub

    ''' <summary>
    ''' A part chosen in the search dialog is looked up by id, so the search mode is forced to 0 and
    ''' the same result handling as TxtPieceCh_Validated follows. Cancelling clears the search box.
    ''' </summary>
    Private Sub CmdPiece_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPiece.Click
        'Recherche d'une pièce (Id ou Cbarres) dans la liste  (medificf 7/1/06)
        Dim FrmChoixPce As FrmCherchePiece
        Dim vRetourRecherche As Short

        FrmChoixPce = New FrmCherchePiece
        FrmChoixPce.ShowDialog()

        If RetourValide Then
            TxtPieceCh.Text = vgIdPiece
            shIndiceRecherche = 0
            LblPiece.Text = LireChaine(486) & strTabVocab(15)
            vRetourRecherche = Fsh_AffichePieceCherchee(shIndiceRecherche, RdbFiltre1.Checked, TxtFam0, TxtFam1, TxtPieceCh)
            Select Case vRetourRecherche
                Case -1
                    Beep()
                Case 1
                Case 2
                    RdbFiltre1.PerformClick()
            End Select
            If vRetourRecherche > 0 Then
                C1FGPGene.Row = C1FGPGene.FindRow(vgIdPiece, 1, 0, True, True, False)
                C1FGPGene.ShowCell(C1FGPGene.Row, shIndiceRecherche)
            End If
        Else
            TxtPieceCh.Text = ""
        End If

        FrmChoixPce.Close()
        FrmChoixPce.Dispose()
    End Sub
End Class
