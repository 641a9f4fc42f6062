' Shows the movement history of stock parts in a grid, filtered by a date range, by a single part
' or a part group and family, and by an element filter. Every button, dialog and field handler
' ends by calling AfficheMvts. AfficheMvts turns the current filter boxes into a query fragment
' and reloads the grid only when that fragment has changed. Selection dialogs return their choice
' through shared globals such as RetourValide, vgIdGroupe and TypeSelEquip, which the handlers
' read after ShowDialog returns. Toolbar button 0 rebuilds the same filters in record-selection
' syntax for printing.
Option Strict Off
Option Explicit On
Friend Class FrmHisto
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Last query fragment loaded into the grid. The fragment always contains the literal " and
    ''' date_ev &lt;=", so it is never empty, and the first AfficheMvts call after load always
    ''' queries.
    ''' </summary>
    Dim strReqEnCours As String = ""
    ''' <summary>
    ''' Both date boxes as they were when either one gained focus. The Leave handlers use them to
    ''' restore an invalid entry and to detect a real change.
    ''' </summary>
    Dim vDateMin, vDateMax As Date
    ''' <summary>
    ''' Search mode passed to Fsh_AffichePieceCherchee. The grid Click handler sets it to 1 when
    ''' column 2 is clicked and to 0 for any other column.
    ''' </summary>
    Dim shIndiceRecherche As Short
    Private Sub CmdGrFam_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdGrFam.Click
        ' Set before the tree dialog opens. The dialog reports its result through RetourValide,
        ' vgIdGroupe and vgIdFamille.
        NumDElem = 6
        Dim vFrmFam As New FrmChoixDArbo
        vFrmFam.ShowDialog()
        If RetourValide Then
            ' The part box is cleared because AfficheMvts ignores both family boxes whenever a
            ' part is entered.
            TxtPieceCh.Text = ""
            If vFrmFam.RdbChoix0.Checked Then
                TxtFam0.Text = vgIdGroupe
                TxtFam1.Text = vgIdFamille
            Else
                ' "*" in both boxes removes the group condition altogether. Empty boxes select
                ' parts whose group is null.
                If vFrmFam.RdbChoix1.Checked Then
                    TxtFam0.Text = "*"
                    TxtFam1.Text = "*"
                Else
                    TxtFam0.Text = ""
                    TxtFam1.Text = ""
                End If
            End If
        End If
        vFrmFam.Close()
        vFrmFam.Dispose()
        ' RetourValide is a global, so it can still be read after the dialog has been disposed.
        If RetourValide Then AfficheMvts()
    End Sub

    Private Sub CmdFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFiltre.Click
        ' Set before the shared element dialog opens. The dialog then sets TypeSelEquip and the
        ' vgId... globals read below.
        SelGrEquip = 3
        vgInutilisableOK = True
        vgFrmRechElem.ShowDialog()
        If RetourValide Then
            Select Case TypeSelEquip
                Case 0
                    TxtFiltreCache.Text = vgIdElem
                    TxtFiltreVisible.Text = vgIdElem & " - " & vgLibElem
                ' Case 1 displays the same text as case 0. It differs only in the query, which
                ' also matches the element against pn1 to pn6.
                Case 1
                    TxtFiltreCache.Text = vgIdElem
                    TxtFiltreVisible.Text = vgIdElem & " - " & vgLibElem
                Case 2
                    ' For cases 2 and 3, AfficheMvts reads vgIdGroupeEquip and vgIdFamilleEquip
                    ' directly instead of this box, so those globals must stay unchanged until the
                    ' next choice.
                    TxtFiltreCache.Text = vgIdGroupeEquip
                    TxtFiltreVisible.Text = strTabVocab(6) & " : " & vgIdGroupeEquip
                Case 3
                    TxtFiltreCache.Text = vgIdFamilleEquip
                    TxtFiltreVisible.Text = strTabVocab(5) & " : " & vgIdFamilleEquip
                Case 4
                    ' Case 4 adds no element condition to the query.
                    TxtFiltreCache.Text = "*"
                    TxtFiltreVisible.Text = "*"
            End Select
            AfficheMvts()
        End If
    End Sub

    Private Sub CmdPiece_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPiece.Click
        Dim vFrmCherchePiece As New FrmCherchePiece
        vFrmCherchePiece.ShowDialog()
        If RetourValide Then
            TxtPieceCh.Text = vgIdPiece
            ' A part chosen from the dialog is always searched in mode 0, and the label is reset
            ' to match.
            shIndiceRecherche = 0
            LblPiece.Text = LireChaine(486) & strTabVocab(15)
            Dim vIsel As Short = Fsh_AffichePieceCherchee(shIndiceRecherche, True, TxtFam0, TxtFam1, TxtPieceCh)
            ' -1 gives only an audible signal. 1 and 2 reload the grid. Any other result leaves
            ' the grid unchanged.
            Select Case vIsel
                Case -1
                    Beep()
                Case 1
                    AfficheMvts()
                Case 2
                    AfficheMvts()
            End Select
        Else
            TxtPieceCh.Text = ""
        End If
        vFrmCherchePiece.Close()
        vFrmCherchePiece.Dispose()
    End Sub


    Private Sub FrmHisto_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Text = LireChaine(323)
        Obj_Res_AdStocks.InitBouton(CmdPiece, 46, 0, 295)
        LblDate0.Text = LireChaine(252)
        LblDate1.Text = LireChaine(253)
        FraFam.Text = strTabVocab(9) & " / " & strTabVocab(8)
        LblDesti.Text = strTabVocab(0)
        ' The default range runs from two months before today up to today.
        TxtDate0.Text = DateAdd(Microsoft.VisualBasic.DateInterval.Month, -2, Today)
        TxtDate1.Text = Today
        LblPiece.Text = LireChaine(486) & strTabVocab(15)
        shIndiceRecherche = 0
        Obj_Res_AdStocks.InitToolStrip(TlbDemande, 2, New Short() {0, 2}, New Short() {26, 27}, New Short() {21, 22})
        ' Columns 0 to 13 must match the fourteen cells filled per row in AfficheMvts.
        C1FGMvts.Cols(0).Caption = LireChaine(248)
        C1FGMvts.Cols(0).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        C1FGMvts.Cols(1).Caption = strTabVocab(15)
        C1FGMvts.Cols(1).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
        C1FGMvts.Cols(2).Caption = LireChaine(29)
        C1FGMvts.Cols(2).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
        C1FGMvts.Cols(3).Caption = LireChaine(204)
        C1FGMvts.Cols(3).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
        C1FGMvts.Cols(4).Caption = LireChaine(403)
        C1FGMvts.Cols(4).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
        C1FGMvts.Cols(5).Caption = strTabVocab(0)
        C1FGMvts.Cols(5).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
        C1FGMvts.Cols(6).Caption = LireChaine(314)
        C1FGMvts.Cols(6).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
        C1FGMvts.Cols(7).Caption = LireChaine(114)
        C1FGMvts.Cols(7).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
        C1FGMvts.Cols(8).Caption = LireChaine(393)
        C1FGMvts.Cols(8).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
        C1FGMvts.Cols(9).Caption = strTabVocab(2)
        C1FGMvts.Cols(9).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
        C1FGMvts.Cols(10).Caption = strTabVocab(3)
        C1FGMvts.Cols(10).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
        C1FGMvts.Cols(11).Caption = LireChaine(249)
        C1FGMvts.Cols(11).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
        C1FGMvts.Cols(12).Caption = LireChaine(887)
        C1FGMvts.Cols(13).Caption = LireChaine(888)
        Init_C1FG(C1FGMvts, True)
        C1FGMvts.ExtendLastCol = False
        C1FGMvts.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        ' Mode 4 means no element filter. The first load therefore uses only the dates and the
        ' family boxes as they stand.
        TypeSelEquip = 4
        AfficheMvts()
    End Sub

    Private Sub TxtDate0_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDate0.Leave
        ' An invalid date is replaced by the value captured on Enter, so the CDate calls below
        ' receive the restored text.
        If Not IsDate(TxtDate0.Text) Then
            Beep()
            TxtDate0.Text = vDateMin
        End If
        ' The grid is reloaded only if either bound differs from its value on entry. Leaving a
        ' field without changing it costs nothing.
        If vDateMin <> CDate(TxtDate0.Text) Or vDateMax <> CDate(TxtDate1.Text) Then
            AfficheMvts()
        End If
    End Sub

    Private Sub TxtDate1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDate1.Leave
        If Not IsDate(TxtDate1.Text) Then
            Beep()
            TxtDate1.Text = vDateMax
        End If
        ' Same check as TxtDate0_Leave, so a change to either bound triggers a reload from either
        ' field.
        If vDateMin <> CDate(TxtDate0.Text) Or vDateMax <> CDate(TxtDate1.Text) Then
            AfficheMvts()
        End If
    End Sub

    Private Sub TxtDate_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate0.TextChanged, TxtDate1.TextChanged
        ChangeChampDate(eventSender)
    End Sub

    Private Sub TxtDate_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate0.DoubleClick, TxtDate1.DoubleClick
        ' Focus moves to the grid afterwards, so one of the Leave handlers runs and reloads the
        ' grid if the range changed.
        DoubleClicPlageDate(TxtDate0, TxtDate1)
        C1FGMvts.Select()
    End Sub

    Private Sub TxtDate_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate0.Enter, TxtDate1.Enter
        ' Both bounds are captured whichever box gains focus. The Leave checks compare against
        ' this pair.
        vDateMin = TxtDate0.Text
        vDateMax = TxtDate1.Text
    End Sub

    Private Sub TxtPieceCh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPieceCh.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' Enter moves focus to the grid, which makes the Validated handler below perform the
        ' search. Setting the key to 0 and Handled suppresses the keystroke itself.
        If KeyAscii = 13 Then
            KeyAscii = 0
            C1FGMvts.Select()
        End If
        e.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtPieceCh_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPieceCh.Validated
        If Trim(TxtPieceCh.Text) <> "" Then
            ' Searches with the mode chosen by the last grid click. On a result of 1 or 2 the box
            ' is overwritten with the part id found in vgIdPiece.
            Dim vIsel As Short = Fsh_AffichePieceCherchee(shIndiceRecherche, True, TxtFam0, TxtFam1, TxtPieceCh)
            Select Case vIsel
                Case -1
                    Beep()
                Case 1, 2
                    TxtPieceCh.Text = vgIdPiece
                    AfficheMvts()
            End Select
        Else
            ' An emptied part box reloads the grid under the family filter again.
            AfficheMvts()
        End If
    End Sub

    Private Sub AfficheMvts()
        Me.Cursor = Cursors.WaitCursor
        Dim vstrReq, vstrReq1 As String
        ' Part, then family, decide the base condition. Example: TxtFam0 "A" with TxtFam1 "*"
        ' gives " and id_grfp='A'" when FcStr quotes values that way. "A" with "B" adds " and
        ' id_fp=" for B. "*" adds nothing.
        If TxtPieceCh.Text = "" Then
            If TxtFam0.Text = "" Then
                vstrReq = " and id_grfp is null"
            Else
                If TxtFam0.Text = "*" Then
                    vstrReq = ""
                Else
                    If TxtFam1.Text = "*" Then vstrReq = " and id_grfp=" & FcStr(TxtFam0.Text) Else vstrReq = " and id_grfp=" & FcStr(TxtFam0.Text) & " and id_fp=" & FcStr(TxtFam1.Text)
                End If
            End If
        Else
            vstrReq = " and pieces.id_piece=" & FcStr(TxtPieceCh.Text)
        End If
        Dim vCh As String = FcStr(TxtFiltreCache.Text)
        Select Case TypeSelEquip
            Case 0
                vstrReq = vstrReq & " and mvts_pieces.element=" & vCh
            Case 1
                ' Mode 1 matches rows whose element is the chosen id or has that id in any of pn1
                ' to pn6.
                vstrReq = vstrReq & " and (mvts_pieces.element in (select id_elem from elements where id_elem=" & vCh & " or pn1 =" & vCh & " or pn2 =" & vCh & " or pn3 =" & vCh & " or pn4 =" & vCh & " or pn5 =" & vCh & " or pn6 =" & vCh & "))"
            Case 2
                vstrReq = vstrReq & " and mvts_pieces.element in (select id_elem from elements where id_grpfam =" & FcStr(vgIdGroupeEquip) & ")"
            Case 3
                vstrReq = vstrReq & " and mvts_pieces.element in (select id_elem from elements where id_grpfam =" & FcStr(vgIdGroupeEquip) & " and id_felem=" & FcStr(vgIdFamilleEquip) & ")"
            Case 4
        End Select
        ' This local shadows the field of the same name, so the field captured on Enter is not
        ' changed here.
        Dim vDateMax As Date
        ' Extends the end date to 23:59 of that day, so movements logged during the last day are
        ' included by the <= test.
        vDateMax = DateAdd(Microsoft.VisualBasic.DateInterval.Hour, 23, CDate(TxtDate1.Text))
        vDateMax = DateAdd(Microsoft.VisualBasic.DateInterval.Minute, 59, vDateMax)
        ' The fragment starts with the lower-bound value and is appended after "date_ev >=" in the
        ' select. Date bounds and filters are therefore compared as one string against
        ' strReqEnCours.
        vstrReq1 = FcDate(1, TxtDate0.Text) & " and date_ev <=" & FcDate(2, vDateMax) & vstrReq
        ' An unchanged filter skips the query entirely. Rows changed in the database since the
        ' last load appear only after some filter value changes.
        If vstrReq1 <> strReqEnCours Then
            strReqEnCours = vstrReq1
            Dim i, IL As Integer
            IL = 1
            Dim vRs As DataSet = Nothing
            OuvrirDataSet("select mvts_pieces.*,pieces.des_piece from mvts_pieces,pieces where pieces.id_piece=mvts_pieces.id_piece and date_ev >=" & vstrReq1 & " order by date_ev", vRs)
            ' Row 0 is the header, so N result rows give N+1 grid rows, filled from row 1 by IL.
            ' With no results only the header remains.
            C1FGMvts.Rows.Count = vRs.Tables(0).Rows.Count + 1
            For i = 0 To vRs.Tables(0).Rows.Count - 1
                ' Cells are read by column position in mvts_pieces.* followed by des_piece. Adding
                ' or reordering columns in that table shifts every index below.
                C1FGMvts(IL, 0) = AfficheDate(1, vRs.Tables(0).Rows(i)(2))
                C1FGMvts(IL, 1) = AfficheStr(vRs.Tables(0).Rows(i)(0))
                C1FGMvts(IL, 2) = AfficheStr(vRs.Tables(0).Rows(i)(18))
                C1FGMvts(IL, 3) = AfficheNum(4, vRs.Tables(0).Rows(i)(3))
                ' Column 4 shows field 13 when field 7 is null or the quantity in field 3 is
                ' negative. Otherwise it shows field 7 followed by field 8 in parentheses.
                If Not IsDBNull(vRs.Tables(0).Rows(i)(7)) Then
                    If vRs.Tables(0).Rows(i)(3) < 0 Then
                        C1FGMvts(IL, 4) = AfficheStr(vRs.Tables(0).Rows(i)(13))
                    Else
                        C1FGMvts(IL, 4) = AfficheStr(vRs.Tables(0).Rows(i)(7) & " (" & vRs.Tables(0).Rows(i)(8) & ")")
                    End If
                Else
                    C1FGMvts(IL, 4) = AfficheStr(vRs.Tables(0).Rows(i)(13))
                End If
                C1FGMvts(IL, 5) = AfficheStr(vRs.Tables(0).Rows(i)(6))
                C1FGMvts(IL, 6) = AfficheStr(vRs.Tables(0).Rows(i)(1))
                C1FGMvts(IL, 7) = AfficheNum(7, vRs.Tables(0).Rows(i)(5))
                C1FGMvts(IL, 8) = AfficheNum(4, vRs.Tables(0).Rows(i)(4))
                C1FGMvts(IL, 9) = AfficheStr(vRs.Tables(0).Rows(i)(9))
                C1FGMvts(IL, 10) = AfficheStr(vRs.Tables(0).Rows(i)(10))
                C1FGMvts(IL, 11) = AfficheStr(vRs.Tables(0).Rows(i)(11))
                C1FGMvts(IL, 12) = AfficheStr(vRs.Tables(0).Rows(i)(16))
                C1FGMvts(IL, 13) = AfficheDate(0, vRs.Tables(0).Rows(i)(17))
                IL = IL + 1
            Next
            vRs.Dispose()
            C1FGMvts.AutoSizeCols()
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub FrmHisto_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        ' Errors raised by these size assignments are ignored, so resizing the form never stops on
        ' them.
        On Error Resume Next
        C1FGMvts.Width = Me.ClientRectangle.Width - C1FGMvts.Left
        C1FGMvts.Height = Me.ClientRectangle.Height - C1FGMvts.Top
    End Sub

    Private Sub TlbDemande_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbDemande_Button3.Click, _TlbDemande_Button2.Click, _TlbDemande_Button1.Click
        Dim Button As System.Windows.Forms.ToolStripItem = eventSender
        ' Actions are chosen by the button's position in its tool strip. Index 0 prints, index 2
        ' closes, and any other index does nothing.
        Select Case Button.Owner.Items.IndexOf(Button)
            Case 0
                ' Printing needs at least one data row beyond the header. Otherwise the only
                ' response is an audible signal.
                If C1FGMvts.Rows.Count > 1 Then
                    ObjImpression.IdFonction = 23
                    ' Rebuilds the grid filters in the report's braced-field syntax. The range
                    ' here covers whole days from the start date to the end date.
                    ObjImpression.ParamLong = "{mvts_pieces.date_ev} in date (" & Format(CDate(TxtDate0.Text), "yyyy,MM,dd") & ") to date (" & Format(CDate(TxtDate1.Text), "yyyy,MM,dd") & ")"
                    If TxtPieceCh.Text = "" Then
                        If TxtFam0.Text <> "*" Then
                            If TxtFam0.Text = "" Then
                                ObjImpression.ParamLong = ObjImpression.ParamLong & " and isnull({pieces.id_fp})"
                            Else
                                If TxtFam1.Text = "*" Then
                                    ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({pieces.id_grfp}=" & Chr(34) & TxtFam0.Text & Chr(34) & ")"
                                Else
                                    ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({pieces.id_grfp}=" & Chr(34) & TxtFam0.Text & Chr(34) & " and {pieces.id_fp}=" & Chr(34) & TxtFam1.Text & Chr(34) & ")"
                                End If
                            End If
                        End If
                    Else
                        ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({pieces.id_piece}=" & Chr(34) & TxtPieceCh.Text & Chr(34) & ")"
                    End If
                    ' Cases 2 and 3 take their values from the equipment globals, like the grid
                    ' query. Cases 0 and 1 use the hidden filter box.
                    Select Case TypeSelEquip
                        Case 0
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({mvts_pieces.element}= " & Chr(34) & TxtFiltreCache.Text & Chr(34) & ")"
                        Case 1
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({elements.pn1}=" & Chr(34) & TxtFiltreCache.Text & Chr(34) & " or {elements.pn2}=" & Chr(34) & TxtFiltreCache.Text & Chr(34) & " or {elements.pn3}= " & Chr(34) & TxtFiltreCache.Text & Chr(34) & " or {elements.pn4}= " & Chr(34) & TxtFiltreCache.Text & Chr(34) & " or {elements.pn5}= " & Chr(34) & TxtFiltreCache.Text & Chr(34) & " or {elements.pn6}= " & Chr(34) & TxtFiltreCache.Text & Chr(34) & " or {elements.id_elem}= " & Chr(34) & TxtFiltreCache.Text & Chr(34) & ")"
                        Case 2
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({elements.id_grpfam}=" & Chr(34) & vgIdGroupeEquip & Chr(34) & ")"
                        Case 3
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({elements.id_grpfam}=" & Chr(34) & vgIdGroupeEquip & Chr(34) & " and {elements.id_felem}=" & Chr(34) & vgIdFamilleEquip & Chr(34) & ")"
                        Case 4
                    End Select
                    ' The short parameter narrows the long one to the part on the currently
                    ' selected grid row.
                    ObjImpression.ParamCourt = ObjImpression.ParamLong & " and ({mvts_pieces.id_piece}=" & Chr(34) & C1FGMvts(C1FGMvts.Row, 1) & Chr(34) & ")"
                    ObjImpression.Titre = LireChaine(521)
                    ' The report is sent only when vgUtilImprime equals 1.
                    If vgUtilImprime = 1 Then ObjImpression.Imprime()
                Else
                    Beep()
                End If
            Case 2
                Me.Close()
        End Select
    End Sub


    Private Sub C1FGMvts_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGMvts.MouseDown
        ' A right click on a data row publishes the current row's part id, this grid and the form
        ' title through globals for vgMenuPiece. The current row is C1FGMvts.Row, set before the
        ' click.
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGMvts.Row > 0 Then
            vgIdPiece_Info = C1FGMvts(C1FGMvts.Row, 1)
            vgC1FGPrGrid = C1FGMvts
            vgTitrePrGrid = Me.Text
            ' The menu stays attached to the form after this handler returns.
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub


    Private Sub C1FGMvts_Click(sender As Object, e As System.EventArgs) Handles C1FGMvts.Click
        ' The clicked column sets the next part search mode and a label naming what the search
        ' will match: mode 1 uses column 2's caption and mode 0 uses column 1's.
        Select Case C1FGMvts.Col
            Case 2
                LblPiece.Text = LireChaine(486) & LireChaine(29)
                shIndiceRecherche = 1
            Case Else
                LblPiece.Text = LireChaine(486) & strTabVocab(15)
                shIndiceRecherche = 0
        End Select
    End Sub
End Class
