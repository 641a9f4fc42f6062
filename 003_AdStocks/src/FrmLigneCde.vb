' Edits one order line in a modal dialog, either a stocked-part line or a title/subtitle line. The
' work is driven by global state (vgIdCde, vgIdPiece, vgTypeLigneCde, vgActionLigneCde,
' vgEtatCde), which the caller sets before calling PreChargement and showing the form.
' PreChargement reads the order's creation date first, because the budget list and the default
' budget lookup filter on it. It then fills combos and labels and, for a new line, proposes
' quantity, price, unit, discount, VAT, delivery date and budget from the part, the supplier
' catalogue and the order. The validate button writes the line, part, replenishment-request and
' catalogue rows in one transaction, then flags and recalculates the affected budgets outside it.
' The outcome reaches the caller through the global RetourValide.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Friend Class FrmLigneCde
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' True when the supplier catalogue already holds a row for this part and supplier, and also
	''' for an edited line, so validation updates that row instead of inserting one.
	''' </summary>
	Private bDejaDansCatalog As Boolean
	''' <summary>
	''' Creation date of the order, loaded at the start of PreChargement; the budget combos only
	''' list budgets whose period contains it.
	''' </summary>
	Private DateCreaCde As Date

    ''' <summary>
    ''' Index 0 is saved as no unit (null), and index 1 opens unit maintenance (NumDElem 9), after
    ''' which the list is refilled and reset to 0. Higher indexes are real units whose val_conv is
    ''' copied into the coefficient field TxtPieces6.
    ''' </summary>
    Private Sub CboUnite_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboUnite.SelectedIndexChanged
        If CboUnite.SelectedIndex = 1 Then
            NumDElem = 9
            Dim frmElem As New FrmDElem
            frmElem.ShowDialog()
            RemplirCbo("u_stocks", "id_unit", "", CboUnite, True, False, True)
            CboUnite.SelectedIndex = 0
        ElseIf CboUnite.SelectedIndex > 1 Then
            Dim rstUnite As DataSet

            'Si on est sur la recherche dans le catalogue - et le contexte change la valeur faut donc garder
            On Error Resume Next
            ' If the unit has no row, the errors are skipped and the coefficient keeps its
            ' previous value.
            OuvrirDataSet("select val_conv from u_stocks where id_unit=" & FcStr(CboUnite.Text), rstUnite)
            TxtPieces6.text = AfficheNum(5, rstUnite.Tables(0).Rows(0).Item(0))

            rstUnite.Dispose()
        End If
    End Sub

	''' <summary>
	''' Rebuilds one budget combo: Index 0 fills CboBudget0 (part lines) and any other value fills
	''' CboBudget1. The two fixed strings take indexes 0 and 1, so budgets start at index 2, which
	''' is what the save code tests with SelectedIndex &gt; 1.
	''' </summary>
	Private Sub RemplirCboBudgets(ByRef Index As Short)
		
		If Index = 0 Then
			CboBudget0.Items.Clear()
			CboBudget0.Items.Add(LireChaine(109))
			CboBudget0.Items.Add(LireChaine(56))
		Else
			CboBudget1.Items.Clear()
			CboBudget1.Items.Add(LireChaine(109))
			CboBudget1.Items.Add(LireChaine(56))
		End If
		
		Dim rstBudget As DataSet
		' Only active budgets (etat_bud = 1) whose date_inf to date_sup range contains the order
		' creation date are offered, ordered by account and then by latest start.
		Dim SelectQ As String = " where etat_bud = 1 and"
		SelectQ = SelectQ & " date_inf <= " & FcDate(1, DateCreaCde) & " and date_sup >= " & FcDate(1, DateCreaCde)
		
		OuvrirDataSet("select id_cptimp,date_inf,date_sup from budgets_cdes " & SelectQ & " order by id_cptimp,date_inf desc", rstBudget)
		Dim i As Integer
		For i = 0 To rstBudget.Tables(0).Rows.Count - 1
			If Index = 0 Then
                ' Entries read "id : start - end". When AfficheDate gives 10-character dates, the
                ' part after the id is 26 characters, which the save code relies on to split the
                ' text back apart.
                CboBudget0.Items.Add(rstBudget.Tables(0).Rows(i).Item(0) & " : " & AfficheDate(0, rstBudget.Tables(0).Rows(i).Item(1)) & " - " & AfficheDate(0, rstBudget.Tables(0).Rows(i).Item(2)))
			Else
                CboBudget1.Items.Add(rstBudget.Tables(0).Rows(i).Item(0) & " : " & AfficheDate(0, rstBudget.Tables(0).Rows(i).Item(1)) & " - " & AfficheDate(0, rstBudget.Tables(0).Rows(i).Item(2)))
			End If
		Next 
		rstBudget.Dispose()
	End Sub
	
	''' <summary>
	''' Fills the form from the globals and the database and must run before the form is shown.
	''' Proposed values are only computed when vgActionLigneCde is 0, that is, when a new line is
	''' being created.
	''' </summary>
	Public Sub PreChargement()
		
		Dim rstTemp As DataSet
		Dim NewQte As Decimal
		Dim ValTva As Decimal
		Dim lID As String
		Dim QteMinAV As Decimal
		
        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
		
		Me.Text = LireChaine(477)
        'Date de création de la commande (germe par défaut pour les dates budgétaires)
        OuvrirDataSet("select dcde from commandes where n_cde =" & FcStr(vgIdCde), rstTemp)
        ' Loaded before RemplirCboBudgets runs, since both the list and the default budget lookup
        ' below filter on this date.
        DateCreaCde = rstTemp.Tables(0).Rows(0).Item(0)
        rstTemp.Dispose()

        If vgTypeLigneCde = 0 Then 'Ligne de pièce
            RemplirCbo("u_stocks", "id_unit", "", CboUnite, True, False, True)

            RemplirCboBudgets(0)

            FraType0.Visible = True

            LblPieces0.Text = LireChaine(320) 'N°
            LblPieces1.Text = LireChaine(28) 'Piece
            LblPieces25.Text = LireChaine(29) 'Designation
            LblPieces2.Text = LireChaine(204) 'Qte commandée
            LblPieces3.Text = LireChaine(114) 'Prix unitaire
            LblPieces23.Text = LireChaine(102)  'Remise
            LblPieces4.Text = LireChaine(101)  'TVA
            LblPieces5.Text = LireChaine(300) 'Ref tiers
            LblPieces6.Text = LireChaine(123) 'Unite
            LblPieces7.Text = LireChaine(338) 'Coeff
            LblPieces8.Text = LireChaine(31) 'Date de livraison
            LblPieces9.Text = LireChaine(896) 'Mt total prévisionnel
            LblPieces10.Text = LireChaine(436) 'Mt facturé
            LblPieces11.Text = LireChaine(478) 'Qte facturée
            LblPieces12.Text = LireChaine(447) 'Qte restant à recevoir

            TxtPieces1.Text = vgIdPiece

            If vgActionLigneCde = 0 Then 'Cas de la création d'une ligne de cde

                OuvrirDataSet("select politique,qte_stock,qt_cde,qt_achat,seuil,v_tva,des_piece from pieces where id_piece=" & FcStr(vgIdPiece), rstTemp)

                TxtPieces22.text = rstTemp.Tables(0).Rows(0).Item(6)
                ' A quantity is proposed only while TxtPieces2 is still empty; the part's
                ' politique column selects how it is computed.
                If TxtPieces2.text = "" Then 'On ne passe pas par le catalogue fournisseur
                    If rstTemp.Tables(0).Rows(0).Item(0) = 0 Then   'Politique: Qte à couvrir la VA
                        TxtPieces2.text = "1"
                    ElseIf rstTemp.Tables(0).Rows(0).Item(0) = 1 Then 'Politique: Qte à couvrir la VA + achats à venir
                        QteMinAV = rstTemp.Tables(0).Rows(0).Item(3)
                        ' Forced to 1 when not positive, so the loop below always ends.
                        If QteMinAV <= 0 Then QteMinAV = 1
                        NewQte = 0
                        ' Adds the minimum purchase quantity at least once, and keeps adding until
                        ' stock plus ordered plus NewQte reaches the threshold. Example: stock 3,
                        ' ordered 2, threshold 10 and minimum 4 give 4 (9 < 10), then 8 (13), so 8
                        ' is proposed.
                        Do 
                            NewQte = NewQte + QteMinAV
                        Loop While rstTemp.Tables(0).Rows(0).Item(1) + rstTemp.Tables(0).Rows(0).Item(2) + NewQte < rstTemp.Tables(0).Rows(0).Item(4)
                        TxtPieces2.text = NewQte
                    Else 'Politique: Qte à couvrir les achats à venir
                        ' Purchase quantity minus stock and already-ordered quantity, e.g. 10 - (3
                        ' + 2) = 5; a result of 0 or less falls back to 1.
                        TxtPieces2.text = rstTemp.Tables(0).Rows(0).Item(3) - (rstTemp.Tables(0).Rows(0).Item(1) + rstTemp.Tables(0).Rows(0).Item(2))
                        If CDec(TxtPieces2.text) <= 0 Then TxtPieces2.text = "1"
                    End If
                End If

                If IsDBNull(rstTemp.Tables(0).Rows(0).Item(5)) Then
                    ValTva = 0
                Else
                    ValTva = rstTemp.Tables(0).Rows(0).Item(5)
                End If
                rstTemp.Dispose()

                'Récupération des infos dans le catalogue
                bDejaDansCatalog = LireInfoCatalogue()

                ' Without a catalogue row, price and unit come from the part and the coefficient
                ' is 1; delivery date and discount come from the order.
                If Not bDejaDansCatalog Then
                    OuvrirDataSet("select prix,id_unit from pieces where id_piece=" & FcStr(vgIdPiece), rstTemp)
                    TxtPieces3.text = AfficheNum(7, rstTemp.Tables(0).Rows(0).Item(0))
                    If IsDBNull(rstTemp.Tables(0).Rows(0).Item(1)) Then
                        CboUnite.SelectedIndex = 0
                    Else
                        CboUnite.Text = rstTemp.Tables(0).Rows(0).Item(1)
                    End If

                    rstTemp.Dispose()
                    TxtPieces6.text = "1"
                    OuvrirDataSet("select dlivrdem,remise from commandes where n_cde=" & FcStr(vgIdCde), rstTemp)
                    TxtPieces8.text = AfficheDate(0, rstTemp.Tables(0).Rows(0).Item(0))
                    TxtPieces4.text = AfficheNum(4, rstTemp.Tables(0).Rows(0).Item(1))
                    rstTemp.Dispose()

                End If
            Else
                ' An edited line is treated as already catalogued, so validation updates the
                ' catalogue row rather than inserting one.
                bDejaDansCatalog = True
            End If
        Else 'Ligne de type titre ou sous titre ou libre
            FraType1.Visible = True
            RemplirCboBudgets(1)
            LblPieces13.Text = LireChaine(320) 'N°
            LblPieces14.Text = LireChaine(29) 'Designation
            LblPieces15.Text = LireChaine(204) 'Volume
            LblPieces16.Text = LireChaine(114) 'Prix unitaire
            LblPieces24.Text = LireChaine(102) 'Remise
            LblPieces17.Text = LireChaine(101) 'TVA
            LblPieces18.Text = LireChaine(31) 'Date de livraison
            LblPieces19.Text = LireChaine(896) 'Mt total prévisionnel
            LblPieces20.Text = LireChaine(436) 'Mt facturé
            LblPieces21.Text = LireChaine(478) 'Qte facturée
            LblPieces22.Text = LireChaine(447) 'Qte restant à recevoir

            RdbType0.Text = LireChaine(479)
            RdbType1.Text = LireChaine(480)

            ' A new title line starts with volume 1 and price 0, with delivery date and discount
            ' taken from the order and the title option preselected.
            If vgActionLigneCde = 0 Then
                TxtPieces13.text = "1"
                TxtPieces14.text = "0"
                OuvrirDataSet("select dlivrdem,remise from commandes where n_cde=" & FcStr(vgIdCde), rstTemp)
                TxtPieces17.text = AfficheDate(0, rstTemp.Tables(0).Rows(0).Item(0))
                TxtPieces15.text = AfficheNum(4, rstTemp.Tables(0).Rows(0).Item(1))
                rstTemp.Dispose()
                RdbType0.Checked = True

                ValTva = 0
            End If
        End If
		
		If vgActionLigneCde = 0 Then
			
			' VAT priority for a new part line: catalogue VAT already in TxtPieces20 wins, then
			' the order's VAT, then the part's, then 0. Title lines take the order's VAT or 0.
			OuvrirDataSet("select id_cptimp,date_inf,date_sup,v_tva from commandes where n_cde=" & FcStr(vgIdCde), rstTemp)
			If Not IsDBNull(rstTemp.Tables(0).Rows(0).Item(3)) Then ValTva = rstTemp.Tables(0).Rows(0).Item(3)
			If vgTypeLigneCde = 0 Then
				If TxtPieces20.text = "" Then TxtPieces20.text = ValTva
			Else
				TxtPieces21.text = ValTva
			End If
			
			' When the order has no budget, a part line uses the budget account of its part
			' family. It picks the active budget covering the order date with the latest start,
			' and index 0 stays selected if nothing matches.
			If IsDBNull(rstTemp.Tables(0).Rows(0).Item(0)) Then
				If vgTypeLigneCde = 0 Then
					
					rstTemp.Dispose()
					OuvrirDataSet("select pieces.id_grfp,pieces.id_fp,id_cptimp from pieces,fpieces where pieces.id_grfp=fpieces.id_grfp and pieces.id_fp=fpieces.id_fp and id_piece=" & FcStr(vgIdPiece), rstTemp)
					If rstTemp.Tables(0).Rows.Count > 0 Then
						CboBudget0.SelectedIndex = 0
						If Not IsDBNull(rstTemp.Tables(0).Rows(0).Item(2)) Then
							lID = rstTemp.Tables(0).Rows(0).Item(2)
							rstTemp.Dispose()
							OuvrirDataSet("select date_inf,date_sup from budgets_cdes where id_cptimp=" & FcStr(lID) & " and etat_bud=1 and date_inf <=" & FcDate(1, DateCreaCde) & " and date_sup >=" & FcDate(1, DateCreaCde) & " order by date_inf desc", rstTemp)
							If rstTemp.Tables(0).Rows.Count > 0 Then CboBudget0.text = lID & " : " & AfficheDate(0, rstTemp.Tables(0).Rows(0).Item(0)) & " - " & AfficheDate(0, rstTemp.Tables(0).Rows(0).Item(1))
						End If
					End If
				Else
					CboBudget1.SelectedIndex = 0
				End If
			Else
				' Any error while showing the order's budget jumps to ErreurS, which selects index
				' 0 of CboBudget0 and resumes.
				On Error GoTo ErreurS
				If vgTypeLigneCde = 0 Then CboBudget0.text = rstTemp.Tables(0).Rows(0).Item(0) & " : " & AfficheDate(0, rstTemp.Tables(0).Rows(0).Item(1)) & " - " & AfficheDate(0, rstTemp.Tables(0).Rows(0).Item(2)) Else CboBudget1.text = rstTemp.Tables(0).Rows(0).Item(0) & " : " & AfficheDate(0, rstTemp.Tables(0).Rows(0).Item(1)) & " - " & AfficheDate(0, rstTemp.Tables(0).Rows(0).Item(2))
			End If
			rstTemp.Dispose()
			' A new line starts with nothing invoiced.
			TxtPieces9.text = "0"
			TxtPieces10.text = "0"
			TxtPieces18.text = "0"
			TxtPieces19.text = "0"
		End If
		
		Exit Sub
		
ErreurS: 
		CboBudget0.SelectedIndex = 0
		Resume Next
	End Sub
	
	''' <summary>
	''' Copies the catalogue row for the current part and supplier into the form and returns True;
	''' with no row it returns False and changes nothing. Columns are read by position (2 price, 3
	''' discount, 4 currency, 5 delay, 6 reference, 7 unit, 8 conversion, 9 VAT, 10 into
	''' TxtPieces7), matching the order the validation insert writes them.
	''' </summary>
	Private Function LireInfoCatalogue() As Boolean
		
		Dim rstCatalog As DataSet
		
		OuvrirDataSet("select * from catalogues where id_piece=" & FcStr(vgIdPiece) & " and id_tiers=" & FcStr(vgIdTiers), rstCatalog)
		
		If rstCatalog.Tables(0).Rows.Count > 0 Then
            Dim rstDev As DataSet
			TxtPieces4.text = AfficheNum(4, rstCatalog.Tables(0).Rows(0).Item(3))
			If Not IsDBNull(rstCatalog.Tables(0).Rows(0).Item(9)) Then
				TxtPieces20.text = rstCatalog.Tables(0).Rows(0).Item(9)
			End If
			TxtPieces5.text = AfficheStr(rstCatalog.Tables(0).Rows(0).Item(6))
			'En cas d'erreur faire un resume next car peut avoir une erreur si id_unit dans catalogue n'existe plus dans u_stock
            On Error Resume Next
			' Errors are skipped here, so a unit the combo cannot select leaves the combo as it
			' was while the remaining fields are still filled.
			If IsDBNull(rstCatalog.Tables(0).Rows(0).Item(7)) Then
				CboUnite.SelectedIndex = 0
				TxtPieces6.text = "1"
			Else
				CboUnite.text = rstCatalog.Tables(0).Rows(0).Item(7)
				TxtPieces6.text = AfficheNum(4, rstCatalog.Tables(0).Rows(0).Item(8))
			End If
			TxtPieces7.text = AfficheStr(rstCatalog.Tables(0).Rows(0).Item(10))

			'Pb de conversion
			If vgDeviseCde <> rstCatalog.Tables(0).Rows(0).Item(4) Then
                OuvrirDataSet("select v_change from devises where id_devise=" & FcStr(rstCatalog.Tables(0).Rows(0).Item(4)), rstDev)
				TxtPieces3.text = AfficheNum(7, rstCatalog.Tables(0).Rows(0).Item(2) * rstDev.Tables(0).Rows(0).Item(0))
                rstDev.Dispose()
			Else
				TxtPieces3.text = AfficheNum(7, rstCatalog.Tables(0).Rows(0).Item(2))
			End If
			'Remplacer la date livraison demandée de la commande
			If IsDBNull(rstCatalog.Tables(0).Rows(0).Item(5)) Then
                TxtPieces8.text = AfficheDate(0, vgDateCreaCde)
            Else
                TxtPieces8.text = AfficheDate(0, DateAdd(Microsoft.VisualBasic.DateInterval.Day, rstCatalog.Tables(0).Rows(0).Item(5), vgDateCreaCde))
            End If
			LireInfoCatalogue = True
		Else
			LireInfoCatalogue = False
		End If
        rstCatalog.Dispose()
		
	End Function
	
	''' <summary>
	''' Validates and saves the line. Both branches write inside vgTransaction; a failure rolls
	''' back, shows message 26 and returns without closing, leaving RetourValide unchanged.
	''' </summary>
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		
		Dim rstTemp As DataSet
		Dim lUnitCde As String
		Dim lIdCptImp As String
		Dim lDateInf As String
		Dim lDateSup As String
		Dim lValConv As Decimal
		Dim NewQte As Decimal
		Dim NewQteLivr As Decimal
		
		If vgTypeLigneCde = 0 Then 'C'est une ligne de type pièce
			
            ' Every numeric field must parse and the delivery date must be a date. Or does not
            ' short-circuit, so the CDec calls in the range test below rely on this test having
            ' passed first.
            If TxtPieces0.text = "" Or Not TesterNumerique_TxtBox(TxtPieces0) Or TxtPieces2.text = "" Or Not TesterNumerique_TxtBox(TxtPieces2) Or TxtPieces3.text = "" Or Not TesterNumerique_TxtBox(TxtPieces3) Or Not TesterNumerique_TxtBox(TxtPieces4) Or Not TesterNumerique_TxtBox(TxtPieces6) Or Not TesterNumerique_TxtBox(TxtPieces9) Or Not TesterNumerique_TxtBox(TxtPieces10) Or Not TesterNumerique_TxtBox(TxtPieces20) Or Not IsDate(TxtPieces8.text) Then
                Beep()
                Obj_Res_AdStocks.Message(26, "")
                Exit Sub
            ElseIf CShort(TxtPieces0.text) < 0 Or CDec(TxtPieces2.text) <= 0 Or CDec(TxtPieces3.text) < 0 Or CDec(TxtPieces4.text) < 0 Or CDec(TxtPieces6.text) <= 0 Or CDec(TxtPieces9.text) < 0 Or CDec(TxtPieces10.text) < 0 Or CDec(TxtPieces20.text) < 0 Then
                Beep()
                Obj_Res_AdStocks.Message(26, "")
                Exit Sub
            Else
				If CboUnite.SelectedIndex = 0 Then lUnitCde = "null" Else lUnitCde = FcStr(CboUnite.text)
				' The budget entry is split back into id and dates: the id is the text minus its
				' 26-character suffix. The +2 and +15 offsets count from the id after FcStr, so
				' they land on the two dates when FcStr lengthens the id by two characters.
				If CboBudget0.SelectedIndex > 1 Then
					lIdCptImp = FcStr(Mid(CboBudget0.text, 1, Len(CboBudget0.text) - 26))
					lDateInf = FcDate(1, Mid(CboBudget0.text, Len(lIdCptImp) + 2, 10))
					lDateSup = FcDate(1, Mid(CboBudget0.text, Len(lIdCptImp) + 15, 10))
				Else
					lIdCptImp = "null"
					lDateInf = "null"
					lDateSup = "null"
				End If
				
				'Détermination de NewQte: nouvelle qte
				
				'Cas soit d'ajout d'une quantité existant dans la commande, sinon = NewQte
				NewQte = CDec(TxtPieces2.text) * CDec(TxtPieces6.text)
				If vgActionLigneCde = 1 Then
					' On edit only the change counts: new stock quantity minus the stored vol_cde
					' times vconv_u, e.g. 12 - 5 x 2 = 2. lValConv receives qt_livr, used further
					' down for qt_alivrer.
					OuvrirDataSet("select vol_cde,vconv_u,qt_livr from lignes where n_cde=" & FcStr(vgIdCde) & " and id_ligne=" & TxtPieces0.Tag, rstTemp)
					NewQteLivr = CDec(TxtPieces2.text) * CDec(TxtPieces6.text) - (rstTemp.Tables(0).Rows(0).Item(0) * rstTemp.Tables(0).Rows(0).Item(1))
					lValConv = rstTemp.Tables(0).Rows(0).Item(2)
					rstTemp.Dispose()
				Else
					NewQteLivr = NewQte
				End If
				
				'Calcul quantité à acheter
				OuvrirDataSet("select gest_stock,qte_stock,qt_cde,seuil from pieces where id_piece=" & FcStr(vgIdPiece), rstTemp)
                Dim lTxtQtedaUpdate As String
                Dim lQtedaUpdate As Decimal
                Dim lQteRdem As Decimal
				If rstTemp.Tables(0).Rows(0).Item(0) = 1 Then 'Gestion stock de la pièce paramétrés
					' For parts with stock management, qt_da is threshold - stock - ordered - this
					' change, floored at 0; e.g. 10 - 3 - 2 - 4 = 1.
					lQtedaUpdate = rstTemp.Tables(0).Rows(0).Item(3) - rstTemp.Tables(0).Rows(0).Item(1) - rstTemp.Tables(0).Rows(0).Item(2) - NewQteLivr
					If lQtedaUpdate < 0 Then lQtedaUpdate = 0
                    lTxtQtedaUpdate = ",qt_da=" & FcNum(lQtedaUpdate)
				Else
                    lTxtQtedaUpdate = ""
				End If
				rstTemp.Dispose()
				
				vgTransaction = vgConnexion.BeginTransaction
				Try 
					If vgActionLigneCde = 0 Then 
                        ' Values are positional. mt_prev is quantity x price x (1 - discount/100),
                        ' e.g. 4 x 12.5 x 0.9 = 45.
                        ExecuteSQL("insert into lignes values(" & FcStr(vgIdCde) & "," & TxtPieces0.text & "," & FcStr(TxtPieces1.text) & "," & lUnitCde & "," & lIdCptImp & "," & lDateInf & "," & lDateSup & "," & FcDate(1, TxtPieces8.text) & ",0," & FcNum(TxtPieces2.text) & "," & FcNum(TxtPieces3.text) & "," & FcNum(TxtPieces4.text) & "," & FcNum(TxtPieces20.text) & "," & FcStr(TxtPieces5.text) & "," & FcStr(TxtPieces7.text) & ",0," & FcNum(TxtPieces2.text) & "," & FcNum(TxtPieces6.text) & "," & FcDate(1, TxtPieces8.text) & "," & FcNum(TxtPieces9.text) & ",null," & FcNum(CDec(TxtPieces2.text) * CDec(TxtPieces3.text) * (1 - (CDec(TxtPieces4.text) / 100))) & ",0," & FcNum(TxtPieces10.text) & ",0)")
                        ' With vgEtatCde 0 only qt_pcde grows. Otherwise qt_cde and qt_da are
                        ' updated, and the part's unfilled replenishment requests (qt_cde < qte)
                        ' are linked to this order.
                        If vgEtatCde = 0 Then
                            ExecuteSQL("update pieces set qt_pcde=qt_pcde+" & FcNum(NewQte) & " where id_piece=" & FcStr(vgIdPiece))
                        Else
                            ExecuteSQL("update pieces set qt_cde=qt_cde+" & FcNum(NewQte) & lTxtQtedaUpdate & " where id_piece=" & FcStr(vgIdPiece))
                            'Mise à jour des demandes de reappro*******
                            ExecuteSQL("update dempieces set qt_cde=qt_cde+" & FcNum(NewQte) & ",numcde=" & FcStr(vgIdCde) & ",dcde=" & FcDate(1, vgDateCreaCde) & " where id_piece=" & FcStr(vgIdPiece) & " and qt_cde<qte")
                        End If
                    Else
                        ' Remaining to receive is the ordered quantity minus qt_livr, floored at
                        ' 0.
                        lQteRdem = CDec(TxtPieces2.text) - lValConv
						If lQteRdem < 0 Then lQteRdem = 0
						ExecuteSQL("update lignes set id_ligne=" & TxtPieces0.text & ",id_unit=" & lUnitCde & ",id_cptimp=" & lIdCptImp & ",date_inf=" & lDateInf & ",date_sup=" & lDateSup & ",vol_cde=" & FcNum(TxtPieces2.text) & ",dlprev=" & FcDate(1, TxtPieces8.text) & ",prix=" & FcNum(TxtPieces3.text) & ",v_remise=" & FcNum(TxtPieces4.text) & ",v_tva=" & FcNum(TxtPieces20.text) & ",ref_tiers=" & FcStr(TxtPieces5.text) & ",comm=" & FcStr(TxtPieces7.text) & ",vconv_u=" & FcNum(TxtPieces6.text) & ",dd_livr=" & FcDate(1, TxtPieces8.text) & ",qt_alivrer=" & FcNum(lQteRdem) & ",qtefact=" & FcNum(TxtPieces9.text) & ",mt_prev=" & FcNum(CDec(TxtPieces2.text) * CDec(TxtPieces3.text) * (1 - (CDec(TxtPieces4.text) / 100))) & ",mt_fact=" & FcNum(TxtPieces10.text) & " where n_cde=" & FcStr(vgIdCde) & " and id_ligne=" & TxtPieces0.Tag)
                        ' Edits apply only the difference NewQteLivr, and requests are matched on
                        ' this order's number.
                        If vgEtatCde = 0 Then
                            ExecuteSQL("update pieces set qt_pcde=qt_pcde+" & FcNum(NewQteLivr) & " where id_piece=" & FcStr(vgIdPiece))
                        Else
                            ExecuteSQL("update pieces set qt_cde=qt_cde+" & FcNum(NewQteLivr) & lTxtQtedaUpdate & " where id_piece=" & FcStr(vgIdPiece))
                            ExecuteSQL("update dempieces set qt_cde=qt_cde+" & FcNum(NewQteLivr) & " where id_piece=" & FcStr(vgIdPiece) & " and numcde=" & FcStr(vgIdCde))
                        End If
                    End If

                    ' The catalogue row takes the values just entered, so the next new line for
                    ' this part and supplier is prefilled from them.
                    If bDejaDansCatalog Then
                        ExecuteSQL("update catalogues set prix_cat=" & FcNum(TxtPieces3.text) & ",v_remise=" & FcNum(TxtPieces4.text) & ",devise=" & FcStr(vgDeviseCde) & ",delai=" & DateDiff(Microsoft.VisualBasic.DateInterval.Day, vgDateCreaCde, CDate(TxtPieces8.text)) & ",ref_tiers=" & FcStr(TxtPieces5.text) & ",id_unite=" & lUnitCde & ",vconv_u=" & FcNum(TxtPieces6.text) & ",v_tva=" & FcNum(TxtPieces20.text) & " where id_piece = " & FcStr(vgIdPiece) & " and id_tiers = " & FcStr(vgIdTiers))
                    Else
                        ExecuteSQL("insert into catalogues values(" & FcStr(vgIdTiers) & "," & FcStr(vgIdPiece) & "," & FcNum(TxtPieces3.text) & "," & FcNum(TxtPieces4.text) & "," & FcStr(vgDeviseCde) & "," & DateDiff(Microsoft.VisualBasic.DateInterval.Day, vgDateCreaCde, CDate(TxtPieces8.text)) & "," & FcStr(TxtPieces5.text) & "," & lUnitCde & "," & FcNum(TxtPieces6.text) & "," & FcNum(TxtPieces20.text) & ",'',0)")
                    End If
                    vgTransaction.Commit()
				Catch 
					vgTransaction.Rollback()
					Obj_Res_AdStocks.Message(26, "")
					
					Exit Sub
				End Try

                ' Runs after commit, outside the transaction, and only when vgEtatCde is 1 or
                ' more. The chosen budget gets etat_bud 2, and so does the earlier budget kept in
                ' the Tag when an edit moved the line away from it (over 25 characters means the
                ' Tag holds a budget entry). RecalculBudgets then runs.
                If (lIdCptImp <> "null" Or (vgActionLigneCde = 1 And Len(CboBudget0.Tag) > 25)) And vgEtatCde >= 1 Then
                    ExecuteSQL("update budgets_cdes set etat_bud=2 where id_cptimp=" & lIdCptImp & " and date_inf=" & lDateInf & " and date_sup=" & lDateSup & " and etat_bud=1")
                    'Recalcul de l'ancien budget
                    If vgActionLigneCde = 1 Then
                        If CboBudget0.Text <> CboBudget0.Tag And Len(CboBudget0.Tag) > 25 Then
                            lIdCptImp = FcStr(Mid(CType(CboBudget0.Tag, String), 1, Len(CboBudget0.Tag) - 26))
                            lDateInf = FcDate(1, Mid(CType(CboBudget0.Tag, String), Len(lIdCptImp) + 2, 10))
                            lDateSup = FcDate(1, Mid(CType(CboBudget0.Tag, String), Len(lIdCptImp) + 15, 10))
                            ExecuteSQL("update budgets_cdes set etat_bud=2 where id_cptimp=" & lIdCptImp & " and date_inf=" & lDateInf & " and date_sup=" & lDateSup & " and etat_bud=1")
                        End If
                    End If
                    RecalculBudgets(True)
                End If

				' vgBoolCalcEcrPiece is raised only for part lines.
				RetourValide = True
				vgBoolCalcEcrPiece = True
			End If
		Else 'C'est une ligne de type titre ou sous-titre ou libre
			
            ' Same checks for title lines; here TxtPieces21 (VAT) is tested only as a number, not
            ' for range.
            If TxtPieces11.text = "" Or Not TesterNumerique_TxtBox(TxtPieces11) Or TxtPieces13.text = "" Or Not TesterNumerique_TxtBox(TxtPieces13) Or TxtPieces14.text = "" Or Not TesterNumerique_TxtBox(TxtPieces14) Or Not TesterNumerique_TxtBox(TxtPieces15) Or Not TesterNumerique_TxtBox(TxtPieces18) Or Not TesterNumerique_TxtBox(TxtPieces19) Or Not TesterNumerique_TxtBox(TxtPieces21) Or Not IsDate(TxtPieces17.text) Then
                Beep()
                Obj_Res_AdStocks.Message(26, "")
                Exit Sub
            ElseIf CShort(TxtPieces11.text) < 0 Or CDec(TxtPieces13.text) <= 0 Or CDec(TxtPieces14.text) < 0 Or CDec(TxtPieces15.text) < 0 Or CDec(TxtPieces18.text) < 0 Or CDec(TxtPieces19.text) < 0 Then
                Beep()
                Obj_Res_AdStocks.Message(26, "")
                Exit Sub
            Else
				If CboBudget1.SelectedIndex > 1 Then
					lIdCptImp = FcStr(Mid(CboBudget1.text, 1, Len(CboBudget1.text) - 26))
					lDateInf = FcDate(1, Mid(CboBudget1.text, Len(lIdCptImp) + 2, 10))
					lDateSup = FcDate(1, Mid(CboBudget1.text, Len(lIdCptImp) + 15, 10))
				Else
					lIdCptImp = "null"
					lDateInf = "null"
					lDateSup = "null"
				End If
				
                ' lUnitCde carries type_ligne here: 1 for title, 2 for subtitle.
                If RdbType0.Checked Then
                    lUnitCde = 1 'Titre
                Else
                    lUnitCde = 2 'Sous titre
                End If

				vgTransaction = vgConnexion.BeginTransaction
				Try 
					If vgActionLigneCde = 0 Then 
                        ' Unit and part are null and vconv_u is 1; TxtPieces16 goes to comm and
                        ' TxtPieces12 to lib_mo.
                        ExecuteSQL("insert into lignes values(" & FcStr(vgIdCde) & "," & TxtPieces11.text & ",null,null," & lIdCptImp & "," & lDateInf & "," & lDateSup & "," & FcDate(1, TxtPieces17.text) & "," & lUnitCde & "," & FcNum(TxtPieces13.text) & "," & FcNum(TxtPieces14.text) & "," & FcNum(TxtPieces15.text) & "," & FcNum(TxtPieces21.text) & ",null," & FcStr(TxtPieces16.text) & ",0," & FcNum(TxtPieces13.text) & ",1," & FcDate(1, TxtPieces17.text) & "," & FcNum(TxtPieces18.text) & "," & FcStr(TxtPieces12.text) & "," & FcNum(CDec(TxtPieces13.text) * CDec(TxtPieces14.text) * (1 - (CDec(TxtPieces15.text) / 100))) & ",0," & FcNum(TxtPieces19.text) & ",0)")
					Else
						' qt_alivrer is computed by the database as the new volume minus the
						' stored qt_livr.
						ExecuteSQL("update lignes set id_ligne=" & TxtPieces11.text & ",id_cptimp=" & lIdCptImp & ",date_inf=" & lDateInf & ",date_sup=" & lDateSup & ",type_ligne=" & lUnitCde & ",vol_cde=" & FcNum(TxtPieces13.text) & ",dlprev=" & FcDate(1, TxtPieces17.text) & ",prix=" & FcNum(TxtPieces14.text) & ",v_remise=" & FcNum(TxtPieces15.text) & ",v_tva=" & FcNum(TxtPieces21.text) & ",comm=" & FcStr(TxtPieces16.text) & ",dd_livr=" & FcDate(1, TxtPieces17.text) & ",qt_alivrer=" & FcNum(TxtPieces13.text) & "-qt_livr,qtefact=" & FcNum(TxtPieces18.text) & ",mt_prev=" & FcNum(CDec(TxtPieces13.text) * CDec(TxtPieces14.text) * (1 - (CDec(TxtPieces15.text) / 100))) & ",mt_fact=" & FcNum(TxtPieces19.text) & ",lib_mo=" & FcStr(TxtPieces12.text) & " where n_cde=" & FcStr(vgIdCde) & " and id_ligne=" & TxtPieces11.Tag)
					End If
					vgTransaction.Commit()
				Catch 
					vgTransaction.Rollback()
					Obj_Res_AdStocks.Message(26, "")
					
					Exit Sub
				End Try
				' Same budget flagging as for part lines, using CboBudget1 and its Tag.
				If (lIdCptImp <> "null" Or (vgActionLigneCde = 1 And Len(CboBudget1.Tag) > 25)) And vgEtatCde >= 1 Then
					ExecuteSQL("update budgets_cdes set etat_bud=2 where id_cptimp=" & lIdCptImp & " and date_inf=" & lDateInf & " and date_sup=" & lDateSup & " and etat_bud=1")
					'Recalcul de l'ancien budget
					If vgActionLigneCde = 1 Then
						If CboBudget1.Text <> CboBudget1.Tag And Len(CboBudget1.Tag) > 25 Then
							lIdCptImp = FcStr(Mid(CType(CboBudget1.Tag, String), 1, Len(CboBudget1.Tag) - 26))
							lDateInf = FcDate(1, Mid(CType(CboBudget1.Tag, String), Len(lIdCptImp) + 2, 10))
							lDateSup = FcDate(1, Mid(CType(CboBudget1.Tag, String), Len(lIdCptImp) + 15, 10))
							ExecuteSQL("update budgets_cdes set etat_bud=2 where id_cptimp=" & lIdCptImp & " and date_inf=" & lDateInf & " and date_sup=" & lDateSup & " and etat_bud=1")
						End If
					End If
					RecalculBudgets(True)
				End If
				
				RetourValide = True
				
			End If
			
		End If
		
        ' Closing ends the dialog and leaves its fields for the caller to read (RetourValide is global).
        Me.Close()
		
	End Sub

    ''' <summary>
    ''' Both delivery-date fields share the date helpers for leaving, typing and double-click.
    ''' </summary>
    Private Sub TxtPieces178_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPieces17.Leave, TxtPieces8.Leave
        QuitteChampDate(sender)
    End Sub

    Private Sub TxtPieces_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtPieces17.TextChanged, TxtPieces8.TextChanged
        ChangeChampDate(eventSender)
    End Sub

    Private Sub TxtPieces_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtPieces17.DoubleClick, TxtPieces8.DoubleClick
        DoubleClicChampDate(eventSender)
    End Sub

    ''' <summary>
    ''' The supplier reference is stored upper-case in both lignes and the catalogue.
    ''' </summary>
    Private Sub TxtPieces5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPieces5.Leave
        TxtPieces5.text = UCase(TxtPieces5.text)
    End Sub

    ''' <summary>
    ''' Index 1 opens budget maintenance (NumDElem 25) and then rebuilds the list. Rebuilding clears
    ''' the selection, so the line saves with no budget until another entry is picked.
    ''' </summary>
    Private Sub CboBudget0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboBudget0.SelectedIndexChanged
        If CboBudget0.SelectedIndex = 1 Then
            NumDElem = 25
            Dim frmElem As New FrmDElem
            frmElem.ShowDialog()
            RemplirCboBudgets(0)
        End If
    End Sub

    ''' <summary>
    ''' Same as CboBudget0 for the title-line combo.
    ''' </summary>
    Private Sub CboBudget1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboBudget1.SelectedIndexChanged
        If CboBudget1.SelectedIndex = 1 Then
            NumDElem = 25
            Dim frmElem As New FrmDElem
            frmElem.ShowDialog()
            RemplirCboBudgets(1)
        End If
    End Sub

    ''' <summary>
    ''' Cancel writes nothing and reports failure to the caller.
    ''' </summary>
    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        RetourValide = False
        Me.Close()
    End Sub
End Class
