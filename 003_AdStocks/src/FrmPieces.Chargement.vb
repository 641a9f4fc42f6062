' Sets up the parts screen and loads its list of parts. On load it fills every label, tab, button
' and grid caption from the localized string lookups, builds the toolbars and hides parts of them
' according to the rights string. It then fills the three combos and calls LecturePieces.
' LecturePieces turns the family and sub-family boxes and the sort index into a query on the
' pieces table and fills C1FGPieces. It then shows a piece, or clears the detail fields through
' EffaceEcran. The load must set TxtFam0 and iOrdreTri before that first call, because both shape
' the query.
Option Strict Off
Option Explicit On

Imports C1.Win.C1FlexGrid
Partial Friend Class FrmPieces
	Inherits System.Windows.Forms.Form
	'USTILLISE UNIQUEMENT POUR LES REQUETES AFIN DE STABILISER L'ENSEMBLE DES DONNEES AFFICHEE SUR UN ECRAN.

#Region "Windows Form Designer generated code "
#End Region

	Private Sub FrmPieces_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        'GESTION DES LIBELLES
        Me.Text = LireChaine(113)
        FraFam.Text = strTabVocab(9) & " / " & strTabVocab(8)
        LblPiece.Text = LireChaine(486) & strTabVocab(15)
        shIndiceRecherche = 0

        LblPieces0.Text = strTabVocab(15) 'Code pieces
        LblPieces1.Text = LireChaine(29) 'Designation 1
        LblPieces2.Text = LireChaine(31) 'Designation 2
        LblPieces21.Text = strTabVocab(9) 'Famille Piece
        LblPieces3.Text = strTabVocab(8) 'Sous-Famille Piece
        LblPieces4.Text = LireChaine(36)
        LblPieces5.Text = LireChaine(35)
        LblPieces6.Text = LireChaine(613)
        LblPieces7.Text = LireChaine(115)
        LblPieces8.Text = LireChaine(116)
        LblPieces9.Text = LireChaine(117)
        LblPieces10.Text = LireChaine(118)
        LblPieces11.Text = LireChaine(119)
        LblPieces12.Text = LireChaine(120)
        LblPieces13.Text = LireChaine(44)
        LblPieces14.Text = LireChaine(121)
        LblPieces15.Text = LireChaine(122)
        LblPieces16.Text = LireChaine(614)
        LblPieces17.Text = LireChaine(129)
        LblPieces18.Text = LireChaine(32)
        LblPieces19.Text = strTabVocab(16)
        LblPieces20.Text = LireChaine(102)
        LblPieces22.Text = strTabVocab(2)
        LblPieces23.Text = strTabVocab(3)
        LblPieces24.Text = CStr(LireChaine(895)) 'Kits

        'LES BOUTONS
        RdbGStock0.Text = LireChaine(124) 'Automatique
        RdbGStock1.Text = LireChaine(125) 'Manuelle
        RdbPol0.Text = LireChaine(126) 'IN
        RdbPol1.Text = LireChaine(127) 'OUT
        RdbPol2.Text = LireChaine(128) 'Aucune
        chkImmo.Text = LireChaine(882) 'Immobilisation
        chkLots.Text = CStr(LireChaine(886))

        'GESTION DES ONGLETS
        TabPage1.Text = LireChaine(196) 'GENERALITE
        TabPage2.Text = LireChaine(197) 'MAGASIN / COMMANDE
        TabPage3.Text = LireChaine(333) 'CARACTERISTIQUE TECH.
        TabPage4.Text = LireChaine(276) 'STOCK
        TabPage5.Text = LireChaine(334) 'PHRASE DE DESIGNATION
        TabPage6.Text = strTabVocab(0) 'FOURNISSEUR

        'COLONNES DU C1FGRech
        C1FGRech.Cols(0).Caption = LireChaine(28) 'Libelle code
        C1FGRech.Cols(1).Caption = LireChaine(29) 'pieces
        C1FGRech.Cols(2).Caption = LireChaine(183) 'Groupe
        C1FGRech.Cols(3).Caption = LireChaine(31) 'Designation
        Init_C1FG(C1FGRech, 1)
        LblStock.Text = LireChaine(276) 'Stocks

        C1FGStocks.Cols(0).Caption = LireChaine(204) 'Code Magasin
        C1FGStocks.Cols(1).Caption = LireChaine(309) 'Libelle 
        C1FGStocks.Cols(2).Caption = LireChaine(91) 'Quantite
        Init_C1FG(C1FGStocks, 1)

        LblLots.Text = CStr(LireChaine(894))

        C1FGLots.Cols(0).Caption = LireChaine(887)
        C1FGLots.Cols(1).Caption = LireChaine(888)
        C1FGLots.Cols(2).Caption = strTabVocab(2) 'stock
        C1FGLots.Cols(3).Caption = strTabVocab(3) 'libelle
        C1FGLots.Cols(4).Caption = LireChaine(235) 'date
        C1FGLots.Cols(5).Caption = LireChaine(434) 'labo
        C1FGLots.Cols(6).Caption = LireChaine(326) 'quantite

        Init_C1FG(C1FGLots, 1)
        C1FGLots.ExtendLastCol = False

        'REDEFINITION DES COLONNES DU C1FGFOURNI
        C1FGFourni.Cols(0).Caption = LireChaine(104) 'N° compte
        C1FGFourni.Cols(1).Caption = LireChaine(300) 'Libelle compte
        C1FGFourni.Cols(2).Caption = LireChaine(114) 'Libele comptable
        C1FGFourni.Cols(3).Caption = LireChaine(103) 'Tarif HT
        C1FGFourni.Cols(4).Caption = LireChaine(321) 'Prix HT
        C1FGFourni.Cols(5).Caption = LireChaine(31) 'Designation
        Init_C1FG(C1FGFourni, 1)

        'REDEFINITION DES COLONNES DU C1FGDESTI
        C1FGDesti.Cols(0).Caption = strTabVocab(0)
        C1FGDesti.Cols(1).Caption = LireChaine(204)
        C1FGDesti.Cols(2).Caption = LireChaine(31)
        Init_C1FG(C1FGDesti, 1)

        ' Sets up the stocks toolbar with two buttons, placed at item indices 0 and 2.
        Obj_Res_AdStocks.InitToolStrip(TlbStocks, 2, New Short() {0, 2}, New Short() {44, 43}, New Short() {279, 281})

        'REDEFINITION DES COLONNES DU C1FGPIECES
        C1FGPieces.Cols(0).Caption = strTabVocab(15) '"Code Piece"
        C1FGPieces.Cols(1).Caption = LireChaine(29) '"Designation"
        C1FGPieces.Cols(2).Caption = LireChaine(121)
        C1FGPieces.Cols(3).Caption = LireChaine(35)

        Init_C1FG(C1FGPieces, 2)
        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdPiece, 46, 0, 295)

        '**DEFINITION DU TOOLSTRIP
        Obj_Res_AdStocks.InitToolStrip(TlbPieces, 10, New Short() {0, 2, 4, 6, 8, 10, 12, 14, 16, 18}, New Short() {30, 67, 22, 25, 4, 23, 77, 59, 26, 27}, New Short() {75, 872, 17, 20, 883, 18, 555, 839, 21, 22})
        'GESTION DES DROITS SUR LE TOOLSTRIP
        If Mid(DroitsTLBPieces, 1, 1) <> "1" Then
            For i As Short = 0 To 15
                TlbPieces.Items(i).Visible = False
            Next i
            TlbFct0.Visible = False
            TlbFct1.Visible = False
            TlbFct2.Visible = False
        Else
            ' When vgUtiliseCB is 0, the button at index 12 and the item that follows it are
            ' hidden.
            If vgUtiliseCB = 0 Then
                TlbPieces.Items(12).Visible = False
                TlbPieces.Items(13).Visible = False
            End If
        End If
        ' The second character of the same rights string controls the stocks toolbar.
        If Mid(DroitsTLBPieces, 2, 1) <> "1" Then
            TlbStocks.Visible = False
        End If

        ' New Short(0) {} is a one-element array holding 0, so each filter toolbar gets one button
        ' at index 0.
        Obj_Res_AdStocks.InitToolStrip(TlbFct0, 1, New Short(0) {}, New Short() {37}, New Short() {203}) 'Tlbfct0 -> "filtres"
        Obj_Res_AdStocks.InitToolStrip(TlbFct1, 1, New Short(0) {}, New Short() {37}, New Short() {203}) 'Tlbfct1 -> "filtres"
        Obj_Res_AdStocks.InitToolStrip(TlbFct2, 1, New Short(0) {}, New Short() {37}, New Short() {203}) 'Tlbfct2 -> "filtres"

        ' The tiers combo lists only rows where fabri=1. The frequency and unit combos list their
        ' whole tables.
        RemplirCbo("tiers", "id_tiers", "where fabri=1", CboDP0, True, False, True)
        RemplirCbo("frequences", "id_freq", "", CboDP1, True, False, True)
        RemplirCbo("u_stocks", "id_unit", "", CboDP2, True, False, True)

        ' In LecturePieces, "*" means no family filter, so the first load lists every piece.
        TxtFam0.Text = CStr("*")

        NumActionEnCours = -1

        ' Sort index 0 makes the first load order the pieces by id_piece ascending.
        iOrdreTri = 0

        ' An empty selection makes LecturePieces show the first row through AfficheDonnee.
        Call LecturePieces("")

        ' Stretching the form to the full width of the primary screen raises Resize, which lays
        ' out the grid and the tab control.
        Me.Left = 0
        Me.Width = Screen.PrimaryScreen.Bounds.Width

	End Sub

	''' <summary>
	''' When strSelection is not empty, it is passed to AfficheElement after the reload. Otherwise
	''' the first row is shown. The family filter and the sort order are read from the form, not
	''' from parameters.
	''' </summary>
	Private Sub LecturePieces(ByVal strSelection As String)

		Dim StArg1 As String
		Dim sqlSTr, strOrdretri As String
		'ON DEFINIT LE CRITERES DE SELECTION DES PIECES A CHARGER

		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' For example, TxtFam0 = "A" with TxtFam1 = "*" filters only on id_grfp. Any other TxtFam1
        ' adds an id_fp condition. TxtFam1 is only read when TxtFam0 holds a real value.
        If TxtFam0.Text = "" Then
            'SI RIEN N'EST INSCRIT EN FAMILLE, LES PIECES AFFICHEES DOIVENT NE
            'PAS AVOIR DE LIEN FAMILLE
            StArg1 = "where id_grfp is null"
        ElseIf TxtFam0.Text = "*" Then
            'SI * EST INSCRIT LES PIECES AFFICHEES NE DOIVENT 
            'PAS ETRE FILTREES PAR FAMILLE
            StArg1 = ""
        Else
            If TxtFam1.Text = "*" Then
                StArg1 = "where id_grfp=" & FcStr(TxtFam0.Text)
            Else
                StArg1 = "where id_grfp=" & FcStr(TxtFam0.Text) & " and id_fp=" & FcStr(TxtFam1.Text)
            End If
        End If

        ' The previous dataset is disposed before OuvrirDataSet fills the variable again, so each
        ' reload replaces it.
        If Not IsNothing(oDataSetPieces) Then
            oDataSetPieces.Dispose()
        End If

        ' An iOrdreTri outside 0 to 3 leaves strOrdretri as Nothing. It then adds nothing to the
        ' query, which has no order by clause.
        Select Case iOrdreTri
            Case 0
                strOrdretri = " order by id_piece asc"
            Case 1
                strOrdretri = " order by id_piece desc"
            Case 2
                strOrdretri = " order by des_piece asc"
            Case 3
                strOrdretri = " order by des_piece desc"
        End Select

        sqlSTr = "select * from pieces " & StArg1 & strOrdretri
        OuvrirDataSet(sqlSTr, oDataSetPieces)
        'TOUTES LES COLONNES MARQUEES T SERONT ANALYSEE POUR AJUSTER LA LARGEUR
        RemplirC1FG_DS(C1FGPieces, oDataSetPieces, 1, 0, 4, New Short() {0, 6, 7, 11}, New Char() {"T"c, "T"c, "T"c, "T"c}, True)

        'GESTION DES BOUTONS SI AUCUNE PIECES NE RESPECTE LES CRITERES DE RECHERCHE
        If C1FGPieces.Rows.Count > 1 Then
            C1FGPieces.Enabled = True
            'OBLIGE UNE MISE A JOUR DES DONNEES LIEES AU CLICK ROW EVENT
            C1FGPieces.Row = 1
            ' These are the same five items that the Else branch disables when no piece matches.
            TlbPieces.Items(4).Enabled = True
            TlbPieces.Items(6).Enabled = True
            TlbPieces.Items(10).Enabled = True
            TlbPieces.Items(12).Enabled = True
            TlbPieces.Items(14).Enabled = True
            If strSelection <> "" Then
                AfficheElement(strSelection)
            Else
                AfficheDonnee()
            End If
        Else
            ' With no matching piece, the detail fields are cleared, the grid is disabled and the
            ' same five toolbar items are turned off.
            EffaceEcran()
            C1FGPieces.Enabled = False
            TlbPieces.Items(4).Enabled = False
            TlbPieces.Items(6).Enabled = False
            TlbPieces.Items(10).Enabled = False
            TlbPieces.Items(12).Enabled = False
            TlbPieces.Items(14).Enabled = False
        End If

        ' This flag is reset after every reload, whether or not any piece was found.
        vgBoolCalcEcrPiece = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

	Private Sub FrmPieces_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
		' Any error from one of the size assignments is skipped, and the remaining lines still
		' run.
		On Error Resume Next
		C1FGPieces.Height = ClientSize.Height - C1FGPieces.Top
		' At a client width of 1024, the grid takes 1024 minus the tab control's width. At 792 or
		' less, the grid is fixed at 265 even if the tab control then overflows.
		If ClientSize.Width > 792 Then
			C1FGPieces.Width = ClientSize.Width - TabCPieces.Width
		Else
			C1FGPieces.Width = 265
		End If
		' The tab control sits 5 pixels to the right of the grid.
		TabCPieces.Left = C1FGPieces.Width + 5
		' CmdVA0 starts 50 left of the tab control's centre and CmdVA1 starts 100 further right,
		' so the pair sits across that centre.
		CmdVA0.Left = CInt(TabCPieces.Left + TabCPieces.Width / 2 - 50)
		CmdVA1.Left = CmdVA0.Left + 100
	End Sub

	''' <summary>
	''' Resets the detail panel when no piece matches. Fields 7 to 11 are set to "0" and the other
	''' text fields to empty; TxtPieces23 is not touched. Each combo goes to its first entry, stock
	''' management to manual and the policy to IN.
	''' </summary>
	Private Sub EffaceEcran()

		TxtPieces0.Text = ""
		TxtPieces1.Text = ""
		TxtPieces2.Text = ""
		TxtPieces3.Text = ""
		TxtPieces4.Text = ""

		TxtPieces5.Text = ""
		TxtPieces6.Text = ""
		TxtPieces7.Text = "0"
		TxtPieces8.Text = "0"
		TxtPieces9.Text = "0"
		TxtPieces10.Text = "0"
		TxtPieces11.Text = "0"
		TxtPieces12.Text = ""
		TxtPieces13.Text = ""
		TxtPieces14.Text = ""
		TxtPieces15.Text = ""
		TxtPieces16.Text = ""
		TxtPieces17.Text = ""
		TxtPieces18.Text = ""
		TxtPieces19.Text = ""
		TxtPieces20.Text = ""
		TxtPieces21.Text = ""
		TxtPieces22.Text = ""
		TxtPieces24.Text = ""

		CboDP0.SelectedIndex = 0
		CboDP1.SelectedIndex = 0
		CboDP2.SelectedIndex = 0

		RdbGStock1.Checked = True
		RdbPol0.Checked = True
        chkImmo.Checked = False
        chkLots.Checked = False

    End Sub
End Class
