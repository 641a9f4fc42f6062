' Maintains the parts table through one form: a grid lists the parts of the group and family
' chosen as the filter, and tabbed text boxes show the fields of the selected part. LecturePieces
' rebuilds the list from the TxtFam0/TxtFam1 filter and the sort order kept in iOrdreTri, then
' hands off to AfficheElement or AfficheDonnee to fill the boxes. Toolbar buttons 0, 2 and 4
' switch the form into edit mode and record the action and the original key in NumActionEnCours
' and ValCle. CmdVa0 saves the part inside a transaction and CmdVA1 cancels; both restore browse
' mode and reset NumActionEnCours to -1. Choices pass to and from the dialogs through shared
' globals such as NumDElem, SelectGroupe, RetourValide and vgIdPiece.
Imports C1.Win.C1FlexGrid
Friend Class FrmCreaPieces
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the rows currently listed in the grid; AfficheDonnee looks a part up here by its id,
    ''' and each LecturePieces disposes it and loads a new one.
    ''' </summary>
    Dim oDataSetPieces As DataSet
	''' <summary>
	''' Is -1 while browsing; otherwise it holds the toolbar index of the action in progress (0 new,
	''' 2 modify, 4 new from the current part), which decides between insert and update on save.
	''' </summary>
	Dim NumActionEnCours As Short
	''' <summary>
	''' Key of the part when editing began; the update's where clause uses it, so id_piece itself
	''' can be changed, and after a save it holds the new key.
	''' </summary>
	Dim ValCle As String
	''' <summary>
	''' Sort code 0 to 3 (id asc, id desc, designation asc, designation desc), set by
	''' C1FGPieces_AfterSort so a reload keeps the order the user picked.
	''' </summary>
	Dim iOrdreTri As Short
	
	''' <summary>
	''' Opens the tree chooser in family mode (NumDElem 6, SelectGroupe False) and copies the chosen
	''' group and family into the part's fields; a cancelled dialog clears both.
	''' </summary>
	Private Sub CmdFam_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFam.Click
		
		NumDElem = 6
		SelectGroupe = False
		Dim f As New FrmDArboElem()
		f.ShowDialog()
		
		If RetourValide = True Then
			TxtPieces3.Text = f.LblChoix0.Text
			TxtPieces4.Text = f.LblChoix1.Text
		Else
			TxtPieces3.Text = ""
			TxtPieces4.Text = ""
		End If
		
		f.Close()
		f.Dispose()
	End Sub
	
	Private Sub CmdImage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdImage.Click
		
		ComDImageOpen.FileName = TxtPieces15.Text
		ComDImageOpen.Title = LireChaine(58)
		ComDImageOpen.Filter = LireChaine(59)
		ComDImageOpen.FilterIndex = 1
        ' If the dialog raises an error, control still jumps to L0 so the working directory is
        ' restored.
        On Error GoTo L0
        If ComDImageOpen.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            TxtPieces15.Text = ComDImageOpen.FileName
        End If
L0: 
		' The file dialog can change the process's current directory, so it is reset to the
		' application directory for the relative paths used elsewhere.
		System.IO.Directory.SetCurrentDirectory(RepertoireApplication)
		
	End Sub
	
	''' <summary>
	''' Picks the default store and location (NumDElem 10); the initial quantity in TxtPieces7 can
	''' only be typed once a store is set, and never while modifying (action 2).
	''' </summary>
	Private Sub CmdMag_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdMag.Click
		
		SelectGroupe = False
		NumDElem = 10
		Dim f As New FrmDArboElem()
		f.ShowDialog()
		
		If RetourValide = True Then
			TxtPieces18.Text = f.LblChoix0.Text
			TxtPieces19.Text = f.LblChoix1.Text
			If NumActionEnCours <> 2 Then TxtPieces7.Enabled = True
		Else
			TxtPieces18.Text = ""
			TxtPieces19.Text = ""
			' Without a store there is nowhere to put an initial stock, so the quantity is forced
			' to 0 and locked.
			If NumActionEnCours <> 2 Then
				TxtPieces7.Text = "0"
				TxtPieces7.Enabled = False
			End If
		End If
		f.Close()
		f.Dispose()
	End Sub
	
	''' <summary>
	''' The search dialog returns its choice in vgIdPiece when RetourValide is set.
	''' </summary>
	Private Sub CmdPiece_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPiece.Click
		
		
        Dim f As New FrmCherchePiece()
        f.ShowDialog()
		
		If RetourValide Then
			TxtPiece.Text = vgIdPiece
			AffichePieceCherchee()
		Else
			TxtPiece.Text = ""
		End If
		
	End Sub
	
	Private Sub AffichePieceCherchee()
		
		TxtPiece.Text = UCase(TxtPiece.Text)
		
		Dim DS As DataSet
		OuvrirDataSet("select id_piece,id_grfp,id_fp from pieces where id_piece like " & FcStr(TxtPiece.Text), DS)
		
		If DS.Tables(0).Rows.Count > 0 Then
			If IsDBNull(DS.Tables(0).Rows(0).Item(1)) Then
				' A part without a group is hidden by a specific group filter, so the filter
				' becomes "*"; the "" filter (parts without a group) and "*" already show it.
				If TxtFam0.Text <> "*" And TxtFam0.Text <> "" Then
					TxtFam0.Text = "*"
					TxtFam1.Text = "*"
					LecturePieces(TxtPiece.Text)
				Else
					AfficheElement(TxtPiece.Text)
				End If
			Else
				' The first half catches a filter on another group; the second catches the right
				' group with a family filter that is neither the part's family nor "*".
				If ((TxtFam0.Text <> "*" And TxtFam0.Text <> DS.Tables(0).Rows(0).Item(1)) Or (TxtFam0.Text = DS.Tables(0).Rows(0).Item(1) And Not (TxtFam1.Text = DS.Tables(0).Rows(0).Item(2) Or TxtFam1.Text = "*"))) Then
					TxtFam0.Text = DS.Tables(0).Rows(0).Item(1)
					TxtFam1.Text = DS.Tables(0).Rows(0).Item(2)
					LecturePieces(TxtPiece.Text)
				Else
					AfficheElement(TxtPiece.Text)
				End If
			End If
		Else
			DS.Dispose()
			' Fallback search: the text is wrapped in % so any id containing it matches, and the
			' box is replaced by the full id of the first match.
			OuvrirDataSet("select id_piece,id_grfp,id_fp from pieces where id_piece like " & FcStr("%" & TxtPiece.Text & "%") & " order by id_piece", DS)
			If DS.Tables(0).Rows.Count > 0 Then
				TxtPiece.Text = DS.Tables(0).Rows(0).Item(0)
				If IsDBNull(DS.Tables(0).Rows(0).Item(1)) Then
					If TxtFam0.Text <> "*" And TxtFam0.Text <> "" Then
						TxtFam0.Text = "*"
						TxtFam1.Text = "*"
						LecturePieces(TxtPiece.Text)
					Else
						AfficheElement(TxtPiece.Text)
					End If
				Else
					If ((TxtFam0.Text <> "*" And TxtFam0.Text <> DS.Tables(0).Rows(0).Item(1)) Or (TxtFam0.Text = DS.Tables(0).Rows(0).Item(1) And Not (TxtFam1.Text = DS.Tables(0).Rows(0).Item(2) Or TxtFam1.Text = "*"))) Then
						TxtFam0.Text = DS.Tables(0).Rows(0).Item(1)
						TxtFam1.Text = DS.Tables(0).Rows(0).Item(2)
						LecturePieces(TxtPiece.Text)
					Else
						AfficheElement(TxtPiece.Text)
					End If
				End If
			Else
				Obj_Res_AdStocks.Message(294, "")
			End If
		End If
		DS.Dispose()
	End Sub
	
	''' <summary>
	''' Sets captions from the string tables, fills the three lookup combos, starts in browse mode
	''' with the "*" filter so every part is listed, and stretches the form to the full screen
	''' width.
	''' </summary>
	Private Sub FrmCreaPieces_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		
        Me.Text = LireChaine(113)
		
		FraFam.Text = strTabVocab(9) & " / " & strTabVocab(8)
		LblPiece.Text = LireChaine(219)
		LblPieces0.Text = strTabVocab(15)
		LblPieces1.Text = LireChaine(29)
		LblPieces2.Text = LireChaine(31)
		LblPieces21.Text = strTabVocab(9)
		LblPieces3.Text = strTabVocab(8)
		LblPieces4.Text = LireChaine(36)
		LblPieces5.Text = LireChaine(35)
		LblPieces6.Text = LireChaine(613)
		LblPieces7.Text = LireChaine(115)
		LblPieces8.Text = LireChaine(116)
		LblPieces9.Text = LireChaine(117)
		LblPieces10.Text = LireChaine(118)
		LblPieces11.Text = LireChaine(119)
		LblPieces12.Text = LireChaine(120)
		LblPieces13.Text = LireChaine(44)
		LblPieces14.Text = LireChaine(121)
		LblPieces15.Text = LireChaine(122)
		LblPieces16.Text = LireChaine(614)
		LblPieces17.Text = LireChaine(129)
		LblPieces18.Text = LireChaine(32)
		LblPieces19.Text = strTabVocab(16)
		LblPieces20.Text = LireChaine(102)
        LblPieces22.Text = strTabVocab(2)
        LblPieces23.Text = strTabVocab(3)
        LblPieces24.Text = LireChaine(895)

		RdbGStock0.Text = LireChaine(124)
		RdbGStock1.Text = LireChaine(125)
		RdbPol0.Text = LireChaine(126)
		RdbPol1.Text = LireChaine(127)
		RdbPol2.Text = LireChaine(128)
        chkImmo.Text = LireChaine(882)
        chkLots.Text = LireChaine(886)

		TabPage1.Text = LireChaine(196)
		TabPage2.Text = LireChaine(197)
		
		C1FGPieces.Cols(0).Caption = strTabVocab(15)
		C1FGPieces.Cols(1).Caption = LireChaine(29)
		
		Init_C1FG(C1FGPieces, 2)
		
		Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
		Obj_Res_AdStocks.InitBouton(CmdPiece, 46, 0, 295)
		' The toolbar items sit at indices 0, 2, 4, 6 and 8, the same indices
		' TlbPieces_ButtonClick switches on.
		Obj_Res_AdStocks.InitToolStrip(TlbPieces, 5, New Short() {0, 2, 4, 6, 8}, New Short() {30, 22, 25, 23, 27}, New Short() {75, 17, 20, 18, 22})
		
		' In each of these combos, index 0 stands for no value (saved as Null) and index 1 opens a
		' maintenance dialog in the SelectedIndexChanged handlers.
		RemplirCbo("tiers", "id_tiers", "where fabri=1", CboDP0, True, False, True)
		RemplirCbo("frequences", "id_freq", "", CboDP1, True, False, True)
		RemplirCbo("u_stocks", "id_unit", "", CboDP2, True, False, True)
		
		
		TxtFam0.Text = "*"
		
		NumActionEnCours = -1
		iOrdreTri = 0
		LecturePieces("")
		Me.Left = 0
		Me.Width = Screen.PrimaryScreen.Bounds.Width
	End Sub
	''' <summary>
	''' Builds the filter from TxtFam0/TxtFam1: "" lists parts without a group, "*" lists all, a
	''' group with family "*" lists the whole group, otherwise group and family must both match. The
	''' grid keeps a header row, so more than one row means at least one part; only then are modify,
	''' copy and delete enabled. strSelection, when given, is the id to select; otherwise the first
	''' row is shown.
	''' </summary>
	Private Sub LecturePieces(ByVal strSelection As String)
		Dim Selection As String
		Dim Tri As String
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		If TxtFam0.Text = "" Then
			Selection = "where id_grfp is null"
		ElseIf TxtFam0.Text = "*" Then 
			Selection= ""
		ElseIf TxtFam1.Text = "*" Then 
			Selection = "where id_grfp = " & FcStr(TxtFam0.Text)
		Else
			Selection = "where id_grfp = " & FcStr(TxtFam0.Text) & " and id_fp = " & FcStr(TxtFam1.Text)
		End If
		
		Select Case iOrdreTri
			Case 0
				Tri = " order by id_piece asc"
			Case 1
				Tri = " order by id_piece desc"
			Case 2
				Tri = " order by des_piece asc"
			Case 3
				Tri = " order by des_piece desc"
		End Select
		
		' The old dataset is released before the query replaces it.
		If Not IsNothing(oDataSetPieces) Then oDataSetPieces.Dispose()
		OuvrirDataSet("select * from pieces " & Selection & Tri, oDataSetPieces)
		
		RemplirC1FG_DS(C1FGPieces, oDataSetPieces, 1, 0, 2, New Short() {0, 6}, New Char() {"T"c, "T"c}, True)
		
		If C1FGPieces.Rows.Count > 1 Then
			C1FGPieces.Enabled = True
			C1FGPieces.Row = 1
			TlbPieces.Items.Item(2).Enabled = True
			TlbPieces.Items.Item(4).Enabled = True
			TlbPieces.Items.Item(6).Enabled = True
			
			If strSelection <> "" Then
				AfficheElement(strSelection)
			Else
				AfficheDonnee()
			End If
		Else
			EffaceEcran()
			C1FGPieces.Enabled = False
			TlbPieces.Items.Item(2).Enabled = False
			TlbPieces.Items.Item(4).Enabled = False
			TlbPieces.Items.Item(6).Enabled = False
		End If
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	''' <summary>
	''' Errors during layout are ignored so a resize never interrupts the form.
	''' </summary>
	Private Sub FrmCreaPieces_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		
      	On Error Resume Next
		C1FGPieces.Height = Me.ClientSize.Height - C1FGPieces.Top
		' Below 814 pixels the grid keeps a fixed width of 277; wider, it takes all the width left
		' of the tab control, e.g. client width 1008 with a 500-pixel tab control gives 503.
		If Me.Width >= 814 Then
			C1FGPieces.Width = Me.ClientSize.Width - TabCPieces.Width - 5
		Else
			C1FGPieces.Width = 277
		End If
		TabCPieces.Left = C1FGPieces.Left + C1FGPieces.Width + 5
		Frapieces0.Left = 0
		Frapieces1.Left = 0
		' The validate and cancel buttons are centred under the tab control, 100 pixels apart.
		CmdVA0.Left = CInt(TabCPieces.Left + (TabCPieces.Width / 2) - 50)
		CmdVA1.Left = CmdVA0.Left + 100
		
      	
	End Sub
	''' <summary>
	''' Resets every field to the defaults of a new part: numeric boxes to "0", combos to the empty
	''' entry, stock managed with a threshold of 0, policy 0, both check boxes cleared.
	''' </summary>
	Private Sub EffaceEcran()
		
		TxtPieces0.Text = ""
		TxtPieces1.Text = ""
		TxtPieces2.Text = ""
		TxtPieces3.Text = ""
		TxtPieces4.Text = ""
		TxtPieces5.Text = ""
		TxtPieces6.Text = ""
		TxtPieces7.Text = "0"
		TxtPieces8.Text = "0"
		TxtPieces9.Text = "0"
		TxtPieces10.Text = "0"
		TxtPieces11.Text = ""
		TxtPieces12.Text = ""
		TxtPieces13.Text = ""
		TxtPieces14.Text = ""
		TxtPieces15.Text = ""
		TxtPieces16.Text = ""
		TxtPieces17.Text = ""
		TxtPieces18.Text = ""
		TxtPieces19.Text = ""
		TxtPieces20.Text = ""
        TxtPieces21.Text = ""
        TxtPieces22.Text = ""
        TxtPieces24.Text = ""
		CboDP0.SelectedIndex = 0
		CboDP1.SelectedIndex = 0
		CboDP2.SelectedIndex = 0
		RdbGStock1.Checked = True
		TxtPieces11.Text = "0"
		RdbPol0.Checked = True
        chkImmo.Checked = False
        chkLots.Checked = False
	End Sub
	
	''' <summary>
	''' Finds the dataset row whose id is in column 0 of the selected grid row; if Select finds
	''' none, the indexer fails and the first row is shown instead. The item indices follow the
	''' column order written by the insert in CmdVa0_Click.
	''' </summary>
	Private Sub AfficheDonnee()
		Dim Ligne As DataRow
		
		
		If C1FGPieces.Row > 0 Then
			
			Try
				Ligne = oDataSetPieces.Tables(0).Select("id_piece=" & FcStr(C1FGPieces.Item(C1FGPieces.Row, 0)))(0)
			Catch
				Ligne = oDataSetPieces.Tables(0).Rows(0)
			End Try
			
			TxtPieces0.Text = Ligne.Item(0)
			TxtPieces1.Text = AfficheStr(Ligne.Item(6))
			TxtPieces2.Text = AfficheStr(Ligne.Item(8))
			TxtPieces3.Text = AfficheStr(Ligne.Item(3))
			TxtPieces4.Text = AfficheStr(Ligne.Item(4))
			TxtPieces5.Text = AfficheStr(Ligne.Item(11))
			TxtPieces6.Text = AfficheNum(7, Ligne.Item(12))
			TxtPieces7.Text = AfficheNum(4, Ligne.Item(13))
			TxtPieces8.Text = AfficheNum(4, Ligne.Item(19))
			TxtPieces9.Text = AfficheNum(4, Ligne.Item(20))
			TxtPieces10.Text = AfficheNum(4, Ligne.Item(21))
            TxtPieces21.Text = AfficheStr(Ligne.Item(5))
            TxtPieces22.Text = AfficheNum(4, Ligne.Item(27))
            ' The immo column is stored inverted: 1 means the box is unchecked, and the save
            ' writes 0 when it is checked.
            If Ligne(29) = 1 Then chkImmo.Checked = False Else chkImmo.Checked = True
            If Ligne(31) = 1 Then chkLots.Checked = True Else chkLots.Checked = False
            ' When gest_stock is 0 no threshold is shown; otherwise item 17 goes into TxtPieces11.
            If Ligne(15) = 0 Then
				RdbGStock0.Checked = True
				TxtPieces11.Text = ""
			Else
				RdbGStock1.Checked = True
				TxtPieces11.Text = Ligne.Item(17)
			End If
			' Item 18 holds the quantity of the purchase policy: policy 1 shows it in TxtPieces12,
			' policy 2 in TxtPieces13, and the other box is cleared.
			If Ligne(16) = 0 Then
				RdbPol0.Checked = True
				TxtPieces12.Text = ""
				TxtPieces13.Text = ""
			Else
				If Ligne(16) = 1 Then
					RdbPol1.Checked = True
					TxtPieces12.Text = Ligne.Item(18)
					TxtPieces13.Text = ""
				Else
					RdbPol2.Checked = True
					TxtPieces12.Text = ""
					TxtPieces13.Text = Ligne.Item(18)
				End If
			End If
			TxtPieces14.Text = AfficheDate(0, Ligne.Item(22))
			TxtPieces15.Text = AfficheStr(Ligne.Item(23))
			TxtPieces16.Text = AfficheStr(Ligne.Item(7)) 
			TxtPieces17.Text = AfficheStr(Ligne.Item(9))
			TxtPieces18.Text = AfficheStr(Ligne.Item(24))
			TxtPieces19.Text = AfficheStr(Ligne.Item(25))
			TxtPieces20.Text = AfficheNum(4, Ligne.Item(26))
            TxtPieces24.Text = AfficheStr(Ligne.Item(30))
            ' A null lookup shows the empty entry; otherwise setting Text selects the matching
            ' item.
            If IsDBNull(Ligne.Item(10)) Then
				CboDP0.SelectedIndex = 0
			Else
				CboDP0.Text = Ligne.Item(10)
			End If
			If IsDBNull(Ligne.Item(1)) Then
				CboDP1.SelectedIndex = 0
			Else
				CboDP1.Text = Ligne.Item(1)
			End If
			If IsDBNull(Ligne.Item(2)) Then
				CboDP2.SelectedIndex = 0
			Else
				CboDP2.Text = Ligne.Item(2)
			End If
		End If
	End Sub
	''' <summary>
	''' Moves the grid to the row whose column 0 holds vIdent, searching from row 1, scrolls it into
	''' view and refreshes the fields.
	''' </summary>
	Private Sub AfficheElement(ByVal vIdent As String)
		C1FGPieces.Row = C1FGPieces.FindRow(vIdent, 1, 0, True, True, False)
		C1FGPieces.ShowCell(C1FGPieces.Row, 0)
		AfficheDonnee()
	End Sub
	Private Sub TlbPieces_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbPieces_Button1.Click, _TlbPieces_Button2.Click, _TlbPieces_Button3.Click, _TlbPieces_Button4.Click, _TlbPieces_Button5.Click, _TlbPieces_Button6.Click, _TlbPieces_Button7.Click, _TlbPieces_Button8.Click, _TlbPieces_Button9.Click
		Dim Button As System.Windows.Forms.ToolStripItem = eventSender
		
		' The case is chosen by the clicked item's position in the toolbar, not by its caption.
		Select Case Button.Owner.Items.IndexOf(Button)
			Case 0, 2, 4
				' --- Nouveau ou Modifier ---
				
				TlbPieces.Enabled = False
				CmdGrFam0.Enabled = False
				CmdGrFam1.Enabled = False
				C1FGPieces.Enabled = False
				CmdVA0.Visible = True
				CmdVA1.Visible = True
				Frapieces0.Enabled = True
                Frapieces1.Enabled = True

                ' When modifying, the initial quantity stays locked, and once a part has lots and
                ' a non-zero initial quantity the lots option cannot be changed.
                If Button.Owner.Items.IndexOf(Button) = 2 Then
                    TxtPieces7.Enabled = False
                    If chkLots.Checked = True And CDec(TxtPieces7.Text) <> 0 Then chkLots.Enabled = False Else chkLots.Enabled = True
                Else
                    ' New part: the form is cleared and the group and family are prefilled from
                    ' the filter unless it is "*".
                    If Button.Owner.Items.IndexOf(Button) = 0 Then
                        EffaceEcran()
                        If TxtFam0.Text <> "*" Then TxtPieces3.Text = TxtFam0.Text
                        If TxtFam1.Text <> "*" Then TxtPieces4.Text = TxtFam1.Text
                        TabCPieces.SelectedIndex = 0
                    Else
                        ' Index 4 keeps the displayed part's fields but zeroes its quantities and
                        ' blanks its barcode, so it is saved as a new part based on the current
                        ' one.
                        TxtPieces7.Text = "0"
                        TxtPieces8.Text = "0"
                        TxtPieces9.Text = "0"
                        TxtPieces10.Text = "0"
                        TxtPieces16.Text = ""
                    End If
                    chkLots.Enabled = True
                    ' With automatic barcodes (vgGestCB = 1) the next code is proposed straight
                    ' away.
                    If vgGestCB = 1 Then
                        TxtPieces16.Text = ProchainCBPiece()
                    End If
                End If

                NumActionEnCours = Button.Owner.Items.IndexOf(Button)
                ValCle = TxtPieces0.Text

                ' Focus goes to the id field when the first frame is visible, otherwise to
                ' TxtPieces15.
                If Frapieces0.Visible Then
                    TxtPieces0.Focus()
                Else
                    TxtPieces15.Focus()
                End If
			Case 6
				' --- Effacer ---
				If Obj_Res_AdStocks.Dialogue(23, 46, "", "", "", "") Then
					Try
						ExecuteSQL("delete from pieces where id_piece=" & FcStr(TxtPieces0.Text))
						LecturePieces("")
					Catch
						Obj_Res_AdStocks.Message(73, "")
					End Try
				End If
			Case 8
				' --- Quitter ---
				If Not IsNothing(oDataSetPieces) Then oDataSetPieces.Dispose()
				Me.Close()
		End Select
	End Sub
	''' <summary>
	''' Saves the part being edited. A blank barcode gets the next automatic code, or the part id in
	''' manual mode.
	''' </summary>
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click

        If TxtPieces16.Text = "" Then
            If vgGestCB = 1 Then
                TxtPieces16.Text = ProchainCBPiece()
            Else
                TxtPieces16.Text = TxtPieces0.Text
            End If
        End If

        ' For creations a barcode already in use is refused in manual mode; in automatic mode the
        ' counter in configuration.ack_mail is bumped and a new code drawn until a free one is
        ' found, before the transaction starts.
        If NumActionEnCours = 0 Or NumActionEnCours = 4 Then
            If CBExisteDeja(0, FcStr(TxtPieces16.Text)) Then
                If vgGestCB <> 1 Then
                    Obj_Res_AdStocks.Message(854, "")
                    Exit Sub
                Else
                    Do
                        ExecuteSQL("update configuration set ack_mail=ack_mail+1")
                        TxtPieces16.Text = ProchainCBPiece()
                    Loop While CBExisteDeja(0, FcStr(TxtPieces16.Text))
                End If
            End If
        End If

        ' All writes below share this transaction; any exception rolls it back, shows message 26
        ' and leaves the form in edit mode.
        vgTransaction = vgConnexion.BeginTransaction

        Dim ValFreq, ValFabricant, ValUnite As String
        Dim Gest_stock, politique, Degre, ValImmo, ValLots As Short
        Dim QtA, QtD As Decimal
        Dim Dm, Da As String
        Try
            TxtPieces0.Text = UCase(Trim(TxtPieces0.Text))
            TxtPieces21.Text = Trim(TxtPieces21.Text)
            TxtPieces24.Text = Trim(TxtPieces24.Text)
            If Not TesterNumerique_TxtBox(TxtPieces22) Then TxtPieces22.Text = "0"
            If CboDP0.SelectedIndex = 0 Then ValFabricant = "Null" Else ValFabricant = FcStr(CboDP0.Text)
            If CboDP1.SelectedIndex = 0 Then ValFreq = "Null" Else ValFreq = FcStr(CboDP1.Text)
            If CboDP2.SelectedIndex = 0 Then ValUnite = "Null" Else ValUnite = FcStr(CboDP2.Text)
            If TxtPieces10.Text = "" Then TxtPieces10.Text = "0"
            If TxtPieces11.Text = "" Then TxtPieces11.Text = "0"
            If TxtPieces7.Text = "" Or Not TesterNumerique_TxtBox(TxtPieces7) Then TxtPieces7.Text = "0"

            ' An unmanaged part cannot carry an initial quantity: a non-zero one forces stock
            ' management on, otherwise the quantity is zeroed and lots are turned off.
            If RdbGStock0.Checked = True Then
                If CDec(TxtPieces7.Text) <> 0 Then
                    RdbGStock1.Checked = True
                Else
                    TxtPieces7.Text = "0"
                    Gest_stock = 0
                    QtD = 0
                    chkLots.Checked = False
                End If
            End If

            If RdbGStock1.Checked = True Then
                Gest_stock = 1
                ' Example: threshold 10, initial quantity 3 and TxtPieces10 at 2 give 5; threshold
                ' 4 with quantity 6 gives -2, clamped to 0.
                QtD = CDec(TxtPieces11.Text) - CDec(TxtPieces7.Text) - CDec(TxtPieces10.Text)
                If QtD < 0 Then QtD = 0
            End If

            ' Policy 1 takes TxtPieces12 with a minimum of 1; policy 2 takes TxtPieces13, raised
            ' to threshold + 1 when below the threshold (threshold 10, entry 8 gives 11).
            If RdbPol0.Checked = True Then
                politique = 0
                QtA = 0
            Else
                If RdbPol1.Checked = True Then
                    politique = 1
                    QtA = CDec(TxtPieces12.Text)
                    If QtA <= 0 Then QtA = 1
                Else
                    politique = 2
                    QtA = CDec(TxtPieces13.Text)
                    If QtA < CDec(TxtPieces11.Text) Then QtA = CDec(TxtPieces11.Text) + 1
                End If
            End If

            ' Without a store both store and location are written as SQL null.
            If TxtPieces18.Text = "" Then
                Dm = "null"
                Da = "null"
            Else
                Dm = FcStr(TxtPieces18.Text)
                Da = FcStr(TxtPieces19.Text)
            End If

            If TxtPieces20.Text = "" Then
                Degre = 0
            Else
                ' The text is converted implicitly to Short for the criticality degree.
                Degre = TxtPieces20.Text
            End If

            If TxtPieces6.Text = "" Then TxtPieces6.Text = "0"
            If Not TesterNumerique_TxtBox(TxtPieces6) Then TxtPieces6.Text = "0"

            If chkImmo.Checked = True Then ValImmo = 0 Else ValImmo = 1
            If chkLots.Checked = True Then ValLots = 1 Else ValLots = 0

            ' The values follow the table's column order; the literal 0s and 1 fill columns this
            ' form does not edit, and TxtPieces8 to TxtPieces10 are not written on creation.
            If NumActionEnCours = 0 Or NumActionEnCours = 4 Then
                ' Création
                ExecuteSQL("insert into pieces values(" & FcStr(TxtPieces0.Text) & "," _
                           & ValFreq & "," _
                           & ValUnite & "," _
                           & FcStr(TxtPieces3.Text) & "," _
                           & FcStr(TxtPieces4.Text) & "," _
                           & FcStr(TxtPieces21.Text) & "," _
                           & FcStr(TxtPieces1.Text) & "," _
                           & FcStr(TxtPieces16.Text) & "," _
                           & FcStr(TxtPieces2.Text) & "," _
                           & FcStr(TxtPieces17.Text) & "," _
                           & ValFabricant & "," _
                           & FcStr(TxtPieces5.Text) & "," _
                           & FcNum(TxtPieces6.Text) & "," _
                           & FcNum(TxtPieces7.Text) _
                           & ",0," _
                           & CStr(Gest_stock) & "," _
                           & CStr(politique) & "," _
                           & FcNum(TxtPieces11.Text) & "," _
                           & FcNum(QtA) & "," _
                           & FcNum(QtD) _
                           & ",0,0," _
                           & FcDate(1, TxtPieces14.Text) & "," _
                           & FcStr(TxtPieces15.Text) & "," _
                           & Dm & "," _
                           & Da & "," _
                           & CStr(Degre) & "," _
                           & FcNum(TxtPieces22.Text) _
                           & ",1," _
                           & CStr(ValImmo) & "," _
                           & FcStr(TxtPieces24.Text) & "," _
                           & CStr(ValLots) & "," _
                           & "0)")
                ' A positive initial quantity also creates the matching stock row in the chosen
                ' store and location.
                If CDec(TxtPieces7.Text) > 0 Then
                    ExecuteSQL("insert into stock values(" & FcStr(TxtPieces0.Text) & "," & Dm & "," & Da & "," & FcNum(TxtPieces7.Text) & ")")
                End If
                ' When the saved barcode equals the next automatic code, configuration.ack_mail
                ' receives that code.
                If vgGestCB = 1 Then
                    If TxtPieces16.Text = ProchainCBPiece() Then
                        ExecuteSQL("update configuration set ack_mail=" & FcStr(TxtPieces16.Text))
                    End If
                End If
            Else
                ' Mise à jour
                If CBExisteDeja(0, FcStr(ValCle), FcStr(TxtPieces16.Text)) Then
                    Obj_Res_AdStocks.Message(854, "")
                    vgTransaction.Rollback()
                    Obj_Res_AdStocks.Message(26, "")
                    Exit Sub
                Else
                    ' Every edited column is rewritten, including id_piece, so a renamed part is
                    ' found through ValCle.
                    ExecuteSQL("update pieces set id_piece=" & FcStr(TxtPieces0.Text) _
                               & ",id_freq=" & ValFreq _
                               & ",id_unit=" & ValUnite _
                               & ",id_grfp=" & FcStr(TxtPieces3.Text) _
                               & ",id_fp=" & FcStr(TxtPieces4.Text) _
                               & ",id_secpiece=" & FcStr(TxtPieces21.Text) _
                               & ",des_piece=" & FcStr(TxtPieces1.Text) _
                               & ",cbarres=" & FcStr(TxtPieces16.Text) _
                               & ",comm=" & FcStr(TxtPieces2.Text) _
                               & ",champ_cb=" & FcStr(TxtPieces17.Text) _
                               & ",nom_fab=" & ValFabricant _
                               & ",ref_fab=" & FcStr(TxtPieces5.Text) _
                               & ",prix=" & FcNum(TxtPieces6.Text) _
                               & ",gest_stock=" & CStr(Gest_stock) _
                               & ",politique=" & CStr(politique) _
                               & ",seuil=" & FcNum(TxtPieces11.Text) _
                               & ",qt_achat=" & FcNum(QtA) _
                               & ",qt_da=" & FcNum(QtD) _
                               & ",ddinv=" & FcDate(1, TxtPieces14.Text) _
                               & ",f_image=" & FcStr(TxtPieces15.Text) _
                               & ",defmag=" & FcStr(TxtPieces18.Text) _
                               & ",defadr=" & FcStr(TxtPieces19.Text) _
                               & ",deg_criti=" & CStr(Degre) _
                               & ",v_tva=" & FcNum(TxtPieces22.Text) _
                               & ",immo=" & CStr(ValImmo) _
                               & ",numcompta=" & FcStr(TxtPieces24.Text) _
                               & ",aveclot=" & CStr(ValLots) _
                               & " where id_piece=" & FcStr(ValCle))
                End If
            End If

            vgTransaction.Commit()
        Catch
            vgTransaction.Rollback()
            Obj_Res_AdStocks.Message(26, "")
            Exit Sub
        End Try

        ' After a committed save with lots and an initial quantity, the lots dialog is opened with
        ' the part, quantity, store and location passed through globals.
        If ValLots = 1 And CDec(TxtPieces7.Text) > 0 Then
            vgIdPiece = TxtPieces0.Text
            vgDesignPiece = TxtPieces1.Text
            vgQteLots = CDec(TxtPieces7.Text)
            vgIdMagasin = TxtPieces18.Text
            vgIdAdresse = TxtPieces19.Text
            Dim f As New FrmGestionLots()
            f.ShowDialog()
        End If

        vgBoolCalcEcrPiece = True
        ValCle = TxtPieces0.Text
        C1FGPieces.Enabled = True
        ' With a specific filter that would hide the saved part, the filter follows the part's
        ' group and family so the reload shows and selects it.
        If TxtFam0.Text <> "*" Then
            If TxtFam0.Text <> TxtPieces3.Text Or (TxtFam1.Text <> TxtPieces4.Text And TxtFam1.Text <> "*") Then
                TxtFam0.Text = TxtPieces3.Text
                TxtFam1.Text = TxtPieces4.Text
            End If
        End If

        LecturePieces(ValCle)

        CmdVA0.Visible = False
        CmdVA1.Visible = False
        Frapieces0.Enabled = False
        Frapieces1.Enabled = False
        TlbPieces.Enabled = True
        CmdGrFam0.Enabled = True
        CmdGrFam1.Enabled = True
        TxtPieces7.Enabled = False

        NumActionEnCours = -1
        If C1FGPieces.Enabled Then C1FGPieces.Select()

    End Sub
    ''' <summary>
    ''' The date field's leave, change and double-click events all delegate to shared date helpers.
    ''' </summary>
    Private Sub TxtPieces14_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPieces14.Leave
        QuitteChampDate(TxtPieces14)
End Sub
'UPGRADE_WARNING: Event TextBox.TextChanged may fire when form is initialized.
Private Sub TxtPieces_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtPieces14.TextChanged
        ChangeChampDate(TxtPieces14)
    End Sub
    Private Sub TxtPieces_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtPieces14.DoubleClick
        DoubleClicChampDate(TxtPieces14)
    End Sub
    ''' <summary>
    ''' The manufacturer reference is kept uppercase.
    ''' </summary>
    Private Sub TxtPieces5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPieces5.Leave
        TxtPieces5.Text = UCase(TxtPieces5.Text)
    End Sub
    ''' <summary>
    ''' Sets the list filter: option 0 takes the group and family left in vgIdGroupe/vgIdFamille,
    ''' option 1 lists everything, any other choice lists parts without a group; the list reloads
    ''' only when the dialog was validated.
    ''' </summary>
    Private Sub CmdGrFam0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdGrFam0.Click
        NumDElem = 6
        Dim ChoixFamille As New FrmChoixDArbo
        ChoixFamille.ShowDialog()
        If RetourValide Then
            TxtPiece.Text = ""
            If ChoixFamille.RdbChoix0.Checked = True Then
                TxtFam0.Text = vgIdGroupe
                TxtFam1.Text = vgIdFamille
            Else
                If ChoixFamille.RdbChoix1.Checked = True Then
                    TxtFam0.Text = "*"
                    TxtFam1.Text = "*"
                Else
                    TxtFam0.Text = ""
                    TxtFam1.Text = ""
                End If
            End If
        End If
        ChoixFamille.Close()
        ChoixFamille.Dispose()
        If RetourValide Then LecturePieces("")
    End Sub

    ''' <summary>
    ''' Same as CmdGrFam0_Click but through the tree chooser with SelectGroupe set, copying its two
    ''' labels into the filter.
    ''' </summary>
    Private Sub CmdGrFam1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdGrFam1.Click
        NumDElem = 6
        SelectGroupe = True
        Dim DElem As New FrmDArboElem
        DElem.ShowDialog()
        If RetourValide Then
            TxtPiece.Text = ""
            TxtFam0.Text = DElem.LblChoix0.Text
            TxtFam1.Text = DElem.LblChoix1.Text
        End If
        DElem.Close()
        DElem.Dispose()
        If RetourValide Then LecturePieces("")
    End Sub

    ''' <summary>
    ''' Cancels the edit without writing anything: redisplays the selected row, or clears the form
    ''' if the list is empty, then restores browse mode.
    ''' </summary>
    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        If oDataSetPieces.Tables(0).Rows.Count <> 0 Then
            AfficheDonnee()
            C1FGPieces.Enabled = True
        Else
            EffaceEcran()
            C1FGPieces.Enabled = False
        End If
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        Frapieces0.Enabled = False
        Frapieces1.Enabled = False
        TlbPieces.Enabled = True
        CmdGrFam0.Enabled = True
        CmdGrFam1.Enabled = True
        TxtPieces7.Enabled = False

        NumActionEnCours = -1
        If C1FGPieces.Enabled Then C1FGPieces.Select()
    End Sub

    ''' <summary>
    ''' Choosing entry 1 opens the manufacturer maintenance dialog, refills the list and resets the
    ''' selection to the empty entry; that reset fires this handler again, but index 0 skips the
    ''' branch. The two handlers below do the same for frequencies and units.
    ''' </summary>
    Private Sub CboDP0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDP0.SelectedIndexChanged
        If CboDP0.SelectedIndex = 1 Then
            NumDElem = 7
            Dim DElem As New FrmDElem
            DElem.ShowDialog()
            RemplirCbo("tiers", "id_tiers", "where fabri=1", CboDP0, True, False, True)
            CboDP0.SelectedIndex = 0
        End If
    End Sub

    Private Sub CboDP1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDP1.SelectedIndexChanged
        If CboDP1.SelectedIndex = 1 Then
            NumDElem = 8
            Dim DElem As New FrmDElem
            DElem.ShowDialog()
            RemplirCbo("frequences", "id_freq", "", CboDP1, True, False, True)
            CboDP1.SelectedIndex = 0
        End If
    End Sub

    Private Sub CboDP2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDP2.SelectedIndexChanged
        If CboDP2.SelectedIndex = 1 Then
            NumDElem = 9
            Dim DElem As New FrmDElem
            DElem.ShowDialog()
            RemplirCbo("u_stocks", "id_unit", "", CboDP2, True, False, True)
            CboDP2.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' The grid has two columns, so column 0 maps to the id sorts and any other to the designation
    ''' sorts.
    ''' </summary>
    Private Sub C1FGPieces_AfterSort(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles C1FGPieces.AfterSort
        If e.Col = 0 Then
            If e.Order = SortFlags.Ascending Then
                iOrdreTri = 0
            Else
                iOrdreTri = 1
            End If
        Else
            If e.Order = SortFlags.Ascending Then
                iOrdreTri = 2
            Else
                iOrdreTri = 3
            End If
        End If
        AfficheDonnee()
    End Sub

    Private Sub C1FGPieces_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGPieces.Click
        AfficheDonnee()
    End Sub

    Private Sub C1FGPieces_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGPieces.DoubleClick
        If C1FGPieces.Row > 0 Then _TlbPieces_Button3.PerformClick()
    End Sub

    Private Sub C1FGPieces_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C1FGPieces.KeyUp
        AfficheDonnee()
    End Sub

    ''' <summary>
    ''' A right-click publishes the part id, the grid and the form title through globals and
    ''' attaches the shared part context menu.
    ''' </summary>
    Private Sub C1FGPieces_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPieces.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGPieces.Row > 0 Then
            vgIdPiece_Info = C1FGPieces.Item(C1FGPieces.Row, 0)
            vgC1FGPrGrid = C1FGPieces
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub
    ''' <summary>
    ''' Enter is swallowed and moves focus to the grid, which validates the box and triggers the
    ''' search in TxtPiece_Validated.
    ''' </summary>
    Private Sub TxtPiece_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPiece.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            KeyAscii = 0
            C1FGPieces.Select()
        End If
        e.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
End Sub
''' <summary>
''' A non-blank box runs the part search; a blank one reloads the list with the current filter.
''' </summary>
Private Sub TxtPiece_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPiece.Validated
    If Trim(TxtPiece.Text) <> "" Then
        AffichePieceCherchee()
    Else
        LecturePieces("")
    End If
        End Sub
End Class
