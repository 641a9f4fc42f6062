' Receives several supplier-order lines in one pass from the grid C1FGLignes, in one of three
' modes chosen by radio buttons: plain reception (RdbPiece0), reception with a store location
' picked through FrmDArboElem (RdbPiece1), or reception issued straight to an element through a BS
' (RdbPiece2). The load handler fills the captions and the BS combo and saves the grid's geometry.
' The radio handlers use that saved geometry to let the grid take the BS frame's space whenever
' the frame is hidden. The combo handlers and CmdFiltre fill the element and object fields that
' the BS mode needs. CmdVA0 checks the input, asks for confirmation and sends each grid row to
' ReceptionLigne or ReceptVersBS, then reports back through RetourValide and boolToutBienRecu.
Option Strict Off
Option Explicit On
Class FrmReceptMult
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Public so the caller can read it after the form closes; it ends True only if every row had a
    ''' piece id and every line reception that was attempted succeeded.
    ''' </summary>
    Public boolToutBienRecu As Boolean
    ''' <summary>
    ''' BS number chosen in the combo; empty means a new BS will be created on validation.
    ''' </summary>
    Dim strBS As String
    ''' <summary>
    ''' Grid height and top as designed, saved at load so RdbPiece2_Click can restore them when the
    ''' BS frame is shown.
    ''' </summary>
    Dim intHeight As Integer
    Dim IntTop As Integer


    Private Sub ReceptMult_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Obj_Res_AdStocks.InitBouton(CmdVA0, 2)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3)

        Me.Text = LireChaine(869)
        RdbPiece0.Text = LireChaine(129)
        RdbPiece1.Text = LireChaine(516)
        RdbPiece2.Text = LireChaine(247) & strTabVocab(11)

        LblPieces4.Text = LireChaine(314)
        LblPieces5.Text = strTabVocab(0)
        LblPieces6.Text = strTabVocab(11)
        ' The combo lists num_bs, id_elem and objet for BS rows whose etat is not 2; the LostFocus
        ' handler treats index 0 and index 1 as special entries rather than BS numbers.
        RemplirC1Combo(C1Cbo_BS, strTabVocab(11), "BS", 3, strTabVocab(11) & ";" & strTabVocab(0) & ";" & LireChaine(314), "num_bs,id_elem,objet", "where etat <> 2", "num_bs", False)
        C1Cbo_BS.Text = LireChaine(56)
        strBS = ""

        C1FGLignes.Cols(0).Caption = LireChaine(320)
        C1FGLignes.Cols(1).Caption = LireChaine(325)
        C1FGLignes.Cols(2).Caption = LireChaine(870)
        C1FGLignes.Cols(3).Caption = LireChaine(28)
        C1FGLignes.Cols(4).Caption = LireChaine(29)
        C1FGLignes.Cols(5).Caption = LireChaine(114)
        C1FGLignes.Cols(6).Caption = LireChaine(101)
        C1FGLignes.Cols(7).Caption = LireChaine(123)
        C1FGLignes.Cols(8).Caption = LireChaine(338)
        Init_C1FG(C1FGLignes, 2)

        C1FGLignes.AutoSizeCols()

        ' The designed geometry is saved before the grid is stretched up over FraBS, the same
        ' layout the RdbPiece0 and RdbPiece1 handlers apply.
        intHeight = C1FGLignes.Height
        IntTop = C1FGLignes.Top
        C1FGLignes.Top = FraBS.Top
        C1FGLignes.Height = CmdVA0.Top - FraBS.Top - 10

    End Sub

    Private Sub C1Cbo_BS_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_BS.Close
        ' Moving focus to the validate button makes the combo lose focus, so C1Cbo_BS_LostFocus
        ' processes the choice as soon as the list closes.
        CmdVA0.Select()
    End Sub

    Private Sub C1Cbo_BS_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_BS.LostFocus
        Dim Rst As DataSet
        Dim FRechBS As FrmRechBS
        ' Index 1 opens the BS search dialog, which returns its result through RetourValide and
        ' vgNumBSChoisi.
        If C1Cbo_BS.SelectedIndex = 1 Then
            FRechBS = New FrmRechBS
            FRechBS.ShowDialog()

            If RetourValide = True Then
                C1Cbo_BS.Text = vgNumBSChoisi
                strBS = vgNumBSChoisi
            Else
                C1Cbo_BS.Text = LireChaine(56)
                strBS = ""
            End If
        Else
            ' Index 0 leaves strBS empty, so CmdVA0 will create a new BS; any other entry is taken
            ' as an existing BS number.
            If C1Cbo_BS.SelectedIndex = 0 Then
                strBS = ""
            Else
                strBS = C1Cbo_BS.Text
            End If
        End If

        If strBS <> "" Then
            OuvrirDataSet("select id_elem,objet from bs where num_bs=" & FcStr(strBS), Rst)
            ' Exactly one matching BS is expected; otherwise the element field is cleared, and in
            ' BS mode an empty TxtPieces4 blocks validation in CmdVA0.
            If Rst.Tables(0).Rows.Count = 1 Then
                TxtPieces4.Text = Rst.Tables(0).Rows(0).Item(0)
                If Not IsDBNull(Rst.Tables(0).Rows(0).Item(1)) Then
                    TxtPieces2.Text = Rst.Tables(0).Rows(0).Item(1)
                Else
                    TxtPieces2.Text = ""
                End If
            Else
                TxtPieces4.Text = ""
            End If
            Rst.Dispose()
        End If
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        RetourValide = False
        Me.Close()
    End Sub

    Private Sub CmdFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFiltre.Click
        ' Options for the shared element search form must be set before it is shown.
        SelGrEquip = 0
        vgInutilisableOK = False
        vgFrmRechElem.ShowDialog()

        If RetourValide = True Then
            TxtPieces4.Text = vgIdElem
            ' A freshly chosen element no longer matches a listed BS, so the combo's displayed
            ' text is reset to its default.
            C1Cbo_BS.Text = LireChaine(56)
        End If
    End Sub

    Private Sub RdbPiece0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdbPiece0.Click
        ' Late-bound access to Checked, allowed by Option Strict Off.
        If sender.Checked Then
            TxtMag0.Visible = False
            TxtMag1.Visible = False
            CmdMag.Visible = False
            FraBS.Visible = False
            ' With FraBS hidden the grid is moved up into its space and stretched down to 10
            ' pixels above the validate button.
            C1FGLignes.Top = FraBS.Top
            C1FGLignes.Height = CmdVA0.Top - FraBS.Top - 10
        End If
    End Sub

    Private Sub RdbPiece1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdbPiece1.Click
        If sender.Checked Then
            TxtMag0.Visible = True
            TxtMag1.Visible = True
            CmdMag.Visible = True
            FraBS.Visible = False
            C1FGLignes.Top = FraBS.Top
            C1FGLignes.Height = CmdVA0.Top - FraBS.Top - 10
        End If
    End Sub

    Private Sub RdbPiece2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdbPiece2.Click
        If sender.Checked Then
            TxtMag0.Visible = False
            TxtMag1.Visible = False
            CmdMag.Visible = False
            FraBS.Visible = True
            ' Showing FraBS puts the grid back to the geometry saved at load.
            C1FGLignes.Height = intHeight
            C1FGLignes.Top = IntTop
        End If

    End Sub

    Private Sub CmdMag_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles CmdMag.Click
        Dim FArboElem As FrmDArboElem
        ' These globals configure FrmDArboElem before it is shown.
        SelectGroupe = False
        NumDElem = 10
        FArboElem = New FrmDArboElem
        FArboElem.ShowDialog()

        If RetourValide Then
            TxtMag0.Text = FArboElem.LblChoix0.Text
            TxtMag1.Text = FArboElem.LblChoix1.Text
        Else
            ' A cancelled choice clears both fields, and an empty TxtMag1 then blocks validation
            ' in store-location mode.
            TxtMag0.Text = ""
            TxtMag1.Text = ""
        End If
        FArboElem.Close()
        FArboElem.Dispose()
    End Sub


    Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click
        ' Store-location mode needs a chosen location and BS mode needs an element; otherwise the
        ' user gets message 26 and the form stays open.
        If (RdbPiece1.Checked And TxtMag1.Text = "") Or (RdbPiece2.Checked And TxtPieces4.Text = "") Then
            Beep()
            Obj_Res_AdStocks.Message(26, "")
        Else
            If Obj_Res_AdStocks.Dialogue(842, 686, "", "", "", "") = True Then
                Dim intI As Short
                Dim boolMajDemPiece As Boolean
                Dim strSql As String
                Dim strLibelle As String
                Dim decQteLivrable As Decimal
                ' Cleared by any row without a piece id or any line whose reception fails; those
                ' rows are skipped and the others are still processed.
                boolToutBienRecu = True
                If RdbPiece2.Checked Then
                    boolMajDemPiece = True
                    strSql = ""
                    strLibelle = ""
                    vgIdElem = TxtPieces4.Text

                    ' Index 0 or no selection creates a new BS numbered by ComposeNum(2), with
                    ' TxtPieces2 as its object and today's date in its three date columns. It is
                    ' written before any line is received, outside the per-line transactions.
                    If C1Cbo_BS.SelectedIndex <= 0 Then
                        vgNumBS = ComposeNum(2)
                        ExecuteSQL("insert into bs values(" & FcStr(vgIdElem) & "," & FcStr(vgNumBS) & ",null," & FcStr(TxtPieces2.Text) & ",null," & FcDate(1, Today) & "," & FcDate(1, Today) & "," & FcDate(1, Today) & ",0,0,null,0,null,0,0,null)")
                    Else
                        vgNumBS = strBS
                    End If

                    ' Row 0 is the header. Column 0 holds the order line number, column 2 the
                    ' quantity to receive, column 3 the piece id and column 8 the conversion
                    ' coefficient.
                    For intI = 1 To C1FGLignes.Rows.Count - 1
                        If Trim(C1FGLignes(intI, 3)) = "" Then
                            boolToutBienRecu = False
                        Else
                            decQteLivrable = C1FGLignes(intI, 2)
                            ' Rows with zero or negative quantity are skipped and do not affect
                            ' boolToutBienRecu.
                            If decQteLivrable > 0 Then
                                If Not ReceptVersBS(C1FGLignes(intI, 0), C1FGLignes(intI, 3), decQteLivrable, C1FGLignes(intI, 8)) Then boolToutBienRecu = False
                            End If

                        End If
                    Next intI

                Else
                    ' Plain reception asks ReceptionLigne to update part requests and passes no
                    ' location; store-location mode passes the two chosen location fields instead.
                    If RdbPiece0.Checked Then
                        boolMajDemPiece = True
                        strSql = ""
                        strLibelle = ""
                    Else
                        boolMajDemPiece = False
                        strSql = TxtMag0.Text
                        strLibelle = TxtMag1.Text
                    End If

                    For intI = 1 To C1FGLignes.Rows.Count - 1
                        If Trim(C1FGLignes(intI, 3)) = "" Then
                            boolToutBienRecu = False
                        Else
                            decQteLivrable = C1FGLignes(intI, 2)
                            If decQteLivrable > 0 Then
                                If Not ReceptionLigne(C1FGLignes(intI, 0), C1FGLignes(intI, 3), decQteLivrable, C1FGLignes(intI, 8), boolMajDemPiece, strSql, strLibelle) Then boolToutBienRecu = False
                            End If
                        End If

                    Next intI
                End If
                ' Set even when some lines failed; the caller must look at boolToutBienRecu to
                ' detect a partial reception.
                RetourValide = True 
                Me.Close()
            End If
        End If
             
    End Sub

    ''' <summary>
    ''' Receives one order line and issues it at once to the element vgIdElem under BS vgNumBS,
    ''' recording a stock entry and a matching stock exit. Returns False without writing if the
    ''' piece has aveclot set, or if any statement fails, in which case the transaction is rolled
    ''' back.
    ''' </summary>
    Private Function ReceptVersBS(iNumLigneCde As Integer, strIdPiece As String, QteLivrable As Decimal, decCoefConv As Decimal) As Boolean
        Dim decQtLiv As Decimal
        Dim Rst As DataSet
        Dim strReqSup As String
        Dim decPriRes As Decimal
        Dim curPxAch As Decimal
        Dim curPxPmp As Decimal
        Dim decQteAff As Decimal

        ' Quantity converted to stock units, e.g. 5 received with coefficient 4 gives 20.
        decQteAff = decCoefConv * QteLivrable

        OuvrirDataSet("select prix,v_remise,qt_livr,qt_alivrer from lignes where n_cde=" & FcStr(vgIdCde) & " and id_ligne=" & iNumLigneCde, Rst)
        decQtLiv = (Rst.Tables(0).Rows(0).Item(0) * (1 - (Rst.Tables(0).Rows(0).Item(1) / 100))) * (Rst.Tables(0).Rows(0).Item(2) + QteLivrable)
        ' Discounted unit price times vgValChange, per stock unit. For example, price 100,
        ' discount 10 percent, rate 1 and coefficient 4 give 90 / 4 = 22.5.
        curPxAch = (Rst.Tables(0).Rows(0).Item(0) * (1 - (Rst.Tables(0).Rows(0).Item(1) / 100)) * vgValChange) / decCoefConv
        Rst.Dispose()

        OuvrirDataSet("select gest_stock,qte_stock,qt_cde,seuil,prix,aveclot from pieces where id_piece=" & FcStr(strIdPiece), Rst)

        If Rst.Tables(0).Rows(0).Item(5) = 0 Then
            ' For stock-managed pieces, decPriRes is the stock level after the entry, and qt_da
            ' and a weighted average price are computed.
            If Rst.Tables(0).Rows(0).Item(0) = 1 Then
                decPriRes = Rst.Tables(0).Rows(0).Item(1) + decQteAff
                ' Quantity still to request: threshold minus stock, which the receipt leaves
                ' unchanged, minus what stays on order, floored at 0. For example, threshold 50,
                ' stock 10, received 30, ordered 40 gives 50 - 10 - 10 = 30.
                Dim decQteDA As Decimal = Rst.Tables(0).Rows(0).Item(3) - Rst.Tables(0).Rows(0).Item(1) - (Rst.Tables(0).Rows(0).Item(2) - decQteAff)
                If decQteDA < 0 Then decQteDA = 0
                strReqSup = ",qt_da=" & FcNum(decQteDA)
                ' A negative stock is treated as starting from zero, so the new average is simply
                ' the purchase price.
                If Rst.Tables(0).Rows(0).Item(1) < 0 Then
                    'calcul du pmp = entrée en stock à partir de 0
                    curPxPmp = curPxAch
                Else
                    ' Weighted average, e.g. 10 in stock at 20 plus 20 received at 22.5 gives (200
                    ' + 450) / 30 = 21.67.
                    curPxPmp = (Rst.Tables(0).Rows(0).Item(1) * Rst.Tables(0).Rows(0).Item(4) + decQteAff * curPxAch) / decPriRes
                End If
            Else
                ' Pieces without stock management record a zero stock level, and their price
                ' becomes the purchase price.
                decPriRes = 0
                curPxPmp = curPxAch
                strReqSup = ""
            End If
            Rst.Dispose()

            ' All writes for this line go through one transaction so the two movements, the BS
            ' line, the order line and the piece stay consistent.
            vgTransaction = vgConnexion.BeginTransaction
            Try
                ' Entry movement of type 1: positive quantity, the stock level after the entry and
                ' the unit purchase price.
                ExecuteSQL("insert into mvts_pieces values(" & FcStr(strIdPiece) & "," & FcStr(LireChaine(510) & " " & vgIdCde) & "," & FcDate(2, Now) & "," & FcNum(decQteAff) & "," & FcNum(decPriRes) & "," & FcNum(curPxAch) & ",null," & FcStr(vgIdCde) & "," & iNumLigneCde & ",null,null,null,null,null,1,null,null,null)")

                OuvrirDataSet("select nl_bs from lignes_bs where num_bs=" & FcStr(vgNumBS) & " and id_elem=" & FcStr(vgIdElem) & " and id_piece=" & FcStr(strIdPiece), Rst)
                ' An existing BS line for this piece gets the quantity and cost added; otherwise a
                ' new line is numbered one past the highest for this BS and element, or 1 if it
                ' has none.
                If Rst.Tables(0).Rows.Count > 0 Then
                    ExecuteSQL("update lignes_bs set qs_bs=qs_bs+" & FcNum(decQteAff) & ",etat=1,ddate=" & FcDate(1, Today) & ",cout=cout+" & FcNum(curPxAch * decQteAff) & " where num_bs= " & FcStr(vgNumBS) & " and id_elem=" & FcStr(vgIdElem) & " and nl_bs=" & (Rst.Tables(0).Rows(0).Item(0)))
                Else
                    Rst.Dispose()
                    OuvrirDataSet("select max(nl_bs) from lignes_bs where num_bs=" & FcStr(vgNumBS) & " and id_elem=" & FcStr(vgIdElem), Rst)
                    Dim intNumLigne As Integer
                    If IsDBNull(Rst.Tables(0).Rows(0).Item(0)) Then
                        intNumLigne = 1
                    Else
                        intNumLigne = Rst.Tables(0).Rows(0).Item(0) + 1
                    End If
                    ExecuteSQL("insert into lignes_bs values(" & FcStr(vgIdElem) & "," & FcStr(vgNumBS) & "," & intNumLigne & "," & FcStr(strIdPiece) & "," & FcNum(decQteAff) & ",''," & FcNum(decQteAff) & ",1," & FcDate(1, Today) & ",null,null," & FcNum(curPxAch * decQteAff) & ",null)")
                End If
                Rst.Dispose()
                ExecuteSQL("update bs set etat=1 where num_bs= " & FcStr(vgNumBS) & " and id_elem=" & FcStr(vgIdElem))

                ' Issuing the same quantity brings the stock level back to its value before the
                ' entry.
                decPriRes = decPriRes - decQteAff
                ' Exit movement of type 2 toward the element and BS, timestamped one second later
                ' so it sorts after the entry.
                ExecuteSQL("insert into mvts_pieces values(" & FcStr(strIdPiece) & "," & FcStr(LireChaine(510) & " " & vgIdCde) & "," & FcDate(2, DateAdd(DateInterval.Second, 1, Now)) & "," & FcNum(decQteAff * -1) & "," & FcNum(decPriRes) & "," & FcNum(curPxAch) & "," & FcStr(vgIdElem) & "," & FcStr(vgIdCde) & "," & iNumLigneCde & ",null,null,null,null," & FcStr(vgNumBS) & ",2,null,null,null)")

                OuvrirDataSet("select qte from pieces_elem where id_piece=" & FcStr(strIdPiece) & " and id_elem=" & FcStr(vgIdElem), Rst)
                ' Links the piece to the element with quantity 1 if no link exists yet.
                If Rst.Tables(0).Rows.Count = 0 Then
                    ExecuteSQL("insert into pieces_elem values(" & FcStr(strIdPiece) & "," & FcStr(vgIdElem) & ",1,'')")
                End If
                Rst.Dispose()

                ' qt_livr grows by the quantity in order units, not the converted quantity, and
                ' the remaining quantity to deliver is set to 0.
                ExecuteSQL("update lignes set qt_livr=qt_livr+" & FcNum(QteLivrable) & ",qt_alivrer=0,dd_livr=" & FcDate(1, Today) & " where n_cde=" & FcStr(vgIdCde) & " and id_ligne=" & iNumLigneCde)
                ' Stores the new average price, removes the converted quantity from the quantity
                ' on order, and updates qt_da for stock-managed pieces.
                ExecuteSQL("update pieces set prix=" & FcNum(curPxPmp) & ",qt_cde=qt_cde-" & FcNum(decQteAff) & strReqSup & " where id_piece=" & FcStr(strIdPiece))
                ExecuteSQL("update dempieces set qte_recue=qte_recue+" & FcNum(decQteAff) & " where id_piece=" & FcStr(strIdPiece) & " and numcde=" & FcStr(vgIdCde))

                vgTransaction.Commit()
                ReceptVersBS = True
            Catch
                vgTransaction.Rollback()
                ReceptVersBS = False
            End Try
        Else
            Rst.Dispose()
            ReceptVersBS = False
        End If
    End Function

End Class
