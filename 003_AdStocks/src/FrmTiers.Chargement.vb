' Loads and fills the tiers maintenance form. The Load handler sets captions from LireChaine,
' toolbar images and visibility, grid headers, a highlight cell style and the currency combo, then
' stretches the form across the primary screen. Each Affiche* routine queries rows tied to the
' tiers code in TxtTiers0 and pours them into one flex grid, so TxtTiers0 must hold the current
' code before any of them runs. The search button runs FrmChercheTiers and, on a valid return,
' loads the chosen tiers through the shared vgIdTiers. Picking the second currency entry opens
' FrmDElem and then reloads the currency list.
Partial Friend Class FrmTiers
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Declared WithEvents so handlers in this class can bind to them with Handles clauses;
    ''' CmdChTiers.Click is bound this way further down.
    ''' </summary>
    Public WithEvents TlbFct1 As System.Windows.Forms.ToolStrip
	Public WithEvents TlbFct1_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbFct2 As System.Windows.Forms.ToolStrip
    Public WithEvents TlbFct2_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents LblCherchePar As System.Windows.Forms.Label
    Public WithEvents CmdChTiers As System.Windows.Forms.Button
    Public WithEvents TxtTiersCh As System.Windows.Forms.TextBox
#End Region 

	''' <summary>
	''' Audit notes for the current tiers, newest first because of the descending dh_audit order.
	''' The four query columns go in order to the four grid columns, and the data set is disposed
	''' once the grid is filled.
	''' </summary>
	Private Sub AfficheNotes()
		Dim DsNotes As DataSet
		Call OuvrirDataSet("select dh_audit,objet,note_audit,emetteur from audits where id_tiers=" & FcStr(TxtTiers0.Text) & " order by dh_audit desc", DsNotes)
		Call RemplirC1FG_DS(C1FGNotes, DsNotes, 1, 0, 4, New Short() {0, 1, 2, 3}, New Char() {"H", "T", "N", "T"}, True)
		DsNotes.Dispose()
	End Sub

	''' <summary>
	''' Lists only orders whose etat_cde is above zero, oldest order date first, with the same load,
	''' fill and dispose steps as the notes grid.
	''' </summary>
	Private Sub AfficheHisto()
		Dim DsHisto As DataSet
		Call OuvrirDataSet("select n_cde,dcde,mt_cde,emetteur from commandes where etat_cde >0 and id_tiers=" & FcStr(TxtTiers0.Text) & " order by dcde", DsHisto)
		Call RemplirC1FG_DS(C1FGHisto, DsHisto, 1, 0, 4, New Short() {0, 1, 2, 3}, New Char() {"T", "D", "N", "T"}, True)
		DsHisto.Dispose()
	End Sub

	''' <summary>
	''' Joins metiers_de to metiers_tiers on id_mt so each code shows with its lib_mt label; only
	''' two grid columns are filled.
	''' </summary>
	Private Sub AfficheMetiers()
		Dim DsMetiers As DataSet
		Call OuvrirDataSet("select metiers_de.id_mt,lib_mt from metiers_de,metiers_tiers where metiers_de.id_mt=metiers_tiers.id_mt and metiers_de.id_tiers=" & FcStr(TxtTiers0.Text) & " order by metiers_de.id_mt", DsMetiers)
		Call RemplirC1FG_DS(C1FGMetiers, DsMetiers, 1, 0, 2, New Short() {0, 1}, New Char() {"T", "T"}, True)
		DsMetiers.Dispose()
	End Sub

	''' <summary>
	''' Catalogue lines join pieces for the description, so each row gives piece code, description,
	''' catalogue price, the tiers reference and delay.
	''' </summary>
	Private Sub AfficheCatalogue()
		Dim DsCatalogue As DataSet
		Call OuvrirDataSet("select catalogues.id_piece,des_piece,prix_cat,ref_tiers,delai from catalogues,pieces where catalogues.id_piece=pieces.id_piece and catalogues.id_tiers=" & FcStr(TxtTiers0.Text) & " order by catalogues.id_piece", DsCatalogue)
		Call RemplirC1FG_DS(C1FGCat, DsCatalogue, 1, 0, 5, New Short() {0, 1, 2, 3, 4}, New Char() {"T", "T", "V", "T", "S"}, True)
		DsCatalogue.Dispose()
	End Sub

	Private Sub AfficheContacts()
		Dim DsContacts As DataSet
		' select * returns every contacts column, and the index list passed below starts at 1
		' rather than 0, unlike the other grids.
		Call OuvrirDataSet("select * from contacts where contacts.id_tiers=" & FcStr(TxtTiers0.Text) & " order by nom_ct", DsContacts)
		Call RemplirC1FG_DS(C1FGContacts, DsContacts, 1, 0, 7, New Short() {1, 2, 3, 4, 5, 6, 7}, New Char() {"T", "T", "T", "T", "T", "T", "T", "T"}, True)
		DsContacts.Dispose()
	End Sub

	''' <summary>
	''' Only index 1 triggers anything: the element dialog opens, then the currency list is reloaded
	''' and the selection goes back to the first entry.
	''' </summary>
	Private Sub CboDevise_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboDevise.SelectedIndexChanged
          Dim Frm As FrmDElem
		If CboDevise.SelectedIndex = 1 Then
			' NumDElem is shared state, set to 5 before the dialog is built and shown.
			NumDElem = 5
               Frm = New FrmDElem
               Frm.ShowDialog()
			' Reloaded after the dialog closes so the list reflects the devises table as it stands
			' then.
			Call RemplirCbo("devises", "id_devise", "", CboDevise, True, False, True)
			' Setting index 0 raises this handler again, but the index test keeps it from
			' reopening the dialog.
			CboDevise.SelectedIndex = 0
		End If
	End Sub


	''' <summary>
	''' Runs the tiers search dialog; RetourValide and vgIdTiers are read only after ShowDialog
	''' returns.
	''' </summary>
	Private Sub CmdPiece_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdChTiers.Click
          Dim Frm As FrmChercheTiers
          Frm = New FrmChercheTiers
          Frm.ShowDialog()
		If RetourValide Then
			TxtTiersCh.Text = vgIdTiers
			' shIndiceRecherche is passed to Fsh_AfficheTiersCherche and is reset to 0 for each
			' fresh pick from the dialog.
			shIndiceRecherche = 0
			LblCherchePar.Text = LireChaine(486) & LireChaine(28)

			' A return of -1 beeps and 1 loads the record through LectureTiers; any other value
			' leaves the form unchanged.
			Select Case Fsh_AfficheTiersCherche(shIndiceRecherche, TxtTiersCh)
				Case -1
					Call Beep()
				Case 1
					Call LectureTiers(vgIdTiers)
			End Select
		Else
			TxtTiersCh.Text = ""
		End If

          ' The dialog is closed and disposed on both branches, since a form shown with ShowDialog
          ' is not disposed when it closes.
          Call Frm.Close()
          Frm.Dispose()
	End Sub

    Private Sub FrmTiers_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim shI As Short

        Me.Text = LireChaine(87)

        'Initialiser les images des différentes barres d'outils
        Call Obj_Res_AdStocks.InitBouton(Me.CmdVA0, 2, 0, 0)
        Call Obj_Res_AdStocks.InitBouton(Me.CmdVA1, 3, 0, 0)
        Call Obj_Res_AdStocks.InitBouton(Me.CmdChTiers, 46, 0, 898)


        'Recherche à efefctuer sur les clients
        LblCherchePar.Text = LireChaine(486) & strTabVocab(15)


        ' Each call passes a count and three arrays of that many entries; TlbTiers gets six
        ' buttons at even item positions 0 to 10.
        Call Obj_Res_AdStocks.InitToolStrip(Me.TlbTiers, 6, New Short() {0, 2, 4, 6, 8, 10}, New Short() {30, 22, 23, 77, 26, 27}, New Short() {75, 17, 18, 555, 21, 22})
        Call Obj_Res_AdStocks.InitToolStrip(Me.TlbFct0, 1, New Short() {0}, New Short() {37}, New Short() {203})

        Call Obj_Res_AdStocks.InitToolStrip(Me.TlbFct1, 3, New Short() {0, 2, 4}, New Short() {37, 64, 65}, New Short() {203, 858, 859})
        Call Obj_Res_AdStocks.InitToolStrip(Me.TlbFct2, 1, New Short() {0}, New Short() {37}, New Short() {203})
        Call Obj_Res_AdStocks.InitToolStrip(Me.TlbContacts, 3, New Short() {0, 2, 4}, New Short() {38, 39, 40}, New Short() {212, 213, 214})


        ' Unless the fourth character of DroitsTLBEnvi is "1", items 0 through 9 of TlbTiers and
        ' the four other toolbars are hidden. The loop needs TlbTiers to hold at least ten items,
        ' or Items(shI) throws.
        If Mid(DroitsTLBEnvi, 4, 1) <> "1" Then
            For shI = 0 To 9
                Me.TlbTiers.Items(shI).Visible = False
            Next
            Me.TlbFct0.Visible = False
            Me.TlbFct1.Visible = False
            Me.TlbFct2.Visible = False
            Me.TlbContacts.Visible = False
        End If

        'Init metiers clients

        Me.C1FGMetiers.Cols.Item(0).Caption = LireChaine(28)
        Me.C1FGMetiers.Cols.Item(1).Caption = LireChaine(29)
        ' Captions are set before Init_C1FG is called, and the same order is kept for all six
        ' grids.
        Call Init_C1FG(Me.C1FGMetiers, 2)

        'fin init metiers clients

        'Init catalogue

        Me.C1FGCat.Cols.Item(0).Caption = LireChaine(28)
        Me.C1FGCat.Cols.Item(1).Caption = LireChaine(29)
        Me.C1FGCat.Cols.Item(2).Caption = LireChaine(114)
        Me.C1FGCat.Cols.Item(3).Caption = LireChaine(300)
        Me.C1FGCat.Cols.Item(4).Caption = LireChaine(321)

        Call Init_C1FG(Me.C1FGCat, 2)

        'fin init catalogues

        'Init contacts 

        Me.C1FGContacts.Cols.Item(0).Caption = LireChaine(88)
        Me.C1FGContacts.Cols.Item(1).Caption = LireChaine(142)
        Me.C1FGContacts.Cols.Item(2).Caption = LireChaine(734)
        Me.C1FGContacts.Cols.Item(3).Caption = LireChaine(95)
        Me.C1FGContacts.Cols.Item(4).Caption = LireChaine(735)
        Me.C1FGContacts.Cols.Item(5).Caption = LireChaine(96)
        Me.C1FGContacts.Cols.Item(6).Caption = LireChaine(97)

        Call Init_C1FG(Me.C1FGContacts, 2)


        'fin init contacts

        'Init notes
        Me.C1FGNotes.Cols.Item(0).Caption = LireChaine(248)
        Me.C1FGNotes.Cols.Item(1).Caption = LireChaine(314)
        Me.C1FGNotes.Cols.Item(2).Caption = LireChaine(798)
        Me.C1FGNotes.Cols.Item(3).Caption = LireChaine(184)

        Call Init_C1FG(Me.C1FGNotes, 2)
        'FIn init notes

        'Init Historique
        Me.C1FGHisto.Cols.Item(0).Caption = LireChaine(264)
        Me.C1FGHisto.Cols.Item(1).Caption = LireChaine(248)
        Me.C1FGHisto.Cols.Item(2).Caption = LireChaine(428)
        Me.C1FGHisto.Cols.Item(3).Caption = LireChaine(407)

        Call Init_C1FG(Me.C1FGHisto, 2)
        'Fin init histo

        LblTiers0.Text = LireChaine(28) ' Code client/fournisseur
        LblTiers1.Text = LireChaine(88) ' nom 1
        LblTiers2.Text = LireChaine(91) ' Nom2
        LblTiers3.Text = LireChaine(92) ' Nom 3
        LblTiers4.Text = LireChaine(93) ' Adresse 1
        LblTiers5.Text = LireChaine(94) ' adresse 2
        LblTiers6.Text = LireChaine(95) 'code postal ; cedex
        LblTiers7.Text = LireChaine(96) ' ville
        LblTiers8.Text = LireChaine(97) 'Pays 
        LblTiers9.Text = LireChaine(31) 'Tél
        LblTiers10.Text = LireChaine(98) 'Fax
        LblTiers11.Text = LireChaine(435) ' email
        LblTiers12.Text = LireChaine(99) 'Devise
        LblTiers13.Text = LireChaine(100) 'Autorisation credit client
        LblTiers14.Text = LireChaine(101) 'Litige
        LblTiers15.Text = LireChaine(102) 'code pays TVA
        LblTiers16.Text = LireChaine(103) 'code TVA intra com
        LblTiers17.Text = LireChaine(797) 'Code tva
        LblTiers18.Text = LireChaine(610) 'REMISE 1
        LblTiers19.Text = LireChaine(611) 'REMISE 2
        LblTiers20.Text = LireChaine(612) 'REMISE 3

        Me.ChkQualite.Text = LireChaine(465)
        Me.ChkNature0.Text = LireChaine(104)
        Me.ChkNature1.Text = LireChaine(36)
        Me.ChkNature2.Text = LireChaine(51)


        Me.TabPage1.Text = LireChaine(196) 'Onglet principal
        Me.TabPage2.Text = LireChaine(197) 'Onglet secondaire
        Me.TabPage3.Text = LireChaine(345) 'metiers clients
        Me.TabPage4.Text = LireChaine(344) 'Catalogue fournisseurs
        Me.TabPage5.Text = LireChaine(346) 'contacts
        Me.TabPage6.Text = LireChaine(347) 'Notes
        Me.TabPage7.Text = LireChaine(245) 'historique

        Me.C1FGTiers.Cols.Item(0).Caption = LireChaine(28) 'code client
        Me.C1FGTiers.Cols.Item(1).Caption = LireChaine(88) 'Nom                    
        Me.C1FGTiers.Cols.Item(2).Caption = LireChaine(92) 'Nom2                   
        Me.C1FGTiers.Cols.Item(3).Caption = LireChaine(93) 'Nom3                   
        Me.C1FGTiers.Cols.Item(4).Caption = LireChaine(95) 'CP
        Call Init_C1FG(Me.C1FGTiers, 2)

        ' inutileStyle reuses the grid's first custom style slot. It gets a name, tomato text on
        ' light yellow, and an italic copy of the grid font.
        inutileStyle = Me.C1FGTiers.Styles.Item(C1.Win.C1FlexGrid.CellStyleEnum.FirstCustomStyle)
        inutileStyle.Name = "inutileStyle"
        inutileStyle.ForeColor = System.Drawing.Color.Tomato
        inutileStyle.BackColor = System.Drawing.Color.LightYellow
        inutileStyle.Font = New System.Drawing.Font(Me.C1FGTiers.Font, System.Drawing.FontStyle.Italic)


        ' When vgUtiliseCB is 0, TlbTiers items 5 and 6 are hidden as well, on top of any hiding
        ' done by the rights check.
        If vgUtiliseCB = 0 Then
            Me.TlbTiers.Items.Item(5).Visible = False
            Me.TlbTiers.Items.Item(6).Visible = False
        End If

        ' The combo is filled before its index is set. Setting index 0 raises
        ' CboDevise_SelectedIndexChanged, which does nothing for that index.
        Call RemplirCbo("devises", "id_devise", "", Me.CboDevise, True, False, True)
        Me.CboDevise.SelectedIndex = 0

        Call RemplirCboFiltre()

        ' NumActionEnCours starts at -1 each time the form loads.
        NumActionEnCours = -1

        ' Places the form at the left edge and sizes it to the full width of the primary screen;
        ' the height stays as designed.
        Me.Left = 0
        Me.Width = Screen.PrimaryScreen.Bounds.Width

    End Sub

End Class
