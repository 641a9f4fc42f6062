' Maintains the intervenants table. Every row is read into a DataSet, the first two columns are
' listed in C1FGInterv, and the selected row's fields are shown in text boxes, with a second grid
' listing its movements from the last twelve months. Toolbar buttons start an add or modify mode,
' tracked in NumActionEnCours and ValCle. CmdVA0 then writes the change inside a transaction,
' CmdVA1 cancels it, and both leave the mode through FinVA. Delete, barcode printing and close
' also go through the toolbar handler, and each successful write reloads the whole table with
' LectureInterv and reselects the affected id.
Option Strict Off
Option Explicit On

Imports C1.Win.C1FlexGrid
Imports DortaDor.ClRAdStocks

Partial Friend Class FrmIntervenants
    Inherits System.Windows.Forms.Form
    '-------------------------------------------------------------------------------------------------------------------------
    Dim oDataSetInterv As DataSet
    ''' <summary>
    ''' Holds -1 when no edit is running, otherwise the toolbar index that started it: 0 for add, 2
    ''' for modify. CmdVA0 inserts only for 0 and updates for anything else, and the tab handler
    ''' reads it to lock the second tab.
    ''' </summary>
    Dim NumActionEnCours As Short
    ''' <summary>
    ''' The update's where clause uses this value, and so do the two cascading updates that move
    ''' dependent rows to a renamed id.
    ''' </summary>
    Dim ValCle As String              ' N° Id avant modif
    ''' <summary>
    ''' Applied in LectureInterv to both visible cells of any row whose table column 4 is not 1.
    ''' </summary>
    Dim inutileStyle As CellStyle
    '=========================================================================================================================
    Private Sub FrmIntervenants_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
        Handles MyBase.Load
        Text = LireChaine(141)
        LblInterv0.Text = LireChaine(28)
        LblInterv1.Text = LireChaine(88)
        LblInterv2.Text = LireChaine(142)
        LblInterv3.Text = LireChaine(31)
        LblInterv4.Text = LireChaine(95)
        LblInterv5.Text = LireChaine(735)
        LblInterv6.Text = LireChaine(97)
        ChkPresent.Text = LireChaine(145)
        '
        C1FGInterv.Cols(0).Caption = LireChaine(28)
        C1FGInterv.Cols(1).Caption = LireChaine(88)
        Init_C1FG(C1FGInterv, 2)
        '
        inutileStyle = C1FGInterv.Styles(CellStyleEnum.FirstCustomStyle)
        inutileStyle.Name = "inutileStyle"
        inutileStyle.ForeColor = System.Drawing.Color.Tomato
        inutileStyle.BackColor = System.Drawing.Color.LightYellow
        inutileStyle.Font = New System.Drawing.Font(C1FGInterv.Font, System.Drawing.FontStyle.Italic)
     
        TabPage1.Text = LireChaine(243)
        TabPage2.Text = LireChaine(7)
        '
        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
        '
        C1FGSorties.Cols(0).Caption = LireChaine(248)
        C1FGSorties.Cols(1).Caption = LireChaine(219)
        C1FGSorties.Cols(2).Caption = LireChaine(204)
        C1FGSorties.Cols(3).Caption = LireChaine(314)
        Init_C1FG(C1FGSorties, 2)
        '
        Obj_Res_AdStocks.InitToolStrip(TlbInterv, 5, New Short() {0, 2, 4, 6, 8}, New Short() {30, 22, 23, 77, 27}, New Short() {75, 17, 18, 555, 22})
        ' Without a "1" as the second character of DroitsTLBEnvi, items 0 to 7 are hidden, leaving
        ' only item 8 (close) usable.
        If Mid(DroitsTLBEnvi, 2, 1) <> "1" Then
            Dim i As Short
            For i = 0 To 7
                TlbInterv.Items(i).Visible = False
            Next
        End If
        '
        NumActionEnCours = -1
        LectureInterv("")
    End Sub
    '=========================================================================================================================
    Private Sub LectureInterv(ByVal strSelection As String)
        ' Redraw is suspended while rows are rebuilt; setting Rows.Count to 1 keeps only the
        ' header row.
        C1FGInterv.Redraw = False
        C1FGInterv.Rows.Count = 1
        If Not IsNothing(oDataSetInterv) Then oDataSetInterv.Dispose()
        ' The whole table is reread on every call; strSelection only decides which row gets
        ' reselected afterwards.
        OuvrirDataSet("select * from intervenants order by id_int", oDataSetInterv)
        For i As Integer = 0 To oDataSetInterv.Tables(0).Rows.Count - 1
            C1FGInterv.AddItem(AfficheStr(oDataSetInterv.Tables(0).Rows(i)(0)) & vbTab & AfficheStr(oDataSetInterv.Tables(0).Rows(i)(1)))
            ' Column 4 is the presence flag; any value other than 1 marks the row with
            ' inutileStyle.
            If oDataSetInterv.Tables(0).Rows(i)(4) <> 1 Then
                ' Covers columns 0 and 1 of the row AddItem just appended.
                Dim cr As CellRange = C1FGInterv.GetCellRange(C1FGInterv.Rows.Count - 1, 0, C1FGInterv.Rows.Count - 1, 1)
                cr.Style = inutileStyle
            End If
        Next
        ' Buttons 2, 4 and 6 (modify, delete, print) need a selected row, so they are disabled and
        ' the fields cleared when the table is empty, leaving add and close.
        If C1FGInterv.Rows.Count > 1 Then
            C1FGInterv.Enabled = True
            C1FGInterv.Row = 1
            TlbInterv.Items(2).Enabled = True
            TlbInterv.Items(4).Enabled = True
            TlbInterv.Items(6).Enabled = True
            If strSelection <> "" Then AfficheElement(strSelection) Else AfficheDonnee()
        Else
            EffaceEcran()
            C1FGInterv.Enabled = False
            TlbInterv.Items(2).Enabled = False
            TlbInterv.Items(4).Enabled = False
            TlbInterv.Items(6).Enabled = False
        End If
        C1FGInterv.AutoSizeCols()
        C1FGInterv.Redraw = True
    End Sub
    '=========================================================================================================================
    Private Sub EffaceEcran()
        TxtInterv0.Text = ""
        TxtInterv1.Text = ""
        TxtInterv2.Text = ""
        TxtInterv3.Text = ""
        TxtInterv4.Text = ""
        TxtInterv5.Text = ""
        TxtInterv6.Text = ""
        ' A new entry therefore starts as present.
        ChkPresent.CheckState = System.Windows.Forms.CheckState.Checked
    End Sub
    '=========================================================================================================================
    Private Sub AfficheDonnee()
        If C1FGInterv.Row > 0 Then
            Dim aRow As DataRow
            Try
                ' The grid may be sorted differently from the DataSet, so the row is looked up by
                ' the id in grid column 0. If Select finds nothing, indexing (0) throws and the
                ' first table row is shown instead.
                aRow = oDataSetInterv.Tables(0).Select("id_int=" & FcStr(C1FGInterv.Item(C1FGInterv.Row, 0)))(0)
            Catch
                aRow = oDataSetInterv.Tables(0).Rows(0)
            End Try
            TxtInterv0.Text = aRow(0)
            TxtInterv1.Text = AfficheStr(aRow(1))
            TxtInterv2.Text = AfficheStr(aRow(2))
            TxtInterv3.Text = AfficheStr(aRow(3))
            ' Text boxes 4 to 6 read table columns 5 to 7 because column 4 is the presence flag,
            ' matching the insert order in CmdVA0.
            TxtInterv4.Text = AfficheStr(aRow(5))
            TxtInterv5.Text = AfficheStr(aRow(6))
            TxtInterv6.Text = AfficheStr(aRow(7))
            If aRow(4) = 1 Then
                ChkPresent.CheckState = 1
            Else
                ChkPresent.CheckState = 0
            End If
            ' The movements grid is refreshed from the id just placed in TxtInterv0.
            AfficheSorties()
        End If
    End Sub
    '=========================================================================================================================
    Private Sub AfficheSorties()
        Dim rsPrSor As DataSet
        ' Keeps only movements dated from twelve months before today onward, oldest first.
        OuvrirDataSet("select date_ev,id_piece,qte,objet from mvts_pieces where id_interv=" + FcStr(TxtInterv0.Text) + " and date_ev >=" + FcDate(1, DateAdd(DateInterval.Month, -12, Today)) + " order by date_ev", rsPrSor)
        If rsPrSor.Tables(0).Rows.Count = 0 Then
            ' An empty result leaves only the header row rather than stale rows from the previous
            ' intervenant.
            C1FGSorties.Rows.Count = 1
        Else
            RemplirC1FG_DS(C1FGSorties, rsPrSor, 1, 0, 4, New Short() {0, 1, 2, 3}, New Char() {"D", "T", "S", "T"}, True)
        End If
        rsPrSor.Dispose()
    End Sub
    '=========================================================================================================================
    Private Sub AfficheElement(ByVal vIdent As String)
        ' Searches column 0 from row 1 for a case-sensitive full match without wrapping. If no row
        ' matches, FindRow returns -1 and AfficheDonnee then shows nothing because Row is not
        ' above 0.
        C1FGInterv.Row = C1FGInterv.FindRow(vIdent, 1, 0, True, True, False)
        C1FGInterv.ShowCell(C1FGInterv.Row, 0)
        AfficheDonnee()
    End Sub
    '=========================================================================================================================
    Private Sub tlbinterv_ButtonClick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) _
        Handles _TlbInterv_Button1.Click, _TlbInterv_Button3.Click, _TlbInterv_Button5.Click, _TlbInterv_Button7.Click, _TlbInterv_Button9.Click
        Dim Button As ToolStripItem = CType(eventSender, ToolStripItem)
        ' The clicked item's position in the strip picks the action; the five buttons sit at even
        ' indices 0 to 8.
        Select Case Button.Owner.Items.IndexOf(Button)
            ' Both add (0) and modify (2) lock the toolbar and grid and unlock the edit frame
            ' until CmdVA0 or CmdVA1 calls FinVA.
            Case 0, 2               ' Ajout
                TlbInterv.Enabled = False
                C1FGInterv.Enabled = False
                CmdVA0.Visible = True
                CmdVA1.Visible = True
                FraInterv0.Enabled = True
                ' Only add clears the fields; modify keeps the displayed values for editing.
                If Button.Owner.Items.IndexOf(Button) = 0 Then EffaceEcran()
                TabCInterv.SelectedIndex = 0
                NumActionEnCours = Button.Owner.Items.IndexOf(Button)
                ' Captured before the user can change the id. For add it is empty after the clear
                ' and is not used by the insert.
                ValCle = TxtInterv0.Text
                TxtInterv0.Focus()
            Case 4                          ' effacement
                ' Deletes only after confirmation. A failing delete shows message 73 and leaves
                ' the list as it was.
                If Obj_Res_AdStocks.Dialogue(23, 46, "", "", "", "") Then
                    Try
                        ExecuteSQL("delete from intervenants where id_int=" + FcStr(TxtInterv0.Text))
                        LectureInterv("")
                    Catch
                        Obj_Res_AdStocks.Message(73, "")
                    End Try
                End If
            Case 6      ' imprimer les cb
                Dim F As New FrmCBarres
                F.iNatureDesCB = NatureDesCB.Intervenant
                F.Prechargement()
                ' The barcode form is shown only when RetourValide is true after Prechargement;
                ' otherwise it is closed unseen.
                If RetourValide Then
                    F.ShowDialog()
                Else
                    F.Close()
                End If
            Case 8
                ' Closing disposes the DataSet first so the loaded table is released along with
                ' the form.
                If Not IsNothing(oDataSetInterv) Then oDataSetInterv.Dispose()
                Me.Close()
        End Select
    End Sub
    '*********************************************************************************************************************
    Private Sub TabCInterv_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TabCInterv.SelectedIndexChanged
        ' While an add or modify is running, selecting the second tab is undone, keeping the user
        ' on the edit fields.
        If TabCInterv.SelectedIndex = 1 And NumActionEnCours <> -1 Then
            TabCInterv.SelectedIndex = 0
        End If
    End Sub
    '=========================================================================================================================
    Private Sub FinVA()
        ' Grid enabling is left to the callers, because CmdVA1 disables it when the table is
        ' empty.
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        FraInterv0.Enabled = False
        TlbInterv.Enabled = True
        NumActionEnCours = -1
    End Sub
    '=========================================================================================================================
    Private Sub CmdVA0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdVA0.Click
        ' The insert, or the update plus the two cascading updates, are committed or rolled back
        ' together.
        vgTransaction = vgConnexion.BeginTransaction
        Try
            ' The id is stored trimmed and upper-cased, e.g. " ab12 " becomes "AB12".
            TxtInterv0.Text = Trim(UCase(TxtInterv0.Text))
            Dim Present As Short
            If ChkPresent.CheckState = 1 Then Present = 1 Else Present = 0
            '
            If NumActionEnCours = 0 Then
                ' Values are positional: id, three texts, presence, then three more texts, the
                ' same order AfficheDonnee reads columns 0 to 7.
                ExecuteSQL("insert into intervenants values(" + FcStr(TxtInterv0.Text) + "," + FcStr(TxtInterv1.Text) _
                           + "," + FcStr(TxtInterv2.Text) + "," + FcStr(TxtInterv3.Text) + "," + CStr(Present) _
                           + "," + FcStr(TxtInterv4.Text) + "," + FcStr(TxtInterv5.Text) + "," + FcStr(TxtInterv6.Text) + ")")
            Else
                ' The id itself may be changed, so the row is located by ValCle, the id before
                ' editing.
                ExecuteSQL("update intervenants set id_int=" + FcStr(TxtInterv0.Text) + ",nom_int=" + FcStr(TxtInterv1.Text) _
                           + ",prenom_int=" + FcStr(TxtInterv2.Text) + ",rem_int=" + FcStr(TxtInterv3.Text) _
                           + ",numtel=" + FcStr(TxtInterv4.Text) _
                           + ",numport=" + FcStr(TxtInterv5.Text) _
                           + ",email=" + FcStr(TxtInterv6.Text) _
                           + ",present=" + CStr(Present) _
                           + " where id_int=" + FcStr(ValCle))
                ' Dependent rows in pieces_sorties and mvts_pieces are moved to the new id so
                ' movements stay linked after a rename.
                ExecuteSQL("update pieces_sorties set id_interv=" + FcStr(TxtInterv0.Text) + " where id_interv=" + FcStr(ValCle))
                ExecuteSQL("update mvts_pieces set id_interv=" + FcStr(TxtInterv0.Text) + " where id_interv=" + FcStr(ValCle))
            End If
            vgTransaction.Commit()
        Catch
            ' Any failure undoes every statement, shows message 26 and exits while still in edit
            ' mode, so the user can correct the values.
            vgTransaction.Rollback()
            Obj_Res_AdStocks.Message(26, "")
            Exit Sub
        End Try
        ' The stored id becomes the saved one so the reload reselects the new or renamed row.
        ValCle = TxtInterv0.Text
        C1FGInterv.Enabled = True
        LectureInterv(ValCle)
        FinVA()
    End Sub
    '=========================================================================================================================
    Private Sub CmdVA1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdVA1.Click
        ' Cancel discards typed values by redisplaying the selected row from the DataSet, or
        ' clears the fields if the table is empty.
        If oDataSetInterv.Tables(0).Rows.Count <> 0 Then
            AfficheDonnee()
            C1FGInterv.Enabled = True
        Else
            EffaceEcran()
            C1FGInterv.Enabled = False
        End If
        FinVA()
    End Sub
    '*********************************************************************************************************************
    Private Sub C1FGInterv_AfterSort(ByVal sender As Object, ByVal e As SortColEventArgs) Handles C1FGInterv.AfterSort
        ' After a sort the current grid row may hold a different id, so the detail fields are
        ' refreshed.
        AfficheDonnee()
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------
    Private Sub C1FGInterv_Click(ByVal sender As Object, ByVal e As EventArgs) Handles C1FGInterv.Click
        AfficheDonnee()
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------
    Private Sub C1FGInterv_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles C1FGInterv.DoubleClick
        ' A double-click runs the same handler as clicking _TlbInterv_Button3 on the toolbar.
        _TlbInterv_Button3.PerformClick()
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------
    Private Sub C1FGInterv_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles C1FGInterv.KeyUp
        ' Keeps the detail fields in step with keyboard navigation in the grid.
        AfficheDonnee()
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------
    Private Sub C1FGInterv_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGInterv.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' A right-click stores this grid and the form title in shared variables, then attaches
            ' the shared grid context menu to the form.
            vgC1FGPrGrid = C1FGInterv
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPrGrid
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------
    Private Sub C1FGSorties_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles C1FGSorties.MouseDown
        ' Only reacts on a data row. Column 1 holds id_piece from the movements query and is
        ' passed through vgIdPiece_Info to the parts context menu.
        If e.Button = Windows.Forms.MouseButtons.Right And C1FGSorties.Row > 0 Then
            vgIdPiece_Info = C1FGSorties.Item(C1FGSorties.Row, 1)
            vgC1FGPrGrid = C1FGSorties
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub
End Class
