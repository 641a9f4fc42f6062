' Shows the details of the part selected in the parts grid, and handles the toolbar actions that
' act on that part. AfficheDonnee finds the selected part's row in the first table of
' oDataSetPieces and copies its columns into the text boxes, check boxes, option buttons and
' combos. It then refreshes the spare-parts, stock, lot, supplier and element grids with queries
' keyed on TxtPieces0. The toolbar handler switches the form into edit mode for new, modify and
' copy, recording the action in NumActionEnCours and the prior key in ValCle. Its other buttons
' open dialogs, delete, print or hide the form, and usually reload the list through LecturePieces.
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1List
Partial Friend Class FrmPieces
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Fills the detail fields from the data row that matches the grid's current row; the related
	''' grids are refreshed last.
	''' </summary>
	Private Sub AfficheDonnee()
		Dim oLigEnCours As DataRow
		Dim oDataTable As DataTable
		Dim sChaineSelect As String
		
		' pour permettre l'affichage d'une famille lors d'une saisie
		If C1FGPieces.Row <= 0 Then
			' Row 0 is the header, and a failed FindRow gives -1, so neither loads anything.
			Exit Sub
		End If
		
		' on recherche la ligne correspondant à la pièce sélectionnée
		Try
			' The part key is read from grid column 0. If Select finds no match, indexing (0)
			' throws, and the catch falls back to the table's first row.
			oDataTable = oDataSetPieces.Tables(0)
			sChaineSelect = "id_piece=" & FcStr(C1FGPieces.Item(C1FGPieces.Row, 0))
			oLigEnCours = oDataTable.Select(sChaineSelect)(0)
		Catch 
			oLigEnCours = oDataSetPieces.Tables(0).Rows(0)
		End Try
		
		' Affichage des données
		TxtPieces0.Text = oLigEnCours.Item(0) 
		TxtPieces1.Text = AfficheStr(oLigEnCours.Item(6))
		TxtPieces2.Text = AfficheStr(oLigEnCours.Item(8))
		TxtPieces3.Text = AfficheStr(oLigEnCours.Item(3))
		TxtPieces4.Text = AfficheStr(oLigEnCours.Item(4))
		TxtPieces5.Text = AfficheStr(oLigEnCours.Item(11))
		TxtPieces6.Text = AfficheNum(7, oLigEnCours.Item(12))
		TxtPieces7.Text = AfficheNum(4, oLigEnCours.Item(13))
		TxtPieces8.Text = AfficheNum(4, oLigEnCours.Item(19))
		TxtPieces9.Text = AfficheNum(4, oLigEnCours.Item(20))
		TxtPieces10.Text = AfficheNum(4, oLigEnCours.Item(21))
		TxtPieces21.Text = AfficheStr(oLigEnCours.Item(5))
		TxtPieces22.Text = AfficheNum(4, oLigEnCours.Item(27))
		' The value 1 leaves chkImmo unchecked, so this flag is the reverse of chkLots below.
		If oLigEnCours.Item(29) = 1 Then
			chkImmo.Checked = False
		Else
			chkImmo.Checked = True
		End If
		If oLigEnCours.Item(31) = 1 Then
			chkLots.Checked = True
		Else
			chkLots.Checked = False
		End If
		' A zero in column 15 selects the first stock option and blanks TxtPieces11. Any other
		' value loads column 17 into it.
		If oLigEnCours.Item(15) = 0 Then
			RdbGStock0.Checked = True
			TxtPieces11.Text = ""
		Else
			RdbGStock1.Checked = True
			TxtPieces11.Text = oLigEnCours.Item(17)
		End If
		' Column 16 chooses among three cases: 0 blanks both boxes, 1 puts column 18 in
		' TxtPieces12, and any other value puts it in TxtPieces13.
		If oLigEnCours.Item(16) = 0 Then
			RdbPol0.Checked = True
			TxtPieces12.Text = ""
			TxtPieces13.Text = ""
		Else
			If oLigEnCours.Item(16) = 1 Then
				RdbPol1.Checked = True
				TxtPieces12.Text = oLigEnCours.Item(18)
				TxtPieces13.Text = ""
			Else
				RdbPol2.Checked = True
				TxtPieces12.Text = ""
				TxtPieces13.Text = oLigEnCours.Item(18)
			End If
		End If
		TxtPieces14.Text = AfficheDate(0, oLigEnCours.Item(22))
		TxtPieces15.Text = AfficheStr(oLigEnCours.Item(23))
		TxtPieces16.Text = AfficheStr(oLigEnCours.Item(7))
		TxtPieces17.Text = AfficheStr(oLigEnCours.Item(9))
		TxtPieces18.Text = AfficheStr(oLigEnCours.Item(24))
		TxtPieces19.Text = AfficheStr(oLigEnCours.Item(25))
		TxtPieces20.Text = AfficheNum(4, oLigEnCours.Item(26))
		TxtPieces24.Text = AfficheStr(oLigEnCours.Item(30))
		
		' A null code resets the combo to its first entry, so a value from the previous part does
		' not remain.
		If IsDBNull(oLigEnCours.Item(10)) Then
			CboDP0.SelectedIndex = 0
		Else
			CboDP0.Text = CStr(oLigEnCours.Item(10))
		End If
		If IsDBNull(oLigEnCours.Item(1)) Then
			CboDP1.SelectedIndex = 0
		Else
			CboDP1.Text = CStr(oLigEnCours.Item(1))
		End If
		If IsDBNull(oLigEnCours.Item(2)) Then
			CboDP2.SelectedIndex = 0
		Else
			CboDP2.Text = CStr(oLigEnCours.Item(2))
		End If
		
		' These must run after TxtPieces0 and chkLots are set, because their queries use the key
		' and AfficheVSFStocks reads chkLots.
		AfficheVsFRechanges()
		AfficheVSFStocks()
		AfficheVSFFournisseurs()
		AfficheVSFelements()
	End Sub
	
	Private Sub AfficheVsFRechanges()
		Dim oDataSet As System.Data.DataSet
		
		' The fourth argument of RemplirC1FG_DS equals the length of both arrays: one column index
		' and one type letter for each grid column.
		OuvrirDataSet("select id_rech,des_piece,priorite,commentaire from rechanges,pieces where pieces.id_piece=rechanges.id_rech and rechanges.id_piece=" & FcStr(TxtPieces0.Text) & " order by id_rech", oDataSet)
		RemplirC1FG_DS(C1FGRech, oDataSet, 1, 0, 4, (New Short() {0, 1, 2, 3}), (New Char() {"T", "T", "S", "T"}), True)
		oDataSet.Dispose()
	End Sub
	
	Private Sub AfficheVSFStocks()
		Dim oDataSet As System.Data.DataSet
		
		OuvrirDataSet("select qte_stockee,id_mag,id_adr from stock where id_piece=" & FcStr(TxtPieces0.Text) & " order by id_mag,id_adr", oDataSet)
		RemplirC1FG_DS(C1FGStocks, oDataSet, 1, 0, 3, (New Short() {0, 1, 2}), (New Char() {"S", "T", "T"}), True)
		oDataSet.Dispose()
		' The lots grid and its label are shown and filled only for lot-managed parts, with the
		' soonest expiry date first.
		If chkLots.Checked = True Then
			LblLots.Visible = True
			C1FGLots.Visible = True
			OuvrirDataSet("select * from lots where id_piece=" & FcStr(TxtPieces0.Text) & " order by dateperemp asc", oDataSet)
			' The seven entries pick the lots columns in the order the grid shows them, not in
			' table order.
			RemplirC1FG_DS(C1FGLots, oDataSet, 1, 0, 7, (New Short() {0, 5, 2, 3, 7, 4, 6}), (New Char() {"T", "D", "T", "T", "S", "D", "S"}), True)
			oDataSet.Dispose()
		Else
			LblLots.Visible = False
			C1FGLots.Visible = False
		End If
	End Sub
	
	Private Sub AfficheVSFFournisseurs()
		Dim oDataSet As System.Data.DataSet
		
		OuvrirDataSet("select id_tiers,ref_tiers,prix_cat,devise,delai,commentaire from catalogues where id_piece=" & FcStr(TxtPieces0.Text) & " order by id_tiers", oDataSet)
		RemplirC1FG_DS(C1FGFourni, oDataSet, 1, 0, 6, (New Short() {0, 1, 2, 3, 4, 5}), (New Char() {"T", "T", "V", "T", "S", "T"}), True)
		oDataSet.Dispose()
	End Sub
	
	Private Sub AfficheVSFelements()
		Dim oDataSet As System.Data.DataSet
		
		OuvrirDataSet("select id_elem,qte,commentaire from pieces_elem where id_piece=" & FcStr(TxtPieces0.Text) & " order by id_elem", oDataSet)
		RemplirC1FG_DS(C1FGDesti, oDataSet, 1, 0, 3, (New Short() {0, 1, 2}), (New Char() {"T", "N", "T"}), True)
		oDataSet.Dispose()
	End Sub
	
	''' <summary>
	''' Selects the part whose key equals vIdent. The search runs in column 0 from row 1, is
	''' case-sensitive and full-match, and does not wrap. If nothing is found, Row becomes -1 and
	''' AfficheDonnee exits without changes.
	''' </summary>
	Private Sub AfficheElement(ByVal vIdent As String)
		'Rechercher le Row correspondant
		C1FGPieces.Row = C1FGPieces.FindRow(vIdent, 1, 0, True, True, False)
		' on fait apparaitre la ligne
		C1FGPieces.ShowCell(C1FGPieces.Row, shIndiceRecherche)
		AfficheDonnee()
	End Sub
	
	Private Sub TlbPieces_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TlbPieces_Button1.Click, TlbPieces_Button3.Click, TlbPieces_Button5.Click, TlbPieces_Button7.Click, TlbPieces_Button9.Click, TlbPieces_Button11.Click, TlbPieces_Button13.Click, TlbPieces_Button15.Click, TlbPieces_Button17.Click, TlbPieces_Button19.Click
		Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
		' Actions are chosen by the button's position in the toolbar, so reordering its items
		' changes which case runs.
		Select Case Button.Owner.Items.IndexOf(Button)
			Case 0, 4, 6 ' Nouveau, Modifier, copier
				' Edit mode locks navigation and the toolbar and shows CmdVA0 and CmdVA1.
				' NumActionEnCours tells later code which of the three actions to finish.
				TlbPieces.Enabled = False
				CmdGrFam0.Enabled = False
				CmdGrFam1.Enabled = False
				C1FGPieces.Enabled = False
				CmdVA0.Visible = True
				CmdVA1.Visible = True
				Frapieces0.Enabled = True
				Frapieces1.Enabled = True
				NumActionEnCours = Button.Owner.Items.IndexOf(Button)
				
				' Nouveau :Vide frame, aff fam 
				If NumActionEnCours = 0 Then
					' A new part starts blank but takes the current family filter, unless that
					' filter is the "*" wildcard.
					EffaceEcran()
					If TxtFam0.Text <> "*" Then
						TxtPieces3.Text = TxtFam0.Text
					End If
					If TxtFam1.Text <> "*" Then
						TxtPieces4.Text = TxtFam1.Text
					End If
					TabCPieces.SelectedIndex = 0
					If vgGestCB = 1 Then
						TxtPieces16.Text = ProchainCBPiece()
					End If
				Else
					If TabCPieces.SelectedIndex > 1 Then
						TabCPieces.SelectedIndex = 0
					End If
				End If
				' Modifier :
				If NumActionEnCours = 4 Then
					TxtPieces7.Enabled = False
					' For a lot-managed part with stock, for example TxtPieces7 = "12", the lot
					' flag is locked. It stays editable when the quantity is 0 or not numeric.
					If (chkLots.Checked = True AndAlso IsNumeric(TxtPieces7.Text) AndAlso CDec(TxtPieces7.Text) <> 0) Then
						chkLots.Enabled = False ' le lot existe déjà et le stock ne peut être modifié dans pieces
					Else
						chkLots.Enabled = True
					End If
				Else
					chkLots.Enabled = True
				End If
				
				' si copier
				If NumActionEnCours = 6 Then
					' pas de Num dans les quantités
					TxtPieces7.Text = "0"
					TxtPieces8.Text = "0"
					TxtPieces9.Text = "0"
					TxtPieces10.Text = "0"
					' effacer la barre
					TxtPieces16.Text = ""
					If vgGestCB = 1 Then
						TxtPieces16.Text = ProchainCBPiece()
					End If
					
					If TxtPieces19.Text <> "" Then
						' on propose de modifier le stock si la pièce est gérée en stock
						TxtPieces7.Enabled = True
					End If
				End If
				' Keeps the key as it was before editing.
				ValCle = TxtPieces0.Text
				If Frapieces0.Visible Then
					TxtPieces0.Focus()
				Else
					TxtPieces15.Focus()
				End If
				
			Case 2 ' Création multi
				Dim oform As New FrmCreaMultiPieces
				oform.ShowDialog()
				If vgBoolCalcEcrPiece = True Then
					LecturePieces("")
				End If
				
			Case 8 ' Import
				Dim oform As New FrmLireImportFichier
				oform.ShowDialog()
				If RetourValide = True Then
					LecturePieces("")
				End If
				
			Case 10 ' Supprimer
				If Obj_Res_AdStocks.Dialogue(23, 46, "", "", "", "") = True Then
					Try
						' If the delete fails, a message is shown and the grid and selection are
						' left unchanged.
						ExecuteSQL("delete from pieces where id_piece=" & FcStr(TxtPieces0.Text))
					Catch 
						Obj_Res_AdStocks.Message(73, "")
						Exit Sub
					End Try
					Dim lastrow As Integer = C1FGPieces.Row
					LecturePieces("")
					If C1FGPieces.Rows.Count > 1 Then
						' Keeps the cursor near the deleted part. Example: with 6 rows (header
						' plus 5) and row 5 deleted, the reload leaves 5 rows, so lastrow is
						' clamped to 4. Nothing is shown if no part is left.
						If lastrow = C1FGPieces.Rows.Count Then lastrow = lastrow - 1
						C1FGPieces.Row = lastrow
						C1FGPieces.ShowCell(lastrow, 0)
						AfficheDonnee()
					End If
				End If
				
			Case 12 ' Code barres
				Dim oform As New FrmCBarres
				oform.iNatureDesCB = 0
				' Prechargement sets RetourValide; the dialog opens only when that flag is True,
				' and otherwise the form is closed.
				oform.Prechargement()
				If RetourValide = True Then
					oform.TxtFam0.Text = TxtFam0.Text
					oform.TxtFam1.Text = TxtFam1.Text
					oform.RdbFiltre0.Checked = True
					oform.ShowDialog()
				Else
					oform.Close()
				End If
				
			Case 14 ' Stock optimal et calcul seuil
				Dim oform As New FrmCalCSeuil
				oform.TxtPiece.Text = TxtPieces0.Text
				oform.TxtFam0.Text = TxtFam0.Text
				oform.TxtFam1.Text = TxtFam1.Text
				oform.ShowDialog()
				ValCle = TxtPieces0.Text
				' Reloads the list and reselects the current part by its key.
				LecturePieces(ValCle)
				
			Case 16 ' impression
				If vgUtilImprime = 1 Then
					ObjImpression.IdFonction = 7
					' ParamCourt limits the report to the current part. ParamLong holds the family
					' filter: "*" means no filter, empty means parts with no family, and a "*"
					' subfamily filters on the group alone.
					ObjImpression.ParamCourt = "({pieces.id_piece} = """ & TxtPieces0.Text & """)"
					If TxtFam0.Text <> "*" Then
						If TxtFam0.Text = "" Then
							ObjImpression.ParamLong = "isnull({pieces.id_fp})"
						Else
							If TxtFam1.Text = "*" Then
								ObjImpression.ParamLong = "({pieces.id_grfp} = """ & TxtFam0.Text & """)"
							Else
								ObjImpression.ParamLong = "({pieces.id_grfp} = """ & TxtFam0.Text & """ AND {pieces.id_fp} = """ & TxtFam1.Text & """)"
							End If
						End If
					Else
						ObjImpression.ParamLong = ""
					End If
					ObjImpression.Titre = LireChaine(331)
					ObjImpression.Imprime()
				Else
					' Printing needs vgUtilImprime = 1; otherwise the button only beeps.
					Beep()
				End If
			Case 18
				' The form is hidden, not closed, so it keeps its state.
				Me.Hide()
		End Select
	End Sub
	
End Class
