' Lets the user change the quantity, unit price and discount of an order line, writes the change
' to the database and copies it back into the line form held in vgFrmLigneLivr. The validate
' handler puts the old price and discount from that form, and the new ones from this form's boxes,
' into shared fields that RetourLigne and MajLigne read. When part of the line has been delivered
' and the price or discount changed, RetourLigne first takes the delivered stock out at the old
' price and posts it back at the new one. MajLigne runs only if that commits. The form closes only
' after MajLigne reports success through blnMajOk.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class FrmModifLigneCde
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Filled by the validate handler before RetourLigne or MajLigne runs, and both read prices and
	''' discounts from here rather than from the text boxes.
	''' </summary>
	Dim decPrixAvant, decRemiseAvant, decPrixApres, decRemiseApres As Decimal
	''' <summary>
	''' Set False when MajLigne opens its transaction and True only after commit, so the caller
	''' knows whether to close.
	''' </summary>
	Dim blnMajOk As Boolean
	
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		Dim blnQteok, blnPrixok, blnRemiseok As Boolean
		blnQteok = TesterNumerique_TxtBox(TxtPieces0)
		blnPrixok = TesterNumerique_TxtBox(TxtPieces1)
		' Quantity and price results are merged so one test covers all three boxes; the negative
		' test below checks only quantity and discount.
		blnQteok = blnQteok And blnPrixok
		blnRemiseok = TesterNumerique_TxtBox(TxtPieces2)
		If blnQteok And blnRemiseok Then
			If CDec(TxtPieces0.Text) < 0 Or CDec(TxtPieces2.Text) < 0 Then
				Beep()
				Obj_Res_AdStocks.Message(26, "")
				Exit Sub
			Else
				decPrixAvant = CDec(vgFrmLigneLivr.TxtPieces18.Text)
				decRemiseAvant = CDec(vgFrmLigneLivr.TxtPieces19.Text)
				decPrixApres = CDec(TxtPieces1.Text)
				decRemiseApres = CDec(TxtPieces2.Text)
				' With nothing delivered, or with price and discount unchanged, there is no stock
				' to revalue and MajLigne runs directly.
				If CDec(vgFrmLigneLivr.TxtPieces5.Text) > 0 Then
					If decPrixAvant <> decPrixApres Or decRemiseAvant <> decRemiseApres Then
						If RetourLigne = True Then
							MajLigne()
						Else
							' A rolled-back revaluation leaves the form open and the line
							' untouched.
							Exit Sub
						End If
					Else
						MajLigne()
					End If
				Else
					MajLigne()
				End If
				' A failed MajLigne has already rolled back and shown its message, so the user's
				' entries stay on screen.
				If Not blnMajOk Then Exit Sub
				vgFrmLigneLivr.TxtPieces2.Text = TxtPieces0.Text
				vgFrmLigneLivr.TxtPieces18.Text = TxtPieces1.Text
				vgFrmLigneLivr.TxtPieces19.Text = TxtPieces2.Text
			End If
		Else
			Beep()
			Obj_Res_AdStocks.Message(26, "")
			Exit Sub
		End If
		Me.Close()
	End Sub
	Private Function RetourLigne() As Boolean
		Dim rc As DataSet
		Dim decQteLivr, decQteLivrDecl, decQteCde As Decimal
		Dim decPrix, decPrixStock, decQteStock As Decimal
		Dim blnGestStock As Boolean
		Dim strSQLstock As String
		decQteLivr = CDec(vgFrmLigneLivr.TxtPieces5.Text)
		decQteLivrDecl = CDec(vgFrmLigneLivr.TxtPieces4.Text)
		' Negative so the first movement takes the delivered quantity back out of stock.
		decQteCde = -decQteLivrDecl * decQteLivr
		' Net unit cost per stock unit, for example price 100, discount 10, exchange rate 1 and
		' TxtPieces4 of 2 gives 100 × 0.9 / 2 = 45.
		decPrix = (decPrixAvant * (1 - decRemiseAvant / 100) * vgValChange) / decQteLivrDecl
		OuvrirDataSet("select gest_stock,qte_stock,prix from pieces where id_piece=" & FcStr(vgIdPiece), rc)
		If rc.Tables(0).Rows(0).Item(0) = 1 Then
			decQteStock = rc.Tables(0).Rows(0).Item(1) + decQteCde
			strSQLstock = ",qte_stock=" & FcNum(decQteStock)
			' Negative stock has no meaningful average, so the movement price replaces it, and a
			' zero result keeps the stored price.
			If rc.Tables(0).Rows(0).Item(1) < 0 Then
				decPrixStock = decPrix
			Else
				If decQteStock = 0 Then
					decPrixStock = rc.Tables(0).Rows(0).Item(2)
				Else
					' Weighted average after the reversal, for example 10 in stock at 50 with -4
					' at 45 gives (500 - 180) / 6 ≈ 53.33.
					decPrixStock = ((rc.Tables(0).Rows(0).Item(1) * rc.Tables(0).Rows(0).Item(2)) + (decQteCde * decPrix)) / decQteStock
				End If
			End If
			blnGestStock = True
		Else
			decQteStock = 0
			strSQLstock = ""
			decPrixStock = decPrix
			blnGestStock = False
		End If
		rc.Dispose()
		vgTransaction = vgConnexion.BeginTransaction
		On Error GoTo GestErr
		ExecuteSQL("insert into mvts_pieces values(" & FcStr(vgIdPiece) & "," & FcStr(LireChaine(547) & " " & vgIdCde) & "," & FcDate(2, Now) & "," & FcNum(decQteCde) & _
			"," & FcNum(decQteStock) & "," & FcNum(decPrix) & ",null," & FcStr(vgIdCde) & "," & Val(vgFrmLigneLivr.TxtPieces0.Text) & "," & FcStr(vgFrmLigneLivr.TxtMag0.Text) & "," & FcStr(vgFrmLigneLivr.TxtMag1.Text) & "," & "null,null,null,4,null,null,null)")
		' The reversal, the re-posting and the piece update are committed together. A failure
		' rolls back all of them, and returns False. The piece row itself is written
		' once, after the re-post, using the values carried over in these variables.
		decQteCde = decQteLivrDecl * decQteLivr
		' Second pass: the same quantity comes back in at the new net price, starting from the
		' stock and price left by the reversal.
		decPrix = (decPrixApres * (1 - decRemiseApres / 100) * vgValChange) / decQteLivrDecl
		If blnGestStock = True Then
			If decQteStock < 0 Then
				decPrixStock = decPrix
				decQteStock = decQteStock + decQteCde
			Else
				' Average of the post-reversal stock and the re-posted quantity, for example 6 at
				' 53.33 plus 4 at 54 gives 536 / 10 = 53.6.
				decPrixStock = ((decQteStock * decPrixStock) + (decQteCde * decPrix)) / (decQteStock + decQteCde)
				decQteStock = decQteStock + decQteCde
			End If
			strSQLstock = ",qte_stock=" & FcNum(decQteStock)
		Else
			decQteStock = 0
			decPrixStock = decPrix
			strSQLstock = ""
		End If
		ExecuteSQL("insert into mvts_pieces values(" & FcStr(vgIdPiece) & "," & FcStr(LireChaine(509) & " " & vgIdCde) & "," & FcDate(2, Now) & "," & FcNum(decQteCde) & _
			"," & FcNum(decQteStock) & "," & FcNum(decPrix) & ",null," & FcStr(vgIdCde) & "," & Val(vgFrmLigneLivr.TxtPieces0.Text) & "," & FcStr(vgFrmLigneLivr.TxtMag0.Text) & "," & FcStr(vgFrmLigneLivr.TxtMag1.Text) & "," & "null,null,null,1,null,null,null)")
		ExecuteSQL("update pieces set prix=" & FcNum(decPrixStock) & strSQLstock & " where id_piece=" & FcStr(vgIdPiece))
		vgTransaction.Commit()
		RetourLigne = True
		vgBoolCalcEcrPiece = True
		Exit Function
GestErr: 
		vgTransaction.Rollback()
		RetourLigne = False
	End Function
	Private Sub MajLigne()
		Dim decQteLivr, decVarQte, decQteLig, decQteAliv, decQteDa As Decimal
		Dim rc As DataSet
		Dim strQteDa, strId_cptimp, strDate_inf, strDate_sup As String
		OuvrirDataSet("select vol_cde,vconv_u,id_cptimp,date_inf,date_sup,qt_livr from lignes where n_cde=" & FcStr(vgIdCde) & " and id_ligne=" & Val(vgFrmLigneLivr.TxtPieces0.Text), rc)
		If Not IsDBNull(rc.Tables(0).Rows(0).Item(2)) Then
			strId_cptimp = FcStr(rc.Tables(0).Rows(0).Item(2))
			strDate_inf = FcDate(1, rc.Tables(0).Rows(0).Item(3))
			strDate_sup = FcDate(1, rc.Tables(0).Rows(0).Item(4))
		Else
			strId_cptimp = "null"
		End If
		' Remaining quantity before the change, for example ordered 10 and delivered 4 gives 6,
		' and a new quantity of 7 gives 3 to deliver, so with a conversion factor of 2 the
		' variation is (3 - 6) × 2 = -6.
		decQteLivr = rc.Tables(0).Rows(0).Item(0) - rc.Tables(0).Rows(0).Item(5)
		If decQteLivr < 0 Then decQteLivr = 0
		decQteAliv = CDec(TxtPieces0.Text) - rc.Tables(0).Rows(0).Item(5)
		If decQteAliv < 0 Then decQteAliv = 0
		decVarQte = (decQteAliv - decQteLivr) * rc.Tables(0).Rows(0).Item(1)
		rc.Dispose()
		OuvrirDataSet("select gest_stock,qte_stock,qt_cde,seuil from pieces where id_piece =" & FcStr(vgIdPiece), rc)
		If rc.Tables(0).Rows(0).Item(0) = 1 Then
			' Shortfall against the threshold uses the on-order quantity as it will be after the
			' update below, for example threshold 20, stock 5, on order 8 and variation -6 gives
			' 20 - 5 - 8 + 6 = 13, clamped at zero.
			decQteDa = rc.Tables(0).Rows(0).Item(3) - rc.Tables(0).Rows(0).Item(1) - rc.Tables(0).Rows(0).Item(2) - decVarQte
			If decQteDa < 0 Then decQteDa = 0
			strQteDa = ",qt_da=" & FcNum(decQteDa)
		Else
			strQteDa = ""
		End If
		rc.Dispose()
		vgTransaction = vgConnexion.BeginTransaction
		blnMajOk = False
		On Error GoTo GestErr
		' The forecast amount is the new quantity at the new net price, and the catalogue price
		' for this supplier follows the new values.
		ExecuteSQL("update lignes set vol_cde=" & FcNum(TxtPieces0.Text) & ",prix=" & FcNum(decPrixApres) & ",v_remise=" & FcNum(decRemiseApres) & ",qt_alivrer=" & FcNum(decQteAliv) & ",mt_prev=" & FcNum(CDec(TxtPieces0.Text) * decPrixApres * (1 - decRemiseApres / 100)) & " where n_cde=" & FcStr(vgIdCde) & " and id_ligne=" & Val(vgFrmLigneLivr.TxtPieces0.Text))
		ExecuteSQL("update pieces set qt_cde=qt_cde+" & FcNum(decVarQte) & strQteDa & " where id_piece=" & FcStr(vgIdPiece))
		ExecuteSQL("update catalogues set prix_cat=" & FcNum(decPrixApres) & ",v_remise=" & FcNum(decRemiseApres) & " where id_piece = " & FcStr(vgIdPiece) & " and id_tiers = " & FcStr(vgIdTiers))
		vgTransaction.Commit()
		vgBoolCalcEcrPiece = True
		blnMajOk = True

		' The line, piece and catalogue changes are already committed, so the demand and budget
		' updates below run outside the transaction and any error in them is ignored.
		On Error Resume Next

		ExecuteSQL("update dempieces set qt_cde=qt_cde+" & FcNum(decVarQte) & ",dcde=" & FcDate(1, vgDateCreaCde) & " where id_piece = " & FcStr(vgIdPiece) & " and numcde=" & FcStr(vgIdCde))
		If Not strId_cptimp = "null" Then
			' The dates were set only when the budget account is present, which this test ensures
			' before they are used.
			ExecuteSQL("update budgets_cdes set etat_bud=2 where id_cptimp=" & strId_cptimp & " and date_inf=" & strDate_inf & " and date_sup=" & strDate_sup & " and etat_bud = 1")
			RecalculBudgets(True)
		End If
		Exit Sub
GestErr: 
		' blnMajOk is still False here, so the caller keeps the form open.
		vgTransaction.Rollback()
		Obj_Res_AdStocks.Message(26, "")
	End Sub
	''' <summary>
	''' Captions and button setup come from the resource strings and InitBouton.
	''' </summary>
	Private Sub FrmModifLigneCde_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Text = LireChaine(477)
		Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
		LblPieces0.Text = LireChaine(325)
		LblPieces1.Text = LireChaine(114)
		LblPieces2.Text = LireChaine(101)
	End Sub
	Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
		Me.Close()
	End Sub
End Class
