' Sets up the order header form when it loads, and fills it either with defaults for a new order
' or with an existing row of the commandes table. The Load handler first fills the lookup combos
' and captions, then branches on vgActionCde. A value of 0 starts a blank order with a freshly
' computed number, 1 edits the order named by vgIdCde, and any other value reloads that order
' under a new number. CalculNumCde derives the next number from the trailing digits of earlier
' numbers. AfficheCdeEnCours copies stored columns into the controls and the str* fields, and the
' date boxes pass their events to shared date helpers.
Partial Class FrmEnteteCde
	Inherits System.Windows.Forms.Form

	Private Sub FrmEnteteCde_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
		
		RemplirC1Combo(C1Cbo_Tiers, LireChaine(104), "tiers", 2, LireChaine(28) & ";" & LireChaine(88), "id_tiers,nom_tiers", "where fourni=1", "id_tiers", True, False, True, False)
		RemplirC1Combo(C1Cbo_Emetteur, LireChaine(407), "utilisateurs", 2, LireChaine(88) & ";" & LireChaine(142), "nom,prenom", "", "nom", True, False, False, False)
		RemplirC1ComboBudget()
		RemplirC1Combo(C1Cbo_CC, LireChaine(109), "centre_charge", 2, LireChaine(28) & ";" & LireChaine(29), "id_cc,des_cc", "", "id_cc", True, False, True, False)
		Clear_CC()
		
		RemplirCbo("devises", "id_devise", "", CboFK0, True, False, True)
		
		LblCde0.Text = LireChaine(432)
		LblCde1.Text = LireChaine(433)
		LblCde2.Text = LireChaine(896)
		LblCde3.Text = LireChaine(183)
		LblCde4.Text = LireChaine(103)
		LblCde5.Text = LireChaine(108)
		LblCde6.Text = LireChaine(489)
		LblCde7.Text = LireChaine(437)
		LblCde8.Text = LireChaine(435)
		LblCde9.Text = LireChaine(438)
		LblCde10.Text = LireChaine(439)
		LblCde11.Text = LireChaine(426)
		LblCde12.Text = LireChaine(31)
		LblCde13.Text = LireChaine(440)
		LblCde14.Text = LireChaine(441)
		LblCde15.Text = LireChaine(488)
		LblCde16.Text = LireChaine(442)
		LblCde17.Text = LireChaine(102)
		LblCde18.Text = LireChaine(443)
		LblCde19.Text = LireChaine(444)
		LblCde20.Text = LireChaine(445)
		LblCde21.Text = LireChaine(446)
		LblCde22.Text = LireChaine(447)
		LblCde23.Text = LireChaine(448)
		LblCde24.Text = LireChaine(452)
		LblCde25.Text = LireChaine(104)
		LblCde26.Text = LireChaine(620)
		LblCde27.Text = LireChaine(407)
		
		RdbEtat0.Text = LireChaine(453)
		RdbEtat1.Text = LireChaine(264)
		
		'Formulaire maj
		If vgActionCde = 0 Then 'Formulaire de saisie
			' A new order is offered only the active billing and delivery addresses.
			RemplirCbo("adr_fact", "id_adrfact", "where adractive=1", CboFK3, True, False, True)
			RemplirCbo("adr_livr", "id_adrlivr", "where adractive=1", CboFK4, True, False, True)
			
			Me.Text = LireChaine(429)
			C1Cbo_Contact.Text = LireChaine(620)
			TxtCde1.Text = AfficheDate(0, Today)
			TxtCde2.Text = AfficheDate(0, Today)
			CboFK0.Text = vgDevise
			TxtCde4.Text = "1"
			TxtCde11.Text = "0"
			TxtCde12.Text = "0"
			TxtCde19.Text = "0"
			' The str* fields are reset to match the blank or defaulted combos, and the emitter
			' starts as the current user.
			strTiers = ""
			strContact = ""
			C1Cbo_Emetteur.Text = vgNomUtil
			strEmetteur = vgNomUtil
			strBudget = ""
			strCC = ""
			' Index 0 relies on the address lists filled above, because setting SelectedIndex on
			' an empty list throws.
			CboFK3.SelectedIndex = 0
			CboFK4.SelectedIndex = 0
			' An empty result means no free number was found or reading the orders failed.
			TxtCde0.Text = CalculNumCde()
			' -1 marks that there is no earlier state, unlike an order read from the table.
			iEtatCdeAvant = -1
			
		Else
			' Existing orders list every address, not only active ones, so a stored inactive
			' address can still be selected by its text.
			RemplirCbo("adr_fact", "id_adrfact", "", CboFK3, True, False, True)
			RemplirCbo("adr_livr", "id_adrlivr", "", CboFK4, True, False, True)
			If vgActionCde = 1 Then
				Me.Text = LireChaine(430)
			Else
				' A reloaded order gets a new number, while an edit shows the stored number set in
				' AfficheCdeEnCours.
				Me.Text = LireChaine(431)
				TxtCde0.Text = CalculNumCde()
			End If
			AfficheCdeEnCours()
		End If
	End Sub
	''' <summary>
	''' Returns the next order number by incrementing the digit run at the end of an existing
	''' number, keeping its prefix and width. Example: "CDE0099" has a run of 4 digits, 99+1=100 is
	''' padded to "0100", and the result is "CDE0100". "CDE9999" gives 10000, which is wider than
	''' the run and is kept whole, so the result is "CDE10000".
	''' </summary>
	Private Function CalculNumCde() As String
		Dim j, iLongueur As Short
		Dim i As Integer
		Dim iNum As Integer
		Dim strNum As String
		Dim bTrouveFinLigne As Boolean
		Dim bTrouvePasDeuxiemeIncr As Boolean = False
		Dim TabTmp As DataSet
		Dim TabTmp2 As DataSet
		Try
			CalculNumCde = ""
			'DA
			OuvrirDataSet("select n_cde,dcde from commandes order by dcde desc,n_cde desc", TabTmp)
			i = 0
			' Orders are scanned newest first, and the scan stops at the first candidate number
			' that no order uses yet. If none is found, or an error occurs, the result is "".
			While (i < TabTmp.Tables(0).Rows.Count) And (Not bTrouvePasDeuxiemeIncr)
				bTrouveFinLigne = True
				' j counts back from the last character while it is a digit, and stops one past
				' the digit run.
				iLongueur = Len(TabTmp.Tables(0).Rows(i).Item(0))
				j = 1
				While (j <= iLongueur And bTrouveFinLigne)
					If Mid(TabTmp.Tables(0).Rows(i).Item(0), iLongueur - j + 1, 1) >= "0" And Mid(TabTmp.Tables(0).Rows(i).Item(0), iLongueur - j + 1, 1) <= "9" Then
						j = j + 1
					Else
						bTrouveFinLigne = False
					End If
				End While
				' After stepping back, j is the run length; a number ending in a non-digit gives 0
				' and is skipped.
				j = j - 1
				If j > 0 Then
					iNum = CInt(Strings.Right(TabTmp.Tables(0).Rows(i).Item(0), j)) + 1
					' Str puts a leading space before a positive number, which LTrim removes.
					strNum = LTrim(Str(iNum))
					While Len(strNum) < j
						strNum = "0" & strNum 'On rajoute les 0 pour compléter l'ED
					End While
					' Taking j+1 characters keeps the carry digit when the increment overflows the
					' run, as in 9999 becoming 10000.
					CalculNumCde = Strings.Left(TabTmp.Tables(0).Rows(i).Item(0), Len(TabTmp.Tables(0).Rows(i).Item(0)) - j) & LTrim(Strings.Right(strNum, j + 1))
					'Est-ce que ce nouvel indice est unique ???
					OuvrirDataSet("select n_cde from commandes where n_cde=" & FcStr(CalculNumCde), TabTmp2)
					' If the candidate is already used, the loop tries the next older order.
					If TabTmp2.Tables(0).Rows.Count = 0 Then bTrouvePasDeuxiemeIncr = True
					TabTmp2.Dispose()
				End If
				i = i + 1
			End While
		Catch
			CalculNumCde = ""
		End Try
		TabTmp.Dispose()
	End Function
	''' <summary>
	''' Copies order vgIdCde into the form, reading row 0 without a check, so that order must exist;
	''' columns are read by their position in commandes.
	''' </summary>
	Private Sub AfficheCdeEnCours()
		Dim TabTmp As DataSet
		OuvrirDataSet("select * from commandes where n_cde=" & FcStr(vgIdCde), TabTmp)
		'Affichage de la commande
		If vgActionCde = 1 Then TxtCde0.Text = TabTmp.Tables(0).Rows(0).Item(0)
		' The stored state picks the radio button, and when editing, a state above 1 locks both
		' buttons.
		iEtatCdeAvant = TabTmp.Tables(0).Rows(0).Item(15)
		If iEtatCdeAvant = 0 Then
			RdbEtat0.Checked = True
		Else
			RdbEtat1.Checked = True
			If vgActionCde = 1 Then
				If iEtatCdeAvant > 1 Then
					RdbEtat0.Enabled = False
					RdbEtat1.Enabled = False
				End If
			End If
		End If
		' Only an edit keeps the stored dates; otherwise both dates restart at today.
		If vgActionCde = 1 Then
			TxtCde1.Text = AfficheDate(0, TabTmp.Tables(0).Rows(0).Item(10))
			TxtCde2.Text = AfficheDate(0, TabTmp.Tables(0).Rows(0).Item(11))
		Else
			TxtCde1.Text = AfficheDate(0, Today)
			TxtCde2.Text = AfficheDate(0, Today)
		End If
		TxtCde3.Text = AfficheNum(4, TabTmp.Tables(0).Rows(0).Item(14))
		TxtCde4.Text = TabTmp.Tables(0).Rows(0).Item(33)
		TxtCde5.Text = AfficheNum(5, TabTmp.Tables(0).Rows(0).Item(30))
		TxtCde6.Text = AfficheStr(TabTmp.Tables(0).Rows(0).Item(32))
		TxtCde7.Text = AfficheStr(TabTmp.Tables(0).Rows(0).Item(31))
		TxtCde8.Text = AfficheStr(TabTmp.Tables(0).Rows(0).Item(9))
		TxtCde9.Text = AfficheStr(TabTmp.Tables(0).Rows(0).Item(22))
		TxtCde10.Text = AfficheStr(TabTmp.Tables(0).Rows(0).Item(21))
		TxtCde11.Text = AfficheNum(4, TabTmp.Tables(0).Rows(0).Item(17))
		TxtCde12.Text = AfficheNum(4, TabTmp.Tables(0).Rows(0).Item(19))
		TxtCde13.Text = AfficheNum(4, TabTmp.Tables(0).Rows(0).Item(20))
		TxtCde14.Text = AfficheStr(TabTmp.Tables(0).Rows(0).Item(25))
		TxtCde15.Text = AfficheDate(0, TabTmp.Tables(0).Rows(0).Item(24))
		' When vgActionCde is 2, these four fields are not taken from the source order.
		If Not vgActionCde = 2 Then 'Si commande facture
			TxtCde16.Text = AfficheStr(TabTmp.Tables(0).Rows(0).Item(28))
			TxtCde17.Text = AfficheDate(0, TabTmp.Tables(0).Rows(0).Item(27))
			TxtCde18.Text = AfficheNum(5, TabTmp.Tables(0).Rows(0).Item(29))
			TxtCde19.Text = AfficheNum(5, TabTmp.Tables(0).Rows(0).Item(18))
		End If
		C1Cbo_Tiers.Text = TabTmp.Tables(0).Rows(0).Item(3)
		strTiers = TabTmp.Tables(0).Rows(0).Item(3)
		' The contact list is refilled with only the contacts of the order's tiers, so it must
		' follow the tiers read above.
		RemplirC1Combo(C1Cbo_Contact, LireChaine(620), "contacts", 2, LireChaine(88) & ";" & LireChaine(142), "nom_ct,prenom_ct", "where id_tiers=" & FcStr(TabTmp.Tables(0).Rows(0).Item(3)), "nom_ct", True, False, False, False)
		' From here on, a failing statement is skipped and the load goes on.
		On Error Resume Next
		If IsDBNull(TabTmp.Tables(0).Rows(0).Item(13)) Then
			strContact = ""
		Else
			C1Cbo_Contact.Text = TabTmp.Tables(0).Rows(0).Item(13)
			strContact = TabTmp.Tables(0).Rows(0).Item(13)
		End If
		If IsDBNull(TabTmp.Tables(0).Rows(0).Item(12)) Then
			strEmetteur = ""
		Else
			C1Cbo_Emetteur.Text = TabTmp.Tables(0).Rows(0).Item(12)
			strEmetteur = TabTmp.Tables(0).Rows(0).Item(12)
		End If
		CboFK0.Text = TabTmp.Tables(0).Rows(0).Item(2)
		If Not IsDBNull(TabTmp.Tables(0).Rows(0).Item(6)) Then
			' This handler replaces Resume Next for the rest of the method, so any later error,
			' not only one in the budget text, goes to L0.
			On Error GoTo L0
			' The budget text joins the id and the two dates as "id : start - end".
			C1Cbo_Budget.Text = TabTmp.Tables(0).Rows(0).Item(6) & " : " & AfficheDate(0, TabTmp.Tables(0).Rows(0).Item(7)) & " - " & AfficheDate(0, TabTmp.Tables(0).Rows(0).Item(8))
			strBudget = C1Cbo_Budget.Text
		Else
			strBudget = ""
		End If
		If IsDBNull(TabTmp.Tables(0).Rows(0).Item(1)) Then
			strCC = ""
		Else
			C1Cbo_CC.Text = TabTmp.Tables(0).Rows(0).Item(1)
			strCC = TabTmp.Tables(0).Rows(0).Item(1)
		End If
		If Not IsDBNull(TabTmp.Tables(0).Rows(0).Item(5)) Then
			CboFK3.Text = TabTmp.Tables(0).Rows(0).Item(5)
		Else
			CboFK3.SelectedIndex = 0
		End If
		If Not IsDBNull(TabTmp.Tables(0).Rows(0).Item(4)) Then
			CboFK4.Text = TabTmp.Tables(0).Rows(0).Item(4)
		Else
			CboFK4.SelectedIndex = 0
		End If
		TabTmp.Dispose()
		' Exit Sub keeps the normal path from running into the L0 handler.
		Exit Sub
' Clears strBudget, then resumes at the statement after the one that failed.
L0:
		strBudget = ""
		Resume Next
	End Sub
	
	''' <summary>
	''' The four date boxes share one handler that passes the box itself to ChangeChampDate.
	''' </summary>
	Private Sub TxtCde_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtCde17.TextChanged, TxtCde15.TextChanged, TxtCde2.TextChanged, TxtCde1.TextChanged
		ChangeChampDate(eventSender)
	End Sub
	
	''' <summary>
	''' Double-clicks on the same date boxes go to DoubleClicChampDate.
	''' </summary>
	Private Sub TxtCde_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtCde17.DoubleClick, TxtCde15.DoubleClick, TxtCde2.DoubleClick, TxtCde1.DoubleClick
		DoubleClicChampDate(eventSender)
	End Sub
End Class
