Option Strict Off
Option Explicit On
Imports System.Net.Mail
Imports System.Net
Partial Friend Class FrmContenuCde
	Inherits System.Windows.Forms.Form

    Private strDestiMail As String
    Private strSujet As String
    Private strCorps As String
	Private shIndiceRecherche As Short
	
    ''' <summary>
    ''' Sets captions and toolbars, loads the lines of order vgIdCde into C1FGLignes, picks a
    ''' default filter and fills the parts grid. When vgActionCde is 3, it then opens the line
    ''' editor on one line.
    ''' </summary>
    Private Sub FrmContenuCde_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim adotemp As DataSet
        Dim stLigneCde As String
        Dim i As Integer

        ' Each toolbar call passes a button count and three parallel arrays of the same length.
        ' For example, TlbFonctions0 gets three buttons at item positions 0, 2 and 4.
        Obj_Res_AdStocks.InitToolStrip(TlbLignes, 2, New Short() {0, 2}, New Short() {74, 27}, New Short() {467, 22})
        Obj_Res_AdStocks.InitToolStrip(TlbFonctions0, 3, New Short() {0, 2, 4}, New Short() {38, 39, 40}, New Short() {212, 213, 214})
        Obj_Res_AdStocks.InitToolStrip(TlbFonctions1, 1, New Short() {0}, New Short() {41}, New Short() {211})
        Obj_Res_AdStocks.InitBouton(CmdPiece, 46, 0, 295)
        ' Only a first character of "1" in DroitsTLBPieces shows TlbFonctions2. Any other value,
        ' including an empty string, hides it.
        If Mid$(DroitsTLBPieces, 1, 1) <> "1" Then
            TlbFonctions2.Visible = False
        Else
            Obj_Res_AdStocks.InitToolStrip(TlbFonctions2, 2, New Short() {0}, New Short() {30}, New Short() {75})
        End If

        ' The trailing comment shows the text expected for resource 466.
        Me.Text = LireChaine(466) '"Contenu de la commande "

        FraFam.Text = strTabVocab(9) & " / " & strTabVocab(8)

        LblPiece.Text = LireChaine(486) & strTabVocab(15)
        ' The search starts on index 0, which matches the part-number label set just above.
        ' C1FGPGene_Click and CmdPiece_Click change both together.
        shIndiceRecherche = 0


        RdbFiltre0.Text = LireChaine(468)
        RdbFiltre1.Text = LireChaine(344)
        RdbFiltre2.Text = LireChaine(469)
        RdbFiltre3.Text = LireChaine(470)


        'C1 FLEX GRID DES PIECES EN GENERAL
        'titres
        C1FGPGene.Cols(0).Caption = strTabVocab(15) 'Numéro de la pièce
        C1FGPGene.Cols(1).Caption = LireChaine(29) 'Désignation
        C1FGPGene.Cols(2).Caption = LireChaine(115) 'stock
        C1FGPGene.Cols(3).Caption = LireChaine(471) 'seuil
        ' Init_C1FG runs after the captions are written. It is called the same way for both grids.
        Init_C1FG(C1FGPGene, 2)

        'C1 FLEX GRID DES LIGNES DE CDE
        'titres
        C1FGLignes.Cols(0).Caption = LireChaine(320) 'Num Ligne
        C1FGLignes.Cols(1).Caption = LireChaine(325) 'Volume commandé
        C1FGLignes.Cols(2).Caption = LireChaine(326) 'Volume Livré
        C1FGLignes.Cols(3).Caption = strTabVocab(15) 'Numéro de la pièce
        C1FGLignes.Cols(4).Caption = LireChaine(29) 'Désignation
        C1FGLignes.Cols(5).Caption = LireChaine(114) 'Réf Fabricant
        C1FGLignes.Cols(6).Caption = LireChaine(101) 'Prix
        C1FGLignes.Cols(7).Caption = LireChaine(102) 'remise
        C1FGLignes.Cols(8).Caption = LireChaine(123) 'unité
        C1FGLignes.Cols(9).Caption = LireChaine(338) 'conversion
        C1FGLignes.Cols(10).Caption = LireChaine(31) 'Date livraison Prévue
        C1FGLignes.Cols(11).Caption = LireChaine(896) 'compte imputation
        C1FGLignes.Cols(12).Caption = LireChaine(436) 'emetteur
        'alignements
        C1FGLignes.Cols(0).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        C1FGLignes.Cols(11).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        Init_C1FG(C1FGLignes, 2)

        ' The loop below reads this result by position, not by name. Item(11) to Item(13) are
        ' id_cptimp, date_inf and date_sup, Item(14) is lib_mo and Item(15) is v_tva, so
        ' reordering the select list shifts grid columns silently.
        OuvrirDataSet("select id_ligne,type_ligne,vol_cde,qt_livr,id_piece,prix,v_remise,id_unit,vconv_u,comm,dlprev,id_cptimp,date_inf,date_sup,lib_mo,v_tva from lignes where n_cde=" _
                      & FcStr(vgIdCde) & " order by id_ligne", adotemp)

        ' With no lines, the grid keeps only its header row. Row 0 is always the header, so every
        ' handler that reads a line first checks Row > 0.
        If adotemp.Tables(0).Rows.Count = 0 Then
            C1FGLignes.Rows.Count = 1
        Else
            For i = 0 To adotemp.Tables(0).Rows.Count - 1
                ' Column 12 holds "account : start - end" or an empty string. The delete branch of
                ' TlbFonctions_ButtonClick cuts this text back apart by fixed lengths, so its
                ' layout must stay as built here.
                If IsDBNull(adotemp.Tables(0).Rows(i).Item(11)) Then
                    stLigneCde = ""
                Else
                    stLigneCde = adotemp.Tables(0).Rows(i).Item(11) & " : " _
                                 & AfficheDate(0, adotemp.Tables(0).Rows(i).Item(12)) & " - " _
                                 & AfficheDate(0, adotemp.Tables(0).Rows(i).Item(13))
                End If
                ' type_ligne 0 is a part line: column 3 gets id_piece and column 4 the looked-up
                ' designation. Any other type leaves column 3 empty and puts lib_mo in column 4.
                ' The empty column 3 is how the modify, delete and context-menu code recognise a
                ' free line.
                If adotemp.Tables(0).Rows(i).Item(1) = 0 Then
                    'type piece : volumes en volumes  
                    C1FGLignes.AddItem(adotemp.Tables(0).Rows(i).Item(0) _
                                       & vbTab & AfficheNum(4, adotemp.Tables(0).Rows(i).Item(2)) _
                                       & vbTab & AfficheNum(4, adotemp.Tables(0).Rows(i).Item(3)) _
                                       & vbTab & adotemp.Tables(0).Rows(i).Item(4) _
                                       & vbTab & LireDesignPiece(adotemp.Tables(0).Rows(i).Item(4)) _
                                       & vbTab & AfficheNum(4, adotemp.Tables(0).Rows(i).Item(5)) _
                                       & vbTab & AfficheNum(5, adotemp.Tables(0).Rows(i).Item(6)) _
                                       & vbTab & AfficheNum(5, adotemp.Tables(0).Rows(i).Item(15)) _
                                       & vbTab & adotemp.Tables(0).Rows(i).Item(7) _
                                       & vbTab & AfficheNum(5, adotemp.Tables(0).Rows(i).Item(8)) _
                                       & vbTab & adotemp.Tables(0).Rows(i).Item(9) _
                                       & vbTab & AfficheDate(0, adotemp.Tables(0).Rows(i).Item(10)) _
                                       & vbTab & stLigneCde)
                Else
                    'Type pices : volumes en valeurs
                    C1FGLignes.AddItem(adotemp.Tables(0).Rows(i).Item(0) _
                                       & vbTab & AfficheNum(4, adotemp.Tables(0).Rows(i).Item(2)) _
                                       & vbTab & AfficheNum(4, adotemp.Tables(0).Rows(i).Item(3)) _
                                       & vbTab & "" _
                                       & vbTab & adotemp.Tables(0).Rows(i).Item(14) _
                                       & vbTab & AfficheNum(7, adotemp.Tables(0).Rows(i).Item(5)) _
                                       & vbTab & AfficheNum(5, adotemp.Tables(0).Rows(i).Item(6)) _
                                       & vbTab & AfficheNum(5, adotemp.Tables(0).Rows(i).Item(15)) _
                                       & vbTab & adotemp.Tables(0).Rows(i).Item(7) _
                                       & vbTab & AfficheNum(5, adotemp.Tables(0).Rows(i).Item(8)) _
                                       & vbTab & adotemp.Tables(0).Rows(i).Item(9) _
                                       & vbTab & AfficheDate(0, adotemp.Tables(0).Rows(i).Item(10)) _
                                       & vbTab & stLigneCde)
                End If
            Next i
        End If ' si 0 enregistrement
        ' The rows are now copied into the grid, so the dataset is released. The same variable is
        ' reused for the next query.
        adotemp.Dispose()
        C1FGLignes.AutoSizeCols()

        'Premier affichage par défaut
        TxtFam0.Text = "*"
        ' If no part has a pending quantity (qt_da > 0), filter 3 is preselected instead of the
        ' designer default. Setting Checked does not raise Click, so RemplirC1FGPGene is called
        ' explicitly below.
        OuvrirDataSet("select count(id_piece) from pieces where qt_da>0", adotemp)
        ' A count query returns one row even when nothing matches, so in practice the parts grid
        ' is always filled here.
        If adotemp.Tables(0).Rows.Count > 0 Then
            If adotemp.Tables(0).Rows(0).Item(0) = 0 Then
                RdbFiltre3.Checked = True
            End If
            RemplirC1FGPGene()
        End If
        adotemp.Dispose()
        ' The form spans the full primary screen width. The Resize handler then lays out the
        ' frame, grids and toolbars to fit.
        Me.Left = 0
        Me.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width

        'si mode modif alors il se lance dessus :
        If vgActionCde = 3 Then
            C1FGLignes.Row = 1
            Do While C1FGLignes.Item(C1FGLignes.Row, 0) <> vgNumLigneCde
                C1FGLignes.Row = C1FGLignes.Row + 1
            Loop
            ' This raises the same button as a double-click on the lines grid, so the line editor
            ' opens on the row just found.
            __TlbFonctions_0_Button3.PerformClick()

        End If

    End Sub
	
	''' <summary>
	''' Rebuilds the parts grid from TxtFam0/TxtFam1 and the checked filter. The column count set
	''' along the way (6, 8 or 9) is then reused to choose how the rows are loaded.
	''' </summary>
	Private Sub RemplirC1FGPGene()
        Dim adoPG As DataSet
		Dim stWhere As String
		
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		' Redraw and the wait cursor are switched back at the end of the method. That way the user
		' never sees the grid half rebuilt.
		C1FGPGene.Redraw = False
		'04/04/07 : mis pour eviter red d'ecran
		C1FGPGene.Cols.Count = 6
		
		' An empty group means parts with no group, and "*" means all parts. A group with family
		' "*" means the whole group. For example, TxtFam0 "G1" and TxtFam1 "*" give "where
		' id_grfp=" followed by FcStr("G1").
		If TxtFam0.Text = "" Then
			stWhere = "where id_grfp is null"
		ElseIf TxtFam0.Text = "*" Then 
			stWhere = ""
		ElseIf TxtFam1.Text = "*" Then 
			stWhere = "where id_grfp=" & FcStr(TxtFam0.Text)
		Else
			stWhere = "where id_grfp=" & FcStr(TxtFam0.Text) & " and id_fp=" & FcStr(TxtFam1.Text)
		End If
		
		' Filter 0 is the only one that widens the grid to eight columns. It reads eight fields,
		' matching the eight source indexes passed to RemplirC1FG_DS.
		If RdbFiltre0.Checked = True Then 
            C1FGPGene.Cols.Count = 8

			C1FGPGene.Cols(4).Caption = LireChaine(116) 'Quantité de stock
			C1FGPGene.Cols(5).Caption = LireChaine(472) 'Quantité a commander
			'6 prix
			C1FGPGene.Cols(6).Caption = LireChaine(121) 'Prix
			C1FGPGene.Cols(7).Caption = LireChaine(35) 'Réf Fabricant
			
            OuvrirDataSet("select id_piece,des_piece,qte_stock,seuil,qt_da,prix,cbarres,ref_fab from pieces " & stWhere & " order by id_piece", adoPG)
			
			
		Else
			' The other filters always add a condition, so it is glued on with "where " or " and
			' ". For example, "" gives "where qt_da > 0", and "where id_grfp=X" gives "where
			' id_grfp=X and qt_da > 0".
			If stWhere = "" Then
				stWhere = "where "
			Else
				stWhere = stWhere & " and "
			End If
			
			If RdbFiltre1.Checked = True Then 
				C1FGPGene.Cols(4).Caption = LireChaine(116) 'Quantité de stock
				C1FGPGene.Cols(5).Caption = LireChaine(473) 'Prix du Catalogue
				
                ' Joins each part to its catalogue entry for the current supplier vgIdTiers. Only
                ' parts in that supplier's catalogue are listed, and column 5 shows prix_cat.
                stWhere = stWhere & "pieces.id_piece = catalogues.id_piece and catalogues.id_tiers=" & FcStr(vgIdTiers)
                OuvrirDataSet("select catalogues.id_piece,des_piece,qte_stock,seuil,qt_da,prix_cat from pieces,catalogues " & stWhere & " order by catalogues.id_piece", adoPG)
				
				
			ElseIf RdbFiltre2.Checked = True Then 
				C1FGPGene.Cols(4).Caption = LireChaine(116) 'Quantité de stock
				C1FGPGene.Cols(5).Caption = LireChaine(472) 'Quantité a commander
				
                ' Keeps only parts with a positive qt_da in the six-column layout.
                stWhere = stWhere & "qt_da > 0"
                OuvrirDataSet("select id_piece,des_piece,qte_stock,seuil,qt_da,prix from pieces " & stWhere & " order by id_piece", adoPG)
			Else 
                'demande d'achat
				C1FGPGene.Cols.Count = 9
				C1FGPGene.Cols(4).Caption = LireChaine(760) 'Qte Dde
				C1FGPGene.Cols(5).Caption = LireChaine(248) 'besoin
				C1FGPGene.Cols(6).Caption = LireChaine(325) 'Volume commandé
                C1FGPGene.Cols(7).Caption = LireChaine(326) 'Volume Livré
				C1FGPGene.Cols(8).Caption = LireChaine(313) 'emetteur
				stWhere = stWhere & "pieces.id_piece = dempieces.id_piece and dempieces.qt_cde<dempieces.qte"
                OuvrirDataSet("select dempieces.id_piece,des_piece,qte_stock,seuil,qte,d_besoin,dempieces.qt_cde,qte_recue,emetteur from pieces,dempieces " & stWhere & " order by dempieces.d_besoin", adoPG)

			End If
		End If
		
		' The column count chosen above acts as the layout key. Each case types the non-text
		' columns before filling, and passes one source index and one format letter per column.
		Select Case C1FGPGene.Cols.Count
			Case 6
				C1FGPGene.Cols(5).DataType = GetType(Decimal)
				
                RemplirC1FG_DS(C1FGPGene, adoPG, 1, 0, 6, New Short() {0, 1, 2, 3, 4, 5}, New Char() {"T"c, "T"c, "S"c, "S"c, "S"c, "V"c}, True)
            Case 8
                C1FGPGene.Cols(5).DataType = GetType(Decimal)
                C1FGPGene.Cols(6).DataType = GetType(String)
                C1FGPGene.Cols(7).DataType = GetType(String)

                RemplirC1FG_DS(C1FGPGene, adoPG, 1, 0, 8, New Short() {0, 1, 2, 3, 4, 5, 6, 7}, New Char() {"T"c, "T"c, "S"c, "S"c, "S"c, "V"c, "T"c, "T"c}, True)
            Case 9
                C1FGPGene.Cols(5).DataType = GetType(DateTime)
                C1FGPGene.Cols(6).DataType = GetType(Decimal)
                C1FGPGene.Cols(7).DataType = GetType(Decimal)
                C1FGPGene.Cols(8).DataType = GetType(String)

                RemplirC1FG_DS(C1FGPGene, adoPG, 1, 0, 9, New Short() {0, 1, 2, 3, 4, 5, 6, 7, 8}, New Char() {"T"c, "T"c, "S"c, "S"c, "S"c, "D"c, "S"c, "S"c, "T"c}, True)


        End Select
        ' The dataset is released only after the fill. It is needed until RemplirC1FG_DS has
        ' copied every row.
        adoPG.Dispose()

        C1FGPGene.Redraw = True
        Me.Cursor = System.Windows.Forms.Cursors.Default


    End Sub
	
	''' <summary>
	''' Stretches FraCde to the client area and splits it into the parts grid (top half), its
	''' toolbars, the lines grid and TlbFonctions0 at the bottom. On Error Resume Next lets a tiny
	''' or minimised window skip assignments that would fail.
	''' </summary>
	Private Sub FrmContenuCde_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error Resume Next
        FraCde.Width = Me.ClientSize.Width - FraCde.Left
        C1FGPGene.Width = FraCde.Width - C1FGPGene.Left
        C1FGLignes.Width = FraCde.Width - C1FGLignes.Left
        FraCde.Height = Me.ClientSize.Height - FraCde.Top
        ' Example: with FraCde.Height 600, grid top 20 and toolbar height 25, the parts grid
        ' becomes 600/2 - 20 - 25 = 255 pixels high.
        C1FGPGene.Height = CShort(FraCde.Height / 2 - C1FGPGene.Top - TlbFonctions1.Height)
        TlbFonctions1.Top = C1FGPGene.Height + C1FGPGene.Top + 2
        TlbFonctions2.Top = TlbFonctions1.Top
        ' TlbFonctions2 sits on the same row as TlbFonctions1, right-aligned 2 pixels inside the
        ' parts grid's width.
        TlbFonctions2.Left = (C1FGPGene.Width - TlbFonctions2.Width) - 2


        ' The lines grid starts just below the parts toolbar row. It leaves room for TlbFonctions0
        ' and a 5-pixel margin at the bottom.
        C1FGLignes.Top = (C1FGPGene.Top + C1FGPGene.Height) + TlbFonctions1.Height + 2
        C1FGLignes.Height = FraCde.Height - C1FGLignes.Top - TlbFonctions0.Height - 5

        TlbFonctions0.Top = C1FGLignes.Top + C1FGLignes.Height + 2

	End Sub
	
	
	Private Function ProchainNumLigne() As Short
		Dim i As Short
		
        ProchainNumLigne = 1
        For i = 1 To (C1FGLignes.Rows.Count - 1)
            If ProchainNumLigne <= C1FGLignes.Item(i, 0) Then
                ProchainNumLigne = C1FGLignes.Item(i, 0) + 1
            End If
        Next i

	End Function
	
	''' <summary>
	''' Reads qt_cde of the part selected in the parts grid. A zero value accepts the part without
	''' asking. Otherwise the user's answer to a confirmation dialog decides. Row 0 of the result is
	''' read directly, so the part must exist in pieces.
	''' </summary>
	Private Function OkPiece() As Boolean
        Dim adotemp As DataSet

        OuvrirDataSet("select qt_cde from pieces where id_piece=" & FcStr(C1FGPGene.Item(C1FGPGene.Row, 0)), adotemp)
		
		If adotemp.Tables(0).Rows(0).Item(0) = 0 Then 
            OkPiece = True
		Else 
			OkPiece = Obj_Res_AdStocks.Dialogue(475, 476, "", "", "", "")
		End If

		adotemp.Dispose()

	End Function
	
	''' <summary>
	''' Shared by all four filter buttons, and it only reacts when the sender ends up checked. The
	''' search label and box are visible only under filter 0.
	''' </summary>
	Private Sub RdbFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RdbFiltre0.Click, RdbFiltre1.Click, RdbFiltre2.Click, RdbFiltre3.Click

		If eventSender.Checked Then 
			LblPiece.Visible = RdbFiltre0.Checked
			TxtPieceCh.Visible = LblPiece.Visible
			RemplirC1FGPGene()
		End If

	End Sub
	
    ''' <summary>
    ''' Dispatches on the clicked item's position in its toolbar: 0 adds a free line, 2 edits the
    ''' selected line, and anything else deletes it. Only the grid is changed for adds and edits.
    ''' Deletion also writes to the database.
    ''' </summary>
    Private Sub TlbFonctions_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles __TlbFonctions_0_Button1.Click, __TlbFonctions_0_Button3.Click, __TlbFonctions_0_Button5.Click
        Dim tsiBouton As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
        Dim adotemp As DataSet
        Dim frmldc As FrmLigneCde
        Dim strTestCpt, strDateDebLC, strDateFinLC As String
        Dim decTotVolCdeArticle As Decimal


        Select Case tsiBouton.Owner.Items.IndexOf(tsiBouton)

            Case 0
                'CREATION CDE
                vgTypeLigneCde = 1
                vgActionLigneCde = 0

                Dim instance As New FrmLigneCde

                instance.PreChargement()

                ' The proposed line number comes from the grid, so it also counts lines added in
                ' this session.
                instance.TxtPieces11.Text = CStr(ProchainNumLigne())
                instance.ShowDialog()
                If RetourValide Then

                    Dim strBudget As String
                    ' Combo index 0 stands for "no budget" and is stored as an empty column 12.
                    If instance.CboBudget1.SelectedIndex = 0 Then
                        strBudget = ""
                    Else
                        strBudget = instance.CboBudget1.Text
                    End If

                    ' A new free line always starts with 0 delivered, an empty part column, no
                    ' unit and a conversion of "1". The empty column 3 keeps it recognisable as a
                    ' free line.
                    C1FGLignes.AddItem(instance.TxtPieces11.Text _
                                       & vbTab & instance.TxtPieces13.Text _
                                       & vbTab & "0" _
                                       & vbTab & "" _
                                       & vbTab & instance.TxtPieces12.Text _
                                       & vbTab & instance.TxtPieces14.Text _
                                       & vbTab & instance.TxtPieces15.Text _
                                       & vbTab & instance.TxtPieces21.Text _
                                       & vbTab & "" _
                                       & vbTab & "1" _
                                       & vbTab & instance.TxtPieces16.Text _
                                       & vbTab & instance.TxtPieces17.Text _
                                       & vbTab & strBudget)
                    C1FGLignes.AutoSizeCols()
                End If
                ' The modal dialog is closed and disposed whether or not it was validated.
                instance.Close()
                instance.Dispose()

            Case 2
                'MODIF CDE
                If C1FGLignes.Row > 0 Then

                    ' The line type is inferred from column 3: empty means a free line, otherwise
                    ' a part line.
                    If Trim(C1FGLignes.Item(C1FGLignes.Row, 3)) = "" Then
                        vgTypeLigneCde = 1
                    Else
                        vgTypeLigneCde = 0
                    End If
                    vgActionLigneCde = 1

                    frmldc = New FrmLigneCde
                    frmldc.PreChargement()

                    If vgTypeLigneCde = 1 Then

                        ' The original line number goes into Tag as well as Text, so the dialog
                        ' keeps the starting key even if Text is edited.
                        frmldc.TxtPieces11.Tag = C1FGLignes.Item(C1FGLignes.Row, 0)
                        frmldc.TxtPieces11.Text = CStr(C1FGLignes.Item(C1FGLignes.Row, 0))
                        frmldc.TxtPieces12.Text = C1FGLignes.Item(C1FGLignes.Row, 4)
                        frmldc.TxtPieces13.Text = C1FGLignes.Item(C1FGLignes.Row, 1)
                        frmldc.TxtPieces14.Text = C1FGLignes.Item(C1FGLignes.Row, 5)
                        '15
                        frmldc.TxtPieces21.Text = CStr(C1FGLignes.Item(C1FGLignes.Row, 7))
                        frmldc.TxtPieces15.Text = C1FGLignes.Item(C1FGLignes.Row, 6)
                        frmldc.TxtPieces16.Text = C1FGLignes.Item(C1FGLignes.Row, 10)
                        frmldc.TxtPieces17.Text = C1FGLignes.Item(C1FGLignes.Row, 11)
                        '18,19,20,21,22 pour partie direct
                        OuvrirDataSet("select qtefact,mt_fact,type_ligne from lignes where n_cde=" _
                                      & FcStr(vgIdCde) & " and id_ligne =" _
                                      & CLng(C1FGLignes.Item(C1FGLignes.Row, 0)), adotemp)

                        frmldc.TxtPieces18.Text = AfficheNum(4, adotemp.Tables(0).Rows(0).Item(0))
                        frmldc.TxtPieces19.Text = AfficheNum(4, adotemp.Tables(0).Rows(0).Item(1))

                        ' type_ligne 1 selects RdbType0; any other value selects RdbType1.
                        If adotemp.Tables(0).Rows(0).Item(2) = 1 Then
                            frmldc.RdbType0.Checked = True
                        Else
                            frmldc.RdbType1.Checked = True
                        End If
                        adotemp.Dispose()

                        If Trim(C1FGLignes.Item(C1FGLignes.Row, 12)) = "" Then
                            frmldc.CboBudget1.SelectedIndex = 0
                        Else
                            ' A budget text the combo cannot take is ignored, leaving the combo's
                            ' current value.
                            Try
                                frmldc.CboBudget1.Text = C1FGLignes.Item(C1FGLignes.Row, 12)
                            Catch
                            End Try
                        End If

                        ' Tag keeps the budget text shown on opening, before the user edits it.
                        frmldc.CboBudget1.Tag = CStr(frmldc.CboBudget1.Text)


                        frmldc.ShowDialog()

                        If RetourValide Then
                            'C1 FLEX GRID
                            Dim strBudget As String
                            If frmldc.CboBudget1.SelectedIndex = 0 Then
                                strBudget = ""
                            Else
                                strBudget = frmldc.CboBudget1.Text
                            End If

                            ' Only the grid row is rewritten here; the database is not touched in
                            ' this branch. Column 3 stays empty so the row remains a free line.
                            C1FGLignes.Item(C1FGLignes.Row, 0) = frmldc.TxtPieces11.Text
                            C1FGLignes.Item(C1FGLignes.Row, 1) = frmldc.TxtPieces13.Text
                            C1FGLignes.Item(C1FGLignes.Row, 4) = frmldc.TxtPieces12.Text
                            C1FGLignes.Item(C1FGLignes.Row, 5) = frmldc.TxtPieces14.Text
                            C1FGLignes.Item(C1FGLignes.Row, 6) = frmldc.TxtPieces15.Text

                            C1FGLignes.Item(C1FGLignes.Row, 7) = frmldc.TxtPieces21.Text
                            C1FGLignes.Item(C1FGLignes.Row, 10) = frmldc.TxtPieces16.Text
                            C1FGLignes.Item(C1FGLignes.Row, 11) = frmldc.TxtPieces17.Text
                            C1FGLignes.Item(C1FGLignes.Row, 12) = strBudget
                            C1FGLignes.AutoSizeCols()

                        End If
                        frmldc.Close()
                        frmldc.Dispose()

                    Else
                        ' vgIdPiece is set from column 3 before the dialog opens, and the same
                        ' value fills TxtPieces1.
                        vgIdPiece = C1FGLignes.Item(C1FGLignes.Row, 3)
                        frmldc.TxtPieces0.Tag = C1FGLignes.Item(C1FGLignes.Row, 0)
                        frmldc.TxtPieces0.Text = CStr(C1FGLignes.Item(C1FGLignes.Row, 0))
                        frmldc.TxtPieces22.Text = C1FGLignes.Item(C1FGLignes.Row, 4)
                        frmldc.TxtPieces2.Text = C1FGLignes.Item(C1FGLignes.Row, 1)
                        frmldc.TxtPieces1.Text = vgIdPiece
                        frmldc.TxtPieces3.Text = C1FGLignes.Item(C1FGLignes.Row, 5)
                        frmldc.TxtPieces4.Text = C1FGLignes.Item(C1FGLignes.Row, 6)

                        frmldc.TxtPieces20.Text = CStr(C1FGLignes.Item(C1FGLignes.Row, 7))
                        ' An empty unit cell maps to the combo's first entry, the "no unit" choice
                        ' read back at the unit step below.
                        If Trim(C1FGLignes.Item(C1FGLignes.Row, 8)) = "" Then
                            frmldc.CboUnite.SelectedIndex = 0
                        Else
                            frmldc.CboUnite.Text = C1FGLignes.Item(C1FGLignes.Row, 8)
                        End If
                        frmldc.TxtPieces6.Text = C1FGLignes.Item(C1FGLignes.Row, 9)
                        frmldc.TxtPieces7.Text = C1FGLignes.Item(C1FGLignes.Row, 10)
                        frmldc.TxtPieces8.Text = C1FGLignes.Item(C1FGLignes.Row, 11)
                        ' Besides invoicing, this reads ref_tiers and the delivered quantity
                        ' qt_livr for the line.
                        OuvrirDataSet("select qtefact,mt_fact,ref_tiers,qt_livr from lignes where n_cde=" _
                                      & FcStr(vgIdCde) & " and id_ligne =" _
                                      & CLng(C1FGLignes.Item(C1FGLignes.Row, 0)), adotemp)


                        frmldc.TxtPieces9.Text = AfficheNum(4, adotemp.Tables(0).Rows(0).Item(0))
                        frmldc.TxtPieces10.Text = AfficheNum(4, adotemp.Tables(0).Rows(0).Item(1))
                        frmldc.TxtPieces5.Text = AfficheStr(adotemp.Tables(0).Rows(0).Item(2))


                        If Trim(C1FGLignes.Item(C1FGLignes.Row, 12)) = "" Then
                            frmldc.CboBudget0.SelectedIndex = 0
                        Else
                            Try
                                frmldc.CboBudget0.Text = C1FGLignes.Item(C1FGLignes.Row, 12)
                            Catch
                            End Try
                        End If

                        frmldc.CboBudget0.Tag = CStr(frmldc.CboBudget0.Text)

                        ' Once any quantity is delivered, the fields written back to grid columns
                        ' 5, 6, 8 and 9 are locked, including unit and conversion.
                        If adotemp.Tables(0).Rows(0).Item(3) > 0 Then
                            frmldc.TxtPieces3.Enabled = False
                            frmldc.TxtPieces4.Enabled = False
                            frmldc.CboUnite.Enabled = False
                            frmldc.TxtPieces6.Enabled = False
                        End If
                        adotemp.Dispose()


                        frmldc.ShowDialog()
                        If RetourValide Then
                            'C1 FLEX GRID
                            Dim strUnite, strBudget As String
                            If frmldc.CboUnite.SelectedIndex = 0 Then
                                strUnite = ""
                            Else
                                strUnite = frmldc.CboUnite.Text
                            End If

                            If frmldc.CboBudget0.SelectedIndex = 0 Then
                                strBudget = ""
                            Else
                                strBudget = frmldc.CboBudget0.Text
                            End If

                            ' Column 3 (part id) and column 4 (designation) are not rewritten for
                            ' part lines, so the row stays tied to the same part.
                            C1FGLignes.Item(C1FGLignes.Row, 0) = frmldc.TxtPieces0.Text
                            C1FGLignes.Item(C1FGLignes.Row, 1) = frmldc.TxtPieces2.Text
                            C1FGLignes.Item(C1FGLignes.Row, 5) = CStr(frmldc.TxtPieces3.Text)
                            C1FGLignes.Item(C1FGLignes.Row, 6) = frmldc.TxtPieces4.Text
                            C1FGLignes.Item(C1FGLignes.Row, 7) = frmldc.TxtPieces20.Text
                            C1FGLignes.Item(C1FGLignes.Row, 8) = strUnite
                            C1FGLignes.Item(C1FGLignes.Row, 9) = frmldc.TxtPieces6.Text
                            C1FGLignes.Item(C1FGLignes.Row, 10) = frmldc.TxtPieces7.Text
                            C1FGLignes.Item(C1FGLignes.Row, 11) = frmldc.TxtPieces8.Text
                            C1FGLignes.Item(C1FGLignes.Row, 12) = strBudget
                            C1FGLignes.AutoSizeCols()

                        End If
                        frmldc.Close()
                        frmldc.Dispose()

                        ' Under filter 2, the parts list depends on quantities that editing a line
                        ' may change, so it is reloaded.
                        If RdbFiltre2.Checked = True Then RemplirC1FGPGene()

                    End If
                End If

            Case Else

                'SUPP CDE
                If C1FGLignes.Row > 0 Then
                    ' Column 2 is the delivered quantity. A line with any delivery is refused with
                    ' a message and never deleted.
                    If CDec(C1FGLignes.Item(C1FGLignes.Row, 2)) > 0 Then
                        Obj_Res_AdStocks.Message(482, "")
                    Else
                        If Obj_Res_AdStocks.Dialogue(23, 481, "", "", "", "") Then

                            ' The stock counter updates and the line delete run in one
                            ' transaction. Any exception rolls everything back and exits, so the
                            ' grid, budgets and vgBoolCalcEcrPiece are left untouched.
                            vgTransaction = vgConnexion.BeginTransaction()


                            Try

                                'pour ne rajouter des qte qu'a des pieces et non a des libres
                                If C1FGLignes.Item(C1FGLignes.Row, 3) <> "" Then
                                    ' The quantity to release is ordered volume times conversion
                                    ' (columns 1 and 9). For example, 10 × 12 = 120.
                                    decTotVolCdeArticle = CDec(C1FGLignes.Item(C1FGLignes.Row, 1) * C1FGLignes.Item(C1FGLignes.Row, 9))

                                    ' With vgEtatCde 0, only qt_pcde is reduced. Otherwise qt_cde,
                                    ' qt_da and the linked purchase requests are adjusted.
                                    If vgEtatCde = 0 Then
                                        'cde en att creation
                                        ExecuteSQL("update pieces set qt_pcde=qt_pcde-" _
                                                   & FcNum(decTotVolCdeArticle) _
                                                   & " where id_piece=" & FcStr(C1FGLignes.Item(C1FGLignes.Row, 3)))
                                    Else
                                        'cde V Ack
                                        OuvrirDataSet("select gest_stock,qte_stock,qt_cde,seuil from pieces where id_piece=" _
                                                      & FcStr(C1FGLignes.Item(C1FGLignes.Row, 3)), adotemp)

                                        Dim strMajQteDa As String
                                        ' For parts with gest_stock 1, qt_da becomes seuil -
                                        ' qte_stock - (qt_cde - released), floored at 0. Example:
                                        ' 50 - 20 - (30 - 10) = 10, while seuil 10 with stock 20
                                        ' gives a negative result that is stored as 0.
                                        If adotemp.Tables(0).Rows(0).Item(0) = 1 Then
                                            'calcul strMajQteDa
                                            Dim decTempQteDa As Decimal
                                            decTempQteDa = adotemp.Tables(0).Rows(0).Item(3) _
                                                           - adotemp.Tables(0).Rows(0).Item(1) _
                                                           - (adotemp.Tables(0).Rows(0).Item(2) - decTotVolCdeArticle)
                                            If decTempQteDa < 0 Then decTempQteDa = 0
                                            strMajQteDa = ",qt_da=" & FcNum(decTempQteDa)
                                        Else
                                            strMajQteDa = ""
                                        End If
                                        adotemp.Dispose()

                                        ExecuteSQL("update pieces set qt_cde=qt_cde-" _
                                                   & FcNum(decTotVolCdeArticle) & strMajQteDa _
                                                   & " where id_piece=" & FcStr(C1FGLignes.Item(C1FGLignes.Row, 3)))


                                        ' Purchase requests of this part tied to this order have
                                        ' their ordered quantity reduced and are detached by
                                        ' clearing numcde.
                                        ExecuteSQL("update dempieces set qt_cde=qt_cde-" _
                                                   & FcNum(decTotVolCdeArticle) & ",numcde=null where id_piece=" _
                                                   & FcStr(C1FGLignes.Item(C1FGLignes.Row, 3)) _
                                                   & " and numcde=" & FcStr(vgIdCde))

                                    End If 'vg etat cde = 0

                                End If

                                ' The line row is deleted for both part and free lines, inside the
                                ' same transaction.
                                ExecuteSQL("delete from lignes where n_cde=" _
                                           & FcStr(vgIdCde) & " and id_ligne=" _
                                           & CLng(C1FGLignes.Item(C1FGLignes.Row, 0)))

                                vgTransaction.Commit()
                            Catch
                                vgTransaction.Rollback()
                                Obj_Res_AdStocks.Message(483, "")
                                Exit Sub
                            End Try

                            ' Budget cleanup runs only after a successful commit, for lines with a
                            ' budget text, when vgEtatCde is 1 or more.
                            If C1FGLignes.Item(C1FGLignes.Row, 12) <> "" And vgEtatCde >= 1 Then
                                ' The last 26 characters are " : ", a 10-character date, " - " and
                                ' another 10-character date. The account is what precedes them.
                                ' The date offsets are measured from the length of strTestCpt as
                                ' returned by FcStr, so they depend on what FcStr returns.
                                strTestCpt = FcStr(Mid$(C1FGLignes.Item(C1FGLignes.Row, 12), 1, Len(C1FGLignes.Item(C1FGLignes.Row, 12)) - 26))
                                strDateDebLC = FcDate(1, Mid$(C1FGLignes.Item(C1FGLignes.Row, 12), Len(strTestCpt) + 2, 10))
                                strDateFinLC = FcDate(1, Mid$(C1FGLignes.Item(C1FGLignes.Row, 12), Len(strTestCpt) + 15, 10))

                                ' Only budget rows in state 1 for that account and period move to
                                ' state 2. RecalculBudgets(False) then runs.
                                ExecuteSQL("update budgets_cdes set etat_bud=2 where id_cptimp=" _
                                           & strTestCpt & " and date_inf=" & strDateDebLC _
                                           & " and date_sup=" & strDateFinLC & " and etat_bud = 1")

                                RecalculBudgets(False)
                            End If

                            ' The grid row is removed last, after the database and budget updates.
                            C1FGLignes.RemoveItem(C1FGLignes.Row)
                            If RdbFiltre2.Checked = True Then RemplirC1FGPGene()


                        End If 'dial : supp les lignes sur la cde
                    End If 'max cde = 0
                End If 'c1fg row > 0
        End Select

        ' This is reached by every branch except a rolled-back delete, which returns early.
        vgBoolCalcEcrPiece = True

    End Sub
	
    ''' <summary>
    ''' Collects the email of every user whose ca_sign is above 0 and at most the integer part of
    ''' the order total. For example, a total of 1234.56 gives 1234, so limits 1000 and 1234 qualify
    ''' but 1500 does not. It then builds the subject and body and sends them by vgMethEnvoiMail.
    ''' </summary>
    Private Sub TestEnvoiEmail(ByVal decSommeCde As Decimal)
        Dim adotemp As DataSet
        Dim iCmpt As Integer

        OuvrirDataSet("select email from utilisateurs where ca_sign >0 and ca_sign <=" & Int(decSommeCde), adotemp)

        ' The shared recipient string is rebuilt on each call. Every address, including the last,
        ' is followed by Separ, and users without an email are skipped.
        strDestiMail = ""

        For iCmpt = 0 To adotemp.Tables(0).Rows.Count - 1
            If Not IsDBNull(adotemp.Tables(0).Rows(iCmpt).Item(0)) Then
                strDestiMail = strDestiMail & Trim(adotemp.Tables(0).Rows(iCmpt).Item(0)) & ObjImpression.StructMessagerie.Separ
            End If
        Next iCmpt

        adotemp.Dispose()

        ' With no recipient, nothing is read or sent.
        If strDestiMail <> "" Then
            OuvrirDataSet("select email_sign from conf_email", adotemp)
            ' The body is the conf_email signature, then the order id, then sign_mail from
            ' configuration. Both tables are read at row 0, so each needs at least one row.
            strCorps = AfficheStr(adotemp.Tables(0).Rows(0).Item(0))
            adotemp.Dispose()

            OuvrirDataSet("select tit_em_cde,sign_mail from configuration", adotemp)
            strSujet = AfficheStr(adotemp.Tables(0).Rows(0).Item(0))
            strCorps = strCorps & vbCrLf & "  " & vgIdCde & vbCrLf & "   " & AfficheStr(adotemp.Tables(0).Rows(0).Item(1))
            adotemp.Dispose()
            ' Only values 0 to 3 send anything; any other method value ends without sending.
            Select Case vgMethEnvoiMail

                Case 0
                    EnvoiSMTP()

                Case 1
                    EnvoiMailTo()

                Case 2
                    EnvoiCdeMessagerie()

                Case 3
                    EnvoiParLogiciel()

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Sends strSujet/strCorps to strDestiMail through SmtpClient, using the host and port from
    ''' StructMessagerie. Any failure is shown through message 348 with the exception text, and
    ''' Finally disposes the message and the client.
    ''' </summary>
    Private Sub EnvoiSMTP()
        Dim objSMTPMail As SmtpClient
        Dim objMessage As MailMessage
        Dim objMailDest As MailAddress
        Try
            objSMTPMail = New SmtpClient
            objMessage = New MailMessage


            'Objet SMTP


            ' La propriété Host sert à indiquer le serveur SMTP que l'on va utiliser
            objSMTPMail.Host = ObjImpression.StructMessagerie.Serveur

            ' La propriété Port permet de préciser le port du serveur
            objSMTPMail.Port = CInt(ObjImpression.StructMessagerie.NumPortSMTP)


            ' With authentication on, a user and a password are both needed for explicit
            ' credentials. If either is missing, default credentials are used. With authentication
            ' off, no credentials are set.
            If ObjImpression.StructMessagerie.AuthentifSMTP = 1 Then 'authentification sur serveur smtp demandée
                If ObjImpression.StructMessagerie.UserSMTP <> "" And ObjImpression.StructMessagerie.PasswSMTP <> "" Then
                    objSMTPMail.Credentials = New NetworkCredential(ObjImpression.StructMessagerie.UserSMTP, ObjImpression.StructMessagerie.PasswSMTP)
                Else
                    objSMTPMail.UseDefaultCredentials = True
                End If

            End If 'authentif smtp


            'Objet MailMessage

            objMessage.IsBodyHtml = False


            ' La propriété Subject vous permet de spécifier l'objet de votre email
            objMessage.Subject = strSujet


            ' La propriété Body vous permet de spécifier le corps de votre email
            objMessage.Body = strCorps


            'objMessage.To est une collection d'objet de type mailAddress, pour 
            'ajouter un nouveau destinataire au mail on peut utiliser la méthode Add
            objMessage.To.Add(strDestiMail.TrimEnd(ObjImpression.StructMessagerie.Separ.ToCharArray()))


            'objMessage.From est un objet de type MailAddress, pour instancier ce dernier il faut utiliser le constructeur qui prend une chaine de caractère en paramètre.    
            If vgEmailUtil <> "" Then

                ' The sender is set only when vgEmailUtil is non-empty. Otherwise From stays
                ' unset.
                objMailDest = New MailAddress(vgEmailUtil)

                objMessage.From = objMailDest

            End If


            objSMTPMail.Send(objMessage)

        Catch Err As Exception

            Obj_Res_AdStocks.Message(348, Err.ToString)
        Finally
            If objMessage IsNot Nothing Then objMessage.Dispose()
            If objSMTPMail IsNot Nothing Then objSMTPMail.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Joins the configured prefixes with recipients, subject and body into one string.
    ''' Process.Start hands it to the shell, which opens it with the associated program. Errors show
    ''' message 348.
    ''' </summary>
    Private Sub EnvoiMailTo()
        Dim strCommand As String

        strCommand = ObjImpression.StructMessagerie.PhraseExpa & strDestiMail

        strCommand = strCommand & ObjImpression.StructMessagerie.PhraseSujet & strSujet _
            & ObjImpression.StructMessagerie.PhraseCorps & strCorps

        Try
            Process.Start(strCommand)
        Catch Err As Exception

            Obj_Res_AdStocks.Message(348, Err.ToString)

        End Try


    End Sub

    Private Sub EnvoiCdeMessagerie()
        Dim chCommand As String

        ' Same layout as EnvoiMailTo, but prefixed with PhraseCde and run through Shell with
        ' normal focus. Shell does not wait for the program to finish.
        chCommand = ObjImpression.StructMessagerie.PhraseCde & ObjImpression.StructMessagerie.PhraseExpa & strDestiMail
        chCommand = chCommand & ObjImpression.StructMessagerie.PhraseSujet & strSujet _
            & ObjImpression.StructMessagerie.PhraseCorps & strCorps

        Try

            Call Shell(chCommand, vbNormalFocus, False, -1)
        Catch Err As Exception

            Obj_Res_AdStocks.Message(348, Err.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Hands recipients, subject and body to classe_Courrier. Its errors are shown through message
    ''' 348.
    ''' </summary>
    Private Sub EnvoiParLogiciel()
        Dim objLogiciel As Melnotra_ObjImpression64.classe_Courrier

        Try

            objLogiciel = New Melnotra_ObjImpression64.classe_Courrier
            objLogiciel.AjoutDestinataire(strDestiMail)
            objLogiciel.EnvoiCourrier(1, strSujet, strCorps)
        Catch Err As Exception

            Obj_Res_AdStocks.Message(348, Err.ToString)

        End Try




    End Sub

    ''' <summary>
    ''' Position 0 opens the supplier information dialog for vgIdTiers. Position 2 finalises the
    ''' order and always closes this form.
    ''' </summary>
    Private Sub TlbLignes_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbLignes_Button1.Click, _TlbLignes_Button2.Click, _TlbLignes_Button3.Click
        Dim tsiBouton As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
        Dim adotemp As DataSet

        Select Case tsiBouton.Owner.Items.IndexOf(tsiBouton)
            Case 0
                vgIdTiers_Info = vgIdTiers
                Dim instance As New frmInformationTiers
                instance.ShowDialog()
                instance.Dispose()
            Case 2
                ' With only the header row, the order amount is set to 0 and nothing else is
                ' updated before closing.
                If C1FGLignes.Rows.Count = 1 Then
                    ExecuteSQL("update commandes set mt_cde=0 where n_cde=" _
                               & FcStr(vgIdCde))
                Else
                    Dim decMtCde As Decimal
                    Dim decMaxDate As Date
                    ' The latest planned delivery date among the lines pushes commandes.dlivrdem
                    ' later, never earlier.
                    OuvrirDataSet("select max(dlprev) from lignes where n_cde=" _
                                  & FcStr(vgIdCde), adotemp)
                    decMaxDate = CDate(adotemp.Tables(0).Rows(0).Item(0))
                    adotemp.Dispose()


                    OuvrirDataSet("select dlivrdem from commandes where n_cde=" _
                                  & FcStr(vgIdCde), adotemp)

                    If decMaxDate > adotemp.Tables(0).Rows(0).Item(0) Then
                        ExecuteSQL("update commandes set dlivrdem=" & FcDate(1, decMaxDate) _
                                   & " where n_cde=" & FcStr(vgIdCde))
                    End If
                    adotemp.Dispose()

                    ' The total is the sum of prix × vol_cde × (1 - v_remise/100). For example, 10
                    ' × 5 at 10% plus 20 × 1 at 0% gives 45 + 20 = 65. A NULL sum is stored as 0.
                    OuvrirDataSet("select sum(prix*vol_cde*(1-(v_remise/100))) from lignes where n_cde=" _
                                  & FcStr(vgIdCde), adotemp)

                    If IsDBNull(adotemp.Tables(0).Rows(0).Item(0)) Then
                        decMtCde = 0
                    Else
                        decMtCde = adotemp.Tables(0).Rows(0).Item(0)
                    End If
                    ExecuteSQL("update commandes set mt_cde=" & FcNum(decMtCde) _
                               & " where n_cde=" & FcStr(vgIdCde))

                    adotemp.Dispose()

                    OuvrirDataSet("select etat_cde from commandes where n_cde=" _
                                  & FcStr(vgIdCde), adotemp)

                    ' Only an order in state 1 is offered confirmation. Confirming sets state 2
                    ' and, when signatures are used, triggers the signatory email with the total
                    ' just computed.
                    If adotemp.Tables(0).Rows(0).Item(0) = 1 Then
                        If Obj_Res_AdStocks.Dialogue(484, 485, "", "", "", "") Then ' Confirmation
                            ExecuteSQL("update commandes set etat_cde=2 where n_cde=" _
                                       & FcStr(vgIdCde))

                            If vgUtiliseSign = 1 Then
                                TestEnvoiEmail(decMtCde)
                            End If

                        End If
                    End If

                    adotemp.Dispose()

                    ' Printing is optional and asked each time. The record selection formula
                    ' embeds the order id in double quotes before PrepareExportImpressionCde and
                    ' Imprime run.
                    If vgUtilImprime = 1 Then
                        If Obj_Res_AdStocks.Dialogue(464, 487, "", "", "", "") Then 'Imprimer cde ? 

                            ObjImpression.IdFonction = 11
                            ObjImpression.ParamCourt = "({commandes.n_cde} = """ & vgIdCde & """)"
                            ObjImpression.ParamLong = ""
                            ObjImpression.Titre = LireChaine(464)
                            PrepareExportImpressionCde(vgIdCde)

                            ObjImpression.Imprime()

                        End If

                    End If
                End If
                Me.Close()

        End Select

    End Sub
	
	''' <summary>
	''' NumDElem is set before the chooser is created. RdbChoix0 copies the chosen group and family,
	''' RdbChoix1 sets both to "*" (all parts), and any other choice sets both to "" (parts without
	''' a group). The grid is reloaded only when validated.
	''' </summary>
	Private Sub CmdGrFam0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdGrFam0.Click
        Dim frmCDA As FrmChoixDArbo

		NumDElem = 6
		frmCDA = New FrmChoixDArbo
		frmCDA.ShowDialog()
		If RetourValide Then 
			If frmCDA.RdbChoix0.Checked = True Then 
				TxtFam0.Text = vgIdGroupe
				TxtFam1.Text = vgIdFamille
			Else
				If frmCDA.RdbChoix1.Checked = True Then 
					TxtFam0.Text = "*"
					TxtFam1.Text = "*"
				Else
					TxtFam0.Text = ""
					TxtFam1.Text = ""
				End If
				
			End If
		End If
        frmCDA.Close()
        frmCDA.Dispose()

		If RetourValide Then RemplirC1FGPGene()

	End Sub
	
	''' <summary>
	''' Same flow using FrmDArboElem, with SelectGroupe set to True before the dialog is created.
	''' Its two labels become the group and family filter.
	''' </summary>
	Private Sub CmdGrFam1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdGrFam1.Click
		Dim frmCDs As FrmDArboElem
		
		NumDElem = 6
		SelectGroupe = True
		frmCDs = New FrmDArboElem
		
		frmCDs.ShowDialog()
		
		If RetourValide Then 
			TxtFam0.Text = frmCDs.LblChoix0.Text
			TxtFam1.Text = frmCDs.LblChoix1.Text
		End If
        frmCDs.Close()
        frmCDs.Dispose()

		If RetourValide Then RemplirC1FGPGene()

	End Sub
	
	Private Sub __TlbFonctions_1_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __TlbFonctions_1_Button1.Click
        ' Adds a part line for the selected part. A data row must be selected, and OkPiece must
        ' accept a part that already has ordered quantity.
        If C1FGPGene.Row > 0 Then
            If OkPiece() = True Then
                vgTypeLigneCde = 0
                vgActionLigneCde = 0
                vgIdPiece = C1FGPGene.Item(C1FGPGene.Row, 0)
                Dim frmLignesCde As New FrmLigneCde
                ' Under filter 3, the requested quantity in column 4 pre-fills the ordered volume.
                ' This is set before PreChargement.
                If RdbFiltre3.Checked = True Then frmLignesCde.TxtPieces2.Text = C1FGPGene.Item(C1FGPGene.Row, 4)


                frmLignesCde.PreChargement()
                frmLignesCde.TxtPieces0.Text = CStr(ProchainNumLigne())

                frmLignesCde.ShowDialog()
                If RetourValide Then

                    Dim strUnite, strBudget As String
                    If frmLignesCde.CboUnite.SelectedIndex = 0 Then
                        strUnite = ""
                    Else
                        strUnite = frmLignesCde.CboUnite.Text
                    End If

                    If frmLignesCde.CboBudget0.SelectedIndex = 0 Then
                        strBudget = ""
                    Else
                        strBudget = frmLignesCde.CboBudget0.Text
                    End If

                    ' The designation is taken from the parts grid before it is reloaded. Column 2
                    ' starts at "0" delivered and column 3 holds vgIdPiece, marking a part line.
                    C1FGLignes.AddItem(frmLignesCde.TxtPieces0.Text _
                                       & vbTab & frmLignesCde.TxtPieces2.Text _
                                       & vbTab & "0" _
                                       & vbTab & vgIdPiece _
                                       & vbTab & C1FGPGene.Item(C1FGPGene.Row, 1) _
                                       & vbTab & frmLignesCde.TxtPieces3.Text _
                                       & vbTab & frmLignesCde.TxtPieces4.Text _
                                       & vbTab & frmLignesCde.TxtPieces20.Text _
                                       & vbTab & strUnite _
                                       & vbTab & frmLignesCde.TxtPieces6.Text _
                                       & vbTab & frmLignesCde.TxtPieces7.Text _
                                       & vbTab & frmLignesCde.TxtPieces8.Text _
                                       & vbTab & strBudget)

                    C1FGLignes.AutoSizeCols()
                    ' The new row is selected and scrolled into view.
                    C1FGLignes.Row = C1FGLignes.Rows.Count - 1
                    C1FGLignes.ShowCell(C1FGLignes.Row, 0)

                End If
                frmLignesCde.Close()
                frmLignesCde.Dispose()
                ' The parts grid is reloaded after the dialog, even when cancelled. The part is
                ' then searched again in column 0 from row 1, because the reload resets the
                ' selection.
                RemplirC1FGPGene()

                C1FGPGene.Row = C1FGPGene.FindRow(vgIdPiece, 1, 0, True, True, False)
                ' FindRow returns -1 when the part no longer appears under the current filter. In
                ' that case no cell is shown.
                If C1FGPGene.Row <> -1 Then
                    C1FGPGene.ShowCell(C1FGPGene.Row, shIndiceRecherche)
                End If


            End If
        End If

    End Sub
	
	Private Sub __TlbFonctions_2_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __TlbFonctions_2_Button1.Click
		Dim frmcrea As FrmCreaPieces
		
		frmcrea = New FrmCreaPieces
		frmcrea.ShowDialog()
		frmcrea.Dispose()
        RemplirC1FGPGene()
		
	End Sub
	
	Private Sub C1FGPGene_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles C1FGPGene.Click
		
		' The clicked column picks the search field. Column 1 gives index 1, column 6 gives 2,
		' column 7 gives 3, and any other column gives 0. The label changes to match.
		Select Case C1FGPGene.Col
			Case 1
                LblPiece.Text = LireChaine(486) & LireChaine(29)
                shIndiceRecherche = 1
			Case 6
                LblPiece.Text = LireChaine(486) & LireChaine(121)
                shIndiceRecherche = 2
			Case 7
                LblPiece.Text = LireChaine(486) & LireChaine(35)
                shIndiceRecherche = 3


			Case Else
                LblPiece.Text = LireChaine(486) & strTabVocab(15)
                shIndiceRecherche = 0
		End Select
		
	End Sub
	
	''' <summary>
	''' A double-click works like the add-part button.
	''' </summary>
	Private Sub C1FGPGene_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles C1FGPGene.DoubleClick
        __TlbFonctions_1_Button1.PerformClick()

    End Sub
	
	Private Sub C1FGPGene_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles C1FGPGene.MouseDown
		
		' A right-click on a data row publishes the part id, the grid and the form title in
		' globals before attaching the shared part menu.
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right And C1FGPGene.Row > 0 Then 
            vgIdPiece_Info = C1FGPGene.Item(C1FGPGene.Row, 0)
            vgC1FGPrGrid = C1FGPGene
            vgTitrePrGrid = Me.Text
            'Alimente le menu contextuel avec les boutons du toolstrip
            Me.ContextMenuStrip = vgMenuPiece

        End If
	End Sub
	
	Private Sub C1FGLignes_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles C1FGLignes.DoubleClick
        __TlbFonctions_0_Button3.PerformClick()
    End Sub
	
	Private Sub C1FGLignes_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles C1FGLignes.MouseDown
		
		If eventArgs.Button = System.Windows.Forms.MouseButtons.Right And C1FGLignes.Row > 0 Then 
            ' The lines grid supplies column 3, which is empty for free lines.
            vgIdPiece_Info = C1FGLignes.Item(C1FGLignes.Row, 3)
            vgC1FGPrGrid = C1FGLignes
            vgTitrePrGrid = Me.Text
            'Alimente le menu contextuel avec les boutons du toolstrip
            Me.ContextMenuStrip = vgMenuPiece

        End If
	End Sub
	
	Private Sub TxtPieceCh_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtPieceCh.KeyPress
        Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
		' Enter is swallowed instead of being typed, and focus moves to the parts grid. Leaving
		' the box then raises TxtPieceCh_Validated, which runs the search.
		If KeyAscii = System.Windows.Forms.Keys.Return Then
			KeyAscii = 0
            C1FGPGene.Select()
        End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
		
	End Sub
	
	Private Sub TxtPieceCh_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPieceCh.Validated
		Dim intRetour As Short
		
        ' A non-empty box searches on shIndiceRecherche. A result of -1 beeps, 1 leaves the filter
        ' as is, and 2 switches to filter 0 via PerformClick, which reloads the grid. An empty box
        ' just reloads the grid.
        If Trim(TxtPieceCh.Text) <> "" Then
            intRetour = Fsh_AffichePieceCherchee(shIndiceRecherche, RdbFiltre0.Checked, TxtFam0, TxtFam1, TxtPieceCh)
            Select Case intRetour
                Case -1
                    Beep()
                Case 1
                Case 2
                    RdbFiltre0.PerformClick()

            End Select

            ' For any positive result, the row matching vgIdPiece is selected and shown in the
            ' search column.
            If intRetour > 0 Then
                C1FGPGene.Row = C1FGPGene.FindRow(vgIdPiece, 1, 0, True, True, False)
                C1FGPGene.ShowCell(C1FGPGene.Row, shIndiceRecherche)
            End If
        Else
            RemplirC1FGPGene()

        End If

    End Sub
	''' <summary>
	''' A part chosen in FrmCherchePiece is put in the search box and searched by part number (index
	''' 0), with the same result handling as TxtPieceCh_Validated. Cancelling clears the box.
	''' </summary>
	Private Sub CmdPiece_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPiece.Click
        Dim intRetour As Short
        Dim frmcp As New FrmCherchePiece
        frmcp.ShowDialog()

        If RetourValide Then

            TxtPieceCh.Text = vgIdPiece
            shIndiceRecherche = 0
            LblPiece.Text = LireChaine(486) & strTabVocab(15)
            intRetour = Fsh_AffichePieceCherchee(shIndiceRecherche, RdbFiltre0.Checked, TxtFam0, TxtFam1, TxtPieceCh)
            Select Case intRetour
                Case -1
                    Beep()
                Case 1
                Case 2
                    RdbFiltre0.PerformClick()
            End Select


            If intRetour > 0 Then
                C1FGPGene.Row = C1FGPGene.FindRow(vgIdPiece, 1, 0, True, True, False)
                C1FGPGene.ShowCell(C1FGPGene.Row, shIndiceRecherche)
            End If

        Else
            TxtPieceCh.Text = ""

        End If

        frmcp.Close()
        frmcp.Dispose()
	End Sub
End Class
