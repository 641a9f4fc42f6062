' Code-behind for a single maintenance form that edits several reference tables, with NumDElem
' choosing which one. On load it shows the matching frame, fills the labels, applies toolbar
' rights and calls LectureDE to fill the list. When the user validates, CmdVa0_Click builds an
' INSERT or UPDATE statement from the visible text boxes. NumActionEnCours decides between the
' two, and ValCle holds the key of the record being edited. It then reloads the list, reselects
' the saved key and locks the frame again. Any runtime error, and any failed input check, ends at
' label L1 and shows message 26.
Option Strict Off
Option Explicit On
Partial Friend Class FrmDElem
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' These three boxes become the 0/1 values written to the fourni, fabri and transport columns
	''' of tiers. Both the Tiers and Autres Tiers cases use them.
	''' </summary>
	Public WithEvents ChkNature2 As System.Windows.Forms.CheckBox
	Public WithEvents ChkNature1 As System.Windows.Forms.CheckBox
	Public WithEvents ChkNature0 As System.Windows.Forms.CheckBox

	''' <summary>
	''' On success the form goes back to browse mode. If any statement fails, or a validation GoTo
	''' fires, control jumps to L1 and only the message is shown. The list, buttons and frames are
	''' then left as they were, so the user stays in edit mode.
	''' </summary>
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		'Valide les créations et/ou modifications
		On Error GoTo L1

		Dim Vals As Decimal
		Dim NewTxt, NewTxt2, NewTxt3, NewTxt4, NewTxt5, NewTxt6 As String
		' Val2 is reused for different values: supplier flag, frequency type or active-address
		' flag, depending on the case.
		Dim Val2 As Short
		Dim Val3 As Short
		Dim Val4 As Short

		' Each case upper-cases and trims the key text box first, so both the stored key and the
		' WHERE lookup use the normalized form.
		Select Case NumDElem
			Case 2 'Domaines CCBS/Sections
				TxtDElem1.Text = UCase(Trim(TxtDElem1.Text))
				' A NumActionEnCours of 0 means a new record, which gives an INSERT. Any other
				' value updates the row whose key was ValCle before editing.
				If NumActionEnCours = 0 Then
					ExecuteSQL("insert into ccbs values(" & FcStr(TxtDElem1.Text) & "," & FcStr(TxtDElem2.Text) & ")")
				Else
					' The key column itself is rewritten, which allows a record to be renamed. The
					' WHERE clause still uses the old ValCle value.
					ExecuteSQL("update ccbs set id_ccbs=" & FcStr(TxtDElem1.Text) & ",des_ccbs=" & FcStr(TxtDElem2.Text) & " where id_ccbs=" & FcStr(ValCle))
				End If
				' ValCle is overwritten only after the SQL has run, because the UPDATE needs the
				' previous key. The new key is later used to reselect the row in LstDElem.
				ValCle = TxtDElem1.Text
			Case 3 'Sections
				TxtDElem1.Text = UCase(Trim(TxtDElem1.Text))
				If NumActionEnCours = 0 Then
					ExecuteSQL("insert into sections values(" & FcStr(TxtDElem1.Text) & "," & FcStr(TxtDElem2.Text) & ")")
				Else
					ExecuteSQL("update sections set id_section=" & FcStr(TxtDElem1.Text) & ",des_section=" & FcStr(TxtDElem2.Text) & " where id_section=" & FcStr(ValCle))
				End If
				ValCle = TxtDElem1.Text
			Case 4 'Métiers Tiers
				TxtDElem3.Text = UCase(Trim(TxtDElem3.Text))
				If NumActionEnCours = 0 Then
					ExecuteSQL("insert into metiers_tiers values(" & FcStr(TxtDElem3.Text) & "," & FcStr(TxtDElem4.Text) & ")")
				Else
					ExecuteSQL("update metiers_tiers set id_mt=" & FcStr(TxtDElem3.Text) & ",lib_mt=" & FcStr(TxtDElem4.Text) & " where id_mt=" & FcStr(ValCle))
				End If
				ValCle = TxtDElem3.Text
			Case 5 'Devises
				TxtDElem5.Text = UCase(Trim(TxtDElem5.Text))
				If NumActionEnCours = 0 Then
					' The exchange rate goes through FcNum, not FcStr, so it is written as a
					' number rather than as a quoted string.
					ExecuteSQL("insert into devises values(" & FcStr(TxtDElem5.Text) & "," & FcNum(TxtDElem6.Text) & ")")
				Else
					ExecuteSQL("update devises set id_devise=" & FcStr(TxtDElem5.Text) & ",v_change=" & FcNum(TxtDElem6.Text) & " where id_devise=" & FcStr(ValCle))
					' Renaming a currency also rewrites the devise column in catalogues, so
					' existing catalogue rows keep pointing at the renamed key.
					ExecuteSQL("update catalogues set devise=" & FcStr(TxtDElem5.Text) & " where devise=" & FcStr(ValCle))
				End If
				ValCle = TxtDElem5.Text
			Case 7 'Tiers
				TxtDElem7.Text = UCase(Trim(TxtDElem7.Text))
				' A checked box gives 1 and anything else gives 0. An indeterminate box therefore
				' counts as unchecked.
				Val2 = If(ChkNature0.CheckState = System.Windows.Forms.CheckState.Checked, 1, 0)
				Val3 = If(ChkNature1.CheckState = System.Windows.Forms.CheckState.Checked, 1, 0)
				Val4 = If(ChkNature2.CheckState = System.Windows.Forms.CheckState.Checked, 1, 0)
				If NumActionEnCours = 0 Then
					' This INSERT lists values by position with no column names. The literal
					' nulls, zeros and the 1 must match the column order of tiers exactly. The
					' currency comes from vgDevise and the initial rating from vgNoteInit.
					ExecuteSQL("insert into tiers values(" & FcStr(TxtDElem7.Text) & ",'" & vgDevise & "'," & FcStr(TxtDElem8.Text) & ",null,null,null,null,null,null,null,null,0,null,null,null,0,0,1," & FcStr(CStr(vgNoteInit)) & "," & Val2 & "," & Val3 & "," & Val4 & ",null,null,null)")
				Else
					ExecuteSQL("update tiers set id_tiers=" & FcStr(TxtDElem7.Text) & ",nom_tiers=" & FcStr(TxtDElem8.Text) & ",fourni= " & Val2 & ",fabri= " & Val3 & ",transport=" & Val4 & " where id_tiers=" & FcStr(ValCle))
				End If
				ValCle = TxtDElem7.Text
			Case 8 'Freq
				TxtDElem9.Text = UCase(Trim(TxtDElem9.Text))
				' The entered value is converted to a day count kept in valj, and type_vf records
				' the unit chosen. For example, 3 with the second option gives type_vf 1 and valj
				' 21; with the third option it gives type_vf 2 and valj 90. CDec throws on
				' non-numeric text, which leads to L1.
				If RdbFreq0.Checked = True Then
					Val2 = 0
					Vals = CDec(TxtDElem10.Text)
				ElseIf RdbFreq1.Checked = True Then
					Val2 = 1
					Vals = CDec(TxtDElem10.Text) * 7
				Else
					Val2 = 2
					Vals = CDec(TxtDElem10.Text) * 30
				End If
				If NumActionEnCours = 0 Then
					' valf keeps the value as typed, while valj keeps the converted day count.
					ExecuteSQL("insert into frequences values(" & FcStr(TxtDElem9.Text) & "," & FcNum(TxtDElem10.Text) & "," & Val2 & "," & FcNum(Vals) & ")")
				Else
					ExecuteSQL("update frequences set id_freq=" & FcStr(TxtDElem9.Text) & ",valf=" & FcNum(TxtDElem10.Text) & ",type_vf =" & Val2 & ",valj=" & FcNum(Vals) & " where id_freq=" & FcStr(ValCle))
				End If
				ValCle = TxtDElem9.Text
			Case 9 'UNITES
				TxtDElem11.Text = UCase(Trim(TxtDElem11.Text))
				If NumActionEnCours = 0 Then
					ExecuteSQL("insert into u_stocks values(" & FcStr(TxtDElem11.Text) & "," & FcStr(TxtDElem12.Text) & "," & FcNum(TxtDElem13.Text) & ")")
				Else
					ExecuteSQL("update u_stocks set id_unit=" & FcStr(TxtDElem11.Text) & ",des_unit=" & FcStr(TxtDElem12.Text) & ",val_conv=" & FcNum(TxtDElem13.Text) & " where id_unit=" & FcStr(ValCle))
					' As with currencies, renaming a unit also updates id_unite in catalogues.
					ExecuteSQL("update catalogues set id_unite=" & FcStr(TxtDElem11.Text) & " where id_unite=" & FcStr(ValCle))
				End If
				ValCle = TxtDElem11.Text
			Case 20 'ZMAG
				TxtDElem23.Text = UCase(Trim(TxtDElem23.Text))
				If NumActionEnCours = 0 Then
					ExecuteSQL("insert into zmag values(" & FcStr(TxtDElem23.Text) & "," & FcStr(TxtDElem24.Text) & ")")
				Else
					ExecuteSQL("update zmag set id_zmag=" & FcStr(TxtDElem23.Text) & ",lib_zmag=" & FcStr(TxtDElem24.Text) & " where id_zmag=" & FcStr(ValCle))
				End If
				ValCle = TxtDElem23.Text
			' This case is identical to case 7 and writes to the same tiers table; only the form
			' title differs.
			Case 21 'Autres Tiers
				TxtDElem7.Text = UCase(Trim(TxtDElem7.Text))
				Val2 = If(ChkNature0.CheckState = System.Windows.Forms.CheckState.Checked, 1, 0)
				Val3 = If(ChkNature1.CheckState = System.Windows.Forms.CheckState.Checked, 1, 0)
				Val4 = If(ChkNature2.CheckState = System.Windows.Forms.CheckState.Checked, 1, 0)
				If NumActionEnCours = 0 Then
					ExecuteSQL("insert into tiers values(" & FcStr(TxtDElem7.Text) & ",'" & vgDevise & "'," & FcStr(TxtDElem8.Text) & ",null,null,null,null,null,null,null,null,0,null,null,null,0,0,1," & FcStr(CStr(vgNoteInit)) & "," & Val2 & "," & Val3 & "," & Val4 & ",null,null,null)")
				Else
					ExecuteSQL("update tiers set id_tiers=" & FcStr(TxtDElem7.Text) & ",nom_tiers=" & FcStr(TxtDElem8.Text) & ",fourni= " & Val2 & ",fabri= " & Val3 & ",transport=" & Val4 & " where id_tiers=" & FcStr(ValCle))
				End If
				ValCle = TxtDElem7.Text
			Case 22 'Centres de charge
				TxtDElem25.Text = UCase(Trim(TxtDElem25.Text))
				If NumActionEnCours = 0 Then
					ExecuteSQL("insert into centre_charge values(" & FcStr(TxtDElem25.Text) & "," & FcStr(TxtDElem26.Text) & ")")
				Else
					ExecuteSQL("update centre_charge set id_cc=" & FcStr(TxtDElem25.Text) & ",des_cc=" & FcStr(TxtDElem26.Text) & " where id_cc=" & FcStr(ValCle))
				End If
				ValCle = TxtDElem25.Text
			Case 23, 24 'Adresse facturation/livraison
				TxtDElem27.Text = UCase(Trim(TxtDElem27.Text))
				' Cases 23 and 24 share one frame; NumDElem picks adr_fact or adr_livr.
				Val2 = If(chkadractive.CheckState = System.Windows.Forms.CheckState.Checked, 1, 0)
				If NumActionEnCours = 0 Then
					If NumDElem = 23 Then
						' The sixth value is always null on insert, and the update never touches
						' that column.
						ExecuteSQL("insert into adr_fact values(" & FcStr(TxtDElem27.Text) & "," & FcStr(TxtDElem28.Text) & "," & FcStr(TxtDElem29.Text) & "," & FcStr(TxtDElem30.Text) & "," & FcStr(TxtDElem31.Text) & ",null," & Val2 & ")")
					Else
						ExecuteSQL("insert into adr_livr values(" & FcStr(TxtDElem27.Text) & "," & FcStr(TxtDElem28.Text) & "," & FcStr(TxtDElem29.Text) & "," & FcStr(TxtDElem30.Text) & "," & FcStr(TxtDElem31.Text) & ",null," & Val2 & ")")
					End If
				Else
					If NumDElem = 23 Then
						ExecuteSQL("update adr_fact set id_adrfact=" & FcStr(TxtDElem27.Text) & ",adresse=" & FcStr(TxtDElem28.Text) & ",cp=" & FcStr(TxtDElem29.Text) & ",ville=" & FcStr(TxtDElem30.Text) & ",pays=" & FcStr(TxtDElem31.Text) & ",adractive=" & Val2 & " where id_adrfact=" & FcStr(ValCle))
					Else
						ExecuteSQL("update adr_livr set id_adrlivr=" & FcStr(TxtDElem27.Text) & ",adresse=" & FcStr(TxtDElem28.Text) & ",cp=" & FcStr(TxtDElem29.Text) & ",ville=" & FcStr(TxtDElem30.Text) & ",pays=" & FcStr(TxtDElem31.Text) & ",adractive=" & Val2 & " where id_adrlivr=" & FcStr(ValCle))
					End If
				End If
				ValCle = TxtDElem27.Text
			Case 25 'Comptes Imputation
				TxtDElem37.Text = UCase(Trim(TxtDElem37.Text))
				If NumActionEnCours = 0 Then
					' The budget row is inserted only if VerifCpt returns True. VerifCpt first
					' makes sure the account exists in cptes_imp. When it returns False, nothing
					' is inserted and message 26 is shown.
					If VerifCpt = False Then GoTo L1
					' New budget rows get fixed defaults for the remaining columns. The dates go
					' through FcDate with mode 1.
					ExecuteSQL("insert into budgets_cdes values(" & FcStr(TxtDElem37.Text) & "," & FcDate(1, TxtDElem38.Text) & "," & FcDate(1, TxtDElem39.Text) & ",1,0,0,null,0,0)")
				Else
					' Budget rows are matched on the account plus the previous date range held in
					' vDateInf/vDateSup, so all three parts of the old key are needed.
					ExecuteSQL("update budgets_cdes set id_cptimp=" & FcStr(TxtDElem37.Text) & ",date_inf=" & FcDate(1, TxtDElem38.Text) & ",date_sup=" & FcDate(1, TxtDElem39.Text) & " where id_cptimp=" & FcStr(ValCle) & " and date_inf=" & FcDate(1, vDateInf) & " and date_sup=" & FcDate(1, vDateSup))
				End If
				ValCle = TxtDElem37.Text
				' The new dates are stored for the next update. CDate throws on an invalid date
				' even after the SQL has run; the change is saved, but the screen still shows
				' message 26.
				vDateInf = CDate(TxtDElem38.Text)
				vDateSup = CDate(TxtDElem39.Text)
			Case 27 'Matieres
				TxtDElem40.Text = UCase(Trim(TxtDElem40.Text))
				' The bonus triple (note, rule, points) is all-or-nothing. If the note is numeric,
				' a rule must be chosen and the points must be numeric, or the save stops at L1.
				' If the note is not numeric, all three are written as null.
				If TesterNumerique_TxtBox(TxtDElem16) = True Then
					If CboMatiere0.SelectedIndex = -1 Or TesterNumerique_TxtBox(TxtDElem17) = False Then GoTo L1
					NewTxt = FcNum(TxtDElem16.Text)
					' The rule is stored as the combo index: 0 for "+", 1 for "-", 2 for "=", in
					' the order added on load.
					NewTxt2 = FcNum(CboMatiere0.SelectedIndex)
					NewTxt3 = FcNum(TxtDElem17.Text)
				Else
					NewTxt = "null"
					NewTxt2 = "null"
					NewTxt3 = "null"
				End If
				If TesterNumerique_TxtBox(TxtDElem42) = True Then
					' The malus triple follows the same rules as the bonus triple.
					If CboMatiere1.SelectedIndex = -1 Or TesterNumerique_TxtBox(TxtDElem43) = False Then GoTo L1
					NewTxt4 = FcNum(TxtDElem42.Text)
					NewTxt5 = FcNum(CboMatiere1.SelectedIndex)
					NewTxt6 = FcNum(TxtDElem43.Text)
				Else
					NewTxt4 = "null"
					NewTxt5 = "null"
					NewTxt6 = "null"
				End If
				' A non-numeric coefficient is replaced with 1 in the text box, so that value is
				' both saved and shown.
				If TesterNumerique_TxtBox(TxtDElem44) = False Then TxtDElem44.Text = "1"
				If NumActionEnCours = 0 Then
					ExecuteSQL("insert into matieres values(" & FcStr(TxtDElem40.Text) & "," & FcStr(TxtDElem41.Text) & "," & FcNum(TxtDElem44.Text) & "," & NewTxt & "," & NewTxt2 & "," & NewTxt3 & "," & NewTxt4 & "," & NewTxt5 & "," & NewTxt6 & ")")
					' This global flag is set only when a new record is created, not when one is
					' edited.
					vgBoolNotationUtilisee = True
				Else
					ExecuteSQL("update matieres set id_matiere=" & FcStr(TxtDElem40.Text) & ",des_mat=" & FcStr(TxtDElem41.Text) & ",v_coef=" & FcNum(TxtDElem44.Text) & ",note_bonus=" & NewTxt & ",loi_bonus=" & NewTxt2 & ",point_bonus=" & NewTxt3 & ",note_malus=" & NewTxt4 & ",loi_malus=" & NewTxt5 & ",point_malus=" & NewTxt6 & " where id_matiere=" & FcStr(ValCle))
				End If
				ValCle = TxtDElem40.Text
		End Select
		' The list is unlocked before LectureDE reloads it, and the saved key is then selected in
		' the refreshed list.
		LstDElem.Enabled = True
		LectureDE()
		LstDElem.SelectedItem = ValCle
		CmdVA0.Visible = False
		CmdVA1.Visible = False
		' Each element type locks its own frame, which mirrors the frame that FrmDElem_Load made
		' visible.
		Select Case NumDElem
			Case 2, 3
				FraDelem1.Enabled = False
			Case 4
				FraDelem2.Enabled = False
			Case 5
				FraDelem3.Enabled = False
			Case 7, 21
				FraDelem4.Enabled = False
			Case 8
				FraDelem5.Enabled = False
			Case 9
				FraDelem6.Enabled = False
			Case 20
				FraDelem12.Enabled = False
			Case 22
				FraDelem13.Enabled = False
			Case 23, 24
				FraDelem14.Enabled = False
			Case 25
				FraDelem16.Enabled = False
			Case 27
				FraDelem8.Enabled = False
		End Select
		TlbDElem.Enabled = True
		Exit Sub
' This point is reached through On Error or an explicit GoTo; both show the same message 26.
L1:
		Obj_Res_AdStocks.Message(26, "")
	End Sub

	''' <summary>
	''' Makes sure the account exists in cptes_imp before a budget row refers to it. It returns True
	''' whether the account was found or created, and False if the query or the insert throws. It
	''' expects TxtDElem37 to be already trimmed and upper-cased.
	''' </summary>
	Private Function VerifCpt() As Boolean
		Dim RsTmp As DataSet
		Try
			Call OuvrirDataSet("select id_cptimp from cptes_imp where id_cptimp=" & FcStr(TxtDElem37.Text), RsTmp)
			If RsTmp.Tables(0).Rows.Count = 0 Then
				' The new account gets only its key; its three other columns are null.
				Call ExecuteSQL("insert into cptes_imp values(" & FcStr(TxtDElem37.Text) & ",null,null,null)")
			End If
			VerifCpt = True
		Catch ex As Exception
			VerifCpt = False
		End Try
		RsTmp.Dispose()
	End Function

	Private Sub FrmDElem_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim X As Short
		' The buttons and toolbar are set up through the resource object with image and string
		' indexes. The three arrays are matched by position for the four toolbar entries.
		Call Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
		Call Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
		Call Obj_Res_AdStocks.InitToolStrip(TlbDElem, 4, (New Short() {0, 2, 4, 6}), (New Short() {30, 22, 23, 27}), (New Short() {75, 17, 18, 22}))

		' NumDElem must be set before the form loads; it decides the caption, the visible frame
		' and the label texts. A value not listed leaves every frame hidden.
		Select Case NumDElem
			Case 2 'Domaines
				Me.Text = strTabVocab(17)
				FraDelem1.Visible = True
				LblDElem1.Text = LireChaine(28)
				LblDElem2.Text = LireChaine(29)
			Case 3 'Sections
				Me.Text = strTabVocab(4)
				FraDelem1.Visible = True
				LblDElem1.Text = LireChaine(28)
				LblDElem2.Text = LireChaine(29)
			Case 4 'Métiers tiers
				Me.Text = LireChaine(90)
				FraDelem2.Visible = True
				LblDElem3.Text = LireChaine(28)
				LblDElem4.Text = LireChaine(29)
			Case 5 'Devises
				Me.Text = LireChaine(106)
				FraDelem3.Visible = True
				LblDElem5.Text = LireChaine(107)
				LblDElem6.Text = LireChaine(108)
			Case 7 'Tiers
				Me.Text = LireChaine(130)
				FraDelem4.Visible = True
				LblDElem7.Text = LireChaine(28)
				LblDElem8.Text = LireChaine(88)
				ChkNature0.Text = LireChaine(104)
				ChkNature1.Text = LireChaine(36)
				ChkNature2.Text = LireChaine(51)
			Case 8 'Freq
				Me.Text = LireChaine(131)
				FraDelem5.Visible = True
				LblDElem9.Text = LireChaine(28)
				LblDElem10.Text = LireChaine(132)
				RdbFreq0.Text = LireChaine(133)
				RdbFreq1.Text = LireChaine(134)
				RdbFreq2.Text = LireChaine(135)
			Case 9 'Unites
				Me.Text = LireChaine(136)
				FraDelem6.Visible = True
				LblDElem11.Text = LireChaine(28)
				LblDElem12.Text = LireChaine(29)
				LblDElem13.Text = LireChaine(137)
			Case 20 'ZMAG
				Me.Text = strTabVocab(1)
				FraDelem12.Visible = True
				LblDElem24.Text = LireChaine(28)
				LblDElem25.Text = LireChaine(29)
			Case 21 'Autres TIERS
				Me.Text = LireChaine(337)
				FraDelem4.Visible = True
				LblDElem7.Text = LireChaine(28)
				LblDElem8.Text = LireChaine(88)
				ChkNature0.Text = LireChaine(104)
				ChkNature1.Text = LireChaine(36)
				ChkNature2.Text = LireChaine(51)
			Case 22 'Centre de charges
				Me.Text = strTabVocab(7)
				FraDelem13.Visible = True
				LblDElem26.Text = LireChaine(28)
				LblDElem27.Text = LireChaine(29)
			Case 23, 24 'Adresse facturation/livraison
				If NumDElem = 23 Then
					Me.Text = LireChaine(450)
				Else
					Me.Text = LireChaine(451)
				End If
				FraDelem14.Visible = True
				LblDElem28.Text = LireChaine(28)
				LblDElem29.Text = LireChaine(91)
				LblDElem30.Text = LireChaine(92)
				LblDElem31.Text = LireChaine(93)
				LblDElem32.Text = LireChaine(94)
				chkadractive.Text = LireChaine(77)
			Case 25 'Comptes Imputation
				Me.Text = LireChaine(259)
				FraDelem16.Visible = True
				LblDElem38.Text = LireChaine(251)
				LblDElem39.Text = LireChaine(252)
				LblDElem40.Text = LireChaine(253)
			Case 27 'Matieres
				Me.Text = LireChaine(789)
				FraDelem8.Visible = True
				LblDElem41.Text = LireChaine(28)
				LblDElem42.Text = LireChaine(29)
				LblDElem16.Text = LireChaine(791)
				LblDElem17.Text = LireChaine(792)
				LblDElem43.Text = LireChaine(793)
				LblDElem44.Text = LireChaine(794)
				LblDElem45.Text = LireChaine(795)
				LblDElem46.Text = LireChaine(796)
				LblDElem47.Text = LireChaine(790)
				' The combo order fixes the stored indexes: "+" is 0, "-" is 1, "=" is 2.
				CboMatiere0.Items.Add("+")
				CboMatiere0.Items.Add("-")
				CboMatiere0.Items.Add("=")
				CboMatiere1.Items.Add("+")
				CboMatiere1.Items.Add("-")
				CboMatiere1.Items.Add("=")
		End Select

		' A rights string is checked at one position: position 1 of DroitsTLBEnvi for most types,
		' position 4 for both tiers types, and position 1 of DroitsTLBAnalyses for accounts. Any
		' value other than "1" hides toolbar items 0 to 5.
		If NumDElem <> 7 And NumDElem <> 21 And NumDElem <> 25 Then
			If Mid(DroitsTLBEnvi, 1, 1) <> "1" Then
				For X = 0 To 5
					TlbDElem.Items.Item(X).Visible = False
				Next X
			End If
		Else
			Select Case NumDElem
				Case 7, 21 'Tiers
					If Mid(DroitsTLBEnvi, 4, 1) <> "1" Then
						For X = 0 To 5
							TlbDElem.Items.Item(X).Visible = False
						Next X
					End If
				Case 25 'Comptes Imputation
					If Mid(DroitsTLBAnalyses, 1, 1) <> "1" Then
						For X = 0 To 5
							TlbDElem.Items.Item(X).Visible = False
						Next X
					End If
			End Select
		End If
		' The list is filled last, once the frame and rights are in place.
		Call LectureDE()
	End Sub
End Class
