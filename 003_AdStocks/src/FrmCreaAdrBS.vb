' Edits one line of an exit slip (bon de sortie) and lists the storage addresses drawn for it from
' adr_bs. The line is identified by the shared globals vgNumBS, vgIdElem and vgNLBS. Load sets the
' captions and fills the grid through AfficheAdrBS. On first activation, a lot window is shown if
' the part in TxtAdrBS2 is lot-tracked. Toolbar actions open FrmEditionAdrBS to create or change
' an address and reload the grid when RetourValide is true, or delete an address after its stock
' is returned and its quantity and cost are taken off the line. CmdVa0 saves the line itself.
Option Strict Off
Option Explicit On

Imports C1.Win.C1FlexGrid
Friend Class FrmCreaAdrBS
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Companion lot window. It is created with this form, recreated in Activated once it has been
    ''' disposed (Created is False), and closed in FormClosing.
    ''' </summary>
    Dim vFrmLots As FrmAfficheLots = New FrmAfficheLots
    ''' <summary>
    ''' Activated fires each time the form regains focus, so this flag limits the lot check to the
    ''' first activation.
    ''' </summary>
    Dim vboolPremAffichage As Boolean = True

    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVa0.Click
        Dim rstAdrBS As DataSet
        Dim vbooltestNum As Boolean
        Dim strNL As String

        'vérification saisie correcte : la longueur des champs est déjà traitée
        vbooltestNum = TesterNumerique_TxtBox(TxtAdrBS4)
        If vbooltestNum Then
            ' Invariant culture keeps a dot as decimal separator in the SQL whatever the user's
            ' locale: "12,5" typed under a French locale becomes "12.5".
            strNL = CDec(TxtAdrBS4.Text).ToString(System.Globalization.CultureInfo.InvariantCulture)
            'numéro de ligne saisi différent ?
            If CDec(TxtAdrBS4.Text) <> vgNLBS Then
                'oui --> vérification en modification ligne : pas de ligne avec même n° et même réf de piece
                OuvrirDataSet("select nl_bs from lignes_bs where num_bs=" & FcStr(vgNumBS) & " and id_elem=" & FcStr(vgIdElem) & " and nl_bs=" & strNL, rstAdrBS)
                ' Under Option Strict Off the row count is used as a Boolean, so any non-zero
                ' count means a duplicate; message 232 is shown and the form stays open for
                ' correction.
                If rstAdrBS.Tables(0).Rows.Count Then
                    Obj_Res_AdStocks.Message(232, "")
                    rstAdrBS.Dispose()
                    Exit Sub
                End If
                rstAdrBS.Dispose()
            End If
        Else
            ' A non-numeric entry is not an error: the field is reset to the current number and
            ' the update keeps it.
            TxtAdrBS4.Text = vgNLBS
            strNL = TxtAdrBS4.Text
        End If

        'mise à jour du bon de sortie
        Try
            ' The WHERE clause uses the old number vgNLBS to find the row, while SET writes the
            ' new one. On failure message 231 is shown, yet the form still closes below.
            ExecuteSQL("update lignes_bs set nl_bs=" & strNL & _
                            ",qte_bs=" & FcNum(TxtAdrBS5.Text) & _
                            ",objet=" & FcStr(TxtAdrBS6.Text) & _
                            " where num_bs=" & FcStr(vgNumBS) & _
                            " and id_elem=" & FcStr(vgIdElem) & _
                            " and nl_bs=" & vgNLBS)
        Catch
            Obj_Res_AdStocks.Message(231, "")
        End Try

        'sortie
        Me.Close()

    End Sub

    Private Sub FrmCreaAdrBS_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Dim rstPiece As DataSet

        If vboolPremAffichage Then
            OuvrirDataSet("select aveclot from pieces where pieces.id_piece=" & FcStr(TxtAdrBS2.Text), rstPiece)
            ' Only an aveclot value of 1 opens the lot window; any other value hides it.
            If rstPiece.Tables(0).Rows(0).Item(0) = 1 Then
                ' The part id is placed in the shared global before the lot window is shown and
                ' its grid filled.
                vgIdPiece_Info = TxtAdrBS2.Text
                If vFrmLots.Created = False Then vFrmLots = New FrmAfficheLots
                If vFrmLots.Visible = False Then vFrmLots.Show()
                vFrmLots.RemplirC1FGLots()
                ' Showing the lot window takes focus, so it is handed back to this form and its
                ' grid.
                MyBase.Select()
                C1FGAdrBS.Focus()
            Else
                vFrmLots.Hide()
            End If
            rstPiece.Dispose()
            vboolPremAffichage = False
        End If

    End Sub

    Private Sub FrmCreaAdrBS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If vFrmLots.Created Then
            vFrmLots.Close()
        End If
    End Sub

    Private Sub FrmCreaAdrBS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Me.Text = LireChaine(229)

        Obj_Res_AdStocks.InitBouton(CmdVa0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVa1, 3, 0, 0)

        ' The toolbar items at indexes 0, 2 and 4 match the create, modify and delete cases of
        ' TlbFonctions_ButtonClick.
        Call Obj_Res_AdStocks.InitToolStrip(TlbFonctions, 3, New Short() {0, 2, 4}, New Short() {38, 39, 40}, New Short() {709, 710, 711})

        C1FGAdrBS.Cols(0).Caption = strTabVocab(2)
        C1FGAdrBS.Cols(1).Caption = strTabVocab(3)
        C1FGAdrBS.Cols(2).Caption = LireChaine(177)
        C1FGAdrBS.Cols(3).Caption = LireChaine(230)
        C1FGAdrBS.Cols(4).Caption = LireChaine(114)

        Call Init_C1FG(C1FGAdrBS, 2)

        lblAdrBS0.Text = strTabVocab(11)
        lblAdrBS1.Text = LireChaine(219)
        lblAdrBS2.Text = LireChaine(320)
        lblAdrBS3.Text = LireChaine(760)
        lblAdrBS4.Text = LireChaine(314)

        AfficheAdrBS()

    End Sub

    Private Sub AfficheAdrBS()
        Dim rstAdrBS As DataSet
        Dim i As Integer

        ' One row is kept for the header, so data rows start at 1; this is why the toolbar checks
        ' Row > 0.
        C1FGAdrBS.Rows.Count = 1
        OuvrirDataSet("select * from adr_bs where id_elem=" & FcStr(vgIdElem) & " and num_bs=" & FcStr(vgNumBS) & _
                            " and nl_bs=" & vgNLBS & " order by d_sort", rstAdrBS)

        For i = 0 To rstAdrBS.Tables(0).Rows.Count - 1
            ' Each tab-separated field fills one grid column, taken from adr_bs by position:
            ' column 0 store id, 1 address id, 2 quantity, 3 date, 4 a numeric value. The delete
            ' code relies on columns 0 to 2.
            C1FGAdrBS.AddItem(rstAdrBS.Tables(0).Rows(i).Item(3) & Chr(9) & _
                                rstAdrBS.Tables(0).Rows(i).Item(4) & Chr(9) & _
                                AfficheNum(4, rstAdrBS.Tables(0).Rows(i).Item(5)) & Chr(9) & _
                                AfficheDate(0, rstAdrBS.Tables(0).Rows(i).Item(6)) & Chr(9) & _
                                AfficheNum(7, rstAdrBS.Tables(0).Rows(i).Item(7)))

        Next i
        rstAdrBS.Dispose()

        C1FGAdrBS.AutoSizeCols()

    End Sub

    Private Sub TlbFonctions_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbFonctions_Button5.Click, _TlbFonctions_Button4.Click, _TlbFonctions_Button3.Click, _TlbFonctions_Button2.Click, _TlbFonctions_Button1.Click
        Dim Button As System.Windows.Forms.ToolStripItem = eventSender
        ' The index is the item's position in the ToolStrip, so only positions 0, 2 and 4 trigger
        ' an action.
        Dim Index As Integer = Button.Owner.Items.IndexOf(Button)
        Dim rstAdrBS_tmp As DataSet

        ' Set before any case so the edit form and the stock return work on the current part.
        vgIdPiece = TxtAdrBS2.Text

        Select Case Index
            Case 0  'CREER
                vgActionLigneBS = 0 'creer line
                With New FrmEditionAdrBS
                    .strObjetLigneBS = TxtAdrBS6.Text
                    ' A new address starts from the line's quantity and object.
                    .TxtLigne0.Text = TxtAdrBS5.Text
                    .ShowDialog()
                End With

                If RetourValide = True Then AfficheAdrBS()

            Case 2  'MODIF
                If C1FGAdrBS.Row > 0 Then
                    vgActionLigneBS = 1 'modif address
                    With New FrmEditionAdrBS
                        .strObjetLigneBS = TxtAdrBS6.Text
                        .TxtMag0.Text = C1FGAdrBS.Item(C1FGAdrBS.Row, 0)
                        .TxtMag1.Text = C1FGAdrBS.Item(C1FGAdrBS.Row, 1)
                        .TxtLigne0.Text = C1FGAdrBS.Item(C1FGAdrBS.Row, 2)
                        .TxtLigne1.Text = C1FGAdrBS.Item(C1FGAdrBS.Row, 3)
                        ' The Tags keep the original quantity and date beside the editable text
                        ' boxes.
                        .TxtLigne0.Tag = C1FGAdrBS.Item(C1FGAdrBS.Row, 2)
                        .TxtLigne1.Tag = C1FGAdrBS.Item(C1FGAdrBS.Row, 3)
                        .ShowDialog()
                    End With

                    If RetourValide = True Then AfficheAdrBS()

                Else
                    ' No data row is selected (only the header), so the action is refused with a
                    ' beep.
                    Beep()
                End If

            Case 4 'SUP
                If C1FGAdrBS.Row > 0 Then
                    If Obj_Res_AdStocks.Dialogue(23, 240, "", "", "", "") Then
                        ' The rest runs only when the user confirms and RetourStockAdrBS reports
                        ' success for this quantity, store and address.
                        If RetourStockAdrBS(CDec(C1FGAdrBS.Item(C1FGAdrBS.Row, 2)), C1FGAdrBS.Item(C1FGAdrBS.Row, 0), _
                                                                        C1FGAdrBS.Item(C1FGAdrBS.Row, 1)) Then
                            ' The unit price is read before the row is deleted further down.
                            OuvrirDataSet("select prix from adr_bs where num_bs= " & FcStr(vgNumBS) & _
                                                " and id_elem=" & FcStr(vgIdElem) & _
                                                " and nl_bs=" & vgNLBS & _
                                                " and id_mag=" & FcStr(C1FGAdrBS.Item(C1FGAdrBS.Row, 0)) & _
                                                " and id_adr=" & FcStr(C1FGAdrBS.Item(C1FGAdrBS.Row, 1)), rstAdrBS_tmp)
                            ' Quantity and cost come off the line together. For example, 3 units
                            ' at a price of 2.5 lower qs_bs by 3 and cout by 7.5.
                            ExecuteSQL("update lignes_bs set qs_bs=qs_bs-" & FcNum(C1FGAdrBS.Item(C1FGAdrBS.Row, 2)) & _
                                            ",cout=cout-" & FcNum(C1FGAdrBS.Item(C1FGAdrBS.Row, 2) * rstAdrBS_tmp.Tables(0).Rows(0).Item(0)) & _
                                            " where num_bs= " & FcStr(vgNumBS) & _
                                            " and id_elem=" & FcStr(vgIdElem) & _
                                            " and nl_bs=" & vgNLBS)
                            rstAdrBS_tmp.Dispose()

                            'gestion de l'état d'un bon de sortie et du statut de l'élément après suppression d'adresse
                            OuvrirDataSet("select qs_bs from lignes_bs where num_bs= " & FcStr(vgNumBS) & _
                                                " and id_elem=" & FcStr(vgIdElem) & _
                                                " and nl_bs=" & vgNLBS, rstAdrBS_tmp)
                            ' When no quantity remains drawn, the line's etat returns to 0 and
                            ' ModifEtatBS updates the element's status.
                            If rstAdrBS_tmp.Tables(0).Rows(0).Item(0) = 0 Then
                                ExecuteSQL("update lignes_bs set etat=0 where num_bs= " & FcStr(vgNumBS) & _
                                                " and id_elem=" & FcStr(vgIdElem) & _
                                                " and nl_bs=" & vgNLBS)
                                ModifEtatBS(vgIdElem)
                            End If
                            rstAdrBS_tmp.Dispose()

                            ExecuteSQL("delete from adr_bs where num_bs= " & FcStr(vgNumBS) & _
                                            " and id_elem=" & FcStr(vgIdElem) & _
                                            " and nl_bs=" & vgNLBS & _
                                            " and id_mag=" & FcStr(C1FGAdrBS.Item(C1FGAdrBS.Row, 0)) & _
                                            " and id_adr=" & FcStr(C1FGAdrBS.Item(C1FGAdrBS.Row, 1)))

                            ' The grid row is removed directly instead of reloading the whole
                            ' grid.
                            C1FGAdrBS.RemoveItem(C1FGAdrBS.Row)

                        End If

                    End If

                Else
                    Beep()
                End If

        End Select

    End Sub

    Private Sub CmdVa1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVa1.Click
        Me.Close()
    End Sub

    Private Sub C1FGAdrBS_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGAdrBS.DoubleClick
        ' A double-click on the grid raises the same handler as the toolbar item
        ' _TlbFonctions_Button3.
        Call _TlbFonctions_Button3.PerformClick()
    End Sub

End Class
