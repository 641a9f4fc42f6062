' Shows the rows of pieces_sorties, each joined to its piece description, in a grid and lets the
' user edit, reset, delete or post them as exits on a BS. Prechargement must run first: it sets up
' the toolbar and columns and loads the grid through AffichePieces. Column 0 holds a Boolean
' selection flag that the grid's click handlers toggle. The toolbar actions for deleting and
' posting act only on flagged rows. Posting first runs TestLigne on every flagged row, which
' colours the failing cells, and calls PointerPieceImpSurBS only if all of them pass.
Option Strict Off
Option Explicit On

Friend Class FrmImpPieces
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Sets the title, toolbar images and column captions, then loads the rows. If only the header
	''' row is left after loading, message 216 is shown.
	''' </summary>
	Public Sub Prechargement()

		Me.Text = Declarations.LireChaine(400)

		' The first array holds the item positions 0 to 10 that TlbPlan_ButtonClick tests; the
		' other two arrays give one entry for each of those positions.
		Call Declarations.Obj_Res_AdStocks.InitToolStrip(TlbPlan, 7, (New Short() {0, 2, 4, 6, 8, 10}), (New Short() {11, 22, 79, 23, 88, 27}), (New Short() {845, 17, 588, 18, 767, 22}))


		' Column 0 gets no caption because it holds the selection flag. Columns 1 (piece id) and 3
		' (exit date) together form the key of every update and delete on pieces_sorties.
		With C1FGPieces
			.Cols(1).Caption = Declarations.strTabVocab(15) 'N° Voc. Transport
			.Cols(2).Caption = Declarations.LireChaine(29) 'N° Ligne
			.Cols(3).Caption = Declarations.LireChaine(248) 'Dte bl
			.Cols(4).Caption = Declarations.LireChaine(204) 'Qte
			.Cols(5).Caption = Declarations.LireChaine(314) 'Cde uc
			.Cols(6).Caption = Declarations.LireChaine(403) 'N BS
			.Cols(7).Caption = Declarations.strTabVocab(0) 'Element
			.Cols(8).Caption = Declarations.LireChaine(309) 'Dem
			.Cols(9).Caption = Declarations.LireChaine(91) 'Adresse
			.Cols(10).Caption = Declarations.LireChaine(249) 'Intervenant
		End With
		Call Declarations.Init_C1FG(Me.C1FGPieces, 2)

		AffichePieces()

		' A count of 1 means only the header row exists, so no data row was loaded.
		If Me.C1FGPieces.Rows.Count = 1 Then Call Declarations.Obj_Res_AdStocks.Message(216)

	End Sub

	''' <summary>
	''' Stretches the grid to the right and bottom edges of the client area. Abs keeps the sizes
	''' non-negative when the form is narrower than the grid's origin, and any failed assignment is
	''' ignored.
	''' </summary>
	Private Sub FrmImpPieces_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		On Error Resume Next
		C1FGPieces.Width = System.Math.Abs(Me.ClientSize.Width - C1FGPieces.Left)
		C1FGPieces.Height = System.Math.Abs(Me.ClientSize.Height - C1FGPieces.Top)

	End Sub

	''' <summary>
	''' Reads column 6 of the current row, so that column must already hold the new BS number.
	''' Returns id_elem only when exactly one bs row matches, and an empty string otherwise.
	''' </summary>
	Private Function AfficheElementBS() As String
		Dim iDS As DataSet

		Call Declarations.OuvrirDataSet("select id_elem from bs where num_bs=" & Declarations.FcStr(C1FGPieces(Me.C1FGPieces.Row, 6)), iDS)
		If iDS.Tables(0).Rows.Count = 1 Then
			AfficheElementBS = CStr(iDS.Tables(0).Rows(0).Item(0))
		Else
			AfficheElementBS = ""
		End If
		iDS.Dispose()

	End Function


	Private Sub TlbPlan_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbPlan_Button9.Click, _TlbPlan_Button8.Click, _TlbPlan_Button7.Click, _TlbPlan_Button6.Click, _TlbPlan_Button5.Click, _TlbPlan_Button4.Click, _TlbPlan_Button3.Click, _TlbPlan_Button2.Click, _TlbPlan_Button1.Click, _TlbPlan_Button0.Click
		' Index is the item's position in TlbPlan.Items, and every Case below compares against
		' these positions.
		Dim Index As Integer = TlbPlan.Items.IndexOf(eventSender)
		Dim i As Short
		Dim nbPiecesSelect As Short
		Dim bSortie As Boolean
		Dim iDS As DataSet

		' Select Case True takes the first Case whose test is true. Index 2 with only the header
		' current, and indexes 6 and 8, all reach Case Else.
		Select Case True

			Case Index = 10 '--- Quitter
				Me.Close()

			Case Index = 2 And Me.C1FGPieces.Row > 0 '--- Modifier
				vgTypeChoixG = 2
				Try
					With New FrmEditionLigne
						.PreChargement()
						.TxtTaches5.Text = C1FGPieces(Me.C1FGPieces.Row, 1) 'Num piece
						.TxtTaches8.Text = C1FGPieces(Me.C1FGPieces.Row, 3) '..........Date Crea
						.TxtTaches9.Text = C1FGPieces(Me.C1FGPieces.Row, 4) '..........Qte connues
						.TxtTaches4.Text = C1FGPieces(Me.C1FGPieces.Row, 7) '..........Element
						.TxtMag4.Text = C1FGPieces(Me.C1FGPieces.Row, 8) '..........Déménageur
						.TxtMag5.Text = C1FGPieces(Me.C1FGPieces.Row, 9) '..........Adresse
						' An empty BS or intervenant shows string 109 in the combo but leaves
						' strBS or strInterv empty. The dialog's result can then tell "none" apart
						' from a real value.
						If C1FGPieces(Me.C1FGPieces.Row, 6) = "" Then '..........N° BS
							.C1Cbo_BS.Text = LireChaine(109)
							.strBS = ""
						Else
							.strBS = C1FGPieces(Me.C1FGPieces.Row, 6)
							.C1Cbo_BS.Text = .strBS
						End If
						If C1FGPieces(Me.C1FGPieces.Row, 10) = "" Then '..........Intervenant
							.C1Cbo_Dem.Text = LireChaine(109)
							.strInterv = ""
						Else
							.strInterv = C1FGPieces(Me.C1FGPieces.Row, 10)
							.C1Cbo_Dem.Text = .strInterv
						End If
						.ShowDialog()
						' On a valid return the grid is updated from the dialog first. The single
						' UPDATE then reads those grid cells back, so both stay the same.
						If RetourValide Then
							C1FGPieces(Me.C1FGPieces.Row, 4) = .TxtTaches9.Text '......Qte
							C1FGPieces(Me.C1FGPieces.Row, 8) = .TxtMag4.Text '..........Dem
							C1FGPieces(Me.C1FGPieces.Row, 9) = .TxtMag5.Text '..........Adresse
							' Column 6 is written before AfficheElementBS is called because that
							' function reads column 6. Reversing the two lines would look up the
							' old BS.
							If .strBS = "" Then
								C1FGPieces(Me.C1FGPieces.Row, 6) = "" '..........BS
								C1FGPieces(Me.C1FGPieces.Row, 7) = .TxtTaches4.Text '......Element
							Else
								C1FGPieces(Me.C1FGPieces.Row, 6) = .strBS '..........N° BS
								C1FGPieces(Me.C1FGPieces.Row, 7) = AfficheElementBS() '.....Element
							End If
							C1FGPieces(Me.C1FGPieces.Row, 10) = .strInterv '..........Bt
							Call Declarations.ExecuteSQL("update pieces_sorties set qte=" & Declarations.FcNum(C1FGPieces(Me.C1FGPieces.Row, 4)) & ",idmag=" & Declarations.FcStr(C1FGPieces(Me.C1FGPieces.Row, 8)) & ",idadr=" & Declarations.FcStr(C1FGPieces(Me.C1FGPieces.Row, 9)) & ",idbs=" & Declarations.FcStr(C1FGPieces(Me.C1FGPieces.Row, 6)) & ",element=" & Declarations.FcStr(C1FGPieces(Me.C1FGPieces.Row, 7)) & ",id_interv=" & Declarations.FcStr(C1FGPieces(Me.C1FGPieces.Row, 10)) & " where id_piece = " & Declarations.FcStr(C1FGPieces(Me.C1FGPieces.Row, 1)) & " and dh_sortie=" & Declarations.FcDate(2, C1FGPieces(Me.C1FGPieces.Row, 3)))
						End If
						.Close()
						.Dispose()
					End With
				Catch
					Beep()
					Call Declarations.Obj_Res_AdStocks.Message(26)
				End Try

			' After confirmation, every row is reset, selected or not, to the default store and
			' address found in pieces. This is done in the grid and in pieces_sorties. Rows whose
			' defmag is null keep their values.
			Case Index = 4
				If C1FGPieces.Rows.Count > 1 Then
					If Obj_Res_AdStocks.Dialogue(585, 586) Then
						Cursor = System.Windows.Forms.Cursors.WaitCursor
						For i = 1 To C1FGPieces.Rows.Count - 1
							Call Declarations.OuvrirDataSet("select defmag,defadr from pieces where id_piece=" & Declarations.FcStr(C1FGPieces(i, 1)), iDS)
							If Not IsDBNull(iDS.Tables(0).Rows(0).Item(0)) Then
								C1FGPieces(i, 8) = iDS.Tables(0).Rows(0).Item(0)
								C1FGPieces(i, 9) = iDS.Tables(0).Rows(0).Item(1)
								Call Declarations.ExecuteSQL("update pieces_sorties set idmag=" & Declarations.FcStr(iDS.Tables(0).Rows(0).Item(0)) & ",idadr=" & Declarations.FcStr(iDS.Tables(0).Rows(0).Item(1)) & " where id_piece = " & Declarations.FcStr(C1FGPieces(i, 1)) & " and dh_sortie=" & Declarations.FcDate(2, C1FGPieces(i, 3)))
							End If
							iDS.Dispose()
						Next i
						Cursor = System.Windows.Forms.Cursors.Default
					End If
				End If

			' The list is reloaded only when FrmISCB_AdStocks returns with RetourValide set.
			Case Index = 0
				Dim FrmSais_Res_AdStocks As New FrmISCB_AdStocks

				FrmSais_Res_AdStocks.ShowDialog()
				If RetourValide Then
					Call AffichePieces()
				End If

			Case Else
				'----- Comptage du Nbre de lignes sélectionnées
				nbPiecesSelect = 0
				For i = 1 To Me.C1FGPieces.Rows.Count - 1
					If Me.C1FGPieces(i, 0) = True Then nbPiecesSelect = nbPiecesSelect + 1
				Next

				If nbPiecesSelect > 0 Then
					Select Case Index

						Case 6 '--- Supprimer
							If Obj_Res_AdStocks.Dialogue(23, 772) Then
								i = 1
								If nbPiecesSelect > 0 Then '----- Si toujours des lignes dans Grid
									' Rows are not removed during the loop, so row indexes stay
									' valid. The grid is reloaded from the database afterwards.
									Do While nbPiecesSelect > 0 And Not (i = Me.C1FGPieces.Rows.Count)
										If Me.C1FGPieces(i, 0) = True Then
											Call Declarations.ExecuteSQL("delete from pieces_sorties where id_piece=" & Declarations.FcStr(C1FGPieces(i, 1)) & " and dh_sortie=" & Declarations.FcDate(2, C1FGPieces(i, 3)))
											nbPiecesSelect = nbPiecesSelect - 1
										End If
										i = i + 1
									Loop
									Call AffichePieces()
								Else
									Call Declarations.ExecuteSQL("delete from pieces_sorties where id_piece=" & Declarations.FcStr(C1FGPieces(Me.C1FGPieces.Row, 1)) & " and dh_sortie=" & Declarations.FcDate(2, C1FGPieces(Me.C1FGPieces.Row, 3)))
									Me.C1FGPieces.RemoveItem(Me.C1FGPieces.Row)
								End If
							End If

						' The first pass validates every selected row without stopping at the
						' first failure, so all problem cells get highlighted. Rows are posted
						' only if every check passed.
						Case 8 '--- valider un départ sur bs
							If Obj_Res_AdStocks.Dialogue(498, 501) Then 'Départ sur BS ?
								bSortie = True
								i = 1
								Do While Not (i = Me.C1FGPieces.Rows.Count)
									If Me.C1FGPieces(i, 0) = True Then
										If Me.TestLigne(i) = False Then bSortie = False
									End If
									i = i + 1
								Loop
								If bSortie = True Then
									i = 1
									Do While nbPiecesSelect > 0 And Not (i = Me.C1FGPieces.Rows.Count)
										If Me.C1FGPieces(i, 0) = True Then
											' The pieces_sorties row is deleted only when the exit
											' succeeded. The counter drops either way, so the loop
											' still ends after the last selected row.
											If PointerPieceImpSurBS(i) Then
												Call Declarations.ExecuteSQL("delete from pieces_sorties where id_piece=" & Declarations.FcStr(C1FGPieces(i, 1)) & " and dh_sortie=" & Declarations.FcDate(2, C1FGPieces(i, 3)))
											End If
											nbPiecesSelect = nbPiecesSelect - 1
										End If
										i = i + 1
									Loop
									Call AffichePieces()
								Else
									Beep()
									Call Declarations.Obj_Res_AdStocks.Message(11)
								End If
							End If
					End Select
				Else
					Call Declarations.Obj_Res_AdStocks.Message(768)
				End If

	End Select
	End Sub


	''' <summary>
	''' Posts one grid row through SortiePieceSurBS, passing the quantity (col 4), col 5, the date
	''' (col 3), the element (col 7) and the intervenant (col 10). sTypeGest is 0 without a BS and 1
	''' when column 6 has one; in that case vgNumBS takes that number. If either the store or the
	''' address is blank, both are passed as empty.
	''' </summary>
	Private Function PointerPieceImpSurBS(ByVal iLigne As Short) As Boolean
		Dim strPiece As String
		Dim dbQte As Decimal
		Dim sTypeGest As Short

		strPiece = C1FGPieces(iLigne, 1)
		dbQte = C1FGPieces(iLigne, 4)

		If C1FGPieces(iLigne, 6) = "" Then
			sTypeGest = 0
		Else
			sTypeGest = 1
			vgNumBS = C1FGPieces(iLigne, 6)
		End If

		If Trim(C1FGPieces(iLigne, 8)) = "" Or Trim(C1FGPieces(iLigne, 9)) = "" Then
			PointerPieceImpSurBS = Declarations.SortiePieceSurBS(strPiece, dbQte, 0, "", "", C1FGPieces(iLigne, 5), CDate(C1FGPieces(iLigne, 3)), C1FGPieces(iLigne, 7), C1FGPieces(iLigne, 10), sTypeGest)
		Else
			PointerPieceImpSurBS = Declarations.SortiePieceSurBS(strPiece, dbQte, 0, C1FGPieces(iLigne, 8), C1FGPieces(iLigne, 9), C1FGPieces(iLigne, 5), CDate(C1FGPieces(iLigne, 3)), C1FGPieces(iLigne, 7), C1FGPieces(iLigne, 10), sTypeGest)
		End If
		' After a success, later rows that have no BS but the same element and intervenant get the
		' current vgNumBS in column 6. For example, if rows 2 and 5 share element and intervenant,
		' posting row 2 fills row 5. Row 5 is then posted with sTypeGest 1 when the loop reaches
		' it.
		If PointerPieceImpSurBS = True Then
			Dim i As Short
			For i = iLigne + 1 To Me.C1FGPieces.Rows.Count - 1
				If Me.C1FGPieces(i, 6) = "" Then
					If Me.C1FGPieces(i, 7) = Me.C1FGPieces(iLigne, 7) Then
						If Me.C1FGPieces(i, 10) = Me.C1FGPieces(iLigne, 10) Then
							C1FGPieces(i, 6) = vgNumBS
						End If
					End If
				End If
			Next
		End If

	End Function

	''' <summary>
	''' Checks one row in this order: quantity above 0, exit date not later than now, BS or element
	''' present, then store, address and stock. A failure paints the offending cells red on light
	''' yellow and returns False. Cells that pass are set back to Normal, which clears the
	''' highlighting from an earlier run.
	''' </summary>
	Private Function TestLigne(ByVal iLigne As Short) As Boolean
		Dim iDS As DataSet
		Dim PrStyle As C1.Win.C1FlexGrid.CellStyle
		Dim PrCellule As C1.Win.C1FlexGrid.CellRange
		Dim strPiece As String
		Dim dbQte As Decimal

		' The FirstCustomStyle slot is renamed and recoloured on each call, so every flagged cell
		' shares this one style.
		PrStyle = C1FGPieces.Styles(C1.Win.C1FlexGrid.CellStyleEnum.FirstCustomStyle)
		PrStyle.Name = "PbdStyle"
		PrStyle.ForeColor = System.Drawing.Color.Red
		PrStyle.BackColor = System.Drawing.Color.LightYellow

		strPiece = C1FGPieces(iLigne, 1)
		dbQte = C1FGPieces(iLigne, 4)

		TestLigne = True
		If (dbQte <= 0) Then
			PrCellule = C1FGPieces.GetCellRange(iLigne, 4)
			PrCellule.Style = PrStyle
			TestLigne = False
		Else
			PrCellule = C1FGPieces.GetCellRange(iLigne, 4)
			PrCellule.Style = C1FGPieces.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Normal)
			' A negative hour difference means the exit date is later than now.
			If DateDiff(DateInterval.Hour, CDate(C1FGPieces(iLigne, 3)), Now) < 0 Then
				PrCellule = C1FGPieces.GetCellRange(iLigne, 3)
				PrCellule.Style = PrStyle
				TestLigne = False
			Else
				PrCellule = C1FGPieces.GetCellRange(iLigne, 3)
				PrCellule.Style = C1FGPieces.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Normal)
				' When both BS and element are empty, both cells are flagged and the function
				' exits at once, skipping the store and stock checks.
				If C1FGPieces(iLigne, 6) = "" Then
					If C1FGPieces(iLigne, 7) = "" Then
						PrCellule = C1FGPieces.GetCellRange(iLigne, 6, iLigne, 7)
						PrCellule.Style = PrStyle
						TestLigne = False
						Exit Function
					End If
				End If
				PrCellule = C1FGPieces.GetCellRange(iLigne, 6, iLigne, 7)
				PrCellule.Style = C1FGPieces.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Normal)
				' A blank store or address is allowed only when pieces.gest_stock is 0. Otherwise
				' qte_stockee at that store and address must be at least the quantity. For
				' example, quantity 5 with 3 in stock fails, and so does a missing stock row; both
				' flag columns 4, 8 and 9.
				If Trim(C1FGPieces(iLigne, 8)) = "" Or Trim(C1FGPieces(iLigne, 9)) = "" Then
					Call Declarations.OuvrirDataSet("select gest_stock from pieces where id_piece=" & Declarations.FcStr(strPiece), iDS)
					If iDS.Tables(0).Rows(0).Item(0) <> 0 Then
						PrCellule = C1FGPieces.GetCellRange(iLigne, 8, iLigne, 9)
						PrCellule.Style = PrStyle
						TestLigne = False
					Else
						PrCellule = C1FGPieces.GetCellRange(iLigne, 8, iLigne, 9)
						PrCellule.Style = C1FGPieces.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Normal)
					End If
					iDS.Dispose()
				Else
					Call Declarations.OuvrirDataSet("select qte_stockee from stock where id_piece=" & Declarations.FcStr(strPiece) & " and id_mag=" & Declarations.FcStr(C1FGPieces(iLigne, 8)) & " and id_adr =" & Declarations.FcStr(C1FGPieces(iLigne, 9)), iDS)
					If iDS.Tables(0).Rows.Count > 0 Then
						If iDS.Tables(0).Rows(0).Item(0) < dbQte Then
							PrCellule = C1FGPieces.GetCellRange(iLigne, 4)
							PrCellule.Style = PrStyle
							PrCellule = C1FGPieces.GetCellRange(iLigne, 8, iLigne, 9)
							PrCellule.Style = PrStyle
							TestLigne = False
						Else
							PrCellule = C1FGPieces.GetCellRange(iLigne, 4)
							PrCellule.Style = C1FGPieces.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Normal)
							PrCellule = C1FGPieces.GetCellRange(iLigne, 8, iLigne, 9)
							PrCellule.Style = C1FGPieces.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Normal)
						End If
					Else
						PrCellule = C1FGPieces.GetCellRange(iLigne, 4)
						PrCellule.Style = PrStyle
						PrCellule = C1FGPieces.GetCellRange(iLigne, 8, iLigne, 9)
						PrCellule.Style = PrStyle
						TestLigne = False
					End If
					iDS.Dispose()
				End If
			End If
		End If

	End Function

	''' <summary>
	''' Loads every pieces_sorties row with its piece description, oldest exit date first. The first
	''' array maps query columns to grid columns and the second gives one type code per column.
	''' Afterwards column 0 is cleared on every row, so nothing stays selected after a reload.
	''' </summary>
	Private Sub AffichePieces()
		Dim iDS As DataSet

		Call Declarations.OuvrirDataSet("select pieces_sorties.*,des_piece from pieces_sorties,pieces where pieces_sorties.id_piece=pieces.id_piece order by dh_sortie asc", iDS)
		Call Declarations.RemplirC1FG_DS(Me.C1FGPieces, iDS, 1, 1, 10, (New Short() {0, 9, 1, 3, 2, 8, 5, 6, 7, 4}), (New Char() {"T"c, "T"c, "H"c, "N"c, "T"c, "T"c, "T"c, "T"c, "T"c, "T"c}), True)
		iDS.Dispose()
		Dim i As Short
		For i = 1 To Me.C1FGPieces.Rows.Count - 1
			C1FGPieces(i, 0) = False
		Next

	End Sub

	''' <summary>
	''' Clicking a data cell in column 0 toggles that row. Clicking the header cell inverts each
	''' row's flag individually, so it does not select all rows.
	''' </summary>
	Private Sub C1FGPieces_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGPieces.Click
		If C1FGPieces.Col = 0 And C1FGPieces.Row > 0 Then
			C1FGPieces(Me.C1FGPieces.Row, 0) = Not C1FGPieces(Me.C1FGPieces.Row, 0)
		ElseIf Me.C1FGPieces.Col = 0 And Me.C1FGPieces.Row = 0 Then
			Dim i As Short

			For i = 1 To Me.C1FGPieces.Rows.Count - 1
				C1FGPieces(i, 0) = Not C1FGPieces(i, 0)
			Next
		End If
	End Sub

	''' <summary>
	''' Runs only when a data row is current. Double-clicking outside column 0 toggles the current
	''' row. On the column 0 header it inverts every row.
	''' </summary>
	Private Sub C1FGPieces_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGPieces.DoubleClick
		If Me.C1FGPieces.Row > 0 Then
			If Me.C1FGPieces.MouseCol = 0 Then
				If Me.C1FGPieces.MouseRow = 0 Then
					Dim i As Short
					For i = 1 To Me.C1FGPieces.Rows.Count - 1
						C1FGPieces(i, 0) = Not C1FGPieces(i, 0)
					Next
				Else
					C1FGPieces(Me.C1FGPieces.Row, 0) = Not C1FGPieces(Me.C1FGPieces.Row, 0)
				End If
			Else
				C1FGPieces(Me.C1FGPieces.Row, 0) = Not C1FGPieces(Me.C1FGPieces.Row, 0)
			End If
		End If
	End Sub

	''' <summary>
	''' A right click on a data row stores the piece id, the grid and the title in globals for
	''' vgMenuPiece, then attaches that menu to the form. The menu stays attached after this.
	''' </summary>
	Private Sub C1FGPieces_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPieces.MouseDown
		If e.Button = System.Windows.Forms.MouseButtons.Right And Me.C1FGPieces.Row > 0 Then
			vgIdPiece_Info = C1FGPieces(Me.C1FGPieces.Row, 1)
			vgC1FGPrGrid = C1FGPieces
			vgTitrePrGrid = Me.Text
			Me.ContextMenuStrip = vgMenuPiece
		End If
	End Sub

End Class
