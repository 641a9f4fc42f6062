' Records a delivery against one order line, or a return as a negative quantity, using the globals
' vgIdCde and vgIdPiece, and writes the effects to the lignes, pieces, stock, mvts_pieces and slip
' tables. The form has two layouts, chosen by vgTypeLigneCde. With 0, the quantity goes to a
' storage location or to a slip line picked in the grid, or it is logged with no location. Any
' other value only rewrites the order line's quantities and amounts. The load handler fills
' labels, defaults and the slip grid, the three radio handlers toggle which inputs show, and the
' validate handler does all database work inside one transaction per case before setting
' RetourValide and vgBoolCalcEcrPiece and closing.
Option Strict Off
Option Explicit On
Friend Class FrmLigneLivr
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' These hold the part's default warehouse and address. They are loaded only when pieces.defmag
	''' is not null, and RdbPiece0_Click copies them into TxtMag0 and TxtMag1.
	''' </summary>
	Dim strMagDef, strAdrDef As String
	
	''' <summary>
	''' Opens the slip-issue dialog for the current part and reloads the slip grid only if that
	''' dialog left RetourValide true.
	''' </summary>
	Private Sub CmdBS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdBS.Click
		Dim FromFrmLivrVersBS As New FrmLivrVersBS
		FromFrmLivrVersBS.LblIDPiece0.Text = vgIdPiece
		FromFrmLivrVersBS.LblIDPiece1.Text = LireDesignPiece(vgIdPiece)
		FromFrmLivrVersBS.ShowDialog()
        If RetourValide Then RemplirC1FGBS()
	End Sub
	
	''' <summary>
	''' Opens the line-edit dialog prefilled from three of this form's fields; nothing is read back
	''' from it afterwards.
	''' </summary>
	Private Sub CmdModif_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdModif.Click
		Dim ChampNum As New FrmModifLigneCde
		
		ChampNum.TxtPieces0.Text = TxtPieces2.Text
		ChampNum.TxtPieces1.Text = TxtPieces18.Text
		ChampNum.TxtPieces2.Text = TxtPieces19.Text
		ChampNum.ShowDialog()
	End Sub
	
	''' <summary>
	''' Sets up the layout picked by vgTypeLigneCde. Layout 0 gets the current date and time in its
	''' date box, while layout 1 gets today's date alone, matching the date-time and date-only
	''' handlers further down.
	''' </summary>
	Private Sub FrmLigneLivr_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim rs As DataSet
		
		Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
		
		Obj_Res_AdStocks.InitBouton(CmdModif, 39, 0, 66)
		
		Me.Text = LireChaine(504)
		
		If vgTypeLigneCde = 0 Then
			FraType0.Visible = True
			
			LblPieces0.Text = LireChaine(320)
			LblPieces1.Text = strTabVocab(15)
			LblPieces2.Text = LireChaine(325)
			LblPieces3.Text = LireChaine(123)
			LblPieces4.Text = LireChaine(338)
			LblPieces5.Text = LireChaine(505)
			LblPieces6.Text = LireChaine(326)
			LblPieces7.Text = LireChaine(897)
			LblPieces8.Text = LireChaine(478)
			LblPieces9.Text = LireChaine(447)
			LblPieces18.Text = LireChaine(114)
			LblPieces19.Text = LireChaine(101)
			
			RdbPiece0.Text = LireChaine(129)
            RdbPiece1.Text = LireChaine(516)
            RdbPiece2.Text = LireChaine(247) & strTabVocab(11)
            ChkEmplDef.Text = LireChaine(817)
            
			TxtPieces7.Text = AfficheDate(1, Now)
			
			' Reads the part's default location and lot flag in one query.
			OuvrirDataSet("select defmag,defadr,aveclot from pieces where id_piece=" & FcStr(vgIdPiece), rs)
			
			' strMagDef and strAdrDef must be set before PerformClick, because the click handler
			' copies them into the location boxes at once. With no default location, option 0 is
			' disabled and a location has to be chosen through option 1.
			If Not IsDBNull(rs.Tables(0).Rows(0).Item(0)) Then
				strMagDef = rs.Tables(0).Rows(0).Item(0)
				strAdrDef = rs.Tables(0).Rows(0).Item(1)
				RdbPiece0.PerformClick()
			Else
				RdbPiece1.PerformClick()
				RdbPiece0.Enabled = False
			End If
			
            ' Parts with aveclot = 1 cannot be received onto a slip, so the slip option and its
            ' button are blocked.
            If rs.Tables(0).Rows(0).Item(2) = 1 Then
                CmdBS.Visible = False
                RdbPiece2.Enabled = False
            End If

            rs.Dispose()

            Obj_Res_AdStocks.InitBouton(CmdBS, 30, 0, 621)

            'Initialisation du c1flexgrid C1FGBS
            C1FGBS.Cols(0).Caption = strTabVocab(11)
            C1FGBS.Cols(1).Caption = LireChaine(320)
            C1FGBS.Cols(2).Caption = strTabVocab(0)
            C1FGBS.Cols(3).Caption = LireChaine(760)
            C1FGBS.Cols(4).Caption = LireChaine(177)
            C1FGBS.Cols(5).Caption = LireChaine(313)
            C1FGBS.Cols(6).Caption = LireChaine(314)
            ' The validate handler reads grid columns 0, 1 and 2 as the slip number, slip line and
            ' element id of the selected row, so these positions must stay as filled here.
            Init_C1FG(C1FGBS, 2)

            RemplirC1FGBS()
		Else
			FraType1.Visible = True
			LblPieces10.Text = LireChaine(320)
			LblPieces11.Text = LireChaine(29)
			LblPieces12.Text = LireChaine(325)
			LblPieces13.Text = LireChaine(505)
			LblPieces14.Text = LireChaine(326)
			LblPieces15.Text = LireChaine(897)
			LblPieces16.Text = LireChaine(478)
			LblPieces17.Text = LireChaine(447)
			LblPieces20.Text = LireChaine(114)
			LblPieces21.Text = LireChaine(101)
			RdbType0.Text = LireChaine(479)
            RdbType1.Text = LireChaine(480)

            TxtPieces15.Text = AfficheDate(0, Today)
			
        End If
	End Sub
	
	''' <summary>
	''' Validates and saves the entry. In layout 0, a positive quantity is a receipt, a negative one
	''' is a return limited by what was already delivered, and zero is rejected. Every failure exits
	''' before the closing lines, so the form stays open with its entries.
	''' </summary>
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		Dim rs As DataSet
		Dim strReqSup As String
		Dim dcvalu, dctotr, dcqtls, dcpmps, dcmcns, dctenv, dcqtds, dcprps, dccump, dcmtac, dcqtad, dcqtsor As Decimal
		Dim intAvecLot As Short
		Dim BooMvtMCN As Boolean
		
		If vgTypeLigneCde = 0 Then
			If TxtPieces6.Text = "" Or Not TesterNumerique_TxtBox(TxtPieces6) Or Not TesterNumerique_TxtBox(TxtPieces8) Or Not TesterNumerique_TxtBox(TxtPieces9) Or Not IsDate(TxtPieces7.Text) Then
				Beep()
				Obj_Res_AdStocks.Message(26, "")
				Exit Sub
			End If
			
			' With exactly one slip line in the grid (the header row plus one), that line is
			' selected automatically.
			If RdbPiece2.Checked And C1FGBS.Row = 0 And C1FGBS.Rows.Count = 2 Then
				C1FGBS.Row = 1
			End If
			
			' DateDiff below zero means the entered date lies after now, so future receipts are
			' refused.
			If (RdbPiece1.Checked And TxtMag1.Text = "") Or (RdbPiece2.Checked And C1FGBS.Row = 0) Or (CDec(TxtPieces6.Text) = 0) Or (CDec(TxtPieces8.Text) < 0) Or (CDec(TxtPieces9.Text) < 0) Or DateDiff(Microsoft.VisualBasic.DateInterval.Day, CDate(TxtPieces7.Text), Now) < 0 Then
				Beep()
				Obj_Res_AdStocks.Message(26, "")
				Exit Sub
			ElseIf CDec(TxtPieces6.Text) > 0 Then 
				' TxtPieces4 scales the entered quantity into dcvalu: with a factor of 4 and 3
				' entered, dcvalu is 12.
				dcvalu = CDec(TxtPieces4.Text) * CDec(TxtPieces6.Text)
				OuvrirDataSet("select prix,v_remise,qt_livr,qt_alivrer from lignes where n_cde=" & FcStr(vgIdCde) & " and id_ligne=" & CLng(TxtPieces0.Text), rs)
				' This is the net price times the quantity delivered to date: price 10, discount
				' 20 percent, 5 already delivered plus 3 gives 10 × 0.8 × 8 = 64. dcprps is the
				' net price per unit of dcvalu, converted by vgValChange: 10 × 0.8 × 1 / 4 = 2.
				dcmtac = rs.Tables(0).Rows(0).Item(0) * (1 - (rs.Tables(0).Rows(0).Item(1) / 100)) * (rs.Tables(0).Rows(0).Item(2) + TxtPieces6.Text)
				dcprps = rs.Tables(0).Rows(0).Item(0) * (1 - (rs.Tables(0).Rows(0).Item(1) / 100)) * vgValChange / CDec(TxtPieces4.Text)
				
				' The amount taken off the part's ordered quantity is capped by what the line
				' still had to deliver. With 2 outstanding, 3 received and a factor of 4, the
				' result is 8, not 12.
				If rs.Tables(0).Rows(0).Item(3) < CDec(TxtPieces6.Text) Then
					dcqtad = CDec(TxtPieces4.Text) * rs.Tables(0).Rows(0).Item(3)
				Else
					dcqtad = dcvalu
				End If
				
				rs.Dispose()
				OuvrirDataSet("select gest_stock,qte_stock,qt_cde,seuil,prix,aveclot from pieces where id_piece=" & FcStr(vgIdPiece), rs)
				
				' If stock is negative, only the part above zero reaches a location. Stock -5 and
				' 12 received gives 7. At zero or below, except for a slip issue, the else branch at
				' 1310 logs the movement with no location.
				If rs.Tables(0).Rows(0).Item(1) < 0 Then
					dcqtls = dcvalu + rs.Tables(0).Rows(0).Item(1)
				Else
					dcqtls = dcvalu
				End If
				
				' dcmcns is the stock after the receipt. The new average price weights the old
				' stock by the old price: 10 at 3 plus 12 at 2 gives (30 + 24) / 22, about 2.45.
				' When stock was negative, the receipt price replaces it outright. In the weighted
				' case dcmcns is positive, since stock is at least zero and dcvalu is above zero.
				dcmcns = rs.Tables(0).Rows(0).Item(1) + dcvalu
				If rs.Tables(0).Rows(0).Item(1) < 0 Then
					dcpmps = dcprps
				Else
					dcpmps = (rs.Tables(0).Rows(0).Item(1) * rs.Tables(0).Rows(0).Item(4) + dcvalu * dcprps) / dcmcns
				End If
				
				' Only parts with gest_stock = 1 touch stock rows, qte_stock, qt_da or lots.
				' strReqSup carries the extra pieces columns into the final update, and for a slip
				' it holds qt_da alone.
				If rs.Tables(0).Rows(0).Item(0) = 1 Then
					BooMvtMCN = True
					' Reorder quantity: threshold minus new stock minus what stays on order,
					' floored at zero. 30 - 20 - (15 - 12) = 7. A receipt onto a slip leaves the
					' stock as it was.
					dctenv = rs.Tables(0).Rows(0).Item(3) - (rs.Tables(0).Rows(0).Item(1) + dcvalu) - (rs.Tables(0).Rows(0).Item(2) - dcqtad)
					If RdbPiece2.Checked Then dctenv = dctenv + dcvalu
					If dctenv < 0 Then dctenv = 0
					If RdbPiece2.Checked Then
						strReqSup = ",qt_da=" & FcNum(dctenv)
					Else
						strReqSup = ",qte_stock=qte_stock+" & FcNum(dcvalu) & ",qt_da=" & FcNum(dctenv)
					End If
					intAvecLot = rs.Tables(0).Rows(0).Item(5)
				Else
					intAvecLot = 0
					BooMvtMCN = False
					strReqSup = ""
				End If
				
				rs.Dispose()
				
				' All reads above happen before the transaction, so the updates use values
				' computed from that snapshot. Any exception rolls back every write in the block.
				vgTransaction = vgConnexion.BeginTransaction
				Try 
					If dcqtls > 0 Or RdbPiece2.Checked Then
						If Not RdbPiece2.Checked Then
							If BooMvtMCN Then
								' Adds dcqtls to the stock row for the chosen warehouse and
								' address, creating the row when it is absent.
								OuvrirDataSet("select qte_stockee from stock where id_piece=" & FcStr(vgIdPiece) & " and id_mag=" & FcStr(TxtMag0.Text) & " and id_adr=" & FcStr(TxtMag1.Text), rs)
								If rs.Tables(0).Rows.Count = 0 Then
									ExecuteSQL("insert into stock values(" & FcStr(vgIdPiece) & "," & FcStr(TxtMag0.Text) & "," & FcStr(TxtMag1.Text) & "," & FcNum(dcqtls) & ")")
								Else
									ExecuteSQL("update stock set qte_stockee=qte_stockee+" & FcNum(dcqtls) & " where id_piece=" & FcStr(vgIdPiece) & " and id_mag=" & FcStr(TxtMag0.Text) & " and id_adr=" & FcStr(TxtMag1.Text))
								End If
								
								rs.Dispose()
							End If
							
							' The movement of type 1 records the full dcvalu and the new total
							' stock dcmcns, not just the part placed in a location.
							ExecuteSQL("insert into mvts_pieces values(" & FcStr(vgIdPiece) & "," & FcStr(LireChaine(509) & " " & vgIdCde) & "," & FcDate(2, TxtPieces7.Text) & "," & FcNum(dcvalu) & "," & FcNum(dcmcns) & "," & FcNum(dcprps) & ",null," & FcStr(vgIdCde) & "," & CLng(TxtPieces0.Text) & "," & FcStr(TxtMag0.Text) & "," & FcStr(TxtMag1.Text) & ",null,null,null,1,null,null,null)")
							
						Else
							' Received goods go straight to the slip, so the lot step after commit
							' is skipped. The first movement logs the receipt.
							intAvecLot = 0
							ExecuteSQL("insert into mvts_pieces values(" & FcStr(vgIdPiece) & "," & FcStr(LireChaine(510) & " " & vgIdCde) & "," & FcDate(2, TxtPieces7.Text) & "," & FcNum(dcvalu) & "," & FcNum(dcmcns) & "," & FcNum(dcprps) & ",null," & FcStr(vgIdCde) & "," & CLng(TxtPieces0.Text) & "," & FcStr(TxtMag0.Text) & "," & FcStr(TxtMag1.Text) & ",null,null,null,1,null,null,null)")
							
							' vgIdElem takes the element id from grid column 2 and is used by the
							' slip updates and by the output movement.
							vgIdElem = C1FGBS.Item(C1FGBS.Row, 2)
							
							' Adds the quantity and its cost, dcprps × dcvalu, to the slip line,
							' and marks both the line and its slip with etat 1. The grid query
							' excludes slips with etat 2.
							ExecuteSQL("update lignes_bs set qs_bs=qs_bs+" & FcNum(dcvalu) & ",etat=1,ddate=" & FcDate(1, TxtPieces7.Text) & ",cout=cout+" & FcNum(dcprps * dcvalu) & " where num_bs= " & FcStr(C1FGBS.Item(C1FGBS.Row, 0)) & " and id_elem=" & FcStr(vgIdElem) & " and nl_bs=" & CLng(C1FGBS.Item(C1FGBS.Row, 1)))
							ExecuteSQL("update bs set etat=1 where num_bs= " & FcStr(C1FGBS.Item(C1FGBS.Row, 0)) & " and id_elem=" & FcStr(vgIdElem))
							
							' The stock figure logged on the output movement is brought back down,
							' since the goods do not remain in stock.
							dcmcns = dcmcns - dcvalu
							
							' TxtMag0 and TxtMag1 are hidden in slip mode but keep their text, set
							' by the default location or an earlier choice. With no warehouse, the
							' adr_bs step is skipped.
							If BooMvtMCN And TxtMag0.Text <> "" Then
								
								OuvrirDataSet("select prix,qte_sort from adr_bs where num_bs= " & FcStr(C1FGBS.Item(C1FGBS.Row, 0)) & " and id_elem=" & FcStr(vgIdElem) & " and nl_bs=" & CLng(C1FGBS.Item(C1FGBS.Row, 1)) & " and id_mag=" & FcStr(TxtMag0.Text) & " and id_adr=" & FcStr(TxtMag1.Text), rs)
								
								If rs.Tables(0).Rows.Count = 0 Then
									ExecuteSQL("insert into adr_bs values(" & FcStr(vgIdElem) & "," & FcStr(C1FGBS.Item(C1FGBS.Row, 0)) & "," & CLng(C1FGBS.Item(C1FGBS.Row, 1)) & "," & FcStr(TxtMag0.Text) & "," & FcStr(TxtMag1.Text) & "," & FcNum(dcvalu) & "," & FcDate(1, TxtPieces7.Text) & "," & FcNum(dcprps) & ")")
								Else
									' Weighted price of the slip location: 5 earlier at 4 plus 12
									' new at 2 gives (20 + 24) / 17, about 2.59.
									dccump = (dcprps * dcvalu + rs.Tables(0).Rows(0).Item(0) * rs.Tables(0).Rows(0).Item(1)) / (rs.Tables(0).Rows(0).Item(1) + dcvalu)
									ExecuteSQL("update adr_bs set qte_sort=qte_sort+" & FcNum(dcvalu) & ",prix=" & FcNum(dccump) & " where num_bs= " & FcStr(C1FGBS.Item(C1FGBS.Row, 0)) & " and id_elem=" & FcStr(vgIdElem) & " and nl_bs=" & CLng(C1FGBS.Item(C1FGBS.Row, 1)) & " and id_mag=" & FcStr(TxtMag0.Text) & " and id_adr=" & FcStr(TxtMag1.Text))
								End If
								rs.Dispose()
								
							End If
							
							' The output movement is stamped one second after the receipt, so by
							' time it follows it. It carries -dcvalu, type 2, the element id and
							' the slip number.
							ExecuteSQL("insert into mvts_pieces values(" & FcStr(vgIdPiece) & "," & FcStr(LireChaine(510) & " " & vgIdCde) & "," & FcDate(2, DateAdd(DateInterval.Second, 1, CDate(TxtPieces7.Text))) & "," & FcNum(dcvalu * (-1)) & "," & FcNum(dcmcns) & "," & FcNum(dcprps) & "," & FcStr(vgIdElem) & "," & FcStr(vgIdCde) & "," & CLng(TxtPieces0.Text) & "," & FcStr(TxtMag0.Text) & "," & FcStr(TxtMag1.Text) & ",null,null," & FcStr(C1FGBS.Item(C1FGBS.Row, 0)) & ",2,null,null,null)")
							
							' Links the part to the element with qte 1 when no link exists yet; an
							' existing link is left unchanged.
							OuvrirDataSet("select qte from pieces_elem where id_piece=" & FcStr(vgIdPiece) & " and id_elem=" & FcStr(vgIdElem), rs)
							If rs.Tables(0).Rows.Count = 0 Then
								ExecuteSQL("insert into pieces_elem values(" & FcStr(vgIdPiece) & "," & FcStr(vgIdElem) & ",1,'')")
							End If
							
							rs.Dispose()
							
						End If
					Else
						ExecuteSQL("insert into mvts_pieces values(" & FcStr(vgIdPiece) & "," & FcStr(LireChaine(509) & " " & vgIdCde) & "," & FcDate(2, TxtPieces7.Text) & "," & FcNum(dcvalu) & "," & FcNum(dcmcns) & "," & FcNum(dcprps) & ",null," & FcStr(vgIdCde) & "," & CLng(TxtPieces0.Text) & ",null,null,null,null,null,3,null,null,null)")
					End If
					
					' This is the quantity still to deliver in order units, floored at zero: 10
					' ordered, 5 delivered and 3 now gives 2, and an over-delivery gives 0.
					dctotr = CDec(TxtPieces2.Text) - CDec(TxtPieces5.Text) - CDec(TxtPieces6.Text)
					If dctotr < 0 Then dctotr = 0
					
					ExecuteSQL("update lignes set qt_livr=qt_livr+" & FcNum(TxtPieces6.Text) & ",qt_alivrer=" & FcNum(dctotr) & ",qtefact=" & FcNum(TxtPieces8.Text) & ",mt_fact=" & FcNum(TxtPieces9.Text) & ",mt_actu=" & FcNum(dcmtac) & ",dd_livr=" & FcDate(1, TxtPieces7.Text) & " where n_cde=" & FcStr(vgIdCde) & " and id_ligne=" & CLng(TxtPieces0.Text))
					
					' Only a location picked with option 1 can become the part's default, and only
					' when the box is ticked.
					If RdbPiece1.Checked And ChkEmplDef.CheckState = System.Windows.Forms.CheckState.Checked Then
						strReqSup = strReqSup & ",defmag=" & FcStr(TxtMag0.Text) & ",defadr=" & FcStr(TxtMag1.Text)
					End If

                    ' The price, the ordered quantity and the strReqSup columns go in one
                    ' statement, and dempieces.qte_recue grows by dcvalu for this order.
                    ExecuteSQL("update pieces set prix=" & FcNum(dcpmps) & ",qt_cde=qt_cde-" & FcNum(dcqtad) & strReqSup & " where id_piece=" & FcStr(vgIdPiece))
					ExecuteSQL("update dempieces set qte_recue=qte_recue+" & FcNum(dcvalu) & " where id_piece=" & FcStr(vgIdPiece) & " and numcde=" & FcStr(vgIdCde))
					vgTransaction.Commit()
                    RetourValide = True
				Catch 
					vgTransaction.Rollback()
					Obj_Res_AdStocks.Message(26, "")
					Exit Sub
				End Try
			ElseIf CDec(TxtPieces6.Text) + CDec(TxtPieces5.Text) >= 0 Then
				dcvalu = CDec(TxtPieces4.Text) * CDec(TxtPieces6.Text)
				OuvrirDataSet("select prix,v_remise,qt_livr,qt_alivrer,vol_cde  from lignes where n_cde=" & FcStr(vgIdCde) & " and id_ligne=" & CLng(TxtPieces0.Text), rs)
				dcmtac = rs.Tables(0).Rows(0).Item(0) * (1 - (rs.Tables(0).Rows(0).Item(1) / 100)) * (rs.Tables(0).Rows(0).Item(2) + CDec(TxtPieces6.Text))
				dcprps = rs.Tables(0).Rows(0).Item(0) * (1 - (rs.Tables(0).Rows(0).Item(1) / 100)) * vgValChange / CDec(TxtPieces4.Text)
				
				' When the line has nothing left to deliver, the returned quantity goes back on
				' order as vol_cde minus qt_livr minus the entry, floored at zero: 10 ordered, 10
				' delivered, -3 entered and a factor of 4 gives 12. Otherwise dcqtad is -dcvalu, a
				' positive number.
				If rs.Tables(0).Rows(0).Item(3) <= 0 Then
					dcqtad = (rs.Tables(0).Rows(0).Item(4) - rs.Tables(0).Rows(0).Item(2) - CDec(TxtPieces6.Text)) * CDec(TxtPieces4.Text)
					If dcqtad < 0 Then dcqtad = 0
				Else
					dcqtad = dcvalu * (-1)
				End If
				
				rs.Dispose()
				OuvrirDataSet("select gest_stock,qte_stock,qt_cde,seuil,prix,aveclot from pieces where id_piece=" & FcStr(vgIdPiece), rs)
				
				' The return must not take stock below zero; otherwise message 546 is shown and
				' nothing is written.
				If rs.Tables(0).Rows(0).Item(1) + dcvalu >= 0 Then
					dcqtls = dcvalu
					dcmcns = rs.Tables(0).Rows(0).Item(1) + dcvalu
					If rs.Tables(0).Rows(0).Item(1) < 0 Then
						dcpmps = dcprps
					ElseIf dcmcns = 0 Then
						dcpmps = rs.Tables(0).Rows(0).Item(4)
					Else
						dcpmps = (rs.Tables(0).Rows(0).Item(1) * rs.Tables(0).Rows(0).Item(4) + dcvalu * dcprps) / dcmcns
					End If
					
					If rs.Tables(0).Rows(0).Item(0) = 1 Then
						intAvecLot = rs.Tables(0).Rows(0).Item(5)
						BooMvtMCN = True
						' Here the ordered quantity grows by dcqtad, so it is added: threshold 30,
						' stock 20 after the return, and 3 plus 12 on order gives 30 - 20 - 15,
						' floored at 0.
						dctenv = rs.Tables(0).Rows(0).Item(3) - (rs.Tables(0).Rows(0).Item(1) + dcqtls) - (rs.Tables(0).Rows(0).Item(2) + dcqtad)
						If dctenv < 0 Then dctenv = 0
						strReqSup = ",qte_stock=qte_stock+" & FcNum(dcvalu) & ",qt_da=" & FcNum(dctenv)
					Else
						intAvecLot = 0
						BooMvtMCN = False
						strReqSup = ""
					End If
					
					rs.Dispose()
					
					vgTransaction = vgConnexion.BeginTransaction
					Try
						If BooMvtMCN Then
							' Removes the returned quantity from locations, largest first. Each
							' row is deleted when it holds no more than what remains, and is
							' otherwise reduced by the remainder. Removing 12 from rows of 8 and 6
							' deletes the 8 and leaves 2 in the other, and the loop stops once the
							' remainder is no longer positive.
							OuvrirDataSet("select * from stock where id_piece=" & FcStr(vgIdPiece) & " order by qte_stockee desc", rs)
							dcqtsor = dcqtls * (-1)
							Dim intLigne As Integer = 0
							Do While dcqtsor > 0
								If rs.Tables(0).Rows(intLigne).Item(3) <= dcqtsor Then
									ExecuteSQL("delete from stock where id_piece=" & FcStr(vgIdPiece) & " and id_mag=" & FcStr(rs.Tables(0).Rows(intLigne).Item(1)) & " and id_adr=" & FcStr(rs.Tables(0).Rows(intLigne).Item(2)))
								Else
									ExecuteSQL("update stock set qte_stockee=qte_stockee-" & FcNum(dcqtsor) & " where id_piece=" & FcStr(vgIdPiece) & " and id_mag=" & FcStr(rs.Tables(0).Rows(intLigne).Item(1)) & " and id_adr=" & FcStr(rs.Tables(0).Rows(intLigne).Item(2)))
								End If
								dcqtsor = dcqtsor - rs.Tables(0).Rows(intLigne).Item(3)
								intLigne += 1
							Loop
							rs.Dispose()
						End If
						
						' Logs the return as type 4, with the negative dcvalu and the text in the
						' location boxes.
						ExecuteSQL("insert into mvts_pieces values(" & FcStr(vgIdPiece) & "," & FcStr(LireChaine(547) & " " & vgIdCde) & "," & FcDate(2, TxtPieces7.Text) & "," & FcNum(dcvalu) & "," & FcNum(dcmcns) & "," & FcNum(dcprps) & ",null," & FcStr(vgIdCde) & "," & CLng(TxtPieces0.Text) & "," & FcStr(TxtMag0.Text) & "," & FcStr(TxtMag1.Text) & ",null,null,null,4,null,null,null)")
						
						dctotr = CDec(TxtPieces2.Text) - CDec(TxtPieces5.Text) - CDec(TxtPieces6.Text)
						If dctotr < 0 Then dctotr = 0
						
						ExecuteSQL("update lignes set qt_livr=qt_livr+" & FcNum(TxtPieces6.Text) & ",qt_alivrer=" & FcNum(dctotr) & ",qtefact=" & FcNum(TxtPieces8.Text) & ",mt_fact=" & FcNum(TxtPieces9.Text) & ",mt_actu=" & FcNum(dcmtac) & ",dd_livr=" & FcDate(1, TxtPieces7.Text) & " where n_cde=" & FcStr(vgIdCde) & " and id_ligne=" & CLng(TxtPieces0.Text))
						' qt_cde rises by dcqtad, the reverse of the receipt path.
						ExecuteSQL("update pieces set prix=" & FcNum(dcpmps) & ",qt_cde=qt_cde+" & FcNum(dcqtad) & strReqSup & " where id_piece=" & FcStr(vgIdPiece))
						vgTransaction.Commit()
						RetourValide = True
					Catch
						vgTransaction.Rollback()
						Obj_Res_AdStocks.Message(26, "")
						Exit Sub
					End Try
				Else
					Beep()
					rs.Dispose()
					Obj_Res_AdStocks.Message(546, "")
					Exit Sub
				End If
			Else
				Beep()
				Obj_Res_AdStocks.Message(26, "")
				Exit Sub
			End If
			
			' Runs after commit, for stock-managed parts with aveclot = 1 that were received to a
			' location or returned. With zero stock, every lot of the part is deleted. Otherwise
			' the part name and default location go into globals before the lots dialog opens.
			If intAvecLot = 1 Then
				OuvrirDataSet("select qte_stock,des_piece,defmag,defadr from pieces where id_piece=" & FcStr(vgIdPiece), rs)
				vgQteLots = rs.Tables(0).Rows(0).Item(0)
				If vgQteLots = 0 Then
					ExecuteSQL("delete from lots where id_piece=" & FcStr(vgIdPiece))
				Else
					vgDesignPiece = rs.Tables(0).Rows(0).Item(1)
					If IsDBNull(rs.Tables(0).Rows(0).Item(2)) Then
						vgIdMagasin = ""
						vgIdAdresse = ""
					Else
						vgIdMagasin = rs.Tables(0).Rows(0).Item(2)
						vgIdAdresse = rs.Tables(0).Rows(0).Item(3)
					End If
					
					Dim FromFrmGestionLots As New FrmGestionLots
					FromFrmGestionLots.ShowDialog()
					
				End If
				rs.Dispose()
			End If
			
		Else
			' Layout 1 has no stock effect. It checks the fields, refuses negative invoiced
			' figures and future dates, and rewrites the order line.
			If TxtPieces14.Text = "" Or Not TesterNumerique_TxtBox(TxtPieces14) Or Not TesterNumerique_TxtBox(TxtPieces16) Or Not TesterNumerique_TxtBox(TxtPieces17) Or Not IsDate(TxtPieces15.Text) Or Not TesterNumerique_TxtBox(TxtPieces12) Or Not TesterNumerique_TxtBox(TxtPieces20) Or Not TesterNumerique_TxtBox(TxtPieces21) Then
				Beep()
				Obj_Res_AdStocks.Message(26, "")
				Exit Sub
			ElseIf CDec(TxtPieces16.Text) < 0 Or CDec(TxtPieces17.Text) < 0 Or CDate(TxtPieces15.Text) > Today Then 
				Beep()
				Obj_Res_AdStocks.Message(26, "")
				Exit Sub
			Else
				dcqtds = CDec(TxtPieces14.Text)
				If dcqtds > 0 Then
					' The line amount comes from the form's price and discount over the quantity
					' delivered to date: 10 at 20 percent, with 5 delivered plus 3, gives 64.
					dccump = CDec(TxtPieces20.Text) * (1 - (CDec(TxtPieces21.Text) / 100)) * (CDec(TxtPieces13.Text) + dcqtds)
					vgTransaction = vgConnexion.BeginTransaction
					Try 
						dctotr = CDec(TxtPieces12.Text) - CDec(TxtPieces13.Text) - CDec(TxtPieces14.Text)
						If dctotr < 0 Then dctotr = 0
						ExecuteSQL("update lignes set vol_cde=" & FcNum(TxtPieces12.Text) & ",prix=" & FcNum(TxtPieces20.Text) & ",v_remise=" & FcNum(TxtPieces21.Text) & ",qt_livr=qt_livr+" & FcNum(dcqtds) & ",qt_alivrer=" & FcNum(dctotr) & ",qtefact=" & FcNum(TxtPieces16.Text) & ",mt_fact=" & FcNum(TxtPieces17.Text) & ",mt_actu=" & FcNum(dccump) & ",dd_livr=" & FcDate(1, TxtPieces15.Text) & " where n_cde=" & FcStr(vgIdCde) & " and id_ligne=" & CLng(TxtPieces10.Text))
						vgTransaction.Commit()
                        RetourValide = True
					Catch 
						vgTransaction.Rollback()
						Obj_Res_AdStocks.Message(26, "")
						Exit Sub
					End Try
				ElseIf dcqtds + CDec(TxtPieces13.Text) >= 0 Then 
					dccump = CDec(TxtPieces20.Text) * (1 - (CDec(TxtPieces21.Text) / 100)) * (CDec(TxtPieces13.Text) + dcqtds)
					vgTransaction = vgConnexion.BeginTransaction
					Try 
						dctotr = CDec(TxtPieces12.Text) - CDec(TxtPieces13.Text) - CDec(TxtPieces14.Text)
						If dctotr < 0 Then dctotr = 0
						ExecuteSQL("update lignes set vol_cde=" & FcNum(TxtPieces12.Text) & ",prix=" & FcNum(TxtPieces20.Text) & ",v_remise=" & FcNum(TxtPieces21.Text) & ",qt_livr=qt_livr+" & FcNum(dcqtds) & ",qt_alivrer=" & FcNum(dctotr) & ",qtefact=" & FcNum(TxtPieces16.Text) & ",mt_fact=" & FcNum(TxtPieces17.Text) & ",mt_actu=" & FcNum(dccump) & ",dd_livr=" & FcDate(1, TxtPieces15.Text) & " where n_cde=" & FcStr(vgIdCde) & " and id_ligne=" & CLng(TxtPieces10.Text))
						vgTransaction.Commit()
                        RetourValide = True
					Catch 
						vgTransaction.Rollback()
						Obj_Res_AdStocks.Message(26, "")
						Exit Sub
					End Try
					
				Else
					Beep()
					Obj_Res_AdStocks.Message(26, "")
					Exit Sub
				End If
			End If
		End If
		
		' Reached only after a successful save, because every failure path exits earlier.
		vgBoolCalcEcrPiece = True
		Me.Close()
	End Sub
	
	
	''' <summary>
	''' Sets SelectGroupe and NumDElem before opening the element tree, then copies the chosen
	''' warehouse and address from its labels, which stay readable until Close and Dispose below. A
	''' cancelled choice clears both boxes.
	''' </summary>
	Private Sub CmdMag_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdMag.Click
		Dim FromFrmDArboElem As FrmDArboElem
		
		SelectGroupe = False
		NumDElem = 10
        FromFrmDArboElem = New FrmDArboElem
		FromFrmDArboElem.ShowDialog()
        If RetourValide Then
            TxtMag0.Text = FromFrmDArboElem.LblChoix0.Text
            TxtMag1.Text = FromFrmDArboElem.LblChoix1.Text
        Else
            TxtMag0.Text = ""
            TxtMag1.Text = ""
        End If
		FromFrmDArboElem.Close()
		FromFrmDArboElem.Dispose()
	End Sub
	
	''' <summary>
	''' Loads the slip lines for the part whose slip etat is not 2, with the fewest issued first.
	''' </summary>
	Private Sub RemplirC1FGBS()
		Dim rs As DataSet

        OuvrirDataSet("select bs.num_bs,nl_bs,bs.id_elem,qte_bs,qs_bs,bs.demandeur,lignes_bs.objet from lignes_bs,bs where lignes_bs.num_bs=bs.num_bs and id_piece =" & FcStr(vgIdPiece) & " and bs.etat <> 2 order by qs_bs,bs.num_bs,nl_bs", rs)
        RemplirC1FG_DS(C1FGBS, rs, 1, 0, 7, New Short() {0, 1, 2, 3, 4, 5, 6}, New Char() {"T"c, "T"c, "T"c, "S"c, "S"c, "T"c, "T"c}, True)
        rs.Dispose()
	End Sub
	
	Private Sub TxtPieces15_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPieces15.DoubleClick
		DoubleClicChampDate(TxtPieces15)
	End Sub
	
	''' <summary>
	''' TxtPieces7 holds a date and a time, so it uses the DH helpers, while TxtPieces15 holds only
	''' a date.
	''' </summary>
	Private Sub TxtPieces7_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPieces7.DoubleClick
		DoubleClicChampDH(TxtPieces7)
	End Sub
	
	Private Sub TxtPieces15_Leave(ByVal sender As Object, ByVal E As System.EventArgs) Handles TxtPieces15.Leave
		QuitteChampDate(TxtPieces15)
	End Sub
	
	Private Sub TxtPieces7_Leave(ByVal sender As Object, ByVal E As System.EventArgs) Handles TxtPieces7.Leave
		QuitteChampDH(TxtPieces7)
	End Sub
	
	''' <summary>
	''' One handler serves both date boxes, and ChangeChampDate receives the box as sender.
	''' </summary>
	Private Sub TxtPieces_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtPieces15.TextChanged, TxtPieces7.TextChanged
		ChangeChampDate(eventSender)
	End Sub
	
	''' <summary>
	''' Cancel clears RetourValide and closes without writing anything.
	''' </summary>
	Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        RetourValide = False
		Me.Close()
	End Sub
	
	''' <summary>
	''' sender.Checked is late-bound, which Option Strict Off allows. Option 0 shows the location
	''' boxes without the chooser and refills them with the part's defaults, overwriting any earlier
	''' choice.
	''' </summary>
	Private Sub RdbPiece0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbPiece0.Click
		If sender.Checked Then
			TxtMag0.Visible = True
			TxtMag1.Visible = True
			CmdMag.Visible = False
			C1FGBS.Visible = False
			CmdBS.Visible = False
			ChkEmplDef.Visible = False
			TxtMag0.Text = strMagDef
			TxtMag1.Text = strAdrDef
		End If
	End Sub
	
	''' <summary>
	''' Option 1 keeps the current box text and adds the chooser and the make-default checkbox.
	''' </summary>
	Private Sub RdbPiece1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbPiece1.Click
		If sender.Checked Then
			TxtMag0.Visible = True
			TxtMag1.Visible = True
			CmdMag.Visible = True
			C1FGBS.Visible = False
			CmdBS.Visible = False
			ChkEmplDef.Visible = True
		End If
	End Sub
	
	''' <summary>
	''' Option 2 swaps the location inputs for the slip grid and its button.
	''' </summary>
	Private Sub RdbPiece2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbPiece2.Click
		If sender.Checked Then
			TxtMag0.Visible = False
			TxtMag1.Visible = False
			CmdMag.Visible = False
			ChkEmplDef.Visible = False
			C1FGBS.Visible = True
			CmdBS.Visible = True
		End If
	End Sub
    End Class
