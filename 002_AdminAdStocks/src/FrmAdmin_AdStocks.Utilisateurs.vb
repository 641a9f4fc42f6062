' Loads and refreshes three admin areas of the form: the mod_cb id list, the print-model tree and
' the utilisateurs account fields. Each area runs a query through OuvrirDataSet and copies the
' rows into list views, tree nodes, text boxes, check boxes and label colours. The user toolbar
' handler either switches the form into an edit mode or deletes the focused account. MajChampsUtil
' reads the focused account and sets the shared PasDePrenom flag, and SupprimeUtilisateur reads
' that flag to pick its delete query. So MajChampsUtil must have run on the same focused item
' before a delete.
Partial Friend Class FrmAdmin_AdStocks
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Rebuilds LstvCB from every id_modcb in ascending order. TlbCB items 2, 4 and 6 are enabled
	''' only when at least one row comes back, so they stay disabled while the list is empty.
	''' </summary>
	Private Sub RemplirLstvCB()
		Dim IRow As Integer
		Dim I As System.Windows.Forms.ListViewItem
		Dim TbCB As System.Data.DataSet


		'XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX
		LstvCB.Items.Clear()

		' The code below expects TbCB to come back filled, with the query result as Tables(0).
		OuvrirDataSet("select id_modcb from mod_cb order by id_modcb", TbCB)
		If TbCB.Tables(0).Rows.Count = 0 Then
			TlbCB.Items.Item(2).Enabled = False
			TlbCB.Items.Item(4).Enabled = False
			TlbCB.Items.Item(6).Enabled = False
		Else
			TlbCB.Items.Item(2).Enabled = True
			TlbCB.Items.Item(4).Enabled = True
			TlbCB.Items.Item(6).Enabled = True
			With TbCB
				For IRow = 0 To TbCB.Tables(0).Rows.Count - 1
					' Each item's text is the id_modcb value, added in query order.
					I = LstvCB.Items.Add(.Tables(0).Rows(IRow).Item(0))
				Next IRow
			End With
		End If
		' The dataset is opened before the empty test, so it is disposed here on both branches.
		TbCB.Dispose()

	End Sub


	''' <summary>
	''' Builds a fixed tree of five menu nodes (image 1) and their folder nodes (image 2), keyed
	''' MNU1 to MNU5 and MxFy. Each modeles_imp row then goes under the folder chosen by the
	''' absolute value of its third column, as an image 3 leaf. For example, a third column of -7
	''' gives 7 and lands under M2F1, just as +7 would.
	''' </summary>
	Private Sub RemplirTrvModeles()
		Dim iRow As Integer
		Dim Idx As System.Windows.Forms.TreeNode
		Dim TbModImp As System.Data.DataSet

		'XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX
		TrvModImp.Nodes.Clear()

		' Captions come from LireChaine by number, but the later Find calls rely on the keys, not
		' on the captions.
		Idx = TrvModImp.Nodes.Add("MNU1", LireChaine(46), 1)
		' A child is added by looking its parent up again by key with a recursive Find and taking
		' the first match, so keys must stay unique across the whole tree.
		Idx = TrvModImp.Nodes.Find("MNU1", True)(0).Nodes.Add("M1F1", LireChaine(54), 2)
		Idx = TrvModImp.Nodes.Find("MNU1", True)(0).Nodes.Add("M1F2", LireChaine(60), 2)
		Idx = TrvModImp.Nodes.Find("MNU1", True)(0).Nodes.Add("M1F3", LireChaine(181), 2)

		Idx = TrvModImp.Nodes.Add("MNU2", LireChaine(47), 1)
		Idx = TrvModImp.Nodes.Find("MNU2", True)(0).Nodes.Add("M2F1", LireChaine(57), 2)
		' M2F6 is added second, so the display order is M2F1, M2F6, M2F2, M2F3, M2F4, M2F5 rather
		' than key order.
		Idx = TrvModImp.Nodes.Find("MNU2", True)(0).Nodes.Add("M2F6", LireChaine(193), 2)
		Idx = TrvModImp.Nodes.Find("MNU2", True)(0).Nodes.Add("M2F2", LireChaine(58), 2)
		Idx = TrvModImp.Nodes.Find("MNU2", True)(0).Nodes.Add("M2F3", LireChaine(61), 2)
		Idx = TrvModImp.Nodes.Find("MNU2", True)(0).Nodes.Add("M2F4", LireChaine(59), 2)
		Idx = TrvModImp.Nodes.Find("MNU2", True)(0).Nodes.Add("M2F5", LireChaine(182), 2)

		Idx = TrvModImp.Nodes.Add("MNU3", LireChaine(48), 1)
		Idx = TrvModImp.Nodes.Find("MNU3", True)(0).Nodes.Add("M3F1", LireChaine(63), 2)
		Idx = TrvModImp.Nodes.Find("MNU3", True)(0).Nodes.Add("M3F2", LireChaine(64), 2)
		Idx = TrvModImp.Nodes.Find("MNU3", True)(0).Nodes.Add("M3F3", LireChaine(55), 2)

		Idx = TrvModImp.Nodes.Add("MNU4", LireChaine(50), 1)
		Idx = TrvModImp.Nodes.Find("MNU4", True)(0).Nodes.Add("M4F1", LireChaine(69), 2)

		Idx = TrvModImp.Nodes.Add("MNU5", LireChaine(51), 1)
		Idx = TrvModImp.Nodes.Find("MNU5", True)(0).Nodes.Add("M5F1", LireChaine(62), 2)
		Idx = TrvModImp.Nodes.Find("MNU5", True)(0).Nodes.Add("M5F2", LireChaine(71), 2)
		Idx = TrvModImp.Nodes.Find("MNU5", True)(0).Nodes.Add("M5F3", LireChaine(75), 2)

		OuvrirDataSet("select * from modeles_imp order by modele", TbModImp)

		For iRow = 0 To TbModImp.Tables(0).Rows.Count - 1
			' Codes 0, 1, 6, 10, 12, 16 to 20 and anything above 25 match no Case, so such rows
			' are skipped and never appear in the tree.
			Select Case Math.Abs(TbModImp.Tables(0).Rows(iRow).Item(2))
				Case 2
					' The model name in the first column is both the node key and the node text.
					' MajChampsModImp later queries the model again by this text.
					Idx = TrvModImp.Nodes.Find("M2F5", True)(0).Nodes.Add(TbModImp.Tables(0).Rows(iRow).Item(0), TbModImp.Tables(0).Rows(iRow).Item(0), 3)
				Case 3
					Idx = TrvModImp.Nodes.Find("M1F1", True)(0).Nodes.Add(TbModImp.Tables(0).Rows(iRow).Item(0), TbModImp.Tables(0).Rows(iRow).Item(0), 3)
				Case 4
					Idx = TrvModImp.Nodes.Find("M1F2", True)(0).Nodes.Add(TbModImp.Tables(0).Rows(iRow).Item(0), TbModImp.Tables(0).Rows(iRow).Item(0), 3)
				Case 5
					Idx = TrvModImp.Nodes.Find("M1F3", True)(0).Nodes.Add(TbModImp.Tables(0).Rows(iRow).Item(0), TbModImp.Tables(0).Rows(iRow).Item(0), 3)
				Case 7
					Idx = TrvModImp.Nodes.Find("M2F1", True)(0).Nodes.Add(TbModImp.Tables(0).Rows(iRow).Item(0), TbModImp.Tables(0).Rows(iRow).Item(0), 3)
				Case 8
					Idx = TrvModImp.Nodes.Find("M2F2", True)(0).Nodes.Add(TbModImp.Tables(0).Rows(iRow).Item(0), TbModImp.Tables(0).Rows(iRow).Item(0), 3)
				Case 9
					Idx = TrvModImp.Nodes.Find("M2F4", True)(0).Nodes.Add(TbModImp.Tables(0).Rows(iRow).Item(0), TbModImp.Tables(0).Rows(iRow).Item(0), 3)
				Case 11
					Idx = TrvModImp.Nodes.Find("M2F3", True)(0).Nodes.Add(TbModImp.Tables(0).Rows(iRow).Item(0), TbModImp.Tables(0).Rows(iRow).Item(0), 3)
				Case 13
					Idx = TrvModImp.Nodes.Find("M3F1", True)(0).Nodes.Add(TbModImp.Tables(0).Rows(iRow).Item(0), TbModImp.Tables(0).Rows(iRow).Item(0), 3)
				Case 14
					Idx = TrvModImp.Nodes.Find("M3F3", True)(0).Nodes.Add(TbModImp.Tables(0).Rows(iRow).Item(0), TbModImp.Tables(0).Rows(iRow).Item(0), 3)
				Case 15
					Idx = TrvModImp.Nodes.Find("M3F2", True)(0).Nodes.Add(TbModImp.Tables(0).Rows(iRow).Item(0), TbModImp.Tables(0).Rows(iRow).Item(0), 3)
				Case 21
					Idx = TrvModImp.Nodes.Find("M4F1", True)(0).Nodes.Add(TbModImp.Tables(0).Rows(iRow).Item(0), TbModImp.Tables(0).Rows(iRow).Item(0), 3)
				Case 22
					Idx = TrvModImp.Nodes.Find("M5F1", True)(0).Nodes.Add(TbModImp.Tables(0).Rows(iRow).Item(0), TbModImp.Tables(0).Rows(iRow).Item(0), 3)
				Case 23
					Idx = TrvModImp.Nodes.Find("M5F2", True)(0).Nodes.Add(TbModImp.Tables(0).Rows(iRow).Item(0), TbModImp.Tables(0).Rows(iRow).Item(0), 3)
				Case 24
					Idx = TrvModImp.Nodes.Find("M5F3", True)(0).Nodes.Add(TbModImp.Tables(0).Rows(iRow).Item(0), TbModImp.Tables(0).Rows(iRow).Item(0), 3)
				Case 25
					Idx = TrvModImp.Nodes.Find("M2F6", True)(0).Nodes.Add(TbModImp.Tables(0).Rows(iRow).Item(0), TbModImp.Tables(0).Rows(iRow).Item(0), 3)
			End Select
		Next iRow

		TbModImp.Dispose()
	End Sub


	''' <summary>
	''' Dispatches on the clicked button's index in its toolbar. Indexes 0 and 2 open the edit
	''' frame, 4 deletes, and any other index does nothing here.
	''' </summary>
	Private Sub TlbUtil_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbUtil_Button1.Click, _TlbUtil_Button2.Click, _TlbUtil_Button3.Click, _TlbUtil_Button4.Click, _TlbUtil_Button5.Click
		Dim Bouton As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)

	Select Case Bouton.Owner.Items.IndexOf(Bouton)
		Case 0, 2
			' Locks the main toolbar and the user list and hides TlbUtil, so the focused account
			' cannot change while FraUtil is being edited.
			TlbPrincipale.Enabled = False
			LstvUtil.Enabled = False
			TlbUtil.Visible = False
			FraUtil.Enabled = True
			CmdVA0.Visible = True
			CmdVA1.Visible = True
			' CreerModifier keeps the starting index (0 or 2) so that later code can tell which
			' button opened the edit.
			CreerModifier = Bouton.Owner.Items.IndexOf(Bouton)
			' Index 0 clears every field, selects OptBLangue0, unticks the four check boxes and
			' paints all rights labels green, the colour AffecteCouleur gives for '1'. Index 2
			' keeps the loaded values and calls CreationId_Util instead.
			If Bouton.Owner.Items.IndexOf(Bouton) = 0 Then
				TxtUtil0.Text = ""
				TxtUtil1.Text = ""
				TxtUtil2.Text = ""
				TxtUtil3.Text = ""
				TxtUtil4.Text = ""
				TxtUtil5.Text = ""
				OptBLangue0.Checked = True

			ChkIdUtil0.CheckState = System.Windows.Forms.CheckState.Unchecked
			ChkIdUtil1.CheckState = System.Windows.Forms.CheckState.Unchecked
			ChkIdUtil2.CheckState = System.Windows.Forms.CheckState.Unchecked
			ChkIdUtil3.CheckState = System.Windows.Forms.CheckState.Unchecked

			LblDroitsM1_0.ForeColor = System.Drawing.Color.Green
			LblDroitsM1_1.ForeColor = System.Drawing.Color.Green
			LblDroitsM1_2.ForeColor = System.Drawing.Color.Green
			LblDroitsM1_3.ForeColor = System.Drawing.Color.Green
			LblDroitsM2_0.ForeColor = System.Drawing.Color.Green
			LblDroitsM2_1.ForeColor = System.Drawing.Color.Green
			LblDroitsM2_2.ForeColor = System.Drawing.Color.Green
			LblDroitsM2_3.ForeColor = System.Drawing.Color.Green
			LblDroitsM2_4.ForeColor = System.Drawing.Color.Green
			LblDroitsM3_0.ForeColor = System.Drawing.Color.Green
			LblDroitsM3_1.ForeColor = System.Drawing.Color.Green
			LblDroitsM3_2.ForeColor = System.Drawing.Color.Green
			LblDroitsM4_0.ForeColor = System.Drawing.Color.Green
			LblDroitsM4_1.ForeColor = System.Drawing.Color.Green
			LblDroitsM5_0.ForeColor = System.Drawing.Color.Green
			LblDroitsM5_1.ForeColor = System.Drawing.Color.Green
			LblDroitsM5_2.ForeColor = System.Drawing.Color.Green
		Else
			CreationId_Util()
		End If


		Case 4
			' A delete is refused while only one account is listed, so the last listed account
			' cannot be removed from this screen.
			If LstvUtil.Items.Count = 1 Then
				Message(81)
				Exit Sub
			End If
			Dialogue(82, 83)
			If ReponseOui = True Then SupprimeUtilisateur()

		End Select

	End Sub


	''' <summary>
	''' Deletes by the focused item's name and, following PasDePrenom, either its listed first name
	''' or a null or empty first name. This mirrors the two lookups in MajChampsUtil, so the two
	''' must change together. It then reloads the list, focuses Items(0) and refreshes the fields
	''' from it.
	''' </summary>
	Private Sub SupprimeUtilisateur()
		If PasDePrenom = True Then
			ExecuteSQL("delete from utilisateurs where nom=" & FcStr(LstvUtil.FocusedItem.Text) & " and (prenom is null or prenom='')")
		Else
			ExecuteSQL("delete from utilisateurs where nom=" & FcStr(LstvUtil.FocusedItem.Text) & " and prenom=" & FcStr(LstvUtil.FocusedItem.SubItems(1).Text))
		End If
		RemplirLstvUtil()
		LstvUtil.FocusedItem = LstvUtil.Items(0)
		MajChampsUtil()

	End Sub


	''' <summary>
	''' Sets the model fields and the TlbModeles buttons from the selected node's image: 3 is a
	''' model leaf, 2 is a folder and 1 is a top menu.
	''' </summary>
	Private Sub MajChampsModImp()
		Dim TbModImp As System.Data.DataSet

		If TrvModImp.SelectedNode.ImageIndex = 3 Then
			TlbModeles.Items(0).Enabled = True
			TlbModeles.Items(2).Enabled = True
			TlbModeles.Items(4).Enabled = True
			' The model is found again by its node text, and row 0 is read directly, so the name
			' must still exist in modeles_imp.
			OuvrirDataSet("select * from modeles_imp where modele=" & FcStr(TrvModImp.SelectedNode.Text), TbModImp)
			TxtModImp0.Text = TbModImp.Tables(0).Rows(0).Item(0)
			TxtModImp1.Text = TbModImp.Tables(0).Rows(0).Item(1)
			' A negative third column selects RdbModImp1, and zero or above selects RdbModImp0.
			' For example, -7 gives RdbModImp1 while the tree still files the model under M2F1.
			If TbModImp.Tables(0).Rows(0).Item(2) < 0 Then
				RdbModImp1.Checked = True
			Else
				RdbModImp0.Checked = True
			End If
			TbModImp.Dispose()
		Else
			TxtModImp0.Text = ""
			TxtModImp1.Text = ""
			RdbModImp0.Checked = True
			' For a folder only item 0 stays enabled; for a top menu all three are disabled.
			If TrvModImp.SelectedNode.ImageIndex = 2 Then
				TlbModeles.Items(0).Enabled = True
				TlbModeles.Items(2).Enabled = False
				TlbModeles.Items(4).Enabled = False
			Else
				TlbModeles.Items(0).Enabled = False
				TlbModeles.Items(2).Enabled = False
				TlbModeles.Items(4).Enabled = False
			End If
		End If

	End Sub


	''' <summary>
	''' Copies the focused account into the edit controls by column position (1 to 4 and 6 to 14),
	''' so any change to the utilisateurs column order breaks this mapping.
	''' </summary>
	Private Sub MajChampsUtil()
		Dim TbUtil As System.Data.DataSet

		' First looks the account up by name and first name. If that returns nothing, it falls
		' back to the name with an empty first name and sets PasDePrenom, which later picks the
		' matching delete query.
		OuvrirDataSet("select * from utilisateurs where nom=" & FcStr(LstvUtil.FocusedItem.Text) & " and prenom=" & FcStr(LstvUtil.FocusedItem.SubItems(1).Text), TbUtil)

		' The flag is reset first so that a value left from a previous account cannot steer the
		' next delete.
		PasDePrenom = False
		If TbUtil.Tables(0).Rows.Count = 0 Then
			PasDePrenom = True
			TbUtil.Dispose()
			OuvrirDataSet("select * from utilisateurs where nom=" & FcStr(LstvUtil.FocusedItem.Text) & " and (prenom is null or prenom='')", TbUtil)
		End If

		' Row 0 is read directly after the fallback, so the account must exist under one of the
		' two lookups.
		TxtUtil0.Text = TbUtil.Tables(0).Rows(0).Item(1)
		TxtUtil1.Text = TbUtil.Tables(0).Rows(0).Item(2)
		TxtUtil2.Text = TbUtil.Tables(0).Rows(0).Item(3)

		' Column 4 equal to 0 selects OptBLangue0, and any other value selects OptBLangue1.
		If TbUtil.Tables(0).Rows(0).Item(4) = 0 Then
			OptBLangue0.Checked = True
		Else
			OptBLangue1.Checked = True
		End If

		If TbUtil.Tables(0).Rows(0).Item(7) = 1 Then
			ChkIdUtil3.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			ChkIdUtil3.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		' Columns 8 to 10 may be null, and a null is shown as empty text.
		If IsDBNull(TbUtil.Tables(0).Rows(0).Item(8)) = True Then
			TxtUtil3.Text = ""
		Else
			TxtUtil3.Text = TbUtil.Tables(0).Rows(0).Item(8)
		End If

		If IsDBNull(TbUtil.Tables(0).Rows(0).Item(9)) = True Then
			TxtUtil4.Text = ""
		Else
			TxtUtil4.Text = TbUtil.Tables(0).Rows(0).Item(9)
		End If

		If IsDBNull(TbUtil.Tables(0).Rows(0).Item(10)) = True Then
			TxtUtil5.Text = ""
		Else
			TxtUtil5.Text = TbUtil.Tables(0).Rows(0).Item(10)
		End If

		' Column 11 ticks ChkIdUtil0 for any positive value, whereas columns 7 and 12 tick their
		' boxes only on exactly 1.
		If TbUtil.Tables(0).Rows(0).Item(11) > 0 Then
			ChkIdUtil0.CheckState = System.Windows.Forms.CheckState.Checked

		Else
			ChkIdUtil0.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If TbUtil.Tables(0).Rows(0).Item(12) = 1 Then
			ChkIdUtil1.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			ChkIdUtil1.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If

		' Column 14 at zero or above ticks ChkIdUtil2 and shows column 13 in TxtUtil6. A negative
		' value unticks the box and clears the text.
		If TbUtil.Tables(0).Rows(0).Item(14) >= 0 Then
			ChkIdUtil2.CheckState = System.Windows.Forms.CheckState.Checked
			TxtUtil6.Text = TbUtil.Tables(0).Rows(0).Item(13)
		Else
			ChkIdUtil2.CheckState = System.Windows.Forms.CheckState.Unchecked
			TxtUtil6.Text = ""
		End If

		' Column 6 is a rights string read one character at a time in blocks of ten: positions 1
		' to 4 for M1, 11 to 15 for M2, 21 to 23 for M3, 31 to 32 for M4 and 41 to 43 for M5. For
		' example, '0' at position 12 turns LblDroitsM2_1 red.
		LblDroitsM1_0.ForeColor = AffecteCouleur(Mid$(TbUtil.Tables(0).Rows(0).Item(6), 1, 1))
		LblDroitsM1_1.ForeColor = AffecteCouleur(Mid$(TbUtil.Tables(0).Rows(0).Item(6), 2, 1))
		LblDroitsM1_2.ForeColor = AffecteCouleur(Mid$(TbUtil.Tables(0).Rows(0).Item(6), 3, 1))
		LblDroitsM1_3.ForeColor = AffecteCouleur(Mid$(TbUtil.Tables(0).Rows(0).Item(6), 4, 1))
		LblDroitsM2_0.ForeColor = AffecteCouleur(Mid$(TbUtil.Tables(0).Rows(0).Item(6), 11, 1))
		LblDroitsM2_1.ForeColor = AffecteCouleur(Mid$(TbUtil.Tables(0).Rows(0).Item(6), 12, 1))
		LblDroitsM2_2.ForeColor = AffecteCouleur(Mid$(TbUtil.Tables(0).Rows(0).Item(6), 13, 1))
		LblDroitsM2_3.ForeColor = AffecteCouleur(Mid$(TbUtil.Tables(0).Rows(0).Item(6), 14, 1))
		LblDroitsM2_4.ForeColor = AffecteCouleur(Mid$(TbUtil.Tables(0).Rows(0).Item(6), 15, 1))
		LblDroitsM3_0.ForeColor = AffecteCouleur(Mid$(TbUtil.Tables(0).Rows(0).Item(6), 21, 1))
		LblDroitsM3_1.ForeColor = AffecteCouleur(Mid$(TbUtil.Tables(0).Rows(0).Item(6), 22, 1))
		LblDroitsM3_2.ForeColor = AffecteCouleur(Mid$(TbUtil.Tables(0).Rows(0).Item(6), 23, 1))
		LblDroitsM4_0.ForeColor = AffecteCouleur(Mid$(TbUtil.Tables(0).Rows(0).Item(6), 31, 1))
		LblDroitsM4_1.ForeColor = AffecteCouleur(Mid$(TbUtil.Tables(0).Rows(0).Item(6), 32, 1))
		LblDroitsM5_0.ForeColor = AffecteCouleur(Mid$(TbUtil.Tables(0).Rows(0).Item(6), 41, 1))
		LblDroitsM5_1.ForeColor = AffecteCouleur(Mid$(TbUtil.Tables(0).Rows(0).Item(6), 42, 1))
		LblDroitsM5_2.ForeColor = AffecteCouleur(Mid$(TbUtil.Tables(0).Rows(0).Item(6), 43, 1))
		TbUtil.Dispose()

	End Sub


	''' <summary>
	''' Maps '0' to red, '1' to green and '2' to blue. Any other character matches no Case, so the
	''' function returns the default Color value, Color.Empty.
	''' </summary>
	Private Function AffecteCouleur(ByVal iValc As Char) As System.Drawing.Color

		'XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX
		Select Case iValc
			Case "0"
				AffecteCouleur = System.Drawing.Color.Red
			Case "1"
				AffecteCouleur = System.Drawing.Color.Green
			Case "2"
				AffecteCouleur = System.Drawing.Color.Blue
		End Select

	End Function


	''' <summary>
	''' Resets the entry panel: it clears TxtCB0 to TxtCB10 and selects the second CboPapier entry.
	''' It also unticks each ChkVoir0 to ChkVoir6 box and clears the matching TxtPosition box.
	''' </summary>
	Private Sub EffaceCB()

		TxtCB0.Text = ""
		TxtCB1.Text = ""
		TxtCB2.Text = ""
		TxtCB3.Text = ""
		TxtCB4.Text = ""
		TxtCB5.Text = ""
		TxtCB6.Text = ""
		TxtCB7.Text = ""
		TxtCB8.Text = ""
		TxtCB9.Text = ""
		TxtCB10.Text = ""
		' Index 1 is the second entry, so CboPapier must hold at least two items, or setting
		' SelectedIndex throws.
		CboPapier.SelectedIndex = 1
		ChkVoir0.CheckState = System.Windows.Forms.CheckState.Unchecked
		TxtPosition0.Text = ""
		ChkVoir1.CheckState = System.Windows.Forms.CheckState.Unchecked
		TxtPosition1.Text = ""
		ChkVoir2.CheckState = System.Windows.Forms.CheckState.Unchecked
		TxtPosition2.Text = ""
		ChkVoir3.CheckState = System.Windows.Forms.CheckState.Unchecked
		TxtPosition3.Text = ""
		ChkVoir4.CheckState = System.Windows.Forms.CheckState.Unchecked
		TxtPosition4.Text = ""
		ChkVoir5.CheckState = System.Windows.Forms.CheckState.Unchecked
		TxtPosition5.Text = ""
		ChkVoir6.CheckState = System.Windows.Forms.CheckState.Unchecked
		TxtPosition6.Text = ""
	End Sub

End Class
