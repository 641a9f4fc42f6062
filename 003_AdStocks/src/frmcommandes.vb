' Lists orders from commandes joined to tiers, filtered by a date range, state checkboxes, a tiers
' and an emitter, and shows the lines of the selected order in a panel that can be opened or
' closed. AfficheCommandes rebuilds its filter clause and reloads only when that clause changed,
' so data-changing actions clear strReqEnCours first, while single-order edits refresh one row
' through AfficheUneCde. Toolbar actions open other dialogs after setting shared globals such as
' vgActionCde and vgIdCde. Closing, reactivating and deleting orders update pieces quantities with
' direct SQL, and cells are read by fixed column index (order number in 1, state label in 6).
Option Strict Off
Option Explicit On
Imports C1.Win.C1FlexGrid
Friend Class FrmCommandes
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Last WHERE clause used to fill the order grid; AfficheCommandes skips the query when the new
	''' clause equals it, and callers set it to "" after changing data so the next call reloads.
	''' </summary>
	Dim strReqEnCours As String = ""
	
	''' <summary>
	''' Values of both date boxes captured when either box gets focus, used to restore a box whose
	''' text is not a valid date when it is left.
	''' </summary>
	Dim vDateMin As Date
	Dim vDateMax As Date
	''' <summary>
	''' True while the lines panel is shown; grid events only refill the lines when it is set, and
	''' FrmCommandes_Resize uses it to split the height.
	''' </summary>
	Dim bLignesVisible As Boolean
	
	''' <summary>
	''' Red-on-light-yellow style created in Load, applied to columns 1 to 4 of late orders and
	''' columns 1 to 2 of lines not fully delivered; it must exist before the first AfficheCommandes
	''' call.
	''' </summary>
	Dim RetardStyle As CellStyle
	''' <summary>
	''' Scratch range reused each time a style is applied to a block of cells.
	''' </summary>
	Dim rg As CellRange
	
	Private Sub CmdLigne_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdLigne.Click
		
		' The lines grid is filled before the panel is shown, so it never appears with stale
		' lines; the flag flips only afterwards, and the forced Resize then lays out with the new
		' value.
		If bLignesVisible Then
			FraLignes.Visible = False
			CmdLigne.Text = ">>"
		Else
			RemplirC1FGLignes()
			FraLignes.Visible = True
			CmdLigne.Text = "<<"
		End If
		bLignesVisible = Not bLignesVisible
		
		' Called directly because showing or hiding the frame does not resize the form, yet the
		' grid heights depend on bLignesVisible.
		FrmCommandes_Resize(Me, New System.EventArgs())
		
	End Sub
	
	''' <summary>
	''' Rebuilds the lines grid for the order whose number is in column 1 of the selected order row;
	''' row 0 is the header, so nothing happens without a selection. Columns 0 to 6 come from the
	''' AddItem string, while 7 and 8 are set afterwards on the newly added last row.
	''' </summary>
	Private Sub RemplirC1FGLignes()
		Dim AdoLibre As DataSet
		Dim i As Integer
		
		If C1FGCdes.Row > 0 Then
			
			Call OuvrirDataSet("select id_ligne,type_ligne,vol_cde,qt_livr,prix,id_piece,lib_mo,dlprev,dd_livr,ref_tiers from lignes where n_cde=" & FcStr(C1FGCdes.Item(C1FGCdes.Row, 1)) & " order by id_ligne", AdoLibre)
			' Keeps only the header row before appending.
			C1FGLignes.Rows.Count = 1
			For i = 0 To AdoLibre.Tables(0).Rows.Count - 1
				' type_ligne 0 is a piece line: price through AfficheNum(4), id_piece in column 4
				' and its designation from LireDesignPiece in column 5. Any other type puts "" in
				' column 4, lib_mo in column 5 and formats the price with AfficheNum(7). Column 4
				' is what the right-click menu later reads as the piece id.
				If AdoLibre.Tables(0).Rows(i).Item(1) = 0 Then
					'piece
					C1FGLignes.AddItem(AdoLibre.Tables(0).Rows(i).Item(0) & Chr(9) & AfficheNum(4, 
                    AdoLibre.Tables(0).Rows(i).Item(2)) & Chr(9) & AfficheNum(4, 
                    AdoLibre.Tables(0).Rows(i).Item(3)) & Chr(9) & AfficheNum(4, 
                    AdoLibre.Tables(0).Rows(i).Item(4)) & Chr(9) & AdoLibre.Tables(0).Rows(i).Item(5) & Chr(9) & LireDesignPiece(AdoLibre.Tables(0).Rows(i).Item(5)) & Chr(9) & AfficheDate(0, AdoLibre.Tables(0).Rows(i).Item(7)))
					
				Else
					'libre
					C1FGLignes.AddItem(AdoLibre.Tables(0).Rows(i).Item(0) & Chr(9) & AfficheNum(4, 
                    AdoLibre.Tables(0).Rows(i).Item(2)) & Chr(9) & AfficheNum(4, 
                    AdoLibre.Tables(0).Rows(i).Item(3)) & Chr(9) & AfficheNum(7, 
                    AdoLibre.Tables(0).Rows(i).Item(4)) & Chr(9) & "" & Chr(9) & AdoLibre.Tables(0).Rows(i).Item(6) & Chr(9) & AfficheDate(0, AdoLibre.Tables(0).Rows(i).Item(7)))
					
					
				End If
				
				' Column 7 gets dd_livr only once something has been delivered; with qt_livr 0 it
				' stays empty.
				If AdoLibre.Tables(0).Rows(i).Item(3) > 0 Then
					'litige
					
					'date litige
					
					C1FGLignes.Item(C1FGLignes.Rows.Count - 1, 7) = AfficheDate(0, 
                    AdoLibre.Tables(0).Rows(i).Item(8))
					
					
				End If
				' Column 8 gets ref_tiers for every line.
				C1FGLignes.Item(C1FGLignes.Rows.Count - 1, 8) = AdoLibre.Tables(0).Rows(i).Item(9)
				'retard
				If AdoLibre.Tables(0).Rows(i).Item(3) < AdoLibre.Tables(0).Rows(i).Item(2) Then
					' A line is marked late while qt_livr is below vol_cde: with vol_cde 10 and
					' qt_livr 4, columns 1 and 2 get RetardStyle; with qt_livr 10 they keep the
					' default style.
					rg = C1FGLignes.GetCellRange(C1FGLignes.Rows.Count - 1, 1, C1FGLignes.Rows.Count - 1, 2)
					rg.Style = RetardStyle
				End If
				
				
			Next 
			AdoLibre.Dispose()
			C1FGLignes.AutoSizeCols()
		End If
		
	End Sub
	
	''' <summary>
	''' Sets captions, toolbars, combos and the late style, picks the initial date range, then
	''' performs the first load; RetardStyle has to be set up before AfficheCommandes runs because
	''' that call applies it.
	''' </summary>
	Private Sub FrmCommandes_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        With Me
            Me.Text = LireChaine(412)
            LblDate0.Text = LireChaine(252)
            LblDate1.Text = LireChaine(253)
            Dim AdoLibre As DataSet
            ' The start date is the earliest dcde among orders whose etat_cde is not 5; min
            ' returns NULL when there is none, and the range then starts one month before today.
            Call OuvrirDataSet("select min(dcde) from commandes where etat_cde<>5", AdoLibre)
            If Not IsDBNull(AdoLibre.Tables(0).Rows(0).Item(0)) Then
				TxtDate0.Text = AfficheDate(0, AdoLibre.Tables(0).Rows(0).Item(0))
			Else
				TxtDate0.Text = AfficheDate(0, DateAdd(Microsoft.VisualBasic.DateInterval.Month, -1, Today))
			End If
			AdoLibre.Dispose()
			TxtDate1.Text = AfficheDate(0, Today)
			ChkEtat0.Text = LireChaine(418)
			ChkEtat1.Text = LireChaine(419)
			ChkEtat2.Text = LireChaine(420)
			ChkEtat3.Text = LireChaine(421)
			ChkEtat4.Text = LireChaine(422)
			ChkEtat5.Text = LireChaine(423)
			
			' Twelve buttons at item indexes 0, 2, ..., 22; TlbCdes_ButtonClick switches on these
			' same indexes, so a change to this layout needs matching Case values there.
			Obj_Res_AdStocks.InitToolStrip(TlbCdes, 12, New Short() {0, 2, 4, 6, 8, 10, 12, 14, 16, 18, 20, 22}, New Short() {30, 22, 25, 23, 70, 50, 72, 73, 76, 77, 26, 27}, New Short() {75, 17, 20, 18, 414, 415, 416, 417, 805, 555, 21, 22})
			Dim j As Short
			' Without "1" as the third character of DroitsTLBPieces, items 0 to 21 are hidden and
			' only item 22, which closes the form, stays. With that right but vgUtiliseCB = 0,
			' items 18 and 19 are hidden, 18 being the cb action.
			If Not Mid(DroitsTLBPieces, 3, 1) = "1" Then
				For j = 0 To 21
					TlbCdes.Items(j).Visible = False
				Next 
			Else
				If vgUtiliseCB = 0 Then
					TlbCdes.Items(18).Visible = False
					TlbCdes.Items(19).Visible = False
				End If
			End If
			
			Obj_Res_AdStocks.InitToolStrip(TlbFonctions, 1, New Short() {0}, New Short() {39}, New Short() {213})
			
			' Captions follow the order written by AfficheCommandes and AfficheUneCde: priorite,
			' n_cde, dcde, dlivrdem, tiers, emetteur, state label, num_cpta, budget, mt_cde,
			' mt_fact, reffact, d_fact, rem_interne.
			C1FGCdes.Cols.Item(0).Caption = LireChaine(183)
			C1FGCdes.Cols.Item(1).Caption = LireChaine(264)
			C1FGCdes.Cols.Item(2).Caption = LireChaine(433)
			C1FGCdes.Cols.Item(3).Caption = LireChaine(896)
			C1FGCdes.Cols.Item(4).Caption = LireChaine(84)
			C1FGCdes.Cols.Item(5).Caption = LireChaine(407)
			C1FGCdes.Cols.Item(6).Caption = LireChaine(427)
			C1FGCdes.Cols.Item(7).Caption = LireChaine(435)
			C1FGCdes.Cols.Item(8).Caption = LireChaine(489)
			C1FGCdes.Cols.Item(9).Caption = LireChaine(428)
			
			C1FGCdes.Cols.Item(10).Caption = LireChaine(447)
			C1FGCdes.Cols.Item(11).Caption = LireChaine(445)
			C1FGCdes.Cols.Item(12).Caption = LireChaine(446)
			C1FGCdes.Cols.Item(13).Caption = LireChaine(426)
			Call Init_C1FG(C1FGCdes, 2)
			
			' Lines grid columns follow RemplirC1FGLignes: id_ligne, vol_cde, qt_livr, prix,
			' id_piece, designation or lib_mo, dlprev, dd_livr, ref_tiers.
			C1FGLignes.Cols.Item(0).Caption = LireChaine(320)
			C1FGLignes.Cols.Item(1).Caption = LireChaine(325)
			C1FGLignes.Cols.Item(2).Caption = LireChaine(326)
			C1FGLignes.Cols.Item(3).Caption = LireChaine(114)
			C1FGLignes.Cols.Item(4).Caption = strTabVocab(15)
			C1FGLignes.Cols.Item(5).Caption = LireChaine(29)
			C1FGLignes.Cols.Item(6).Caption = LireChaine(896)
			C1FGLignes.Cols.Item(7).Caption = LireChaine(897)
			C1FGLignes.Cols.Item(8).Caption = LireChaine(300)
			Call Init_C1FG(C1FGLignes, 2)
			
			' The tiers combo lists only tiers with fourni = 1; both combos feed the filters of
			' AfficheCommandes and of the print formula, where index 0 adds no condition.
			Call RemplirC1Combo(C1Cbo_Tiers, LireChaine(424), "tiers", 2, LireChaine(28) & ";" & LireChaine(88), "id_tiers,nom_tiers", "where fourni = 1", "id_tiers", False, True, False, False)
			Call RemplirC1Combo(C1Cbo_Emetteurs, LireChaine(425), "utilisateurs", 2, LireChaine(88) & ";" & LireChaine(142), "nom,prenom", "", "nom", False, True, False, False)
			
			bLignesVisible = False
			
			' With vgIntVoirDdP = 1 the state-0 box is unchecked before the first load, so those
			' orders are left out of the initial list.
			If vgIntVoirDdP = 1 Then
				ChkEtat0.Checked = False
			End If
			
			RetardStyle = C1FGCdes.Styles(CellStyleEnum.FirstCustomStyle)
			RetardStyle.Name = "RetardStyle"
			RetardStyle.ForeColor = System.Drawing.Color.Red
			RetardStyle.BackColor = System.Drawing.Color.LightYellow
			
			AfficheCommandes()
        End With


    End Sub
	
	''' <summary>
	''' Opens FrmContenuCde on the selected line of the selected order with vgActionCde = 3. It
	''' needs "1" as the third character of DroitsTLBPieces, a selected line and a selected order;
	''' an order showing LireChaine(454), the label of etat_cde 5, gets message 459 instead.
	''' </summary>
	Private Sub TlbFonctions_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbFonctions_Button1.Click
		Dim AdoLibre As DataSet
		If Not Mid(DroitsTLBPieces, 3, 1) = "1" Then
			Exit Sub
		End If
		
		If C1FGLignes.Row > 0 And 
        C1FGCdes.Row > 0 Then
			If Not C1FGCdes.Item(C1FGCdes.Row, 6) = LireChaine(454) Then
				Dim LigneCourante As Short = C1FGCdes.Row
				vgActionCde = 3
				vgNumLigneCde = C1FGLignes.Item(C1FGLignes.Row, 0)
				vgIdCde = C1FGCdes.Item(C1FGCdes.Row, 1)
				
				' The order's id_tiers, dcde, etat_cde and id_devise are copied into the shared
				' globals before the dialog opens.
				Call OuvrirDataSet("select id_tiers,dcde,etat_cde,id_devise from commandes where n_cde=" & FcStr(vgIdCde), AdoLibre)
				vgIdTiers = AdoLibre.Tables(0).Rows(0).Item(0)
				vgDateCreaCde = AdoLibre.Tables(0).Rows(0).Item(1)
				vgEtatCde = AdoLibre.Tables(0).Rows(0).Item(2)
				vgDeviseCde = AdoLibre.Tables(0).Rows(0).Item(3)
				AdoLibre.Dispose()
				
				Dim FrmLaCde As New FrmContenuCde
				FrmLaCde.ShowDialog()
				
				' Clearing the cache forces a full reload after the dialog; AfficheCommandes then
				' selects row 1, so the earlier row index is put back afterwards.
				strReqEnCours = ""
				AfficheCommandes()
				
				
				' The row is restored by position, not looked up by order number as RetrouveCde
				' does; any error while restoring jumps to pb and skips the lines refresh.
				On Error GoTo pb
				C1FGCdes.Row = LigneCourante
				C1FGCdes.ShowCell( LigneCourante, 1)
				RemplirC1FGLignes()
			Else
				Obj_Res_AdStocks.Message(459, "")
			End If
			
		End If
pb: 
		
	End Sub
	
	
	''' <summary>
	''' Text that is not a date makes the box beep and take back the value captured in
	''' TxtDate_Enter; AfficheCommandes then reloads only if the clause actually changed.
	''' </summary>
	Private Sub TxtDate0_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDate0.Leave
        With TxtDate0
            If Not IsDate(.Text) Then
				Beep()
                .Text = vDateMin
            End If
		End With
        AfficheCommandes()
		
	End Sub
	
	''' <summary>
	''' Same handling for the end date, restoring vDateMax.
	''' </summary>
	Private Sub TxtDate1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDate1.Leave
        With TxtDate1
            If Not IsDate(.Text) Then
				Beep()
				.Text = vDateMax
			End If
		End With
		AfficheCommandes()
		
	End Sub
	
	Private Sub TxtDate_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate1.TextChanged, TxtDate0.TextChanged
		ChangeChampDate(eventSender)
	End Sub
	
	''' <summary>
	''' After DoubleClicPlageDate fills both boxes, focus moves to the tiers combo, which raises
	''' Leave on the date box and so reloads the list with the new range.
	''' </summary>
	Private Sub TxtDate_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate1.DoubleClick, TxtDate0.DoubleClick
		Call DoubleClicPlageDate(TxtDate0, TxtDate1)
		C1Cbo_Tiers.Select()
	End Sub
	
	''' <summary>
	''' Both values are captured whichever box gets focus, since each Leave handler restores its own
	''' one.
	''' </summary>
	Private Sub TxtDate_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate1.Enter, TxtDate0.Enter
		vDateMin = TxtDate0.Text
		vDateMax = TxtDate1.Text
	End Sub
	
	''' <summary>
	''' The orders grid fills to the right edge and the lines frame matches its width. With the
	''' panel shown, the grid takes the client height minus the frame and the frame sits just below
	''' it: client height 600, grid top 40 and frame height 200 give a grid of 360 and a frame top
	''' of 400. Errors from these size changes are ignored.
	''' </summary>
	Private Sub FrmCommandes_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		On Error Resume Next
        C1FGCdes.Width = Me.ClientSize.Width - C1FGCdes.Left
		FraLignes.Width = C1FGCdes.Width
		C1FGLignes.Width = FraLignes.Width - C1FGLignes.Left
		If bLignesVisible Then
			' These thresholds test the outer Height: with the panel shown and Height at most 420
			' the grid is fixed at 300, and with it hidden and Height at most 250 the grid height
			' is left unchanged.
			If Me.Height - 420 > 0 Then
                C1FGCdes.Height = Me.ClientSize.Height - C1FGCdes.Top - FraLignes.Height
            Else
				C1FGCdes.Height = 300
			End If
			FraLignes.Top = (C1FGCdes.Top) + (C1FGCdes.Height)
		Else
			If Me.Height - 250 > 0 Then
                C1FGCdes.Height = Me.ClientSize.Height - C1FGCdes.Top
			End If
		End If
	End Sub
	
	''' <summary>
	''' Selects and scrolls to the row whose column 1 equals the order number, searching from row 1,
	''' and refreshes the lines when the panel is open; when no row matches, only the lines grid is
	''' cleared.
	''' </summary>
	Private Sub RetrouveCde(ByVal CdeARetrouver As String)
		Dim NumLigne As Short
		NumLigne = C1FGCdes.FindRow(CdeARetrouver, 1, 1, True)
		If Not NumLigne > 0 Then
			If bLignesVisible Then
				C1FGLignes.Rows.Count = 1
			End If
		Else
			C1FGCdes.Row = NumLigne
			C1FGCdes.ShowCell( NumLigne, 1)
			If bLignesVisible Then
				RemplirC1FGLignes()
			End If
		End If
	End Sub
	
	''' <summary>
	''' Re-reads one order and rewrites the currently selected row in place, with the same column
	''' layout as AfficheCommandes, so both must change together. Used after dialogs that edit a
	''' single order, where a full reload would move the selection back to row 1.
	''' </summary>
	Private Sub AfficheUneCde(ByVal CdeARetrouver As String)
		Dim AdoLibre As DataSet
		Dim strEtatCde As String
		Call OuvrirDataSet("select priorite,n_cde,dcde,commandes.id_tiers,nom_tiers,emetteur,etat_cde,mt_cde,rem_interne,dlivrdem,num_cpta,id_cptimp,date_inf,date_sup,d_fact,reffact,mt_fact from commandes,tiers where commandes.id_tiers=tiers.id_tiers and n_cde=" & FcStr(CdeARetrouver), AdoLibre)
		
		If AdoLibre.Tables(0).Rows.Count > 0 Then
			' etat_cde 0 to 5 map to the same labels as in AfficheCommandes; any other value
			' leaves strEtatCde as Nothing and the state cell empty.
			Select Case AdoLibre.Tables(0).Rows(0).Item(6)
				Case 0
					strEtatCde = LireChaine(453)
				Case 1
					strEtatCde = LireChaine(455)
				Case 2
					strEtatCde = LireChaine(456)
				Case 3
					strEtatCde = LireChaine(457)
				Case 4
					strEtatCde = LireChaine(458)
				Case 5
					strEtatCde = LireChaine(454)
			End Select
			C1FGCdes.Item(C1FGCdes.Row, 0) = AdoLibre.Tables(0).Rows(0).Item(0) 'priorite
			
			C1FGCdes.Item(C1FGCdes.Row, 1) = AdoLibre.Tables(0).Rows(0).Item(1) 'numcde
			C1FGCdes.Item(C1FGCdes.Row, 2) = AfficheDate(0, AdoLibre.Tables(0).Rows(0).Item(2)) 'dcde
			C1FGCdes.Item(C1FGCdes.Row, 3) = AfficheDate(0, AdoLibre.Tables(0).Rows(0).Item(9)) 'dlivrdem
			C1FGCdes.Item(C1FGCdes.Row, 4) = AdoLibre.Tables(0).Rows(0).Item(3) & " - " & AdoLibre.Tables(0).Rows(0).Item(4) 'id_tiers - nom_tiers
			C1FGCdes.Item(C1FGCdes.Row, 5) = AdoLibre.Tables(0).Rows(0).Item(5) 'emetteur
			
			C1FGCdes.Item(C1FGCdes.Row, 6) = strEtatCde 'etat_cde
			C1FGCdes.Item(C1FGCdes.Row, 7) = AfficheStr(AdoLibre.Tables(0).Rows(0).Item(10)) 'num_cpta
			If Not IsDBNull(AdoLibre.Tables(0).Rows(0).Item(11)) Then
				
				C1FGCdes.Item(C1FGCdes.Row, 8) = AdoLibre.Tables(0).Rows(0).Item(11) & " : " & AfficheDate(0, AdoLibre.Tables(0).Rows(0).Item(12)) & " - " & AfficheDate(0, AdoLibre.Tables(0).Rows(0).Item(13)) 'id_cptimp : date_inf - date_sup
				
			Else
				C1FGCdes.Item(C1FGCdes.Row, 8) = ""
			End If
			C1FGCdes.Item(C1FGCdes.Row, 9) = AfficheNum(5, AdoLibre.Tables(0).Rows(0).Item(7)) 'mtcde
			C1FGCdes.Item(C1FGCdes.Row, 10) = AfficheNum(5, AdoLibre.Tables(0).Rows(0).Item(16)) 'mtfact
			C1FGCdes.Item(C1FGCdes.Row, 11) = AfficheStr(AdoLibre.Tables(0).Rows(0).Item(15)) 'reffact
			C1FGCdes.Item(C1FGCdes.Row, 12) = AfficheDate(0, AdoLibre.Tables(0).Rows(0).Item(14)) 'd_fact
			
			C1FGCdes.Item(C1FGCdes.Row, 13) = AdoLibre.Tables(0).Rows(0).Item(8) 'remarques
			' States 1, 2 and 3 with dlivrdem before today mark columns 1 to 4 late; every other
			' case resets them to Normal, since the row may still carry RetardStyle from an
			' earlier display. Example: state 2 due yesterday is late; the same order after
			' closing (state 5) is reset.
			If AdoLibre.Tables(0).Rows(0).Item(6) <> 0 And AdoLibre.Tables(0).Rows(0).Item(6) < 4 Then
				If AdoLibre.Tables(0).Rows(0).Item(9) < Today Then 
					rg = C1FGCdes.GetCellRange(C1FGCdes.Row, 1, C1FGCdes.Row, 4)
					rg.Style = RetardStyle
				Else
					rg = C1FGCdes.GetCellRange(C1FGCdes.Row, 1, C1FGCdes.Row, 4)
					rg.Style = C1FGCdes.Styles(CellStyleEnum.Normal)
				End If
			Else
				rg = C1FGCdes.GetCellRange(C1FGCdes.Row, 1, C1FGCdes.Row, 4)
				rg.Style = C1FGCdes.Styles(CellStyleEnum.Normal)
			End If
			
			C1FGCdes.ShowCell( C1FGCdes.Row, 1)
			If bLignesVisible Then
				RemplirC1FGLignes()
			End If
		Else
			If bLignesVisible Then
				C1FGLignes.Rows.Count = 1
			End If
		End If
		AdoLibre.Dispose()
	End Sub
	
	
	
	''' <summary>
	''' Dispatches on the clicked item's index in TlbCdes.Items, the even indexes set up in Load.
	''' Most actions need a selected order row and beep otherwise; dialogs exchange data through the
	''' globals vgActionCde, vgIdCde and RetourValide.
	''' </summary>
	Private Sub TlbCdes_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbCdes_Button22.Click, _TlbCdes_Button21.Click, _TlbCdes_Button19.Click, _TlbCdes_Button17.Click, _TlbCdes_Button15.Click, _TlbCdes_Button13.Click, _TlbCdes_Button11.Click, _TlbCdes_Button9.Click, _TlbCdes_Button7.Click, _TlbCdes_Button5.Click, _TlbCdes_Button3.Click, _TlbCdes_Button1.Click
		Dim Index As Integer = TlbCdes.Items.IndexOf(CType(eventSender, System.Windows.Forms.ToolStripItem))
		Select Case Index
			Case 0 'Création
				Dim FrmC As FrmEnteteCde
				Dim FrmL As FrmContenuCde
				' Creation: header dialog with vgActionCde 0, the contents dialog only if
				' RetourValide, then a forced reload and RetrouveCde selects the order whose
				' number vgIdCde then holds.
				vgActionCde = 0
				FrmC = New FrmEnteteCde
				FrmC.ShowDialog()
				If RetourValide Then
					FrmL = New FrmContenuCde
					FrmL.ShowDialog()
					strReqEnCours = ""
					AfficheCommandes()
					RetrouveCde(vgIdCde)
				End If
			Case 2 'modification
				Dim FormSolde As FrmModifCdeSoldee
				If C1FGCdes.Row > 0 Then
					' An order showing the state-5 label goes to FrmModifCdeSoldee; others get the
					' header dialog with vgActionCde 1, then the contents. Only the edited row is
					' refreshed, so it stays listed even if it no longer matches the filters.
					If Not C1FGCdes.Item(C1FGCdes.Row, 6) = LireChaine(454) Then
						Dim FrmOnglets As FrmEnteteCde
						Dim FrmContenu As FrmContenuCde
						vgActionCde = 1
						vgIdCde = C1FGCdes.Item(C1FGCdes.Row, 1)
						FrmOnglets = New FrmEnteteCde
						FrmOnglets.ShowDialog()
						If RetourValide Then
							FrmContenu = New FrmContenuCde
							FrmContenu.ShowDialog()
							AfficheUneCde(vgIdCde)
						End If
					Else
						vgIdCde = C1FGCdes.Item(C1FGCdes.Row, 1)
						FormSolde = New FrmModifCdeSoldee
						FormSolde.ShowDialog()
						If RetourValide Then
							AfficheUneCde(vgIdCde)
						End If
					End If
				Else
					Beep()
				End If
			Case 4 'duplication
				If C1FGCdes.Row > 0 Then
					' Duplication: vgActionCde 2 with the source order in vgIdCde; after the
					' dialogs the list is reloaded and RetrouveCde selects whatever order vgIdCde
					' then holds.
					vgActionCde = 2
					vgIdCde = C1FGCdes.Item(C1FGCdes.Row, 1)
					Dim FrmC As New FrmEnteteCde
					FrmC.ShowDialog()
					If RetourValide Then
						Dim FrmL As New FrmContenuCde
						FrmL.ShowDialog()
						strReqEnCours = ""
						AfficheCommandes()
						RetrouveCde(vgIdCde)
					End If
				Else
					Beep()
				End If
			Case 6 'suppression
				If C1FGCdes.Row > 0 Then
					' Deletion needs SupprPoss to allow it, then confirmation 23/46.
					If SupprPoss() Then
						If Obj_Res_AdStocks.Dialogue(23, 46, "", "", "", "") = True Then
							SuppressionCommande()
						End If
					Else
						Obj_Res_AdStocks.Message(460, "")
					End If
				Else
					Beep()
				End If
			Case 8 'reactiver
				If C1FGCdes.Row > 0 Then
					' Toggles the state: an order showing the state-5 label is reactivated after
					' confirmation 490/602; one showing LireChaine(453), the state-0 label, is
					' refused with message 493; any other is closed through SoldeCommande after
					' confirmation 491/492.
					If C1FGCdes.Item(C1FGCdes.Row, 6) = LireChaine(454) Then
						If Obj_Res_AdStocks.Dialogue(490, 602, "", "", "", "") = True Then
							ReactiveCommande(C1FGCdes.Item(C1FGCdes.Row, 1))
							C1FGLignes.Rows.Count = 1
						End If
					Else
						If C1FGCdes.Item(C1FGCdes.Row, 6) = LireChaine(453) Then
							Obj_Res_AdStocks.Message(493, "")
						Else
							If Obj_Res_AdStocks.Dialogue(491, 492, "", "", "", "") = False Then
								Exit Sub
							End If
							If SoldeCommande(C1FGCdes.Item(C1FGCdes.Row, 1)) Then
								' After closing, the row stays with the new label only if state 5
								' is among the checked filters; otherwise it is removed as it no
								' longer matches. The lines grid is cleared in both cases.
								If ChkEtat5.CheckState = 1 Then
									C1FGCdes.Item(C1FGCdes.Row, 6) = LireChaine(454)
								Else
									C1FGCdes.RemoveItem(C1FGCdes.Row)
								End If
								C1FGLignes.Rows.Count = 1
							End If
						End If
					End If
				Else
					Beep()
				End If
			Case 10
				If C1FGCdes.Row > 0 Then
					' Deliveries are refused for state 5 (message 459) and state 0 (message 508);
					' otherwise FrmLivraisons opens for the order and its row is refreshed
					' afterwards.
					If Not C1FGCdes.Item(C1FGCdes.Row, 6) = LireChaine(454) Then
						If C1FGCdes.Item(C1FGCdes.Row, 6) = LireChaine(453) Then
							Obj_Res_AdStocks.Message(508, "")
						Else
							Dim FrmLivCde As FrmLivraisons
							vgIdCde = C1FGCdes.Item(C1FGCdes.Row, 1)
							FrmLivCde = New FrmLivraisons
							FrmLivCde.ShowDialog()
							AfficheUneCde(vgIdCde)
						End If
					Else
						Obj_Res_AdStocks.Message(459, "")
					End If
				Else
					Beep()
				End If
			Case 12
				Dim FormPieces As New FrmPiecesACder
				FormPieces.Show()
			Case 14
				' The analysis needs at least one order row besides the header.
				If C1FGCdes.Rows.Count > 1 Then
					Dim frmAnalyseCdes As New FrmAnalysesCdes
					frmAnalyseCdes.Show()
				Else
					Beep()
				End If
			Case 16
				' Looks up the order's tiers into vgIdTiers; FrmNotation opens only when that
				' tiers has suiviq = 1 and vgBoolNotationUtilisee is True, otherwise message 823
				' or 799. Unlike the other cases, nothing happens without a selected row.
				If C1FGCdes.Row > 0 Then
					Dim adoSate As DataSet
					Call OuvrirDataSet("select id_tiers from commandes where n_cde=" & FcStr(C1FGCdes.Item(C1FGCdes.Row, 1)), adoSate)
					vgIdTiers = adoSate.Tables(0).Rows(0).Item(0)
					adoSate.Dispose()
					Call OuvrirDataSet("select suiviq from tiers where id_tiers=" & FcStr(vgIdTiers), adoSate)
					If adoSate.Tables(0).Rows(0).Item(0) = 1 Then
						If vgBoolNotationUtilisee = True Then
							Dim FrmDEF As New FrmNotation
							FrmDEF.Prechargement()
							FrmDEF.ShowDialog()
							FrmDEF.Dispose()
						Else
							Beep()
							Obj_Res_AdStocks.Message(823, "")
						End If
					Else
						Beep()
						Obj_Res_AdStocks.Message(799, "")
					End If
					adoSate.Dispose()
				End If
			Case 18 'cb
				If C1FGCdes.Row > 0 Then
					Dim FormCB As New FrmCBarres
					FormCB.iNatureDesCB = 0
					FormCB.Prechargement()
					' RetourValide is read after Prechargement: when set, the form opens filtered
					' on the selected order number, otherwise it is closed without being shown.
					If RetourValide Then
						FormCB.C1Cbo_Cdes.Text = C1FGCdes.Item(C1FGCdes.Row, 1)
						FormCB.RdbFiltre1.Checked = True
						FormCB.ShowDialog()
					Else
						FormCB.Close()
					End If
				Else
					Beep()
				End If
				
			Case 20 ' IMPRIMER
				' Printing rewrites the grid filters as a selection formula with {table.field}
				' names: ParamCourt restricts to the selected order when there is one, ParamLong
				' holds the date range as date (yyyy,MM,dd), then tiers, emitter and states. With
				' states 1 and 3 checked, ParamLong ends in " and ({commandes.etat_cde} = 1  or
				' {commandes.etat_cde} = 3 )".
				If vgUtilImprime = 1 And 
                C1FGCdes.Rows.Count > 1 Then
					ObjImpression.IdFonction = 11
					If C1FGCdes.Row > 0 Then
						'cdes sélectionnées
						ObjImpression.ParamCourt = "({commandes.n_cde} = """ & C1FGCdes.Item(C1FGCdes.Row, 1) & """)"
					Else
						ObjImpression.ParamCourt = ""
					End If
					ObjImpression.ParamLong = "({commandes.dcde} in date (" & Format(CType(TxtDate0.Text, Date), "yyyy,MM,dd") & ") to date (" & Format(CType(TxtDate1.Text, Date), "yyyy,MM,dd") & "))"
					If C1Cbo_Tiers.SelectedIndex > 0 Then
						ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({commandes.id_tiers} = """ & C1Cbo_Tiers.Text & """)"
					End If
					If C1Cbo_Emetteurs.SelectedIndex > 0 Then
						ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({commandes.emetteur} = """ & C1Cbo_Emetteurs.Text & """)"
					End If
					
					' The first checked state opens the group with "and (", later ones add "or",
					' and the group is closed only if it was opened.
					Dim bEtatPremier As Boolean = False
					If ChkEtat0.CheckState = 1 Then
						ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({commandes.etat_cde} = 0 "
						bEtatPremier = True
					End If
					If ChkEtat1.CheckState = 1 Then
						If bEtatPremier = True Then
							ObjImpression.ParamLong = ObjImpression.ParamLong & " or {commandes.etat_cde} = 1 "
						Else
							ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({commandes.etat_cde} = 1 "
							bEtatPremier = True
						End If
					End If
					If ChkEtat2.CheckState = 1 Then
						If bEtatPremier = True Then
							ObjImpression.ParamLong = ObjImpression.ParamLong & " or {commandes.etat_cde} = 2 "
						Else
							ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({commandes.etat_cde} = 2 "
							bEtatPremier = True
						End If
					End If
					If ChkEtat3.CheckState = 1 Then
						If bEtatPremier = True Then
							ObjImpression.ParamLong = ObjImpression.ParamLong & " or {commandes.etat_cde} = 3 "
						Else
							ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({commandes.etat_cde} = 3 "
							bEtatPremier = True
						End If
					End If
					If ChkEtat4.CheckState = 1 Then
						If bEtatPremier = True Then
							ObjImpression.ParamLong = ObjImpression.ParamLong & " or {commandes.etat_cde} = 4 "
						Else
							ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({commandes.etat_cde} = 4 "
							bEtatPremier = True
						End If
					End If
					If ChkEtat5.CheckState = 1 Then
						If bEtatPremier = True Then
							ObjImpression.ParamLong = ObjImpression.ParamLong & " or {commandes.etat_cde} = 5 "
						Else
							ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({commandes.etat_cde} = 5 "
							bEtatPremier = True
						End If
					End If
					
					If bEtatPremier = True Then
						ObjImpression.ParamLong = ObjImpression.ParamLong & ")"
					End If
					
					'titre
					ObjImpression.Titre = LireChaine(464)
					PrepareExportImpressionCde(C1FGCdes.Item(C1FGCdes.Row, 1))
					
					'imprime
					ObjImpression.Imprime()
				Else
					Beep()
				End If
			Case 22
				Me.Close()
		End Select
	End Sub
	
	
	''' <summary>
	''' Returns False for an order whose etat_cde is 5 or whose lines have a non-zero total qt_livr,
	''' and True when that total is NULL or 0. Example: qt_livr 0 and 0 gives True; 0 and 3 gives
	''' False. The order number is read from the selected row.
	''' </summary>
	Private Function SupprPoss() As Boolean
		Dim AdoAvant As DataSet
		Call OuvrirDataSet("select etat_cde from commandes where n_cde=" & FcStr(C1FGCdes.Item(C1FGCdes.Row, 1)), AdoAvant)
		If AdoAvant.Tables(0).Rows(0).Item(0) = 5 Then
			SupprPoss = False
		Else
			AdoAvant.Dispose()
			Call OuvrirDataSet("select sum(qt_livr) from lignes where n_cde=" & FcStr(C1FGCdes.Item(C1FGCdes.Row, 1)), AdoAvant)
			If AdoAvant.Tables(0).Rows.Count = 0 Then
				SupprPoss = True
			Else
				' A sum without grouping yields a NULL value when no line contributes a quantity,
				' which counts as nothing delivered.
				If IsDBNull(AdoAvant.Tables(0).Rows(0).Item(0)) Then
					SupprPoss = True
				Else
					If AdoAvant.Tables(0).Rows(0).Item(0) = 0 Then
						SupprPoss = True
					Else
						SupprPoss = False
					End If
				End If
			End If
		End If
		AdoAvant.Dispose()
	End Function
	
	''' <summary>
	''' Sets the order to state 5 and, when it has quantities left to deliver, recomputes qt_cde and
	''' qt_da of its pieces and zeroes its qt_alivrer. Returns False only when confirmation 491/857
	''' is refused; every other path returns True.
	''' </summary>
	Private Function SoldeCommande(ByVal strCde As String) As Boolean
		
		Dim AdoLignes As DataSet
		Dim AdoQteCde As DataSet
		Dim i As Integer
		
		Dim AdoVerif As DataSet
		Call OuvrirDataSet("select sum(qt_alivrer) from lignes where n_cde=" & FcStr(strCde), AdoVerif)
		' A NULL sum skips the piece work entirely; the else branch only writes the state.
		If Not IsDBNull(AdoVerif.Tables(0).Rows(0).Item(0)) Then
			If AdoVerif.Tables(0).Rows(0).Item(0) > 0 Then
				If Obj_Res_AdStocks.Dialogue(491, 857, "", "", "", "") = False Then
					SoldeCommande = False
					Exit Function
				End If
			End If
			AdoVerif.Dispose()
			
			' The state is written first so the recompute below, which counts only orders whose
			' state is neither 0 nor 5, already leaves this order out.
			Call ExecuteSQL("update commandes set etat_cde=5 where n_cde=" & FcStr(strCde))
			
			'réactualisation des qt_cde et qt_da
			Call OuvrirDataSet("select id_piece from lignes where type_ligne=0 and n_cde=" & FcStr(strCde), AdoLignes)
			For i = 0 To AdoLignes.Tables(0).Rows.Count - 1
				' qt_cde becomes the quantity of that piece still to deliver on other open orders,
				' as qt_alivrer times vconv_u. Example: seuil 50, qte_stock 20 and 10 left
				' elsewhere give qt_cde 10 and qt_da 20; with qte_stock 45 the result -5 is
				' clamped to 0 by the later update. With no open order left, qt_cde is 0 and qt_da
				' is seuil minus qte_stock.
				Call OuvrirDataSet("select id_piece,sum(qt_alivrer*vconv_u) from lignes where id_piece=" & FcStr(AdoLignes.Tables(0).Rows(i).Item(0)) & " and n_cde in (select n_cde from commandes where etat_cde<>0 and etat_cde <> 5) group by id_piece", AdoQteCde)
				If AdoQteCde.Tables(0).Rows.Count = 0 Then
					Call ExecuteSQL("update pieces set qt_cde=0,qt_da=seuil-qte_stock where id_piece=" & FcStr(AdoLignes.Tables(0).Rows(i).Item(0)))
				Else
					Call ExecuteSQL("update pieces set qt_cde=" & FcNum(AdoQteCde.Tables(0).Rows(0).Item(1)) & " where id_piece=" & FcStr(AdoLignes.Tables(0).Rows(i).Item(0)))
					Call ExecuteSQL("update pieces set qt_da=seuil-qte_stock-qt_cde where id_piece=" & FcStr(AdoLignes.Tables(0).Rows(i).Item(0)))
				End If
				Call ExecuteSQL("update pieces set qt_da=0 where id_piece=" & FcStr(AdoLignes.Tables(0).Rows(i).Item(0)) & " and qt_da<0")
				AdoQteCde.Dispose()
			Next 
			AdoLignes.Dispose()
			
			' Zeroing after the recompute does not change the totals, since the order is already
			' excluded by its state.
			Call ExecuteSQL("update lignes set qt_alivrer=0 where n_cde=" & FcStr(strCde))
			
			' Set after piece quantities change; ReactiveCommande and SuppressionCommande set it
			' too.
			vgBoolCalcEcrPiece = True
		Else
			AdoVerif.Dispose()
			Call ExecuteSQL("update commandes set etat_cde=5 where n_cde=" & FcStr(strCde))
		End If
		
		SoldeCommande = True
		
	End Function
	
	''' <summary>
	''' Reactivates a closed order: adds each piece line's undelivered remainder back to
	''' pieces.qt_cde, restores qt_alivrer on the lines, and sets the order to state 3, or to 4 when
	''' no piece line has a remainder.
	''' </summary>
	Private Sub ReactiveCommande(ByVal strCde As String)
		Dim AdoLignes As DataSet
		Dim AdoPiece As DataSet
		Dim i As Integer
		Dim bCdeNonAlivrer As Boolean = True
		Dim CdeReactive As Decimal
		Dim NewVconf As Decimal
		
		Call OuvrirDataSet("select type_ligne,id_piece,vol_cde,qt_livr,vconv_u from lignes where n_cde=" & FcStr(strCde), AdoLignes)
		For i = 0 To AdoLignes.Tables(0).Rows.Count - 1
			' Only piece lines with vol_cde above qt_livr count, the remainder converted by
			' vconv_u when set. Example: vol_cde 10, qt_livr 4, vconv_u 2 adds 12; with gest_stock
			' 1, seuil 100, qte_stock 30 and qt_cde 20, qt_da becomes 100 - 30 - 32 = 38, clamped
			' at 0 when negative.
			If AdoLignes.Tables(0).Rows(i).Item(2) > AdoLignes.Tables(0).Rows(i).Item(3) And 
				AdoLignes.Tables(0).Rows(i).Item(0) = 0 Then
				bCdeNonAlivrer = False
				If IsDBNull(AdoLignes.Tables(0).Rows(i).Item(4)) Then
					CdeReactive = AdoLignes.Tables(0).Rows(i).Item(2) - AdoLignes.Tables(0).Rows(i).Item(3)
				Else
					CdeReactive = (AdoLignes.Tables(0).Rows(i).Item(2) - AdoLignes.Tables(0).Rows(i).Item(3)) * AdoLignes.Tables(0).Rows(i).Item(4)
				End If
				Call OuvrirDataSet("select gest_stock,seuil,qt_cde,qte_stock from pieces where id_piece=" & FcStr(AdoLignes.Tables(0).Rows(i).Item(1)), AdoPiece)
				If AdoPiece.Tables(0).Rows(0).Item(0) = 1 Then
					NewVconf = AdoPiece.Tables(0).Rows(0).Item(1) - AdoPiece.Tables(0).Rows(0).Item(3) - (AdoPiece.Tables(0).Rows(0).Item(2) + CdeReactive)
					If NewVconf < 0 Then NewVconf = 0
					Call ExecuteSQL("update pieces set qt_cde=qt_cde+" & FcNum(CdeReactive) & ",qt_da=" & FcNum(NewVconf) & " where id_piece=" & FcStr(AdoLignes.Tables(0).Rows(i).Item(1)))
                Else
					Call ExecuteSQL("update pieces set qt_cde=qt_cde+" & FcNum(CdeReactive) & " where id_piece=" & FcStr(AdoLignes.Tables(0).Rows(i).Item(1)))
				End If
				AdoPiece.Dispose()
			End If
		Next 
		AdoLignes.Dispose()
		
		' Applies to every undelivered line of the order, free lines included.
		Call ExecuteSQL("update lignes set qt_alivrer=vol_cde-qt_livr where n_cde=" & FcStr(strCde) & " and vol_cde > qt_livr")
		
		' The row keeps its new label only if that state's checkbox is checked; otherwise it is
		' removed, as in the closing action.
		If bCdeNonAlivrer = True Then
			Call ExecuteSQL("update commandes set etat_cde=4 where n_cde=" & FcStr(strCde))
			If ChkEtat4.CheckState = 1 Then
				C1FGCdes.Item(C1FGCdes.Row, 6) = LireChaine(458)
			Else
				C1FGCdes.RemoveItem(C1FGCdes.Row)
			End If
		Else
			Call ExecuteSQL("update commandes set etat_cde=3 where n_cde=" & FcStr(strCde))
			If ChkEtat3.CheckState = 1 Then
				C1FGCdes.Item(C1FGCdes.Row, 6) = LireChaine(457)
			Else
				C1FGCdes.RemoveItem(C1FGCdes.Row)
			End If
		End If
		
		vgBoolCalcEcrPiece = True
		
	End Sub
	
	''' <summary>
	''' Deletes the selected order in a transaction begun on vgConnexion, first giving back its
	''' quantities. Any exception rolls back, shows message 73 and leaves the grid untouched;
	''' budgets are recalculated and the list reloaded only after a commit.
	''' </summary>
	Private Sub SuppressionCommande()
		vgTransaction = vgConnexion.BeginTransaction
		Dim AdoLignes As DataSet
		Dim AdoQteCde As DataSet
		Try
			Dim QteARecrediter As Decimal
			Dim NewQteDa As Decimal
			
			Dim i As Integer
			
			' An order showing the state-0 label only takes each piece line's quantity (vol_cde,
			' times vconv_u when set) off qt_pcde.
			If C1FGCdes.Item(C1FGCdes.Row, 6) = LireChaine(453) Then
				'cde en poss
				Call OuvrirDataSet("select id_piece,vol_cde,type_ligne,vconv_u from lignes where n_cde=" & FcStr(C1FGCdes.Item(C1FGCdes.Row, 1)), AdoLignes)
				For i = 0 To AdoLignes.Tables(0).Rows.Count - 1
					If AdoLignes.Tables(0).Rows(i).Item(2) = 0 Then
						If IsDBNull(AdoLignes.Tables(0).Rows(i).Item(3)) Then
							QteARecrediter = AdoLignes.Tables(0).Rows(i).Item(1)
						Else
							QteARecrediter = AdoLignes.Tables(0).Rows(i).Item(1) * AdoLignes.Tables(0).Rows(i).Item(3)
						End If
						Call ExecuteSQL("update pieces set qt_pcde=qt_pcde-" & FcNum(QteARecrediter) & " where id_piece=" & FcStr(AdoLignes.Tables(0).Rows(i).Item(0)))
					End If
				Next 
				
				
			Else
				
				' For other states each piece line's quantity comes off qt_cde; with gest_stock 1,
				' qt_da becomes seuil - qte_stock - (qt_cde - quantity), clamped at 0. Example:
				' seuil 40, qte_stock 10, qt_cde 25 and quantity 5 give 10, which is nonzero, so a
				' messages row is inserted with LireChaine(461) followed by the piece id.
				Call OuvrirDataSet("select id_piece,vol_cde,type_ligne,vconv_u,id_ligne,id_cptimp,date_inf,date_sup,prix,v_remise from lignes where n_cde=" & FcStr(C1FGCdes.Item(C1FGCdes.Row, 1)), AdoLignes)
				For i = 0 To AdoLignes.Tables(0).Rows.Count - 1
					If AdoLignes.Tables(0).Rows(i).Item(2) = 0 Then
						If IsDBNull(AdoLignes.Tables(0).Rows(i).Item(3)) Then
							QteARecrediter = AdoLignes.Tables(0).Rows(i).Item(1)
						Else
							QteARecrediter = AdoLignes.Tables(0).Rows(i).Item(1) * AdoLignes.Tables(0).Rows(i).Item(3)
						End If
						Call OuvrirDataSet("select gest_stock,seuil,qt_cde,qte_stock from pieces where id_piece=" & FcStr(AdoLignes.Tables(0).Rows(i).Item(0)), AdoQteCde)
						If AdoQteCde.Tables(0).Rows(0).Item(0) = 1 Then
							NewQteDa = AdoQteCde.Tables(0).Rows(0).Item(1) - AdoQteCde.Tables(0).Rows(0).Item(3) - (AdoQteCde.Tables(0).Rows(0).Item(2) - QteARecrediter)
							If NewQteDa < 0 Then NewQteDa = 0
							Call ExecuteSQL("update pieces set qt_cde=qt_cde - " & FcNum(QteARecrediter) & ",qt_da=" & FcNum(NewQteDa) & " where id_piece=" & FcStr(AdoLignes.Tables(0).Rows(i).Item(0)))
							If NewQteDa <> 0 Then 'envoie alerte messagerie interne
								Call ExecuteSQL("insert into messages values(" & FcDate(2, Now) & "," & FcStr(LireChaine(461) & AdoLignes.Tables(0).Rows(i).Item(0)) & ",'AdStocks','',0,-1)")
							End If
						Else
							Call ExecuteSQL("update pieces set qt_cde=qt_cde-" & FcNum(QteARecrediter) & " where id_piece=" & FcStr(AdoLignes.Tables(0).Rows(i).Item(0)))
						End If
						AdoQteCde.Dispose()
						
						
						' Requests in dempieces tied to this order number lose the quantity and
						' are unlinked by setting numcde to null.
						Call ExecuteSQL("update dempieces set qt_cde=qt_cde-" & FcNum(QteARecrediter) & ",numcde=null where id_piece=" & FcStr(AdoLignes.Tables(0).Rows(i).Item(0)) & " and numcde=" & FcStr(C1FGCdes.Item(C1FGCdes.Row, 1)))
						
					End If
					' Any line carrying id_cptimp, free lines included, moves the matching
					' budgets_cdes period from etat_bud 1 to 2.
					If Not IsDBNull(AdoLignes.Tables(0).Rows(i).Item(5)) Then
						
						Call ExecuteSQL("update budgets_cdes set etat_bud=2 where id_cptimp=" & FcStr(AdoLignes.Tables(0).Rows(i).Item(5)) & " and date_inf=" & FcDate(1, AdoLignes.Tables(0).Rows(i).Item(6)) & " and date_sup=" & FcDate(1, AdoLignes.Tables(0).Rows(i).Item(7)) & " and etat_bud = 1")
					End If
					
				Next 
			End If
			AdoLignes.Dispose()
			
			' Only the commandes row is deleted by this statement.
			Call ExecuteSQL("delete from commandes where n_cde=" & FcStr(C1FGCdes.Item(C1FGCdes.Row, 1)))
			
			vgTransaction.Commit()
		Catch
			vgTransaction.Rollback()
			Obj_Res_AdStocks.Message(73, "")
			Exit Sub
		End Try
		RecalculBudgets(False)
		strReqEnCours = ""
		AfficheCommandes()
		vgBoolCalcEcrPiece = True
		
	End Sub
	
	
	''' <summary>
	''' Builds the WHERE clause from the date boxes, checked states, tiers and emitter, and refills
	''' the grid only when it differs from strReqEnCours. With no state checked no state condition
	''' is added, so every state is listed. States 1 and 2 checked give " and (etat_cde=1 or
	''' etat_cde=2 )".
	''' </summary>
	Private Sub AfficheCommandes()
        Me.Cursor = Cursors.WaitCursor
        Dim strEtatCde As String
		Dim strBudgetCde As String
		Dim AdoCde As DataSet
		Dim strReqCde As String
        strReqCde = "where commandes.id_tiers=tiers.id_tiers and dcde>=" & FcDate(1, TxtDate0.Text) & " and dcde<=" & FcDate(1, TxtDate1.Text)
		Dim i As Integer
		Dim bEtatPremier As Boolean = False
		If ChkEtat0.CheckState = 1 Then
			strReqCde = strReqCde & " and (etat_cde=0 "
			bEtatPremier = True
		End If
		If ChkEtat1.CheckState = 1 Then
			If bEtatPremier = True Then
				strReqCde = strReqCde & "or etat_cde=1 "
			Else
				strReqCde = strReqCde & " and (etat_cde=1 "
				bEtatPremier = True
			End If
		End If
		If ChkEtat2.CheckState = 1 Then
			If bEtatPremier = True Then
				strReqCde = strReqCde & "or etat_cde=2 "
			Else
				strReqCde = strReqCde & " and (etat_cde=2 "
				bEtatPremier = True
			End If
		End If
		If ChkEtat3.CheckState = 1 Then
			If bEtatPremier = True Then
				strReqCde = strReqCde & "or etat_cde=3 "
			Else
				strReqCde = strReqCde & " and (etat_cde=3 "
				bEtatPremier = True
			End If
		End If
		If ChkEtat4.CheckState = 1 Then
			If bEtatPremier = True Then
				strReqCde = strReqCde & "or etat_cde=4 "
			Else
				strReqCde = strReqCde & " and (etat_cde=4 "
				bEtatPremier = True
			End If
		End If
		If ChkEtat5.CheckState = 1 Then
			If bEtatPremier = True Then
				strReqCde = strReqCde & "or etat_cde=5 "
			Else
				strReqCde = strReqCde & " and (etat_cde=5 "
				bEtatPremier = True
			End If
		End If
		
		If bEtatPremier = True Then
			strReqCde = strReqCde & ")"
		End If
		
		If C1Cbo_Tiers.SelectedIndex > 0 Then
			strReqCde = strReqCde & " and commandes.id_tiers=" & FcStr(C1Cbo_Tiers.Text)
		End If
		
		If C1Cbo_Emetteurs.SelectedIndex > 0 Then
			strReqCde = strReqCde & " and emetteur=" & FcStr(C1Cbo_Emetteurs.Text)
		End If
		
		' An unchanged clause means the grid already shows this data, which lets focus and click
		' handlers call this on every event.
		If Not strReqCde = strReqEnCours Then
			strReqEnCours = strReqCde
			
			C1FGCdes.Rows.Count = 1
			' Sorted by dcde descending, then priorite; each AddItem string has 14 tab-separated
			' fields in the caption order set in Load.
			Call OuvrirDataSet("select priorite,n_cde,dcde,commandes.id_tiers,nom_tiers,emetteur,etat_cde,mt_cde,rem_interne,dlivrdem,num_cpta,id_cptimp,date_inf,date_sup,d_fact,reffact,mt_fact from commandes,tiers " & strReqCde & " order by dcde desc, priorite", AdoCde)
            For i = 0 To AdoCde.Tables(0).Rows.Count - 1
			
                Select Case AdoCde.Tables(0).Rows(i).Item(6)
                    Case 0
                        strEtatCde = LireChaine(453)
                    Case 1
                        strEtatCde = LireChaine(455)
                    Case 2
                        strEtatCde = LireChaine(456)
                    Case 3
                        strEtatCde = LireChaine(457)
                    Case 4
                        strEtatCde = LireChaine(458)
                    Case 5
                        strEtatCde = LireChaine(454)
                End Select
                ' The budget column shows "id_cptimp : date_inf - date_sup", or stays empty when
                ' the order has no id_cptimp.
                If Not IsDBNull(AdoCde.Tables(0).Rows(i).Item(11)) Then
                    strBudgetCde = AdoCde.Tables(0).Rows(i).Item(11) & " : " & AfficheDate(0, AdoCde.Tables(0).Rows(i).Item(12)) & " - " & AfficheDate(0, AdoCde.Tables(0).Rows(i).Item(13))
                Else
                    strBudgetCde = ""
                End If

                C1FGCdes.AddItem(AdoCde.Tables(0).Rows(i).Item(0) & Chr(9) & AdoCde.Tables(0).Rows(i).Item(1) & Chr(9) & AfficheDate(0, AdoCde.Tables(0).Rows(i).Item(2)) & Chr(9) & AfficheDate(0, AdoCde.Tables(0).Rows(i).Item(9)) & Chr(9) & AdoCde.Tables(0).Rows(i).Item(3) & " - " & AdoCde.Tables(0).Rows(i).Item(4) & Chr(9) & AdoCde.Tables(0).Rows(i).Item(5) & Chr(9) & strEtatCde & Chr(9) & AfficheStr(AdoCde.Tables(0).Rows(i).Item(10)) & Chr(9) & strBudgetCde & Chr(9) & AfficheNum(5, AdoCde.Tables(0).Rows(i).Item(7)) & Chr(9) & AfficheNum(5, AdoCde.Tables(0).Rows(i).Item(16)) & Chr(9) & AfficheStr(AdoCde.Tables(0).Rows(i).Item(15)) & Chr(9) & AfficheDate(0, AdoCde.Tables(0).Rows(i).Item(14)) & Chr(9) & AdoCde.Tables(0).Rows(i).Item(8))
                ' Same late rule as AfficheUneCde, but only applied, never reset, because the rows
                ' are new.
                If AdoCde.Tables(0).Rows(i).Item(6) <> 0 And AdoCde.Tables(0).Rows(i).Item(6) < 4 Then
                    If AdoCde.Tables(0).Rows(i).Item(9) < Today Then
                        rg = C1FGCdes.GetCellRange(C1FGCdes.Rows.Count - 1, 1, C1FGCdes.Rows.Count - 1, 4)
                        rg.Style = RetardStyle
                    End If
                End If
                
            Next
			AdoCde.Dispose()
			
			' Row 1 is selected and its lines loaded so the panel follows the selection; an empty
			' result clears the lines grid.
			If C1FGCdes.Rows.Count > 1 Then
				C1FGCdes.AutoSizeCols()
				C1FGCdes.Row = 1
				If bLignesVisible Then
					RemplirC1FGLignes()
				End If
			Else
				C1FGLignes.Rows.Count = 1
			End If
			
		End If
        Me.Cursor = Cursors.Default

    End Sub
	
	''' <summary>
	''' Moving focus to the toolbar once a combo closes raises its LostFocus, which reloads with the
	''' new filter.
	''' </summary>
	Private Sub C1Cbo_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Cbo_Emetteurs.Close, C1Cbo_Tiers.Close
		TlbCdes.Select()
	End Sub
	
	Private Sub C1Cbo_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Cbo_Tiers.LostFocus, C1Cbo_Emetteurs.LostFocus
		AfficheCommandes()
	End Sub
	
	Private Sub ChkEtat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkEtat4.Click, ChkEtat5.Click, ChkEtat0.Click, ChkEtat1.Click, ChkEtat2.Click, ChkEtat3.Click
		AfficheCommandes()
	End Sub
	
	''' <summary>
	''' Double-clicking a line acts as the TlbFonctions button.
	''' </summary>
	Private Sub C1FGLignes_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGLignes.DoubleClick
		_TlbFonctions_Button1.PerformClick()
	End Sub
	
	''' <summary>
	''' A right-click stores column 4 of the current line (id_piece, or "" on free lines), this grid
	''' and the title in globals, then attaches the shared vgMenuPiece.
	''' </summary>
	Private Sub C1FGLignes_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGLignes.MouseDown
		If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGLignes.Row > 0 Then
			vgIdPiece_Info = C1FGLignes.Item(C1FGLignes.Row, 4)
			vgC1FGPrGrid = C1FGLignes
			vgTitrePrGrid = Me.Text
			Me.ContextMenuStrip = vgMenuPiece
		End If
	End Sub
	
	''' <summary>
	''' Clicking refreshes the lines of the current order when the panel is open; the KeyUp handler
	''' below does the same for keyboard navigation.
	''' </summary>
	Private Sub C1FGCdes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGCdes.Click
		If bLignesVisible And C1FGCdes.Row > 0 Then
			RemplirC1FGLignes()
		End If
	End Sub
	
	''' <summary>
	''' Double-clicking an order fires _TlbCdes_Button3 through TlbCdes_ButtonClick.
	''' </summary>
	Private Sub C1FGCdes_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGCdes.DoubleClick
		_TlbCdes_Button3.PerformClick()
	End Sub
	
	Private Sub C1FGCdes_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C1FGCdes.KeyUp
		If bLignesVisible And C1FGCdes.Row > 0 Then
			RemplirC1FGLignes()
		End If
	End Sub
	
	''' <summary>
	''' A right-click reads the order's id_tiers into vgIdTiers_Info and puts the grid and title in
	''' globals before attaching vgMenuCde.
	''' </summary>
	Private Sub C1FGCdes_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGCdes.MouseDown
		If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGCdes.Row > 0 Then
			Dim AdoInfo As DataSet
			Call OuvrirDataSet("select id_tiers from commandes where n_cde=" & FcStr(C1FGCdes.Item(C1FGCdes.Row, 1)), AdoInfo)
			vgIdTiers_Info = AdoInfo.Tables(0).Rows(0).Item(0)
			AdoInfo.Dispose()
			vgC1FGPrGrid = C1FGCdes
			vgTitrePrGrid = Me.Text
			Me.ContextMenuStrip = vgMenuCde
		End If
	End Sub
End Class
