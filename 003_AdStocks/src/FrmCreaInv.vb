''' <summary>
''' Dialog that creates an inventory: a header row plus numbered count lines, built from one of five
''' scopes chosen by radio buttons. The scopes are by store and address, by pieces due under their
''' counting frequency, by product family, from an import file handed to another form, or by pieces
''' that have a default store. The family, store and file pickers fill text boxes that the validate
''' handler reads later; the type buttons only switch which inputs are visible. Results go through
''' the shared RetourValide flag and vgTypeInvent, and each database scope runs its inserts in a
''' transaction on vgConnexion that ErrTrans rolls back.
''' </summary>
Friend Class FrmCreaInv
	Inherits System.Windows.Forms.Form
	
	Private Sub CmdFam_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFam.Click
		' These shared values are set before the picker form is created, so they are in place when
		' it loads.
		NumDElem = 6
		SelectGroupe = True
		Dim TempForm As New FrmDArboElem
		TempForm.ShowDialog()
		If RetourValide = True Then
			' The chosen labels are read before Close and Dispose, while the picker's controls
			' still exist.
			TxtFam0.Text = TempForm.LblChoix0.Text
			TxtFam1.Text = TempForm.LblChoix1.Text
		End If
		TempForm.Close()
		TempForm.Dispose()
	End Sub
	
	Private Sub CmdFI_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFI.Click
        ' The dialog opens on the current path, so pressing Browse again starts from the last
        ' chosen file.
        ComDFIOpen.FileName = TxtFI.Text
        ComDFIOpen.Title = LireChaine(576)
        ComDFIOpen.Filter = LireChaine(577)
        ComDFIOpen.FilterIndex = 1
        ' If the dialog raises an error, execution jumps to L0, which still restores the working
        ' directory.
        On Error GoTo L0
        ComDFIOpen.ShowDialog()
        TxtFI.Text = ComDFIOpen.FileName
        ' A file dialog can change the process's current directory, so it is reset to
        ' RepertoireApplication for relative paths used elsewhere.
        System.IO.Directory.SetCurrentDirectory(RepertoireApplication)
        Exit Sub
L0:
        System.IO.Directory.SetCurrentDirectory(RepertoireApplication)
	End Sub
	
	Private Sub CmdMag_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdMag.Click
        vgParamMagAdr = 0
        Dim TempForm As New FrmChoixAdrMag
		TempForm.ShowDialog()
		TempForm.Dispose()
		' The selection comes back through the globals vgIdMagasin and vgIdAdresse, so they stay
		' readable after the picker is disposed.
		If RetourValide = True Then
			TxtMag0.Text = vgIdMagasin
			TxtMag1.Text = vgIdAdresse
		Else
			' On cancel both boxes get "*", which the validate handler reads as every store or
			' every address.
			TxtMag0.Text = "*"
			TxtMag1.Text = "*"
		End If
	End Sub
	
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		
		Dim rs1 As DataSet
		Dim rs2 As DataSet
		Dim strIdMag As String
		Dim strIdAdr As String
		Dim strCondMag As String
		Dim DateInv As Date
		Dim Inc1 As Integer
		Dim Inc2 As Integer
		Dim ii As Short

		'Vérification de la date ****************
		If Not IsDate(TxtInv0.Text) Then
			GoTo ErrInput
		End If
		
		
		' Set before building the count. The error paths below set it back to False.
		RetourValide = True
		' inventaire magasin ou global******************
		If RdbType0.Checked = True Then
			' Example: store "M1" with address "*" gives "where id_mag=" & FcStr("M1") and a null
			' address in the header. Store "*" reads every stock row and uses type 5.
			If TxtMag0.Text = "" Then
				GoTo ErrInput
			ElseIf TxtMag0.Text = "*" Then
				strIdMag = "null"
				strIdAdr = "null"
				strCondMag = ""
				vgTypeInvent = 5
			Else
				strIdMag = FcStr(TxtMag0.Text)
				If TxtMag1.Text = "*" Then
					strCondMag = "where id_mag=" & strIdMag
					strIdAdr = "null"
				Else
					strIdAdr = FcStr(TxtMag1.Text)
					strCondMag = "where id_mag=" & strIdMag & " and id_adr=" & strIdAdr
				End If
				vgTypeInvent = 0
			End If
			If TxtInv1.Text = "" Then
				TxtInv1.Text = Strings.Left(RdbType0.Text & " " & TxtMag0.Text & "/" & TxtMag1.Text, 80)
			End If
			ii = 1
			vgTransaction = vgConnexion.BeginTransaction
			On Error GoTo ErrTrans
			OuvrirDataSet("select * from stock " & strCondMag, rs1)
			
			' The values are positional, so their order must match the column order of
			' inventaires. The header takes the id from TxtInv3, shared by every line below.
			ExecuteSQL("insert into inventaires values(" & FcStr(TxtInv3.Text) & "," & FcDate(1, TxtInv0.Text) & "," & FcStr(TxtInv1.Text) & "," & FcStr(TxtInv2.Text) & "," & FcDate(2, System.DateTime.Now) & "," & CStr(vgTypeInvent) & "," & strIdMag & "," & strIdAdr & ",0)")
			
			For Inc1 = 0 To rs1.Tables(0).Rows.Count - 1
				' Each stock row gives one line numbered ii from 1. The first four stock columns
				' are copied by position, with a fixed 0 between the third and the fourth.
				ExecuteSQL("insert into lignes_inv values(" & FcStr(TxtInv3.Text) & "," & CStr(ii) & "," & FcStr(rs1.Tables(0).Rows(Inc1).Item(0)) & "," & FcStr(rs1.Tables(0).Rows(Inc1).Item(1)) & "," & FcStr(rs1.Tables(0).Rows(Inc1).Item(2)) & ",0," & FcNum(rs1.Tables(0).Rows(Inc1).Item(3)) & ",null,null)")
				ii = ii + 1
			Next
			rs1.Dispose()
			' This commit ends the first pass. The optional zero-stock pass runs in its own
			' transaction, so an error there rolls back only its own lines.
			vgTransaction.Commit()
			
			' Stock-managed pieces whose qte_stock is 0 are added as zero lines. ii carries on
			' from the first pass, so line numbers stay unique within the inventory.
			If ChkMag.CheckState = System.Windows.Forms.CheckState.Checked Then
				vgTransaction = vgConnexion.BeginTransaction
				' These conditions start with "and" because they are appended to an existing where
				' clause. The all-stores type adds no filter.
				If vgTypeInvent = 5 Then
					strCondMag = ""
				ElseIf TxtMag1.Text <> "*" Then
					strCondMag = "and defmag = " & strIdMag & " and defadr=" & strIdAdr
				Else
					strCondMag = "and defmag = " & strIdMag
				End If
				OuvrirDataSet("select id_piece,defmag,defadr from pieces where qte_stock=0 and gest_stock<>0 " & strCondMag, rs1)
				For Inc1 = 0 To rs1.Tables(0).Rows.Count - 1
					ExecuteSQL("insert into lignes_inv values(" & FcStr(TxtInv3.Text) & "," & CStr(ii) & "," & FcStr(rs1.Tables(0).Rows(Inc1).Item(0)) & "," & FcStr(rs1.Tables(0).Rows(Inc1).Item(1)) & "," & FcStr(rs1.Tables(0).Rows(Inc1).Item(2)) & ",0,0,null,null)")
					ii = ii + 1
				Next
				rs1.Dispose()
				vgTransaction.Commit()
			End If
		Else
			If RdbType1.Checked = True Then

                'Inventaire en cours de l'application ********************************************
                On Error GoTo ErrTrans
                vgTypeInvent = 1
				ii = 1
				vgTransaction = vgConnexion.BeginTransaction

				OuvrirDataSet("select id_piece,ddinv,pieces.id_freq,valf,type_vf,defmag,defadr from pieces,frequences" & " where pieces.id_freq=frequences.id_freq and gest_stock<>0", rs1)
				
				ExecuteSQL("insert into inventaires values(" & FcStr(TxtInv3.Text) & "," & FcDate(1, TxtInv0.Text) & "," & FcStr(TxtInv1.Text) & "," & FcStr(TxtInv2.Text) & "," & FcDate(2, System.DateTime.Now) & "," & CStr(vgTypeInvent) & ",null,null,0)")
				
				For Inc1 = 0 To rs1.Tables(0).Rows.Count - 1
					' A piece with no last-count date is made due by giving it the inventory date
					' itself, which passes the <= test below.
					If IsDBNull(rs1.Tables(0).Rows(Inc1).Item(1)) Then
						DateInv = CDate(TxtInv0.Text)
					Else
						' type_vf 0 adds valf days, 1 adds valf weeks, and any other value adds
						' months. Example: last count on day D with valf 2 and type 1 gives D+14,
						' due once the inventory date reaches it.
						If rs1.Tables(0).Rows(Inc1).Item(4) = 0 Then
							DateInv = DateAdd(Microsoft.VisualBasic.DateInterval.Day, CDbl(rs1.Tables(0).Rows(Inc1).Item(3)), CDate(rs1.Tables(0).Rows(Inc1).Item(1)))
						ElseIf rs1.Tables(0).Rows(Inc1).Item(4) = 1 Then 
							DateInv = DateAdd(Microsoft.VisualBasic.DateInterval.WeekOfYear, CDbl(rs1.Tables(0).Rows(Inc1).Item(3)), CDate(rs1.Tables(0).Rows(Inc1).Item(1)))
						Else
							DateInv = DateAdd(Microsoft.VisualBasic.DateInterval.Month, CDbl(rs1.Tables(0).Rows(Inc1).Item(3)), CDate(rs1.Tables(0).Rows(Inc1).Item(1)))
						End If
					End If
					
					If DateInv <= CDate(TxtInv0.Text) Then
						OuvrirDataSet("select * from stock where id_piece=" & FcStr(rs1.Tables(0).Rows(Inc1).Item(0)), rs2)
						' A due piece with no stock row gets one zero line at its default store
						' and address. Otherwise it gets one line per stock row, carrying that
						' row's quantity.
						If rs2.Tables(0).Rows.Count = 0 Then
							ExecuteSQL("insert into lignes_inv values(" & FcStr(TxtInv3.Text) & "," & CStr(ii) & "," & FcStr(rs1.Tables(0).Rows(Inc1).Item(0)) & "," & FcStr(rs1.Tables(0).Rows(Inc1).Item(5)) & "," & FcStr(rs1.Tables(0).Rows(Inc1).Item(6)) & ",0,0,null,null)")
							ii = ii + 1
						Else
							For Inc2 = 0 To rs2.Tables(0).Rows.Count - 1
								ExecuteSQL("insert into lignes_inv values(" & FcStr(TxtInv3.Text) & "," & CStr(ii) & "," & FcStr(rs1.Tables(0).Rows(Inc1).Item(0)) & "," & FcStr(rs2.Tables(0).Rows(Inc2).Item(1)) & "," & FcStr(rs2.Tables(0).Rows(Inc2).Item(2)) & ",0," & FcNum(rs2.Tables(0).Rows(Inc2).Item(3)) & ",null,null)")
								ii = ii + 1
							Next 
						End If
						rs2.Dispose()
					End If
				Next 
				rs1.Dispose()
				vgTransaction.Commit()
			Else
				If RdbType2.Checked = True Then
					' Family "*" means no filter. A family with subfamily "*" filters on the group
					' only, and an empty family with "*" selects pieces with a null group. The
					' trailing " and" joins with gest_stock<>0.
					If TxtFam0.Text <> "*" Then
						If TxtFam1.Text <> "*" Then
							strCondMag = "id_grfp = " & FcStr(TxtFam0.Text) & " and id_fp=" & FcStr(TxtFam1.Text) & " and"
						Else
							If TxtFam0.Text <> "" Then
								strCondMag = "id_grfp = " & FcStr(TxtFam0.Text) & " and"
							Else
								strCondMag = "id_grfp is null and"
							End If
						End If
						' The default description is only filled when a family is chosen, not for
						' "*".
						If TxtInv1.Text = "" Then
							TxtInv1.Text = Strings.Left(RdbType2.Text & " " & TxtFam0.Text & "/" & TxtFam1.Text, 80)
						End If
					Else
						strCondMag = ""
					End If
					
                    'Inventaire par familles produit ******************************************
                    On Error GoTo ErrTrans
                    vgTransaction = vgConnexion.BeginTransaction
					
					OuvrirDataSet("select id_piece,qte_stock,defmag,defadr from pieces" & " where " & strCondMag & " gest_stock<>0", rs1)
					
					vgTypeInvent = 2
					ii = 1
					
					ExecuteSQL("insert into inventaires values(" & FcStr(TxtInv3.Text) & "," & FcDate(1, TxtInv0.Text) & "," & FcStr(TxtInv1.Text) & "," & FcStr(TxtInv2.Text) & "," & FcDate(2, System.DateTime.Now) & "," & CStr(vgTypeInvent) & ",null,null,0)")
					
					For Inc1 = 0 To rs1.Tables(0).Rows.Count - 1
						' Pieces with qte_stock zero or below get one zero line at their default
						' location without reading stock. A positive quantity with no stock rows
						' yields no line.
						If rs1.Tables(0).Rows(Inc1).Item(1) <= 0 Then
							ExecuteSQL("insert into lignes_inv values(" & FcStr(TxtInv3.Text) & "," & CStr(ii) & "," & FcStr(rs1.Tables(0).Rows(Inc1).Item(0)) & "," & FcStr(rs1.Tables(0).Rows(Inc1).Item(2)) & "," & FcStr(rs1.Tables(0).Rows(Inc1).Item(3)) & ",0,0,null,null)")
							ii = ii + 1
						Else
							OuvrirDataSet("select * from stock where id_piece=" & FcStr(rs1.Tables(0).Rows(Inc1).Item(0)), rs2)
							For Inc2 = 0 To rs2.Tables(0).Rows.Count - 1
								ExecuteSQL("insert into lignes_inv values(" & FcStr(TxtInv3.Text) & "," & CStr(ii) & "," & FcStr(rs1.Tables(0).Rows(Inc1).Item(0)) & "," & FcStr(rs2.Tables(0).Rows(Inc2).Item(1)) & "," & FcStr(rs2.Tables(0).Rows(Inc2).Item(2)) & ",0," & FcNum(rs2.Tables(0).Rows(Inc2).Item(3)) & ",null,null)")
								ii = ii + 1
							Next 
							rs2.Dispose()
						End If
					Next 
					rs1.Dispose()
					vgTransaction.Commit()
				Else
					If RdbType3.Checked = True Then
						' A blank file name is an input error. Otherwise the file name and type 3
						' are passed through globals, and FrmGestionInventaire does the work
						' without a transaction here.
						If Trim(TxtFI.Text) <> "" Then
							vgNomFichierImport = TxtFI.Text
							vgTypeInvent = 3
							Dim TempForm As New FrmGestionInventaire
							TempForm.ShowDialog()
						Else
							GoTo ErrInput
                        End If
					Else

                'Inventaire photos ***********************************************

                        vgTypeInvent = 4
						ii = 1
						vgTransaction = vgConnexion.BeginTransaction
						On Error GoTo ErrTrans
						
						OuvrirDataSet("select id_piece,qte_stock,defmag,defadr from pieces" & " where defmag is not null and gest_stock<>0", rs1)
						
						ExecuteSQL("insert into inventaires values(" & FcStr(TxtInv3.Text) & "," & FcDate(1, TxtInv0.Text) & "," & FcStr(TxtInv1.Text) & "," & FcStr(TxtInv2.Text) & "," & FcDate(2, System.DateTime.Now) & "," & CStr(vgTypeInvent) & ",null,null,0)")
						
						For Inc1 = 0 To rs1.Tables(0).Rows.Count - 1
							
							If rs1.Tables(0).Rows(Inc1).Item(1) <= 0 Then
								ExecuteSQL("insert into lignes_inv values(" & FcStr(TxtInv3.Text) & "," & CStr(ii) & "," & FcStr(rs1.Tables(0).Rows(Inc1).Item(0)) & "," & FcStr(rs1.Tables(0).Rows(Inc1).Item(2)) & "," & FcStr(rs1.Tables(0).Rows(Inc1).Item(3)) & ",0,0,null,null)")
								ii = ii + 1
							Else
								OuvrirDataSet("select * from stock where id_piece=" & FcStr(rs1.Tables(0).Rows(Inc1).Item(0)), rs2)
								For Inc2 = 0 To rs2.Tables(0).Rows.Count - 1
									ExecuteSQL("insert into lignes_inv values(" & FcStr(TxtInv3.Text) & "," & CStr(ii) & "," & FcStr(rs1.Tables(0).Rows(Inc1).Item(0)) & "," & FcStr(rs2.Tables(0).Rows(Inc2).Item(1)) & "," & FcStr(rs2.Tables(0).Rows(Inc2).Item(2)) & ",0," & FcNum(rs2.Tables(0).Rows(Inc2).Item(3)) & ",null,null)")
									ii = ii + 1
								Next 
								rs2.Dispose()
							End If
						Next 
						rs1.Dispose()
						vgTransaction.Commit()

					End If
				End If
			End If
		End If
		
		' The form closes only on success. Both error paths return with the form open so the user
		' can correct the input.
		Close()
		Exit Sub

ErrTrans: 
        ' The rollback undoes the header and lines of the current transaction only. A first pass
        ' that was already committed stays in place.
        vgTransaction.Rollback()
        RetourValide = False
		Obj_Res_AdStocks.Message(11, "")
		
		Exit Sub
ErrInput: 
		' No transaction is open on this path, so only the flag and the message are needed.
		RetourValide = False
		Obj_Res_AdStocks.Message(11, "")
	End Sub
	
	Private Sub FrmCreaInv_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Text = LireChaine(575)
		ChkMag.Text = LireChaine(548)
		
		' The same helper sets up the validate and cancel buttons with different codes.
		Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0) : Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
		
		LblInv0.Text = LireChaine(248)
		LblInv1.Text = LireChaine(29)
		LblInv2.Text = LireChaine(184)
		LblInv3.Text = LireChaine(28)
		
		RdbType0.Text = LireChaine(309)
		RdbType1.Text = LireChaine(120)
		RdbType2.Text = strTabVocab(8)
		RdbType3.Text = LireChaine(573)
		RdbType4.Text = LireChaine(833)
		
		' Defaults are today's date and the user's name as author. The id joins the current
		' date-time and user name, cut to 20 characters.
		TxtInv0.Text = AfficheDate(0, Today)
		TxtInv2.Text = vgNomUtil & " " & vgPrenomUtil
		TxtInv3.Text = Strings.Left(AfficheDate(1, Now) & "-" & vgNomUtil, 20)
		' The default import file sits in the exchange zone. The dialog's start folder is only set
		' when that zone is not empty.
		TxtFI.Text = vgZoneEchange & "\AdS_Inv.txt"
		If vgZoneEchange <> "" Then
			ComDFIOpen.InitialDirectory = vgZoneEchange
		End If
	End Sub
	
	''' <summary>
	''' The shared date-field helpers handle typing, double-click and leaving for the inventory date
	''' box.
	''' </summary>
	Private Sub Txtinv_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtInv0.TextChanged
		ChangeChampDate(TxtInv0)
	End Sub
	
	Private Sub Txtinv_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtInv0.DoubleClick
		DoubleClicChampDate(TxtInv0)
	End Sub
	
	Private Sub Txtinv_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtInv0.Leave
		QuitteChampDate(TxtInv0)
	End Sub
	
	''' <summary>
	''' Each type button shows only the inputs its scope reads in the validate handler. The
	''' frequency and default-store scopes need none.
	''' </summary>
	Private Sub RdbType0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbType0.Click
		FraFam.Visible = False
		TxtFI.Visible = False
		CmdFI.Visible = False
		FraMag.Visible = True
	End Sub
	
	Private Sub RdbType1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbType1.Click
		FraFam.Visible = False
		FraMag.Visible = False
		TxtFI.Visible = False
		CmdFI.Visible = False
	End Sub
	
	Private Sub RdbType2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbType2.Click
		TxtFI.Visible = False
		CmdFI.Visible = False
		FraMag.Visible = False
		FraFam.Visible = True
	End Sub
	
	Private Sub RdbType3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbType3.Click
		FraFam.Visible = False
		FraMag.Visible = False
		TxtFI.Visible = True
		CmdFI.Visible = True
	End Sub
	
	Private Sub RdbType4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbType4.Click
		TxtFI.Visible = False
		CmdFI.Visible = False
		FraMag.Visible = False
		FraFam.Visible = False
	End Sub
	
	Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
		' Cancelling clears RetourValide so the caller sees that no inventory was created.
		RetourValide = False
		Close()
	End Sub
End Class
