' Validates and normalises the inputs of the line-editing dialog, and wires up its pickers,
' lookups and date fields. The OK handler branches on vgTypeChoixG and checks only the text boxes
' that belong to that kind of line. It clamps or defaults some values in place, and on any failure
' it shows message 26 and returns without closing. Button handlers open child dialogs; when
' RetourValide is True after they close, they copy shared globals such as vgIdPiece, vgIdElem,
' vgIdMagasin and vgIdAdresse into fields. Lost-focus handlers on two combos keep strBS and
' strInterv in step with the current selection.
Partial Friend Class FrmEditionLigne
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' DialogResult is set only at the very end, so every Exit Sub leaves the dialog open with the
	''' user's input intact. In each case, CDec is reached only after TesterNumerique_TxtBox has
	''' returned True for that box.
	''' </summary>
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		Select Case vgTypeChoixG
			Case 1
				Dim dr As Boolean = TesterNumerique_TxtBox(TxtTaches0)
				' Both boxes must pass the check; then a zero or negative value is replaced with
				' 1, so -3 is saved as 1.
				If (Not dr) Or (Not TesterNumerique_TxtBox(TxtTaches2)) Then
					Obj_Res_AdStocks.Message(26)
                    Exit Sub
                Else
                    If Not CDec(TxtTaches0.Text) > 0 Then
                        TxtTaches0.Text = "1"
                    End If
                    If Not CDec(TxtTaches2.Text) > 0 Then
                        TxtTaches2.Text = "1"
                    End If
                    ' The value is positive at this point, so Int simply drops the fraction: 2.7
                    ' becomes 2.
                    TxtTaches2.Text = Int(CDec(TxtTaches2.Text))
				End If
				
			Case 2
				If Not TesterNumerique_TxtBox(TxtTaches9) Then
					Obj_Res_AdStocks.Message(26)
                    Exit Sub
                Else
                    If Not CDec(TxtTaches9.Text) > 0 Then
                        TxtTaches9.Text = "1"
                    End If
				End If
				
			Case 3
				' The lot code is trimmed and upper-cased before the emptiness test, so a code
				' made only of spaces counts as empty.
				txtLot1.Text = UCase(Trim(txtLot1.Text))
				Dim cLot As Boolean = txtLot1.Text = "" Or txtLot5.Text = "" Or txtLot6.Text = ""
				Dim dr As Boolean = TesterNumerique_TxtBox(txtLot3)
				Dim dr7 As Boolean = TesterNumerique_TxtBox(txtLot7)
				' Passes only when the lot code, store and address boxes are filled, both
				' quantities are numeric, and both date boxes hold text that IsDate accepts.
				If Not (cLot = False And dr = True And dr7 = True And IsDate(txtLot2.Text) = True And IsDate(txtLot4.Text) = True) Then
					Obj_Res_AdStocks.Message(26)
                    Exit Sub
                Else
                    ' Unlike most other cases, a non-positive quantity is refused here rather than
                    ' defaulted.
                    If CDec(txtLot3.Text) <= 0 Or CDec(txtLot7.Text <= 0) Then
                        Obj_Res_AdStocks.Message(26)
                        Exit Sub
                    End If
                End If
				
			' Zero is allowed here and only negatives are raised to 0, whereas cases 1, 2 and 12
			' replace zero with 1.
			Case 11
				If Not TesterNumerique_TxtBox(TxtPiece7) Then
					Obj_Res_AdStocks.Message(26)
                    Exit Sub
                Else
                    If CDec(TxtPiece7.Text) < 0 Then
                        TxtPiece7.Text = "0"
                    End If
				End If
				
			Case 12
				If Not TesterNumerique_TxtBox(TxtTaches7) Then
					Obj_Res_AdStocks.Message(26)
                    Exit Sub
                Else
                    If Not CDec(TxtTaches7.Text) > 0 Then
                        TxtTaches7.Text = "1"
                    End If
				End If
				
			Case 4
				If Not TesterNumerique_TxtBox(TxtTaches7) Then
					Obj_Res_AdStocks.Message(26)
                    Exit Sub
                Else
                    If CDec(TxtTaches7.Text) < 0 Then
                        TxtTaches7.Text = "0"
                    End If
                End If
				
			' All five boxes must be numeric. Four are floored at 0, while TxtTaches20 must be
			' positive and defaults to 1: -2 in TxtTaches16 becomes 0, but 0 in TxtTaches20
			' becomes 1.
			Case 5, 14
				Dim dr16 As Boolean = TesterNumerique_TxtBox(TxtTaches16)
				Dim dr17 As Boolean = TesterNumerique_TxtBox(TxtTaches17)
				Dim dr18 As Boolean = TesterNumerique_TxtBox(TxtTaches18)
				Dim dr20 As Boolean = TesterNumerique_TxtBox(TxtTaches20)
				Dim dr21 As Boolean = TesterNumerique_TxtBox(TxtTaches21)
				If (Not dr16) Or (Not dr17) Or (Not dr18) Or (Not dr20) Or (Not dr21) Then
					Obj_Res_AdStocks.Message(26)
                    Exit Sub
                Else
                    If CDec(TxtTaches16.Text) < 0 Then
                        TxtTaches16.Text = "0"
                    End If
                    If CDec(TxtTaches17.Text) < 0 Then
                        TxtTaches17.Text = "0"
                    End If
                    If CDec(TxtTaches18.Text) < 0 Then
                        TxtTaches18.Text = "0"
                    End If
                    If Not CDec(TxtTaches20.Text) > 0 Then
                        TxtTaches20.Text = "1"
                    End If
                    If CDec(TxtTaches21.Text) < 0 Then
                        TxtTaches21.Text = "0"
                    End If
                    ' When the first entry is selected, the combo text falls back to vgDevise.
                    ' Index 1 is the entry that opens FrmDElem in CboFK2_SelectedIndexChanged.
                    If CboFK2.SelectedIndex = 0 Then
                        CboFK2.Text = vgDevise
                    End If
				End If
				
			Case 6, 15
				If Not TesterNumerique_TxtBox(TxtTaches24) Then
					Obj_Res_AdStocks.Message(26)
                    Exit Sub
                Else
                    ' A negative value becomes 1 here, not 0; zero itself is kept.
                    If CDec(TxtTaches24.Text) < 0 Then
                        TxtTaches24.Text = "1"
                    End If
                End If
				
			Case 7, 17
				' TxtTaches54 never blocks validation: any non-numeric text is replaced with 0
				' before the required check on TxtTaches52.
				If Not (IsNumeric(TxtTaches54.Text)) Then
                    TxtTaches54.Text = "0"
                End If
				If Not TesterNumerique_TxtBox(TxtTaches52) Then
					Obj_Res_AdStocks.Message(26)
                    Exit Sub
                Else
                    If CDec(TxtTaches52.Text) < 0 Then
                        TxtTaches52.Text = "1"
                    End If
                End If
				
			Case 8, 9
				Dim dr As Boolean = TesterNumerique_TxtBox(TxtTaches29)
				' TxtTaches26 holds the part id that CmdPiece1_Click fills in, so an empty box
				' means no part was chosen.
				If (Not dr) Or (TxtTaches26.Text = "") Then
					Obj_Res_AdStocks.Message(26)
                    Exit Sub
                Else
                    ' CShort rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4. A value
                    ' that rounds outside -32768..32767 is refused with message 26.
                    Dim q As Decimal = Math.Round(CDec(TxtTaches29.Text))
                    If q > Short.MaxValue Or q < Short.MinValue Then
                        Obj_Res_AdStocks.Message(26)
                        Exit Sub
                    End If
                    TxtTaches29.Text = CInt(CShort(TxtTaches29.Text))
                End If
				
			Case 10
				' Only the presence of a part id in TxtTaches34, filled by CmdPiece0_Click, is
				' checked.
				If TxtTaches34.Text = "" Then
					Obj_Res_AdStocks.Message(26)
                    Exit Sub
                End If
				
			' Case 16, and any value of vgTypeChoixG not listed, needs no checks and falls
			' straight through to acceptance.
			Case 16
				
		End Select
		' Ending the dialog through DialogResult rather than Close keeps the controls alive, so the
		' caller can read them after ShowDialog returns (under Mono, Hide alone left the calling
		' window disabled).
		RetourValide = True
		DialogResult = DialogResult.OK
	End Sub
	''' <summary>
	''' Upper-cases TxtTaches19 as focus leaves it, so the stored text has a single case.
	''' </summary>
	Private Sub TxtTaches_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtTaches19.Leave
		TxtTaches19.Text = UCase(TxtTaches19.Text)
	End Sub
	''' <summary>
	''' Index 0 counts as no selection. The bs lookup must return exactly one row; zero or several
	''' rows clear both TxtTaches4 and strBS, so strBS is set only when the number resolves to a
	''' single id_elem.
	''' </summary>
	Private Sub C1Cbo_BS_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_BS.LostFocus
		Dim np As DataSet
		
		If C1Cbo_BS.SelectedIndex > 0 Then
			OuvrirDataSet("select id_elem from bs where num_bs=" & FcStr(C1Cbo_BS.Text), np)
			If np.Tables(0).Rows.Count = 1 Then
				TxtTaches4.Text = np.Tables(0).Rows(0).Item(0)
				strBS = C1Cbo_BS.Text
			Else
				TxtTaches4.Text = ""
				strBS = ""
			End If
			np.Dispose()
		Else
			strBS = ""
		End If
	End Sub
	''' <summary>
	''' Moving focus to the OK button when the list closes also fires this combo's LostFocus, which
	''' refreshes strInterv.
	''' </summary>
	Private Sub C1Cbo_Dem_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Dem.Close
		CmdVA0.Select()
	End Sub
	Private Sub C1Cbo_Dem_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Dem.LostFocus
		' As with C1Cbo_BS, index 0 means nothing is chosen and strInterv is cleared.
		If C1Cbo_Dem.SelectedIndex > 0 Then
			strInterv = C1Cbo_Dem.Text
		Else
			strInterv = ""
		End If
	End Sub
	''' <summary>
	''' Cancel sets RetourValide to False and closes the dialog without running any validation.
	''' </summary>
	Private Sub CmdVA1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
		RetourValide = False
		DialogResult = DialogResult.Cancel
	End Sub
	''' <summary>
	''' RetourValide is read after FrmCherchePiece closes, so the search dialog's outcome arrives
	''' through the same flag. Row 0 is read directly, assuming vgIdPiece names an existing part.
	''' Only the first five columns are used here; CmdPiece1_Click uses all seven.
	''' </summary>
	Private Sub CmdPiece0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPiece0.Click
		Dim np As DataSet
		Dim FormChoixPiece As New FrmCherchePiece
		FormChoixPiece.ShowDialog()
		If RetourValide Then
			OuvrirDataSet("select cbarres,des_piece,qte_stock,defmag,defadr,ref_fab,champ_cb from pieces where id_piece = " & FcStr(vgIdPiece), np)
			TxtTaches34.Text = vgIdPiece
			TxtTaches35.Text = AfficheStr(np.Tables(0).Rows(0).Item(0))
			TxtTaches36.Text = np.Tables(0).Rows(0).Item(1)
			TxtTaches37.Text = AfficheNum(4, np.Tables(0).Rows(0).Item(2))
			TxtMag0.Text = AfficheStr(np.Tables(0).Rows(0).Item(3))
			TxtMag1.Text = AfficheStr(np.Tables(0).Rows(0).Item(4))
			np.Dispose()
		End If
		FormChoixPiece.Close()
	End Sub
	''' <summary>
	''' Fills the TxtTaches26 to TxtTaches33 group used by cases 8 and 9. TxtTaches29 receives the
	''' stock quantity, which CmdVa0_Click later requires to fit a Short.
	''' </summary>
	Private Sub CmdPiece1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPiece1.Click
		Dim np As DataSet
		Dim FormChoixPiece As New FrmCherchePiece
		FormChoixPiece.ShowDialog()
		If RetourValide Then
			OuvrirDataSet("select cbarres,des_piece,qte_stock,defmag,defadr,ref_fab,champ_cb from pieces where id_piece = " & FcStr(vgIdPiece), np)
			TxtTaches26.Text = vgIdPiece
			TxtTaches27.Text = AfficheStr(np.Tables(0).Rows(0).Item(0))
			TxtTaches28.Text = np.Tables(0).Rows(0).Item(1)
			TxtTaches29.Text = AfficheNum(4, np.Tables(0).Rows(0).Item(2))
			TxtTaches30.Text = AfficheStr(np.Tables(0).Rows(0).Item(3))
			TxtTaches31.Text = AfficheStr(np.Tables(0).Rows(0).Item(4))
			TxtTaches32.Text = AfficheStr(np.Tables(0).Rows(0).Item(5))
			TxtTaches33.Text = AfficheStr(np.Tables(0).Rows(0).Item(6))
			np.Dispose()
		End If
		FormChoixPiece.Close()
	End Sub
	''' <summary>
	''' vgInutilisableOK is True here and False in CmdFiltre1_Click, and the two handlers also
	''' differ in the target box. Both flags are set before ShowDialog so they are in place while
	''' vgFrmRechElem runs.
	''' </summary>
	Private Sub CmdFiltre0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFiltre0.Click
		SelGrEquip = 0
		vgInutilisableOK = True
		vgFrmRechElem.ShowDialog()
		If RetourValide Then
			TxtTaches55.Text = vgIdElem
		End If
	End Sub
	Private Sub CmdFiltre1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFiltre1.Click
		SelGrEquip = 0
		vgInutilisableOK = False
		vgFrmRechElem.ShowDialog()
		If RetourValide Then
			TxtTaches4.Text = vgIdElem
		End If
	End Sub
	''' <summary>
	''' vgParamMagAdr is 0 only for this button; the other three store pickers set 1. Each picker
	''' writes a different pair of boxes and disposes its form after the result has been copied.
	''' </summary>
	Private Sub CmdMag0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdMag0.Click
		vgParamMagAdr = 0
		Dim FormChoixAdrMag As New FrmChoixAdrMag
		FormChoixAdrMag.ShowDialog()
		If RetourValide Then
			TxtMag0.Text = vgIdMagasin
			TxtMag1.Text = vgIdAdresse
		End If
		FormChoixAdrMag.Dispose()
	End Sub
	Private Sub CmdMag1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdMag1.Click
		vgParamMagAdr = 1
		Dim FormChoixAdrMag As New FrmChoixAdrMag
		FormChoixAdrMag.ShowDialog()
		If RetourValide Then
			TxtMag2.Text = vgIdMagasin
			TxtMag3.Text = vgIdAdresse
		End If
		FormChoixAdrMag.Dispose()
	End Sub
	Private Sub CmdMag2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdMag2.Click
		vgParamMagAdr = 1
		Dim FormChoixAdrMag As New FrmChoixAdrMag
		FormChoixAdrMag.ShowDialog()
		If RetourValide Then
			TxtMag4.Text = vgIdMagasin
			TxtMag5.Text = vgIdAdresse
		End If
		FormChoixAdrMag.Dispose()
	End Sub
	''' <summary>
	''' This pair fills txtLot5 and txtLot6, which case 3 of CmdVa0_Click requires to be non-empty.
	''' </summary>
	Private Sub CmdMag3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMag3.Click
		vgParamMagAdr = 1
		Dim FormChoixAdrMag As New FrmChoixAdrMag
		FormChoixAdrMag.ShowDialog()
		If RetourValide Then
			txtLot5.Text = vgIdMagasin
			txtLot6.Text = vgIdAdresse
		End If
		FormChoixAdrMag.Dispose()
	End Sub
	''' <summary>
	''' Index 1 acts as an entry that opens FrmDElem in mode 5, after which the list is reloaded
	''' from devises. Resetting to index 0 re-enters this handler, which does nothing for index 0.
	''' </summary>
	Private Sub CboFK2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboFK2.SelectedIndexChanged
		If CboFK2.SelectedIndex = 1 Then
			NumDElem = 5
			Dim FrmDElem As New FrmDElem
			FrmDElem.ShowDialog()
			RemplirCbo("devises", "id_devise", "", CboFK2, True, False, True)
			CboFK2.SelectedIndex = 0
		End If
	End Sub
	''' <summary>
	''' Same pattern as CboFK2, with mode 9 and u_stocks. Afterwards, any real unit (index above 1)
	''' copies its val_conv into TxtTaches20; a NULL val_conv leaves the box unchanged.
	''' </summary>
	Private Sub CboFK3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboFK3.SelectedIndexChanged
		Dim r As DataSet
		If CboFK3.SelectedIndex = 1 Then
			NumDElem = 9
			Dim FrmDElem As New FrmDElem
			FrmDElem.ShowDialog()
			RemplirCbo("u_stocks", "id_unit", "", CboFK3, True, False, True)
			CboFK3.SelectedIndex = 0
        End If
        If CboFK3.SelectedIndex > 1 Then
            OuvrirDataSet("select val_conv from u_stocks where id_unit = " & FcStr(CboFK3.Text), r)
            ' Rows.Count is used as a Boolean, so any non-zero count counts as True.
            If r.Tables(0).Rows.Count Then
                If Not IsDBNull(r.Tables(0).Rows(0).Item(0)) Then
                    TxtTaches20.Text = r.Tables(0).Rows(0).Item(0)
                End If
            End If
            r.Dispose()
        End If
	End Sub
	''' <summary>
	''' When txtLot7 is hidden the user cannot type in it, so it mirrors txtLot3, and case 3's check
	''' on txtLot7 gives the same result as on txtLot3.
	''' </summary>
	Private Sub txtLot3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLot3.Leave
		If Not txtLot7.Visible Then txtLot7.Text = txtLot3.Text
	End Sub
	''' <summary>
	''' Both date boxes share these three handlers, which pass the sender on to common date helpers.
	''' </summary>
	Private Sub Txtdate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLot4.Leave, txtLot2.Leave
		QuitteChampDate(sender)
	End Sub
	
	Private Sub Txtdate_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLot4.TextChanged, txtLot2.TextChanged
		ChangeChampDate(eventSender)
	End Sub
	
	Private Sub Txtdate_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLot4.DoubleClick, txtLot2.DoubleClick
		DoubleClicChampDate(eventSender)
	End Sub
End Class
