' Saves the part record shown on the form and manages its stock lines, and also handles the form's
' date field, association toolbars and tab control. Saving runs through CmdVa0_Click, which fills
' in a barcode and checks it is unique, cleans up the entered values, and inserts or updates the
' pieces row inside the shared vgTransaction. It then reloads the list through LecturePieces and
' puts the form back in view mode by setting NumActionEnCours to -1. The stock toolbar can set one
' stock line's quantity and log the difference through MajPiecesMvt, or move part of a line to
' another store and address. Dialogs share data with this form through globals such as
' RetourValide, ValObligPositive and the vgId values, which are set before ShowDialog and read
' right after it.
Option Strict Off
Option Explicit On

Imports C1.Win
Imports System.Data.SqlClient

Partial Friend Class FrmPieces
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Saves the part in create mode (NumActionEnCours 0 or 6) with an insert, and in any other
	''' mode with an update keyed on ValCle. The ValXxx strings hold ready-made SQL fragments:
	''' either a value quoted by FcStr or the bare word Null. Validation failures exit before any
	''' database change. Errors inside the Try roll back and exit, which leaves the form in edit
	''' mode so the user can correct the entry.
	''' </summary>
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		Dim SQL, valFreq, ValUnite, ValFabricant, ValStock As String
		Dim ValGestionStock As Short
		Dim valPolitiq As Short
		Dim ValQteAchat, ValQteDa As Decimal
		Dim ValSecPiece, ValDefMag, ValDefAdr As String
		Dim ValCritique As Short
		Dim ValImmo As Short
		Dim ValLots As Short
		Dim BoolNouvCodeBarre As Boolean = False

        'V653 6
        If TxtPieces16.Text = "" Then
            ' With automatic barcodes (vgGestCB = 1), an empty barcode gets the next generated
            ' code. The flag forces the uniqueness check below even when editing. Without
            ' automatic barcodes, the part id is used as the barcode.
            If vgGestCB = 1 Then
                TxtPieces16.Text = ProchainCBPiece()
                BoolNouvCodeBarre = True
            Else
                TxtPieces16.Text = TxtPieces0.Text
            End If
        End If

        If NumActionEnCours = 0 Or NumActionEnCours = 6 Or BoolNouvCodeBarre = True Then
            ' A duplicate barcode blocks the save unless barcodes are automatic. In that case
            ' configuration.ack_mail is incremented and a new code is drawn until CBExisteDeja
            ' reports none. These updates run before the transaction begins, so a later rollback
            ' does not undo them.
            If CBExisteDeja(0, FcStr(TxtPieces16.Text)) = True Then
                If vgGestCB <> 1 Then
                    Obj_Res_AdStocks.Message(854)
                    Exit Sub
                Else
                    Do
                        ExecuteSQL("update configuration set ack_mail=ack_mail+1")
                        TxtPieces16.Text = ProchainCBPiece()
                    Loop While CBExisteDeja(0, FcStr(TxtPieces16.Text)) = True
                End If
            End If
        End If

        ' Every statement from here to the Commit shares this transaction, and each failure path
        ' below must roll it back before leaving.
        vgTransaction = vgConnexion.BeginTransaction

        Try

            ' The part id is upper-cased and trimmed before it is used in SQL, so 'ab12 ' is
            ' stored as 'AB12'.
            TxtPieces0.Text = UCase(Trim(TxtPieces0.Text))
            TxtPieces21.Text = Trim(TxtPieces21.Text)
            TxtPieces24.Text = Trim(TxtPieces24.Text)

            If TesterNumerique_TxtBox(TxtPieces22) = False Then
                TxtPieces22.Text = 0
            End If

            ' Index 0 of each combo box means that no choice was made, and it is written as SQL
            ' Null rather than as the displayed text.
            If CboDP0.SelectedIndex = 0 Then
                ValFabricant = "Null"
            Else
                ValFabricant = FcStr(CboDP0.Text)
            End If

            If CboDP1.SelectedIndex = 0 Then
                valFreq = "Null"
            Else
                valFreq = FcStr(CboDP1.Text)
            End If
            If CboDP2.SelectedIndex = 0 Then
                ValUnite = "Null"
            Else
                ValUnite = FcStr(CboDP2.Text)
            End If

            If TxtPieces10.Text = "" Then TxtPieces10.Text = "0" 'zz
            If TxtPieces11.Text = "" Then TxtPieces11.Text = "0"

            If TesterNumerique_TxtBox(TxtPieces7) = False Then TxtPieces7.Text = "0"
            ' When "no stock management" is selected but a non-zero quantity was entered, the part
            ' is switched to stock-managed. Otherwise the quantity is forced to 0 and lots are
            ' turned off, because lots need stock.
            If RdbGStock0.Checked = True Then
                If CDec(TxtPieces7.Text) <> 0 Then
                    RdbGStock1.Checked = True
                Else
                    TxtPieces7.Text = "0"
                    ValGestionStock = 0
                    ValQteDa = 0
                    chkLots.Checked = False
                End If
            End If

            If RdbGStock1.Checked = True Then
                ValGestionStock = 1 'Avec stock
                ' The purchase-request quantity is the threshold minus the stock minus the
                ' quantity in TxtPieces10, floored at 0. For example, threshold 10, stock 3 and 2
                ' give 5. Threshold 4 with stock 6 gives 0.
                ValQteDa = CDec(TxtPieces11.Text) - CDec(TxtPieces7.Text) - CDec(TxtPieces10.Text)
                If ValQteDa < 0 Then ValQteDa = 0
            End If

            If RdbPol0.Checked = True Then
                valPolitiq = 0
                ValQteAchat = 0
            ElseIf RdbPol1.Checked = True Then
                valPolitiq = 1
                ValQteAchat = CDec(TxtPieces12.Text)
                ' Policy 1 takes the quantity from TxtPieces12 and never lets it fall below 1, so
                ' an entry of 0 or -2 is stored as 1.
                If ValQteAchat <= 0 Then    'zXp
                    ValQteAchat = 1
                End If
            Else
                valPolitiq = 2
                ValQteAchat = CDec(TxtPieces13.Text)
                ' Policy 2 keeps the quantity above the threshold. With threshold 10, an entry of
                ' 4 becomes 11, while an entry of 15 is kept.
                If ValQteAchat < CDec(TxtPieces11.Text) Then ValQteAchat = CDec(TxtPieces11.Text) + 1
            End If

            'MODIFICATION ZZ
            If TxtPieces18.Text = "" Then
                ' With no default store, both the store and the address become SQL null, and any
                ' address typed in TxtPieces19 is ignored.
                ValDefMag = "null"
                ValDefAdr = "null"
            Else
                ValDefMag = FcStr(TxtPieces18.Text)
                ValDefAdr = FcStr(TxtPieces19.Text)
            End If

            If TxtPieces20.Text = "" Then
                ValCritique = 0
            Else
                ' Option Strict Off lets the text convert implicitly to Short. Non-numeric text
                ' throws here and is caught by the rollback handler below.
                ValCritique = TxtPieces20.Text
            End If

            'PVCOM/PARC2.0
            If TxtPieces6.Text = "" Then TxtPieces6.Text = "0"

            If TesterNumerique_TxtBox(TxtPieces6) = False Then
                TxtPieces6.Text = "0"
            End If
            '****

            'SC_MCO
            If chkImmo.Checked = True Then
                ' The immo column is stored inverted: a ticked box writes 0 and an unticked box
                ' writes 1.
                ValImmo = 0
            Else
                ValImmo = 1
            End If
            '****

            '7.2.0.25
            If chkLots.Checked = True Then
                ValLots = 1
            Else
                ValLots = 0
            End If
            '****

            If NumActionEnCours = 0 Or NumActionEnCours = 6 Then

                'PVCOM/PARC2.0
                ExecuteSQL("insert into pieces values(" & FcStr(TxtPieces0.Text) & "," & valFreq & "," & ValUnite & "," & FcStr(TxtPieces3.Text) & "," & FcStr(TxtPieces4.Text) & "," & FcStr(TxtPieces21.Text) & "," & FcStr(TxtPieces1.Text) & "," & FcStr(TxtPieces16.Text) & "," & FcStr(TxtPieces2.Text) & "," & FcStr(TxtPieces17.Text) & "," & ValFabricant & "," & FcStr(TxtPieces5.Text) & "," & FcNum(TxtPieces6.Text) & "," & FcNum(TxtPieces7.Text) & ",0," & ValGestionStock & "," & valPolitiq & "," & FcNum(TxtPieces11.Text) & "," & FcNum(ValQteAchat) & "," & FcNum(ValQteDa) & ",0,0," _
                        & FcDate(1, TxtPieces14.Text) & "," & FcStr(TxtPieces15.Text) & "," & ValDefMag & "," & ValDefAdr & "," & ValCritique & "," & FcNum(TxtPieces22.Text) & ",1," & ValImmo & "," & FcStr(TxtPieces24.Text) & "," & ValLots & ",0)")    '7.2.0.25

                '********/
                If CDec(TxtPieces7.Text) > 0 Then
                    ' A new part with a positive quantity gets its first stock line at the default
                    ' store and address. These may be the null literals set above.
                    ExecuteSQL("insert into stock values(" & FcStr(TxtPieces0.Text) & "," & ValDefMag & "," & ValDefAdr & "," & FcNum(TxtPieces7.Text) & ")")
                End If
                '*******/

                'V653 6
                If vgGestCB = 1 Then
                    ' When the barcode used is the next generated one, it is written into
                    ' configuration.ack_mail, the same column the uniqueness loop increments.
                    If TxtPieces16.Text = ProchainCBPiece() Then
                        ExecuteSQL("update configuration set ack_mail=" & FcStr(TxtPieces16.Text))
                    End If
                End If

            Else

                ' When editing, the current key ValCle is passed along with the barcode. A
                ' duplicate cancels the whole save and leaves the form in edit mode.
                If CBExisteDeja(0, FcStr(ValCle), FcStr(TxtPieces16.Text)) = True Then
                    Obj_Res_AdStocks.Message(854)
                    vgTransaction.Rollback()
                    Obj_Res_AdStocks.Message(26)
                    Exit Sub
                End If

                'V653 6
                ExecuteSQL("update pieces set id_piece=" & FcStr(TxtPieces0.Text) & ",id_freq=" & valFreq & ",id_unit=" & ValUnite & ",id_grfp=" & FcStr(TxtPieces3.Text) & ",id_fp=" & FcStr(TxtPieces4.Text) & ",id_secpiece=" & FcStr(TxtPieces21.Text) & ",des_piece=" & FcStr(TxtPieces1.Text) & ",cbarres=" & FcStr(TxtPieces16.Text) & ",comm=" & FcStr(TxtPieces2.Text) & ",champ_cb=" & FcStr(TxtPieces17.Text) & ",nom_fab=" & ValFabricant & ",ref_fab=" & FcStr(TxtPieces5.Text) & ",prix=" & FcNum(TxtPieces6.Text) & ",gest_stock=" & ValGestionStock & ",politique=" & valPolitiq & ",seuil=" & FcNum(TxtPieces11.Text) & ",qt_achat=" & FcNum(ValQteAchat) & ",qt_da=" & FcNum(ValQteDa) & ",ddinv =" & FcDate(1, TxtPieces14.Text) & ",f_image=" & FcStr(TxtPieces15.Text) & ",defmag=" & FcStr(TxtPieces18.Text) & ",defadr=" & FcStr(TxtPieces19.Text) & ",deg_criti=" & ValCritique & ",v_tva=" & FcNum(TxtPieces22.Text) & ",immo=" & ValImmo & ",numcompta=" & FcStr(TxtPieces24.Text) & ",aveclot=" & ValLots & " where id_piece=" & FcStr(ValCle)) '7.2.0.25

            End If

            vgTransaction.Commit()

        Catch ex As Exception

            MsgBox(ex.Message)
            vgTransaction.Rollback()
            Obj_Res_AdStocks.Message(26)

            Exit Sub

        End Try

        '7.2.0.25
        '******************
        If ValLots = 1 And CDec(TxtPieces7.Text) > 0 Then

            ' After a successful save with lots and a positive quantity, the lots dialog reads
            ' these globals to split the quantity into lots.
            vgIdPiece = TxtPieces0.Text
            vgDesignPiece = TxtPieces1.Text
            vgQteLots = CDec(TxtPieces7.Text)
            vgIdMagasin = TxtPieces18.Text
            vgIdAdresse = TxtPieces19.Text
            Dim FormLots As New FrmGestionLots
            FormLots.ShowDialog()

        End If
        '***************/

        ValCle = TxtPieces0.Text
        ' ValCle, assigned just above, takes the possibly renamed id so that the reload below can
        ' find the saved part.
        C1FGPieces.Enabled = True

        '**************
        If TxtFam0.Text <> "*" Then
            ' When the list is filtered on a family and the part's family or sub-family has
            ' changed, the filter follows the part so it stays visible after the reload.
            If (TxtFam0.Text <> TxtPieces3.Text) Or ((TxtFam1.Text <> TxtPieces4.Text) And (TxtFam1.Text <> "*")) Then
                TxtFam0.Text = TxtPieces3.Text
                TxtFam1.Text = TxtPieces4.Text
            End If
        End If
        '***************/	

        LecturePieces(ValCle)

        ' These steps undo edit mode: the save and cancel buttons are hidden, the detail frames
        ' are locked, and the toolbar and grid are active again.
        CmdVA0.Visible = False
        CmdVA1.Visible = False

        Frapieces0.Enabled = False
        Frapieces1.Enabled = False

        TlbPieces.Enabled = True

        CmdGrFam0.Enabled = True
        CmdGrFam1.Enabled = True
        TxtPieces7.Enabled = False

        ' -1 means no action is in progress. TabCPieces_SelectedIndexChanged relies on this value.
        NumActionEnCours = -1

        If C1FGPieces.Enabled = True Then C1FGPieces.Select()

    End Sub

	''' <summary>
	''' The date field hands its leave, change and double-click events to shared date helpers.
	''' </summary>
	Private Sub TxtPieces14_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPieces14.Leave
		QuitteChampDate(TxtPieces14)
	End Sub
	Private Sub TxtPieces_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtPieces14.TextChanged
		ChangeChampDate(TxtPieces14)
	End Sub
	Private Sub TxtPieces_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtPieces14.DoubleClick
		DoubleClicChampDate(TxtPieces14)
	End Sub

    '*****************************************/
    'gestion onglet 2 fiche piece
    '*****************************************/
    'TlbStocks:bouton de gestion des stocks 
    '*****************************************/
    Private Sub TlbStocks_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbStocks_Button1.Click, _TlbStocks_Button3.Click
        ' One handler serves both stock buttons. The button's position in its toolbar picks the
        ' branch: 0 sets a line's quantity, and any other position moves quantity.
        Dim item As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
        Dim i As Integer
        Dim NewVal, OldVal As Decimal
        Dim ValMag, ValPiece, valAdr As String
        Dim RsIns As DataSet
        Dim FormLectNumExplic As FrmLectNumExplic
        Dim FormLectNum As FrmLectNum

        ' The parts grid has a header row, so a count of 1 means no part is listed.
        If C1FGPieces.Rows.Count <= 1 Then
            Obj_Res_AdStocks.Message(282)
            Exit Sub
        End If

        Select Case item.Owner.Items.IndexOf(item)
            Case 0    'Suppression de la ligne de stock
                If C1FGStocks.Row > 0 Then

                    ' The dialog asks for the new quantity and a reason. ValObligPositive is set
                    ' before showing it, and RetourValide tells whether it was confirmed.
                    FormLectNumExplic = New FrmLectNumExplic

                    ValObligPositive = True

                    FormLectNumExplic.LblVNum.Text = LireChaine(284)
                    FormLectNumExplic.ShowDialog()

                    If RetourValide = True Then

                        ' The part comes from column 0 of the selected parts row. The store,
                        ' address and current quantity come from columns 1, 2 and 0 of the
                        ' selected stock row.
                        ValPiece = C1FGPieces(C1FGPieces.Row, 0)
                        ValMag = C1FGStocks(C1FGStocks.Row, 1)
                        valAdr = C1FGStocks(C1FGStocks.Row, 2) 'BINTADR

                        NewVal = FormLectNumExplic.TxtVNum.Text
                        OldVal = CDec(C1FGStocks(C1FGStocks.Row, 0))

                        vgTransaction = vgConnexion.BeginTransaction

                        Try

                            ' A new quantity of 0 deletes the stock line and its grid row. Any
                            ' other value overwrites the quantity.
                            If NewVal = 0 Then
                                ExecuteSQL("delete from stock where id_adr=" & FcStr(valAdr) & " and id_mag=" & FcStr(ValMag) & " and id_piece=" & FcStr(ValPiece))
                                C1FGStocks.RemoveItem(C1FGStocks.Row)
                            Else
                                ExecuteSQL("update stock set qte_stockee=" & FcNum(NewVal) & " where id_adr=" & FcStr(valAdr) & " and id_mag=" & FcStr(ValMag) & " and id_piece=" & FcStr(ValPiece))
                                C1FGStocks(C1FGStocks.Row, 0) = AfficheNum(4, NewVal)
                            End If

                            ' The movement is logged as the difference between the new and old
                            ' quantity: old 8 and new 5 log -3. If logging fails, the stock change
                            ' is rolled back too.
                            If MajPiecesMvt(ValPiece, NewVal - OldVal, LireChaine(598) & " : " & FormLectNumExplic.TxtExplic.Text, ValMag, valAdr, 9) = True Then
                                vgTransaction.Commit()
                            Else
                                vgTransaction.Rollback()

                                Obj_Res_AdStocks.Message(285)

                                vgBoolCalcEcrPiece = False
                                Exit Sub

                            End If

                            ' vgBoolCalcEcrPiece is reset to False on every way out of this block.
                            vgBoolCalcEcrPiece = False

                        Catch ex As Exception
                            vgTransaction.Rollback()

                            Obj_Res_AdStocks.Message(285)

                            vgBoolCalcEcrPiece = False
                            Exit Sub

                        End Try

                        ' The part's total stock and purchase-request quantity are read back from
                        ' pieces rather than worked out here.
                        OuvrirDataSet("select qte_stock,qt_da from pieces where id_piece=" & FcStr(ValPiece), RsIns)
                        TxtPieces7.Text = RsIns.Tables(0).Rows(0).Item(0)
                        TxtPieces8.Text = RsIns.Tables(0).Rows(0).Item(1)
                        RsIns.Dispose()
                        '7.2.0.25
                        If chkLots.Checked = True Then
                            vgIdPiece = ValPiece
                            vgDesignPiece = TxtPieces1.Text
                            vgQteLots = CDec(TxtPieces7.Text)
                            vgIdMagasin = TxtPieces18.Text
                            vgIdAdresse = TxtPieces19.Text
                            Dim FormLots As New FrmGestionLots
                            FormLots.ShowDialog()
                        End If
                        '****************

                        i = C1FGPieces.Row
                        ' The list is reloaded without a key, then the previous row is selected
                        ' again. If that row is now past the end it moves up one: with 4 rows
                        ' left, row 4 becomes row 3.
                        LecturePieces("")

                        '7.0.3.5
                        '*********/
                        If C1FGPieces.Rows.Count > 1 Then
                            If i = C1FGPieces.Rows.Count Then i = i - 1
                            C1FGPieces.Row = i
                            C1FGPieces.ShowCell(i, 0)
                            AfficheDonnee()
                        End If
                        '*********/
                    End If

                    ' The dialog is closed whether or not the entry was confirmed.
                    FormLectNumExplic.Close()

                Else
                    Obj_Res_AdStocks.Message(282)
                End If

            Case Else    'Modification de la quantite stockee
                '**************

                If C1FGStocks.Row > 0 Then

                    ' The dialog opens with the line's current quantity. The entered value is the
                    ' amount to move, which may not be more than the line holds.
                    FormLectNum = New FrmLectNum

                    ValObligPositive = True

                    FormLectNum.TxtVNum.Text = C1FGStocks(C1FGStocks.Row, 0)
                    FormLectNum.LblVNum.Text = LireChaine(287)

                    FormLectNum.ShowDialog()

                    If RetourValide = True Then
                        NewVal = FormLectNum.TxtVNum.Text
                        OldVal = CDec(C1FGStocks(C1FGStocks.Row, 0))
                        If NewVal <= OldVal Then

                            ' vgParamMagAdr = 2 is passed to the store/address chooser. If it
                            ' comes back as 0, the destination also becomes the part's default
                            ' location.
                            vgParamMagAdr = 2
                            Dim FormchoixAdrMag As New FrmChoixAdrMag()
                            FormchoixAdrMag.ShowDialog()
                            FormchoixAdrMag.Dispose()

                            '************************

                            If RetourValide = True Then

                                '***************
                                If (C1FGStocks(C1FGStocks.Row, 1) <> vgIdMagasin) Or (C1FGStocks(C1FGStocks.Row, 2) <> vgIdAdresse) Then
                                    '***************

                                    vgTransaction = vgConnexion.BeginTransaction
                                    Try

                                        ValPiece = C1FGPieces(C1FGPieces.Row, 0)

                                        ' Moving the whole quantity deletes the source line.
                                        ' Otherwise the source keeps the rest: 10 minus 4 leaves
                                        ' 6.
                                        If NewVal = OldVal Then
                                            ExecuteSQL("delete from stock where id_adr=" & FcStr(C1FGStocks(C1FGStocks.Row, 2)) & " and id_mag=" & FcStr(C1FGStocks(C1FGStocks.Row, 1)) & " and id_piece=" & FcStr(ValPiece))
                                        Else
                                            ExecuteSQL("update stock set qte_stockee=" & FcNum(OldVal - NewVal) & " where id_adr=" & FcStr(C1FGStocks(C1FGStocks.Row, 2)) & " and id_mag=" & FcStr(C1FGStocks(C1FGStocks.Row, 1)) & " and id_piece=" & FcStr(ValPiece))
                                        End If

                                        '********************
                                        OuvrirDataSet("select qte_stockee from stock where id_mag=" & FcStr(vgIdMagasin) & " and id_adr=" & FcStr(vgIdAdresse) & " and id_piece=" & FcStr(ValPiece), RsIns) 'BINTADR
                                        ' The destination gets the moved amount added to its
                                        ' existing line, or a new line if none exists. The part's
                                        ' total is unchanged, so no movement is logged.
                                        If RsIns.Tables(0).Rows.Count > 0 Then
                                            RsIns.Dispose()

                                            ExecuteSQL("update stock set qte_stockee=qte_stockee + " & FcNum(NewVal) & " where id_adr=" & FcStr(vgIdAdresse) & " and id_mag=" & FcStr(vgIdMagasin) & " and id_piece=" & FcStr(ValPiece))
                                        Else
                                            RsIns.Dispose()

                                            ExecuteSQL("insert into stock values(" & FcStr(ValPiece) & "," & FcStr(vgIdMagasin) & "," & FcStr(vgIdAdresse) & "," & FcNum(NewVal) & ")")
                                        End If
                                        '**************/

                                        If vgParamMagAdr = 0 Then
                                            ExecuteSQL("update pieces set defmag=" & FcStr(vgIdMagasin) & ",defadr=" & FcStr(vgIdAdresse) & " where id_piece=" & FcStr(ValPiece))
                                            TxtPieces18.Text = vgIdMagasin
                                            TxtPieces19.Text = vgIdAdresse
                                        End If

                                        vgTransaction.Commit()

                                    Catch ex As Exception

                                        vgTransaction.Rollback()

                                        Obj_Res_AdStocks.Message(285)

                                        vgBoolCalcEcrPiece = False

                                        Exit Sub

                                    End Try


                                    '***************

                                    '7.2.0.25	
                                    '******************
                                    If chkLots.Checked = True Then

                                        ' This overwrites vgIdMagasin and vgIdAdresse with the
                                        ' part's default location for the lots dialog.
                                        vgIdPiece = ValPiece
                                        vgDesignPiece = TxtPieces1.Text
                                        vgQteLots = CDec(TxtPieces7.Text)
                                        vgIdMagasin = TxtPieces18.Text
                                        vgIdAdresse = TxtPieces19.Text
                                        Dim FormLots As New FrmGestionLots
                                        FormLots.ShowDialog()

                                    End If
                                    '***************/

                                    AfficheVSFStocks()

                                Else

                                    ' Moving to the same store and address as the source is
                                    ' refused.
                                    Obj_Res_AdStocks.Message(289)

                                End If

                            End If

                        Else

                            ' A quantity greater than the line holds is rejected with a beep.
                            Beep()

                        End If

                    End If

                    FormLectNum.Close()
                End If

        End Select

    End Sub

    '********************************************
    'Enregistrement d'un nouveau reference / piece
    '********************************************
    Private Sub TlbFct0_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlbFct0_Button1.Click
        'Associer supprimer ref / piece
        vgTypeChoixG = 4 'C'est une reference
        ' vgTypeChoixG tells the shared grid chooser what to link to the part: 4 for references, 5
        ' for suppliers, 6 for document elements. The related grid is refreshed only if the
        ' chooser confirms.
        Dim FormchoixGrille As New FrmChoixGrille
        FormchoixGrille.strPiece = TxtPieces0.Text
        FormchoixGrille.ShowDialog()
        FormchoixGrille.Dispose()
        If RetourValide = True Then
            AfficheVsFRechanges()
        End If
    End Sub
    Private Sub TlbFct1_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlbFct1_Button1.Click
        'Associer supprimer fournisseurs / piece
        vgTypeChoixG = 5 'C'est un fournisseur
        Dim FormchoixGrille As New FrmChoixGrille
        FormchoixGrille.strPiece = TxtPieces0.Text
        FormchoixGrille.ShowDialog()
        FormchoixGrille.Dispose()
        If RetourValide = True Then
            AfficheVSFFournisseurs()
        End If
    End Sub
    Private Sub TlbFct2_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlbFct2_Button1.Click
        'Associer supprimer un element de document / piece
        vgTypeChoixG = 6
        Dim FormchoixGrille As New FrmChoixGrille
        FormchoixGrille.strPiece = TxtPieces0.Text
        FormchoixGrille.ShowDialog()
        FormchoixGrille.Dispose()
        If RetourValide = True Then
            AfficheVSFelements()
        End If
    End Sub

    Private Sub TabCPieces_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabCPieces.SelectedIndexChanged
        ' While an action is in progress, only tabs 0 and 1 can be selected. Any other tab sends
        ' the user back to tab 0.
        If TabCPieces.SelectedIndex > 1 And NumActionEnCours <> -1 Then TabCPieces.SelectedIndex = 0
    End Sub
End Class
