' Lets the user build a list of spare parts to receive into the current store and address, then
' books them into stock in one database transaction. The upper grid C1FGPieces lists candidate
' parts chosen by one of three filters: equipment element, part family, or supplier catalogue. The
' lower grid C1FGChoix holds the chosen parts with quantity, unit price and designation.
' Validation updates stock, weighted average price and reorder quantity, and logs a movement for
' each stock-managed row. After commit, it opens the lot dialog for each lot-managed part.
' Settings and results pass through shared globals such as RetourValide, vgIdPiece and
' vgIdMagasin.
Option Strict Off
Option Explicit On
Imports C1.Win.C1FlexGrid
Friend Class FrmEntrerPieces
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Shows the shared element search dialog and copies into TxtFiltre the id matching the kind of
	''' selection it reports in TypeSelEquip. SelGrEquip and vgInutilisableOK are set before the
	''' dialog opens.
	''' </summary>
	Private Sub CmdFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFiltre.Click
		SelGrEquip = 3
		vgInutilisableOK = True
		vgFrmRechElem.ShowDialog()
		
		If RetourValide Then
			' Cases 2 and 3 only copy an id for display; AffichePiecesChoix builds those two
			' filters from vgIdGroupeEquip and vgIdFamilleEquip, not from TxtFiltre.
			Select Case TypeSelEquip
				Case 0
					TxtFiltre.Text = vgIdElem
				Case 1
					TxtFiltre.Text = vgIdElem
				Case 2
					TxtFiltre.Text = vgIdGroupeEquip
				Case 3
					TxtFiltre.Text = vgIdFamilleEquip
				Case 4
					TxtFiltre.Text = "*"
			End Select
			
			' If the radio is already checked, the list is refreshed directly. Otherwise
			' PerformClick checks it, and RdbFiltre0_Click does the refresh, so the list loads
			' only once.
			If RdbFiltre0.Checked Then
				AffichePiecesChoix()
			Else
				RdbFiltre0.PerformClick()
			End If
		End If
		
	End Sub
	
	''' <summary>
	''' Lets the user pick a part group and family. A specific choice fills both boxes with ids, the
	''' second option sets both to "*" (all families), and any other option clears them, which
	''' selects parts with no group.
	''' </summary>
	Private Sub CmdGrFam_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdGrFam.Click
		NumDElem = 6
		
		Dim FrmChFam As New FrmChoixDArbo
		
		FrmChFam.ShowDialog()
		
		If RetourValide Then
			If FrmChFam.RdbChoix0.Checked Then
				TxtFam0.Text = vgIdGroupe
				TxtFam1.Text = vgIdFamille
			Else
				If FrmChFam.RdbChoix1.Checked Then
					TxtFam0.Text = "*"
					TxtFam1.Text = "*"
				Else
					TxtFam0.Text = ""
					TxtFam1.Text = ""
				End If
			End If
			If RdbFiltre1.Checked Then
				AffichePiecesChoix()
			Else
				RdbFiltre1.PerformClick()
			End If
		End If
		' The dialog is created here, so it is closed and disposed on both the OK and cancel
		' paths.
		FrmChFam.Close()
		FrmChFam.Dispose()
		
	End Sub
	
	''' <summary>
	''' Books every row of C1FGChoix into stock. Columns are 0 quantity, 1 part id and 2 unit price.
	''' Rows start at 1 because row 0 is the header.
	''' </summary>
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		Dim CptLotP, J As Short
		Dim IdPiece As String
		Dim QTeEntrer, QtDa, QteStock, PuHt, PAMP As Decimal
		Dim RsPieces, RsStock As DataSet
		Dim QteStr As String
		Dim Qte_Avant_Entree As Decimal
		
		' CptLotP counts lot-managed parts, so the second loop can stop once all of them have had
		' their lot dialog.
		CptLotP = 0
		J = 1
		vgTransaction = vgConnexion.BeginTransaction
		Try
			' With only the header row, Rows.Count is 1 and the loop body never runs, so an empty
			' transaction is committed.
			Do Until J = C1FGChoix.Rows.Count
				C1FGChoix.Row = J
				IdPiece = C1FGChoix.Item(J, 1)
				QTeEntrer = C1FGChoix.Item(J, 0)
				PuHt = C1FGChoix.Item(J, 2)
				
				' Columns read below by index: 0 gest_stock, 1 qte_stock, 2 prix, 3 qt_cde, 4
				' seuil, 5 aveclot.
				OuvrirDataSet("select gest_stock,qte_stock,prix,qt_cde,seuil,aveclot from pieces where id_piece=" & FcStr(IdPiece), RsPieces)
				' Parts whose gest_stock is not 1 are skipped entirely: no stock, movement or
				' price change.
				If RsPieces.Tables(0).Rows(0).Item(0) = 1 Then
					
					If RsPieces.Tables(0).Rows(0).Item(5) = 1 Then
						CptLotP = CptLotP + 1
					End If
					
					Qte_Avant_Entree = RsPieces.Tables(0).Rows(0).Item(1)
					
					' Stock is kept per store, address and part. An existing row is incremented,
					' otherwise a new row is inserted with the entered quantity.
					OuvrirDataSet("select qte_stockee from stock where id_mag=" & FcStr(vgIdMagasin) & " and id_adr=" & FcStr(vgIdAdresse) & " and id_piece=" & FcStr(IdPiece), RsStock)
					If RsStock.Tables(0).Rows.Count > 0 Then
						ExecuteSQL("update stock set qte_stockee=qte_stockee + " & FcNum(QTeEntrer) & " where id_adr=" & FcStr(vgIdAdresse) & " and id_mag=" & FcStr(vgIdMagasin) & " and id_piece=" & FcStr(IdPiece))
					Else
						ExecuteSQL("insert into stock values(" & FcStr(IdPiece) & "," & FcStr(vgIdMagasin) & "," & FcStr(vgIdAdresse) & "," & FcNum(QTeEntrer) & ")")
					End If
					RsStock.Dispose()
					
					' When stock was negative, the new stock is taken as the entered quantity and
					' the price is reset to the entry price. Example: before -2, entering 5 gives
					' QteStock 5 and a movement quantity of 7.
					If Qte_Avant_Entree < 0 Then
						QteStock = QTeEntrer
						QTeEntrer = QTeEntrer - Qte_Avant_Entree
						PAMP = PuHt
					Else
						' Weighted average price example: 10 on hand at price 4, plus 5 entered at
						' 7, gives QteStock 15 and PAMP (40 + 35) / 15 = 5.
						QteStock = QTeEntrer + Qte_Avant_Entree
						PAMP = (Qte_Avant_Entree * RsPieces.Tables(0).Rows(0).Item(2) + (QTeEntrer * PuHt)) / QteStock
					End If
					
					' Quantity still to request is threshold minus new stock minus quantity on
					' order, floored at 0. Example: seuil 20, stock 15, qt_cde 3 gives 2.
					QtDa = (RsPieces.Tables(0).Rows(0).Item(4) - QteStock) - (RsPieces.Tables(0).Rows(0).Item(3))
					If QtDa < 0 Then QtDa = 0
					
					QteStr = ",qte_stock=" & FcNum(QteStock) & ",qt_da=" & FcNum(QtDa)
					
					' The movement row records the possibly adjusted QTeEntrer, the resulting
					' stock, the unit price and the current store and address.
					ExecuteSQL("insert into mvts_pieces values(" & FcStr(IdPiece) & "," & FcStr(LireChaine(286)) & "," & FcDate(2, Now) & "," & FcNum(QTeEntrer) & "," & FcNum(QteStock) & "," & FcNum(PuHt) & ",null,null,null," & FcStr(vgIdMagasin) & "," & FcStr(vgIdAdresse) & ",null,null,null,5,null,null,null)")
					
					ExecuteSQL("update pieces set prix=" & FcNum(PAMP) & QteStr & " where id_piece=" & FcStr(IdPiece))
					
				End If
				RsPieces.Dispose()
				J = J + 1
			Loop 
			vgTransaction.Commit()
		Catch 
			vgTransaction.Rollback()
			Obj_Res_AdStocks.Message(285, "")
			Exit Sub
		End Try
		
		' Runs only after a successful commit. qte_stock is re-read so the lot dialog gets the
		' updated stock.
		J = 1
		Do While (CptLotP > 0) And (J <> C1FGChoix.Rows.Count)
			C1FGChoix.Row = J
			IdPiece = C1FGChoix.Item(J, 1)
			OuvrirDataSet("select gest_stock,aveclot,qte_stock,des_piece,defmag,defadr from pieces where id_piece=" & FcStr(IdPiece), RsPieces)
			
			If RsPieces.Tables(0).Rows(0).Item(0) = 1 Then
				If RsPieces.Tables(0).Rows(0).Item(1) = 1 Then
					vgIdPiece = IdPiece
					vgDesignPiece = RsPieces.Tables(0).Rows(0).Item(3)
					vgQteLots = RsPieces.Tables(0).Rows(0).Item(2)
					' The shared store and address globals are overwritten here with the part's
					' default store and address (defmag, defadr) before FrmGestionLots opens.
					vgIdMagasin = RsPieces.Tables(0).Rows(0).Item(4)
					vgIdAdresse = RsPieces.Tables(0).Rows(0).Item(5)
					Dim FrmGestLots As New FrmGestionLots
					
					FrmGestLots.ShowDialog()
					CptLotP = CptLotP - 1
				End If
			End If
			RsPieces.Dispose()
			J = J + 1
		Loop 
		
		' Signals to the caller that stock changed, then closes the form.
		RetourValide = True
		vgBoolCalcEcrPiece = True

		Close()
	End Sub
	
	''' <summary>
	''' Prepares buttons, toolbars, the supplier combo (suppliers only, fourni=1), the grid captions
	''' and the initial element filter, then loads the list.
	''' </summary>
	Private Sub FrmEntrerPieces_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Obj_Res_AdStocks.InitBouton(Me.CmdVA0, 2, 0, 0)
		Obj_Res_AdStocks.InitBouton(Me.CmdVA1, 3, 0, 0)
		
		Obj_Res_AdStocks.InitToolStrip(Me.TlbFonctions0, 2, New Short() {0, 2}, New Short() {39, 40}, New Short() {213, 214})
		Obj_Res_AdStocks.InitToolStrip(Me.TlbFonctions1, 1, New Short() {0}, New Short() {41}, New Short() {211})
		' The part-creation toolbar is shown only when the first character of DroitsTLBPieces is
		' "1".
		If Mid(DroitsTLBPieces, 1, 1) = "1" Then
            Obj_Res_AdStocks.InitToolStrip(Me.TlbFonctions2, 1, New Short() {0}, New Short() {30}, New Short() {75})
        Else
            Me.TlbFonctions2.Visible = False
        End If
		
		RemplirC1Combo(C1Cbo_Tiers, LireChaine(424), "tiers", 2, LireChaine(28) & ";" & LireChaine(88), "id_tiers,nom_tiers", "where fourni=1", "id_tiers", True, False, False, False)
		Me.Text = LireChaine(534) & " " & vgIdMagasin & " - " & vgIdAdresse
		
		RdbFiltre0.Text = LireChaine(225) & " " & strTabVocab(0)
		RdbFiltre1.Text = LireChaine(225) & " " & strTabVocab(8)
		RdbFiltre2.Text = LireChaine(536)
		

		' With a current element, the filter starts in mode 1 on that element. Otherwise mode 4
		' with "*" lists parts linked to any element.
		If vgIdElem <> "" Then
			TypeSelEquip = 1
			TxtFiltre.Text = vgIdElem
		Else
			TypeSelEquip = 4
			TxtFiltre.Text = "*"
		End If
		TxtFam0.Text = "*"
		
		C1FGPieces.Cols(0).Caption = LireChaine(28)
		C1FGPieces.Cols(1).Caption = LireChaine(29)
		C1FGPieces.Cols(2).Caption = LireChaine(35)
		
		Init_C1FG(C1FGPieces, 2)
		
		C1FGChoix.Cols(0).Caption = LireChaine(326)
		C1FGChoix.Cols(1).Caption = LireChaine(28)
		C1FGChoix.Cols(2).Caption = LireChaine(114)
		C1FGChoix.Cols(3).Caption = LireChaine(29)
		
		Init_C1FG(C1FGChoix, 2)
		
		AffichePiecesChoix()
	End Sub
	
	''' <summary>
	''' Fills C1FGPieces from the checked filter radio. Every branch keeps only parts with
	''' gest_stock &lt;&gt; 0.
	''' </summary>
	Private Sub AffichePiecesChoix()
		Dim RsPieces As DataSet
		Dim StrCritere As String
		
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		If RdbFiltre0.Checked Then
			' Mode 1 matches elements whose id or any of pn1 to pn6 equals the filter text. Mode 4
			' leaves StrCritere as Nothing, which concatenates as an empty string, so no extra
			' condition is added.
			Select Case TypeSelEquip
				Case 0
					StrCritere = "and pieces_elem.id_elem=" & FcStr(TxtFiltre.Text)
				Case 1
					StrCritere = "and pieces_elem.id_elem in (select id_elem from elements where pn1 =" & FcStr(TxtFiltre.Text) & " or pn2 =" & FcStr(TxtFiltre.Text) & " or pn3 =" & FcStr(TxtFiltre.Text) & " or pn4 =" & FcStr(TxtFiltre.Text) & " or pn5 =" & FcStr(TxtFiltre.Text) & " or pn6 =" & FcStr(TxtFiltre.Text) & " or id_elem =" & FcStr(TxtFiltre.Text) & ")"
				Case 2
					StrCritere = "and pieces_elem.id_elem in (select id_elem from elements where id_grpfam =" & FcStr(vgIdGroupeEquip) & ")"
				Case 3
					StrCritere = "and pieces_elem.id_elem in (select id_elem from elements where id_grpfam =" & FcStr(vgIdGroupeEquip) & " and id_felem=" & FcStr(vgIdFamilleEquip) & ")"
				Case 4
			End Select
			
			OuvrirDataSet("select distinct pieces_elem.id_piece,des_piece,ref_fab from pieces,pieces_elem where gest_stock <> 0 and pieces_elem.id_piece=pieces.id_piece " & StrCritere & " order by pieces_elem.id_piece", RsPieces)
			
		Else
			' Family filter: an empty group means parts without a group, "*" adds no condition,
			' and a family of "*" filters on the group alone.
			StrCritere = "where gest_stock <> 0"
			If RdbFiltre1.Checked Then
				
				If TxtFam0.Text = "" Then
					StrCritere = StrCritere & " and id_grfp is null"
				Else
					If TxtFam0.Text <> "*" Then
						If TxtFam1.Text = "*" Then
							StrCritere = StrCritere & " and id_grfp=" & FcStr(TxtFam0.Text)
						Else
							StrCritere = StrCritere & " and id_grfp=" & FcStr(TxtFam0.Text) & " and id_fp=" & FcStr(TxtFam1.Text)
						End If
					End If
				End If
				OuvrirDataSet("select id_piece,des_piece,ref_fab from pieces " & StrCritere & " order by id_piece", RsPieces)
			Else
				' With no supplier selected (index 0 or -1), the list is cut to its header row and
				' the query is skipped.
				If C1Cbo_Tiers.SelectedIndex > 0 Then
					OuvrirDataSet("select catalogues.id_piece,des_piece,ref_fab from pieces,catalogues " & StrCritere & " and catalogues.id_piece=pieces.id_piece and catalogues.id_tiers=" & FcStr(C1Cbo_Tiers.Text) & " order by catalogues.id_piece", RsPieces)
				Else
					C1FGPieces.Rows.Count = 1
					Me.Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If
			End If
		End If
		
		RemplirC1FG_DS(C1FGPieces, RsPieces, 1, 0, 3, New Short() {0, 1, 2}, New Char() {"T"c, "T"c, "T"c}, True)
		RsPieces.Dispose()
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	
	Private Sub FrmEntrerPieces_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		
		' Errors during layout are ignored, for example when sizes go negative as the window
		' shrinks.
		On Error Resume Next
		
		Me.FraCde.Width = Me.ClientSize.Width - Me.FraCde.Left
		
        Me.C1FGPieces.Width = Me.FraCde.Width - Me.C1FGPieces.Left
        Me.C1FGChoix.Width = Me.FraCde.Width - Me.C1FGChoix.Left
        Me.FraCde.Height = Me.ClientSize.Height - Me.FraCde.Top
        ' Each grid takes half the frame height less 50, with a toolbar placed under each one.
        Me.C1FGPieces.Height = Int(Me.FraCde.Height / 2) - 50
		
		Me.TlbFonctions1.Top = Me.C1FGPieces.Top + Me.C1FGPieces.Height + 3
		Me.TlbFonctions2.Top = Me.TlbFonctions1.Top
		Me.TlbFonctions2.Left = Me.C1FGPieces.Width - Me.TlbFonctions2.Width - 5
		Me.C1FGChoix.Top = Me.C1FGPieces.Height + Me.TlbFonctions2.Height + 15
        Me.C1FGChoix.Height = Me.C1FGPieces.Height
		Me.TlbFonctions0.Top = Me.C1FGChoix.Top + Me.C1FGChoix.Height + 3
		Me.CmdVA0.Top = Me.TlbFonctions0.Top
		Me.CmdVA1.Top = Me.CmdVA0.Top
		
		' The OK and cancel buttons sit 60 pixels either side of the client centre.
		Me.CmdVA0.Left = Int(Me.ClientSize.Width / 2) - 60
		Me.CmdVA1.Left = Int(Me.ClientSize.Width / 2) + 60
	End Sub
	
	''' <summary>
	''' The pressed button is identified by its position in the toolbar. Position 0 edits the
	''' selected row, and any other position removes it after confirmation.
	''' </summary>
	Private Sub TlbFonctions0_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles __TlbFonctions_0_Button1.Click, __TlbFonctions_0_Button3.Click
		Dim Item As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
		' On edit, FrmAjoutStock opens pre-filled with the row's quantity and price, and the row
		' is updated only if the dialog returns OK.
		Dim Index As Integer = Item.Owner.Items.IndexOf(Item)
		Select Case Index
			Case 0
				If C1FGChoix.Row > 0 Then
					Dim i As Short
                    i = C1FGChoix.Row
                    vgIdPiece = C1FGChoix.Item(i, 1)
                    Dim FrmQte As New FrmAjoutStock
                    FrmQte.TxtPieces0.Text = C1FGChoix.Item(i, 0)
                    FrmQte.TxtPieces1.Text = C1FGChoix.Item(i, 2)
                    FrmQte.ShowDialog()

                    If RetourValide Then
                        C1FGChoix.Item(i, 0) = FrmQte.TxtPieces0.Text
                        C1FGChoix.Item(i, 2) = FrmQte.TxtPieces1.Text
                    End If
                    FrmQte.Close()
                End If
            Case Else
                If C1FGChoix.Row > 0 Then
                    If Obj_Res_AdStocks.Dialogue(540, 607, "", "", "", "") Then
                        C1FGChoix.RemoveItem(C1FGChoix.Row)
                    End If
                End If
        End Select

	End Sub
	
	''' <summary>
	''' Moving focus to the grid makes the combo fire LostFocus, which applies the supplier filter.
	''' </summary>
	Private Sub C1Cbo_Tiers_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Tiers.Close
		C1FGPieces.Select()
	End Sub

	''' <summary>
	''' Refreshes directly if the supplier filter is already checked; otherwise checking it through
	''' PerformClick triggers the refresh.
	''' </summary>
	Private Sub C1Cbo_Tiers_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Tiers.LostFocus
		If RdbFiltre2.Checked Then
			AffichePiecesChoix()
		Else
			RdbFiltre2.PerformClick()
		End If
	End Sub

    ''' <summary>
    ''' Cancel: RetourValide False tells the caller that nothing was booked.
    ''' </summary>
    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        RetourValide = False
        Close()
    End Sub

    ''' <summary>
    ''' A radio's Click fires on the radio being checked. Only the checked one reloads the list.
    ''' </summary>
    Private Sub RdbFiltre0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbFiltre2.Click, RdbFiltre0.Click, RdbFiltre1.Click
        If sender.Checked Then
            AffichePiecesChoix()
        End If
    End Sub

    ''' <summary>
    ''' Adds the selected part to C1FGChoix. The tab-separated text follows the column order
    ''' quantity, id, price, designation. No duplicate check is made, so the same part can appear on
    ''' several rows and each row is booked separately.
    ''' </summary>
    Private Sub __TlbFonctions_1_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __TlbFonctions_1_Button1.Click
        If C1FGPieces.Row > 0 Then
            vgIdPiece = C1FGPieces.Item(C1FGPieces.Row, 0)
            Dim FrmQte As New FrmAjoutStock
            FrmQte.ShowDialog()
            If RetourValide Then
                C1FGChoix.AddItem(FrmQte.TxtPieces0.Text & vbTab & vgIdPiece & vbTab & FrmQte.TxtPieces1.Text & vbTab & C1FGPieces.Item(C1FGPieces.Row, 1))
            End If
            FrmQte.Close()
            C1FGChoix.AutoSizeCols()
        End If
    End Sub

    ''' <summary>
    ''' After the creation dialog closes, the list is reloaded so a newly created part can appear.
    ''' </summary>
    Private Sub __TlbFonctions_2_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __TlbFonctions_2_Button1.Click
        Dim FrmCrePiece As New FrmCreaPieces
        FrmCrePiece.ShowDialog()
        FrmCrePiece.Dispose()
        AffichePiecesChoix()
    End Sub

    ''' <summary>
    ''' A double-click acts as the edit button.
    ''' </summary>
    Private Sub C1FGChoix_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGChoix.DoubleClick
        __TlbFonctions_0_Button1.PerformClick()
    End Sub

    ''' <summary>
    ''' A right-click publishes the part id (column 1 here), the grid and the form title to globals,
    ''' then attaches the shared part menu.
    ''' </summary>
    Private Sub C1FGChoix_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGChoix.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGChoix.Row > 0 Then
            vgIdPiece_Info = C1FGChoix.Item(C1FGChoix.Row, 1)
            vgC1FGPrGrid = C1FGChoix
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub

    Private Sub C1FGPieces_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGPieces.DoubleClick
        __TlbFonctions_1_Button1.PerformClick()
    End Sub

    ''' <summary>
    ''' Same as for C1FGChoix, except that the part id sits in column 0 of this grid.
    ''' </summary>
    Private Sub C1FGPieces_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPieces.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGPieces.Row > 0 Then
            vgIdPiece_Info = C1FGPieces.Item(C1FGPieces.Row, 0)
            vgC1FGPrGrid = C1FGPieces
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub
End Class
