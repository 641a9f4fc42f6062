' Records a stock exit of a part from a storage location against a line of a BS document, or edits
' an exit already recorded there. The Load handler picks the mode from vgActionLigneBS: in modes 0
' and 3 the grid lists the part's stock per location, and the validate handler checks the entered
' quantity and date against the selected row before posting; in any other mode an existing adr_bs
' entry is edited. In edit mode the Tag values of the quantity and date boxes hold the prior
' values, and the difference decides whether stock is taken or returned. RetourValide is True only
' after a successful validation and False on cancel.
Option Strict Off
Option Explicit On
Friend Class FrmEditionAdrBS
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Passed unchanged to SortirPieceMagAdr in both posting paths; this form never assigns it.
    ''' </summary>
    Public strObjetLigneBS As String

	
    ''' <summary>
    ''' Validates the input, then posts a new exit or applies the change to an existing one, keeping
    ''' adr_bs, stock and the lignes_bs totals (qs_bs, cout, etat, ddate) in step.
    ''' </summary>
    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVa0.Click
        Dim Objrs As DataSet
        Dim QteSortLigneBsInit As Decimal
        Dim QteEcart As Decimal

        On Error GoTo TraiteErreur

        Dim QteSort As Decimal
        ' Conversion runs before any check, so non-numeric text raises an error and lands in
        ' TraiteErreur with message 11.
        QteSort = CDec(TxtLigne0.Text)
        ' The quantity must be numeric and not negative, and the date must be valid; otherwise
        ' message 236.
        If TesterNumerique_TxtBox(TxtLigne0) And IsDate(TxtLigne1.Text) And QteSort >= 0 Then
            If vgActionLigneBS = 0 Or vgActionLigneBS = 3 Then
                ' A new exit needs a strictly positive quantity, so zero is refused here.
                If Not CDec(TxtLigne0.Text) > 0 Then
                    Beep()
                    Obj_Res_AdStocks.Message(11, "")
                    Exit Sub
                Else
                    If CDate(TxtLigne1.Text) > Today Then
                        Obj_Res_AdStocks.Message(239, "")
                        Exit Sub
                    Else
                        ' Row 0 is the header, so a data row must be selected, and its column 0
                        ' (stock held there) must cover the quantity; for example, 4 in stock
                        ' refuses an exit of 5.
                        If C1FGSortie.Row > 0 Then
                            If CDec(C1FGSortie.Item(C1FGSortie.Row, 0)) < CDec(TxtLigne0.Text) Then
                                Obj_Res_AdStocks.Message(238, "")
                                Exit Sub
                            End If
                        Else
                            Obj_Res_AdStocks.Message(237, "")
                            Exit Sub
                        End If
                        If vgActionLigneBS = 0 Then
                            ' The part price is read before the transaction so the line cost grows
                            ' by quantity times price, e.g. 3 at 12.5 adds 37.5.
                            OuvrirDataSet("select prix from pieces where id_piece=" & FcStr(vgIdPiece), Objrs)
                            vgTransaction = vgConnexion.BeginTransaction()
                            ' From here on, an error rolls the transaction back before the message
                            ' is shown.
                            On Error GoTo UserRollback
                            SortirPieceMagAdr(vgIdPiece, QteSort, vgNLBS, C1FGSortie.Item(C1FGSortie.Row, 1), C1FGSortie.Item(C1FGSortie.Row, 2), strObjetLigneBS, CDate(TxtLigne1.Text), vgIdElem, VgDemandeur)
                            ExecuteSQL("update lignes_bs set qs_bs=qs_bs+" & FcNum(QteSort) & ",etat=1,ddate=" & FcDate(1, CStr(TxtLigne1.Text)) & ",cout=cout+" & FcNum(QteSort * Objrs.Tables(0).Rows(0).Item(0)) & " where num_bs=" & FcStr(vgNumBS) & " and id_elem = " & FcStr(vgIdElem) & " and nl_bs=" & vgNLBS)
                            vgTransaction.Commit()
                            Objrs.Dispose()
                        Else
                            ' Mode 3 goes through SortiePieceSurBS with today's date and an empty
                            ' text rather than the entered date and strObjetLigneBS.
                            SortiePieceSurBS(vgIdPiece, QteSort, QteSort, C1FGSortie.Item(C1FGSortie.Row, 1), C1FGSortie.Item(C1FGSortie.Row, 2), "", Today, vgIdElem, VgDemandeur, 1)
                        End If
                    End If
                End If
            Else
                ' Tag holds the quantity already taken out; with 5 there, entering 8 gives a
                ' difference of 3 taken out, while entering 2 gives -3 returned to stock.
                QteSortLigneBsInit = CDec(TxtLigne0.Tag)
                If TxtLigne1.Text <> TxtLigne1.Tag Then
                    ' Only the entry's date is always replaced; the line date moves only when the
                    ' new date is later.
                    ExecuteSQL("update adr_bs set d_sort=" & FcDate(1, CStr(TxtLigne1.Text)) & " where num_bs=" & FcStr(vgNumBS) & " and id_elem=" & FcStr(vgIdElem) & " and nl_bs=" & CStr(vgNLBS) & " and id_mag=" & FcStr(TxtMag0.Text) & " and id_adr=" & FcStr(TxtMag1.Text))
                    If CDate(TxtLigne1.Text) > CDate(TxtLigne1.Tag) Then
                        ExecuteSQL("update lignes_bs set ddate=" & FcDate(1, CStr(TxtLigne1.Text)) & " where num_bs=" & FcStr(vgNumBS) & " and id_elem=" & FcStr(vgIdElem) & " and nl_bs=" & CStr(vgNLBS))
                    End If
                End If
                If QteSort <> QteSortLigneBsInit Then
                    QteEcart = QteSort - QteSortLigneBsInit
                    If QteEcart > 0 Then
                        ' The extra quantity must be available at this same location; a missing
                        ' stock row or a shortfall gives message 238.
                        OuvrirDataSet("select qte_stockee from stock where id_piece=" & FcStr(vgIdPiece) & " and id_mag=" & FcStr(TxtMag0.Text) & " and id_adr=" & FcStr(TxtMag1.Text), Objrs)
                        If Objrs.Tables(0).Rows.Count > 0 Then
                            If Objrs.Tables(0).Rows(0).Item(0) >= QteEcart Then
                                Objrs.Dispose()
                                OuvrirDataSet("select prix from pieces where id_piece=" & FcStr(vgIdPiece), Objrs)
                                vgTransaction = vgConnexion.BeginTransaction()
                                On Error GoTo UserRollback
                                SortirPieceMagAdr(vgIdPiece, QteEcart, vgNLBS, TxtMag0.Text, TxtMag1.Text, strObjetLigneBS, CDate(TxtLigne1.Text), vgIdElem, VgDemandeur)
                                ExecuteSQL("update lignes_bs set etat=1,qs_bs=qs_bs+" & FcNum(QteEcart) & ",ddate=" & FcDate(1, CStr(TxtLigne1.Text)) & ",cout=cout+" & FcNum(QteEcart * Objrs.Tables(0).Rows(0).Item(0)) & " where num_bs= " & FcStr(vgNumBS) & " and id_elem = " & FcStr(vgIdElem) & " and nl_bs=" & vgNLBS)
                                vgTransaction.Commit()
                                Objrs.Dispose()
                            Else
                                Objrs.Dispose()
                                Obj_Res_AdStocks.Message(238, "")
                                Exit Sub
                            End If
                        Else
                            Obj_Res_AdStocks.Message(238, "")
                            Exit Sub
                        End If
                    Else
                        ' The difference is negative here, so it is negated to pass the quantity
                        ' to put back; a failed return ends on the generic error message.
                        If RetourStockAdrBS(QteEcart * CDec(-1), TxtMag0.Text, TxtMag1.Text) Then
                            ' The cost reduction uses the price stored on the adr_bs entry, and
                            ' since the difference is negative, qs_bs and cout both drop.
                            OuvrirDataSet("select prix from adr_bs where num_bs=" & FcStr(vgNumBS) & " and id_elem=" & FcStr(vgIdElem) & " and nl_bs=" & vgNLBS & " and id_mag=" & FcStr(TxtMag0.Text) & " and id_adr=" & FcStr(TxtMag1.Text), Objrs)
                            ' Returning everything removes the location entry instead of leaving a
                            ' zero quantity.
                            If QteSort = 0 Then
                                ExecuteSQL("delete from adr_bs where num_bs=" & FcStr(vgNumBS) & " and id_elem=" & FcStr(vgIdElem) & " and nl_bs=" & vgNLBS & " and id_mag=" & FcStr(TxtMag0.Text) & " and id_adr=" & FcStr(TxtMag1.Text))
                            Else
                                ExecuteSQL("update adr_bs set qte_sort=" & FcNum(TxtLigne0.Text) & " where num_bs=" & FcStr(vgNumBS) & " and id_elem=" & FcStr(vgIdElem) & " and nl_bs=" & vgNLBS & " and id_mag=" & FcStr(TxtMag0.Text) & " and id_adr=" & FcStr(TxtMag1.Text))
                            End If
                            ExecuteSQL("update lignes_bs set qs_bs=qs_bs+" & FcNum(QteEcart) & ",cout=cout+" & FcNum(QteEcart * Objrs.Tables(0).Rows(0).Item(0)) & " where num_bs=" & FcStr(vgNumBS) & " and id_elem=" & FcStr(vgIdElem) & " and nl_bs=" & vgNLBS)
                            Objrs.Dispose()
                            ' Once the line's total exit quantity is back to zero, its state
                            ' resets to 0 and ModifEtatBS is run for the element.
                            OuvrirDataSet("select qs_bs from lignes_bs where num_bs=" & FcStr(vgNumBS) & " and id_elem=" & FcStr(vgIdElem) & " and nl_bs=" & CStr(vgNLBS), Objrs)
                            If Objrs.Tables(0).Rows(0).Item(0) = 0 Then
                                ExecuteSQL("update lignes_bs set etat=0 where num_bs=" & FcStr(vgNumBS) & " and id_elem=" & FcStr(vgIdElem) & " and nl_bs=" & CStr(vgNLBS))
                                ModifEtatBS(vgIdElem)
                            End If
                            Objrs.Dispose()
                        Else
                            GoTo TraiteErreur
                        End If
                    End If
                End If
            End If
        Else
            Obj_Res_AdStocks.Message(236, "")
            Exit Sub
        End If
        RetourValide = True
        Close()
        Exit Sub
' Falls through into TraiteErreur, so the error message also follows a rollback.
UserRollback:
		vgTransaction.Rollback()
TraiteErreur: 
        Obj_Res_AdStocks.Message(11, "")
    End Sub
	
    ''' <summary>
    ''' Modes 0 and 3 default the date to today, hide the edit frame and show the stock grid; other
    ''' modes only set the label and title.
    ''' </summary>
    Private Sub FrmEditionAdrBS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Obj_Res_AdStocks.InitBouton(CmdVa0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVa1, 3, 0, 0)
        LblLigne1.Text = LireChaine(177)
        LblLigne2.Text = LireChaine(230)
        If vgActionLigneBS = 0 Or vgActionLigneBS = 3 Then
            Text = LireChaine(233)
            TxtLigne1.Text = AfficheDate(0, Today)
            FraModif.Visible = False
            LblLigne0.Visible = False
            C1FGSortie.Visible = True
            C1FGSortie.Cols(0).Caption = LireChaine(235)
            C1FGSortie.Cols(1).Caption = strTabVocab(2)
            C1FGSortie.Cols(2).Caption = strTabVocab(3)
            Init_C1FG(C1FGSortie, 2)
            RemplirDispo()
        Else
            LblLigne0.Text = strTabVocab(2)
            Text = LireChaine(234)
        End If
    End Sub
	
    ''' <summary>
    ''' Fills the grid with the part's stock rows ordered by location; with none, only the header
    ''' remains and validation is disabled, and a single data row is preselected.
    ''' </summary>
    Private Sub RemplirDispo()
        Dim Objrs As DataSet

        OuvrirDataSet("select qte_stockee,id_mag,id_adr from stock where id_piece=" & FcStr(vgIdPiece) & " order by id_mag,id_adr", Objrs)
        If Objrs.Tables(0).Rows.Count = 0 Then
            C1FGSortie.Rows.Count = 1
            CmdVa0.Enabled = False
        Else
            RemplirC1FG_DS(C1FGSortie, Objrs, 1, 0, 3, New Short() {0, 1, 2}, New Char() {"S"c, "T"c, "T"c}, True)
        End If
        Objrs.Dispose()
        If C1FGSortie.Rows.Count = 2 Then C1FGSortie.Row = 1
    End Sub

    ''' <summary>
    ''' The three date-box handlers hand the field to shared date helpers for typing, double-click
    ''' and leaving.
    ''' </summary>
    Private Sub Txtligne1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtLigne1.TextChanged
		ChangeChampDate(TxtLigne1)
	End Sub
	
    Private Sub Txtligne1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtLigne1.DoubleClick
		DoubleClicChampDate(TxtLigne1)
	End Sub
	
    Private Sub Txtligne1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtLigne1.Leave
		QuitteChampDate(TxtLigne1)
	End Sub
	
    ''' <summary>
    ''' Cancel closes without posting and sets RetourValide to False.
    ''' </summary>
    Private Sub CmdVa1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVa1.Click
		RetourValide = False
		Close()
	End Sub
End Class
