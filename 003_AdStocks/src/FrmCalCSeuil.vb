' Lists the stock-managed pieces in the C1FGSeuil grid. For each one it derives a monthly
' consumption from movements in a date range and an average lead time from catalogues, then
' proposes a quantity in column 11, rounded up, which the user can edit. The filter text boxes are
' filled from selection dialogs, whose results come back through shared variables such as
' RetourValide, and each filter change calls CalcTableau(0) to rebuild the grid. The TlbPlan
' buttons save column 11 to pieces.seuil and qt_da, print through ObjImpression, or close the
' form.
Option Strict Off
Option Explicit On

Imports C1.Win.C1FlexGrid

Public Class FrmCalCSeuil
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Shared cell range, reused to style rows after a rebuild and to mark column 11 red in the
	''' save error handler.
	''' </summary>
	Dim rg As C1.Win.C1FlexGrid.CellRange
	
	Private Sub CmdFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFiltre.Click
		vgParamMagAdr = 0
		Dim FrmChoixAdrMag As New FrmChoixAdrMag
		
		FrmChoixAdrMag.ShowDialog()
		FrmChoixAdrMag.Dispose()
		' On cancel the shop filter goes back to "*" and the grid is still rebuilt. TxtPiece is
		' cleared only on success, and a non-empty TxtPiece overrides every other filter in
		' CalcTableau.
		If RetourValide = True Then
			TxtMag0.Text = vgIdMagasin
			TxtMag1.Text = vgIdAdresse
			CalcTableau(0)
			TxtPiece.Text = ""
		Else
			TxtMag0.Text = "*"
			TxtMag1.Text = "*"
			CalcTableau(0)
		End If
	End Sub
	
	Private Sub CmdGrFam_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdGrFam.Click
		NumDElem = 6
		Dim FrmChoixDArbo As New FrmChoixDArbo
		
		FrmChoixDArbo.ShowDialog()
		If RetourValide = True Then
			' RdbChoix0 means a specific group/family and RdbChoix1 means all ("*"). Any other
			' choice leaves both boxes empty, which CalcTableau turns into "id_grfp is null".
			If FrmChoixDArbo.RdbChoix0.Checked = True Then
				TxtFam0.Text = vgIdGroupe
				TxtFam1.Text = vgIdFamille
			Else
				If FrmChoixDArbo.RdbChoix1.Checked = True Then
					TxtFam0.Text = "*"
					TxtFam1.Text = "*"
				Else
					TxtFam0.Text = ""
					TxtFam1.Text = ""
				End If
			End If
			TxtPiece.Text = ""
		End If
		' The radio buttons are read before Close/Dispose. The grid is rebuilt only when the
		' dialog was validated.
		FrmChoixDArbo.Close()
		FrmChoixDArbo.Dispose()
		If RetourValide = True Then
			CalcTableau(0)
		End If
	End Sub

	Private Sub CmdPiece_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPiece.Click
		Dim FrmCherchePiece As New FrmCherchePiece
		
		FrmCherchePiece.ShowDialog()
		' Cancelling the search clears the piece filter, and the grid is rebuilt either way.
		If RetourValide = True Then
			TxtPiece.Text = vgIdPiece
		Else
			TxtPiece.Text = ""
		End If
		CalcTableau(0)
	End Sub
	
	Private Sub vFrmCaclCSeuil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.Text = LireChaine(838)
		
		Obj_Res_AdStocks.InitToolStrip(TlbPlan, 3, New Short() {0, 2, 4}, New Short() {48, 26, 27}, New Short() {840, 21, 22})
		Obj_Res_AdStocks.InitToolStrip(TlbFonctions, 2, New Short() {0, 2}, New Short() {39, 40}, New Short() {213, 214})
		Obj_Res_AdStocks.InitBouton(CmdPiece, 46, 0, 295)
		C1FGSeuil.Cols(0).Caption = strTabVocab(15)
		C1FGSeuil.Cols(1).Caption = LireChaine(29)
		C1FGSeuil.Cols(2).Caption = LireChaine(115)
		C1FGSeuil.Cols(3).Caption = LireChaine(118)
		C1FGSeuil.Cols(4).Caption = LireChaine(471)
		C1FGSeuil.Cols(5).Caption = LireChaine(177)
		C1FGSeuil.Cols(6).Caption = LireChaine(834)
		C1FGSeuil.Cols(7).Caption = LireChaine(830)
		C1FGSeuil.Cols(8).Caption = LireChaine(835)
		C1FGSeuil.Cols(9).Caption = LireChaine(836)
		C1FGSeuil.Cols(10).Caption = LireChaine(837)
		C1FGSeuil.Cols(11).Caption = LireChaine(841) '"Qté"
		Init_C1FG(C1FGSeuil, 2)
		C1FGSeuil.ExtendLastCol = False
		
		C1FGSeuil.AllowEditing = True
		
		LblDate0.Text = LireChaine(252)
		LblDate1.Text = LireChaine(253)
		LbMagasin.Text = strTabVocab(2)
		LblFamilles.Text = strTabVocab(9) & " / " & strTabVocab(8)
		
		' The default range covers the last 24 months up to today, so CalcTableau starts with a
		' 24-month divisor.
		TxtDate0.Text = AfficheDate(0, DateAdd(Microsoft.VisualBasic.DateInterval.Month, -24, Today))
		TxtDate1.Text = AfficheDate(0, Today)
		TxtMag0.Text = "*"
		TxtMag1.Text = "*"
		CalcTableau(0)
	End Sub
	
	''' <summary>
	''' Rebuilds the whole grid only when shLigne is 0. Any other value just toggles the wait
	''' cursor.
	''' </summary>
	Private Sub CalcTableau(ByVal shLigne As Short)
		Dim strFiltre As String
		Dim dtDate1 As Date
		Dim dtDate0 As Date
		Dim shNbMoisDiff As Short
		
		'UPGRADE_WARNING: Arrondi de la variable sMoyMois a changé. Cliquez ici pour plus d'informations : ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="93DD76FF-8E32-404D-8CC2-D9FD46AAE0C6"
		Dim sMoyMois As Decimal
		Dim dcQteStock As Decimal
		Dim dcMoyDelai As Decimal
		Dim dcQteReappro As Decimal
		Dim shRowTab As Short
		
		' Pushes the end date to 23:59 so that movements dated on the last day fall inside the
		' range.
		dtDate1 = DateAdd(Microsoft.VisualBasic.DateInterval.Hour, 23, CDate(TxtDate1.Text))
		dtDate1 = DateAdd(Microsoft.VisualBasic.DateInterval.Minute, 59, dtDate1)
		dtDate0 = CDate(TxtDate0.Text)
		' DateDiff counts month boundaries crossed, e.g. 15 Jan to 3 Mar gives 2. This value is
		' the divisor below, so a range inside a single month (0) or a reversed range only beeps
		' and leaves the grid as it was.
		shNbMoisDiff = DateDiff(Microsoft.VisualBasic.DateInterval.Month, dtDate0, dtDate1)
		
		System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
		
		If shNbMoisDiff > 0 Then
			If shLigne = 0 Then
				C1FGSeuil.Rows.Count = 1
				
				' Filter precedence: a piece id replaces everything else. Otherwise the family
				' filter maps "" to a null group, "*" to no condition, a group alone, or a group
				' plus family. A shop filter then keeps only pieces that have a matching stock
				' row.
				If TxtPiece.Text <> "" Then
					strFiltre = " and pieces.id_piece = " & FcStr(TxtPiece.Text)
				Else
					If TxtFam0.Text = "" Then
						strFiltre = " and pieces.id_grfp is null"
					Else
						If TxtFam0.Text = "*" Then
							strFiltre = ""
						Else
							If TxtFam1.Text = "*" Then
								strFiltre = " and pieces.id_grfp = " & FcStr(TxtFam0.Text)
							Else
								strFiltre = " and pieces.id_grfp = " & FcStr(TxtFam0.Text) & " and pieces.id_fp = " & FcStr(TxtFam1.Text)
							End If
						End If
					End If
					If TxtMag0.Text <> "*" Then
						strFiltre = strFiltre & " and "
						If TxtMag1.Text = "*" Then
							strFiltre = strFiltre & "pieces.id_piece in (select id_piece from stock where id_mag=" & FcStr(TxtMag0.Text) & ")"
						Else
							strFiltre = strFiltre & "pieces.id_piece in (select id_piece from stock where id_mag=" & FcStr(TxtMag0.Text) & " and id_adr=" & FcStr(TxtMag1.Text) & ")"
						End If
					End If
				End If
				
				
				Dim dsPiece As DataSet
				Dim dsInfo As DataSet
				Dim shCpt As Integer
				' The left join keeps pieces that have no qualifying movement, with a null sum in
				' column 5. Only movement types 2, 6, 10 and 11 inside the range are summed, and
				' only pieces with gest_stock <> 0 are listed. Result columns 0 to 5 feed grid
				' columns 0 to 5.
				OuvrirDataSet("select pieces.id_piece,des_piece,qte_stock,qt_cde,seuil,sum(mvts_pieces.qte) from pieces left outer join mvts_pieces on ((pieces.id_piece=mvts_pieces.id_piece) and (date_ev >=" & FcDate(2, dtDate0) & " and date_ev <=" & FcDate(2, dtDate1) & ") and (typemouv=2 or typemouv=6 or typemouv=10 or typemouv=11)) where gest_stock <> 0 " & strFiltre & " group by pieces.id_piece,des_piece,qte_stock,qt_cde,seuil order by pieces.id_piece", dsPiece)
				shRowTab = 1
				' Row 0 is the header, so the data rows run from 1 to the result count.
				C1FGSeuil.Rows.Count = dsPiece.Tables(0).Rows.Count + 1
				For shCpt = 0 To dsPiece.Tables(0).Rows.Count - 1
					C1FGSeuil.Item(shRowTab, 0) = AfficheStr(dsPiece.Tables(0).Rows(shCpt)(0))
					C1FGSeuil.Item(shRowTab, 1) = AfficheStr(dsPiece.Tables(0).Rows(shCpt)(1))
					C1FGSeuil.Item(shRowTab, 2) = AfficheNum(5, dsPiece.Tables(0).Rows(shCpt)(2))
					C1FGSeuil.Item(shRowTab, 3) = AfficheNum(5, dsPiece.Tables(0).Rows(shCpt)(3))
					C1FGSeuil.Item(shRowTab, 4) = AfficheNum(5, dsPiece.Tables(0).Rows(shCpt)(4))
					' A negative net sum becomes a positive consumption, while a positive or null
					' sum counts as 0. Example: -48 gives 48 in column 5.
					If Not IsDBNull(dsPiece.Tables(0).Rows(shCpt).Item(5)) Then
						dcQteReappro = CDec(dsPiece.Tables(0).Rows(shCpt).Item(5))
						If dcQteReappro > 0 Then
							dcQteReappro = 0
						Else
							dcQteReappro = -(dcQteReappro)
						End If
					Else
						dcQteReappro = 0
					End If
					C1FGSeuil.Item(shRowTab, 5) = AfficheNum(5, dcQteReappro)
					' Monthly average, e.g. 48 over 24 months gives 2 in column 8.
					dcQteStock = dcQteReappro / shNbMoisDiff
					C1FGSeuil.Item(shRowTab, 8) = AfficheNum(5, dcQteStock)
					
					' A missing row or a null average (a piece with no catalogue delay) gives 0,
					' and a negative average is made positive.
					OuvrirDataSet("select avg(delai) from catalogues where id_piece=" & FcStr(dsPiece.Tables(0).Rows(shCpt)(0)), dsInfo)
					If dsInfo.Tables(0).Rows.Count > 0 Then
						If IsDBNull(dsInfo.Tables(0).Rows(0)(0)) Then 'cas où il n'y a pas de délai pour une pièce
							dcMoyDelai = 0
						Else
							dcMoyDelai = dsInfo.Tables(0).Rows(0)(0)
						End If
						If dcMoyDelai < 0 Then
							dcMoyDelai = -dcMoyDelai
						End If
					Else
						dcMoyDelai = 0
					End If
					dsInfo.Dispose()
					
					C1FGSeuil.Item(shRowTab, 9) = AfficheNum(5, dcMoyDelai)
					' The monthly rate times the average delay, divided by 30. Example: 2 × 45 /
					' 30 = 3.
					sMoyMois = (dcQteStock * dcMoyDelai) / 30
					
					C1FGSeuil.Item(shRowTab, 10) = AfficheNum(5, sMoyMois)
					' Rounds up to a whole quantity for the editable column: 3 stays 3 and 3.2
					' becomes 4. Both factors are non-negative, so Int always rounds down here.
					If Int(sMoyMois) = sMoyMois Then
						C1FGSeuil.Item(shRowTab, 11) = AfficheNum(4, sMoyMois)
					Else
						C1FGSeuil.Item(shRowTab, 11) = AfficheNum(4, Int(sMoyMois) + 1)
					End If
					' Because of the GROUP BY, a piece with no movement in the range returns no
					' row, and columns 6 and 7 are left blank. A negative minimum is shown as 0. A
					' null minimum leaves column 6 untouched.
					OuvrirDataSet("select min(vstock_res),max(vstock_res) from mvts_pieces where id_piece=" & FcStr(dsPiece.Tables(0).Rows(shCpt)(0)) & " and date_ev >=" & FcDate(2, dtDate0) & " and date_ev <=" & FcDate(2, dtDate1) & " group by id_piece", dsInfo)
					If dsInfo.Tables(0).Rows.Count > 0 Then
						If Not IsDBNull(dsInfo.Tables(0).Rows(0)(0)) Then
							If dsInfo.Tables(0).Rows(0)(0) < 0 Then
								C1FGSeuil.Item(shRowTab, 6) = 0
							Else
								C1FGSeuil.Item(shRowTab, 6) = AfficheNum(5, dsInfo.Tables(0).Rows(0)(0))
							End If
						End If
						C1FGSeuil.Item(shRowTab, 7) = AfficheNum(5, dsInfo.Tables(0).Rows(0)(1))
					Else
						C1FGSeuil.Item(shRowTab, 6) = ""
						C1FGSeuil.Item(shRowTab, 7) = ""
					End If
					dsInfo.Dispose()
					shRowTab = shRowTab + 1
				Next 
				dsPiece.Dispose()
				C1FGSeuil.AutoSizeCols()
				' Restyles the first custom style and the editor style on every rebuild. Columns
				' 0–4 get the fixed look and column 11 gets the edit look.
				Dim sClStyle As CellStyle
				sClStyle = C1FGSeuil.Styles.Item(CellStyleEnum.FirstCustomStyle)
				sClStyle.Name = "FixeStyle"
				sClStyle.BackColor = System.Drawing.Color.Beige
				sClStyle.ForeColor = System.Drawing.Color.Black
				
				Dim sClStyleEdit As CellStyle
				sClStyleEdit = C1FGSeuil.Styles.Item(CellStyleEnum.Editor)
				sClStyleEdit.Name = "EditionStyle"
				sClStyleEdit.ForeColor = System.Drawing.Color.DarkRed
				sClStyleEdit.BackColor = System.Drawing.Color.LightYellow
				' GetCellRange starts at row 1, so styling needs at least one data row.
				If C1FGSeuil.Rows.Count > 1 Then
					rg = C1FGSeuil.GetCellRange(1, 0, C1FGSeuil.Rows.Count - 1, 4)
					rg.Style = sClStyle
					rg = C1FGSeuil.GetCellRange(1, 11, C1FGSeuil.Rows.Count - 1, 11)
					rg.Style = sClStyleEdit
				End If
				C1FGSeuil.Sort(SortFlags.Ascending, 0)
			End If
		Else
			Beep()
		End If
		System.Windows.Forms.Cursor.Current = Cursors.Default
	End Sub
	
	'UPGRADE_WARNING: L'événement FrmCaclCSeuil.Resize peut se déclencher lorsque le formulaire est initialisé. Cliquez ici pour plus d'informations : ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"
	Private Sub vFrmCaclCSeuil_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
		On Error Resume Next
		' Fills the client area with the grid, leaving the TlbFonctions height plus a 10-pixel
		' margin below it, then puts the toolbar 2 pixels under the grid.
		C1FGSeuil.Width = Me.ClientSize.Width - C1FGSeuil.Left
		C1FGSeuil.Height = Me.ClientSize.Height - C1FGSeuil.Top - TlbFonctions.Height - 10
		TlbFonctions.Top = C1FGSeuil.Top + C1FGSeuil.Height + 2
	End Sub
	
	Private Sub TlbPlan_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbPlan_Button1.Click, _TlbPlan_Button2.Click, _TlbPlan_Button3.Click, _TlbPlan_Button4.Click, _TlbPlan_Button5.Click
		Dim Button As System.Windows.Forms.ToolStripItem = eventSender
		Dim dcQtDa As Decimal
		Dim dcNewSeuil As Decimal
		Dim shRowTab As Short
		Dim boErreur As Boolean
		Dim boErreurLigne As Boolean
		
		' Commits any cell still being edited so that the save reads the typed value in column 11.
		C1FGSeuil.FinishEditing()
		
		' Buttons are identified by their position in the toolbar plus 1: 1 saves, 3 prints, 5
		' closes.
		Select Case Button.Owner.Items.IndexOf(Button) + 1
			Case 1
				If C1FGSeuil.Rows.Count > 1 Then
					If Obj_Res_AdStocks.Dialogue(808, 809, "", "", "", "") Then
						Cursor.Current = Cursors.WaitCursor
						' Any error while saving a row jumps to L7, which flags it and resumes
						' with the statement after the failing one.
						On Error GoTo L7
						For shRowTab = 1 To C1FGSeuil.Rows.Count - 1
							boErreurLigne = False
							' Non-numeric cells are skipped, and negative values are clamped to 0.
							If IsNumeric(C1FGSeuil.Item(shRowTab, 11)) Then
								dcNewSeuil = C1FGSeuil.Item(shRowTab, 11)
								If dcNewSeuil < 0 Then
									dcNewSeuil = 0
								End If
								' Only rows whose new value differs from the shown seuil (column
								' 4) are written.
								If dcNewSeuil - C1FGSeuil.Item(shRowTab, 4) <> 0 Then
									' The amount still to request is the threshold minus stock
									' (column 2) minus the ordered quantity (column 3), floored at
									' 0. Example: 10 − 4 − 3 = 3.
									dcQtDa = dcNewSeuil - CDec(C1FGSeuil.Item(shRowTab, 2)) - CDec(C1FGSeuil.Item(shRowTab, 3))
									If dcQtDa < 0 Then
										dcQtDa = 0
									End If
									ExecuteSQL("update pieces set seuil=" & FcNum(dcNewSeuil) & ",qt_da=" & FcNum(dcQtDa) & " where id_piece=" & FcStr(C1FGSeuil.Item(shRowTab, 0)))
									' If the update failed, boErreurLigne is set by L7, so column
									' 4 keeps the old threshold.
									If Not boErreurLigne Then C1FGSeuil.Item(shRowTab, 4) = AfficheNum(5, dcNewSeuil)
								End If
							End If
L1:
						Next
						' Resets negative qt_da on every piece, not just the rows in the grid.
						ExecuteSQL("update pieces set qt_da=0 where qt_da<0 ")
						Cursor.Current = Cursors.Default
						If Not boErreur Then Obj_Res_AdStocks.Message(810, "")
					End If
					' Set whenever the grid has data rows, whether or not the user confirmed the
					' save.
					vgBoolCalcEcrPiece = True
				End If
			Case 3
				' Printing requires data rows and vgUtilImprime = 1.
				If C1FGSeuil.Rows.Count > 1 And vgUtilImprime = 1 Then
					ObjImpression.IdFonction = 25
					' Builds a report selection formula in braces syntax with dates written as
					' yyyy,MM,dd. The same piece, family and shop filters are then appended, and
					' the piece filter again takes precedence.
					ObjImpression.ParamLong = "({mvts_pieces.date_ev} in date (" & Format(CDate(TxtDate0.Text), "yyyy,MM,dd") & ") to date (" & Format(CDate(TxtDate1.Text), "yyyy,MM,dd") & "))"
					If TxtPiece.Text = "" Then
						If Not TxtFam0.Text = "*" Then
							If TxtFam0.Text = "" Then
								ObjImpression.ParamLong = ObjImpression.ParamLong + " and isnull({pieces.id_fp})"
							Else
								If TxtFam1.Text = "*" Then
									ObjImpression.ParamLong = ObjImpression.ParamLong + " and ({pieces.id_grfp} = """ + TxtFam0.Text + """)"
								Else
									ObjImpression.ParamLong = ObjImpression.ParamLong + " and ({pieces.id_grfp} = """ + TxtFam0.Text + """ AND {pieces.id_fp} = """ + TxtFam1.Text + """)"
								End If
							End If
						End If
						If Not TxtMag0.Text = "*" Then
							ObjImpression.ParamLong = ObjImpression.ParamLong + " and "
							If TxtMag1.Text = "*" Then
								ObjImpression.ParamLong = ObjImpression.ParamLong + "({stock.id_mag} = """ + TxtMag0.Text + """)"
							Else
								ObjImpression.ParamLong = ObjImpression.ParamLong + "({stock.id_adr} = """ + TxtMag1.Text + """ AND {stock.id_mag} = """ + TxtMag0.Text + """)"
							End If
						End If
					Else
						ObjImpression.ParamLong = ObjImpression.ParamLong + " and ({pieces.id_piece} = """ + TxtPiece.Text + """)"
					End If
					' ParamCourt narrows ParamLong to the piece on the current grid row.
					ObjImpression.ParamCourt = ObjImpression.ParamLong & " and ({mvts_pieces.id_piece} = """ & C1FGSeuil.Item(C1FGSeuil.Row, 0) & """)"
					ObjImpression.Titre = LireChaine(331)

					ObjImpression.Imprime()
				Else
					Beep()
				End If
			Case 5
				Me.Close()
		End Select
		' Stops normal flow from falling into the error handler below.
		Exit Sub
L7:
		boErreur = True
		boErreurLigne = True
		Beep()
		' Colors the whole column 11 red, not only the row that failed.
		rg = C1FGSeuil.GetCellRange(1, 11, C1FGSeuil.Rows.Count - 1, 11)
		rg.StyleNew.ForeColor = System.Drawing.Color.Red
		
		Resume Next
	End Sub
	
	Private Sub TlbFonctions_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbFonctions_Button1.Click, _TlbFonctions_Button3.Click
		Dim Button As System.Windows.Forms.ToolStripItem = eventSender
		
		Select Case Button.Owner.Items.IndexOf(Button) + 1
			Case 1
				' Case 1 opens a line editor prefilled from the current row. Only the validated
				' quantity comes back, formatted into column 11.
				If C1FGSeuil.Row > 0 Then
					vgTypeChoixG = 11
					Dim FrmEditionLigne As New FrmEditionLigne
					FrmEditionLigne.PreChargement()
					FrmEditionLigne.TxtPiece0.Text = C1FGSeuil.Item(C1FGSeuil.Row, 0)
					FrmEditionLigne.TxtPiece1.Text = C1FGSeuil.Item(C1FGSeuil.Row, 1)
					FrmEditionLigne.TxtPiece2.Text = C1FGSeuil.Item(C1FGSeuil.Row, 2)
					FrmEditionLigne.TxtPiece3.Text = C1FGSeuil.Item(C1FGSeuil.Row, 4)
					FrmEditionLigne.TxtPiece4.Text = C1FGSeuil.Item(C1FGSeuil.Row, 8)
					FrmEditionLigne.TxtPiece5.Text = C1FGSeuil.Item(C1FGSeuil.Row, 9)
					FrmEditionLigne.TxtPiece6.Text = C1FGSeuil.Item(C1FGSeuil.Row, 10)
					FrmEditionLigne.TxtPiece7.Text = C1FGSeuil.Item(C1FGSeuil.Row, 11)
					FrmEditionLigne.TxtPiece7.Select()
					FrmEditionLigne.TxtPiece7.SelectAll()
					FrmEditionLigne.ShowDialog()
					If RetourValide = True Then
						C1FGSeuil.Item(C1FGSeuil.Row, 11) = AfficheNum(4, FrmEditionLigne.TxtPiece7.Text)
					End If
					FrmEditionLigne.Close()
				End If
			Case 3
				If C1FGSeuil.Row > 0 Then
					If Obj_Res_AdStocks.Dialogue(540, 584, "", "", "", "") Then
						' Removes only the grid row, which leaves that piece out of a later save
						' because the save loops over grid rows.
						C1FGSeuil.RemoveItem(C1FGSeuil.Row)
					End If
				End If
		End Select
	End Sub
	
	'UPGRADE_NOTE: TxtDate.Change a été mis à niveau vers TxtDate_TextChanged. Cliquez ici pour plus d'informations : ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"

	Private Sub TxtDate_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate1.TextChanged, TxtDate0.TextChanged
		ChangeChampDate(eventSender)
	End Sub
	Private Sub TxtDate_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate1.DoubleClick, TxtDate0.DoubleClick
		DoubleClicPlageDate(TxtDate0, TxtDate1)
		C1FGSeuil.Select()
	End Sub
	Private Sub TxtDate_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate1.Leave, TxtDate0.Leave
		QuitteChampDate(eventSender)
		' Every time a date box loses focus, the whole grid is rebuilt with the new range.
		CalcTableau(0)
	End Sub
	
	Private Sub C1FGSeuil_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGSeuil.DoubleClick
		' Column 11 is excluded so that double-clicking it edits the cell in place instead of
		' opening the line editor.
		If C1FGSeuil.Row > 0 And C1FGSeuil.Col <> 11 Then
			_TlbFonctions_Button1.PerformClick()
		End If
	End Sub
	
	Private Sub C1FGSeuil_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGSeuil.MouseDown
		' A right click publishes the current row's piece id, the grid and the form title through
		' shared variables, then attaches vgMenuPiece as the form's context menu.
		If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGSeuil.Row > 0 Then
			vgIdPiece_Info = C1FGSeuil.Item(C1FGSeuil.Row, 0)
			vgC1FGPrGrid = C1FGSeuil
			vgTitrePrGrid = Me.Text
			Me.ContextMenuStrip = vgMenuPiece
		End If
	End Sub

End Class
