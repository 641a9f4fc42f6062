''' <summary>
''' Shows the stock lots of the current part (vgIdPiece) in a grid sorted by expiry date, and lets
''' the user add, edit or delete lots through FrmEditionLigne. Each change is written to the lots
''' table with SQL and then copied into the grid by hand, so the grid is read back from the database
''' only when the form loads. Grid columns are 0 lot number, 1 expiry date, 2 store, 3 address, 4
''' remaining quantity, 5 reception date, 6 initial quantity. The validate button closes the form
''' only when the remaining quantities add up to vgQteLots and VerifLotsStocks passes.
''' </summary>
Friend Class FrmGestionLots

    Private Sub FrmGestionLots_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Obj_Res_AdStocks.InitToolStrip(TlbLots, 1, New Short() {0}, New Short() {27}, New Short() {22})
        Obj_Res_AdStocks.InitToolStrip(TlbFonctions, 3, New Short() {0, 2, 4}, New Short() {38, 39, 40}, New Short() {211, 213, 214})
        LblPiece.Text = vgIdPiece & " : " & vgDesignPiece
        lblInfo.Text = LireChaine(626)
        LblQteStock.Text = LireChaine(115) & " : " & vgQteLots.ToString
        Me.Text = LireChaine(889)
        'Lots
        C1FGLots.Cols(0).Caption = LireChaine(887)
        C1FGLots.Cols(1).Caption = LireChaine(888)
        C1FGLots.Cols(2).Caption = strTabVocab(2)
        C1FGLots.Cols(3).Caption = strTabVocab(3)
        C1FGLots.Cols(4).Caption = LireChaine(235)
        C1FGLots.Cols(5).Caption = LireChaine(434)
        C1FGLots.Cols(6).Caption = LireChaine(326)
        Init_C1FG(C1FGLots, 2)
        C1FGLots.ExtendLastCol = False
        RemplirC1FGLots()
        ' Changing Width raises the Resize event, so the grid and bottom toolbar get laid out once
        ' at load.
        Me.Width = Me.Width + 1
    End Sub

    Private Sub RemplirC1FGLots()
        Dim Ligne As C1.Win.C1FlexGrid.CellRange
        Dim oStyleEnRetard As C1.Win.C1FlexGrid.CellStyle
        Dim rsLots As DataSet
        Dim i As Integer

        'On prépare la feuille

        oStyleEnRetard = C1FGLots.Styles(C1.Win.C1FlexGrid.CellStyleEnum.FirstCustomStyle)
        With oStyleEnRetard
            .Name = "RetardStyle"
            .ForeColor = Color.Red
            .BackColor = Color.LightYellow
        End With

        ' Keeps only header row 0, so a refill never duplicates rows, and data rows start at index
        ' 1.
        C1FGLots.Rows.Count = 1
        OuvrirDataSet("select * from lots where id_piece=" & FcStr(vgIdPiece) & " order by dateperemp asc", rsLots)
        With rsLots
            For i = 0 To .Tables(0).Rows.Count - 1
                ' Fields are read by position: 0 lot, 5 expiry, 2 store, 3 address, 7 remaining, 4
                ' reception, 6 initial. This matches the value order used by the insert below.
                C1FGLots.AddItem(.Tables(0).Rows(i).Item(0) & vbTab & AfficheDate(0, .Tables(0).Rows(i).Item(5)) & vbTab & .Tables(0).Rows(i).Item(2) & vbTab & .Tables(0).Rows(i).Item(3) & vbTab & AfficheNum(4, .Tables(0).Rows(i).Item(7)) & vbTab & AfficheDate(0, .Tables(0).Rows(i).Item(4)) & vbTab & AfficheNum(4, .Tables(0).Rows(i).Item(6)))
                ' A lot expiring yesterday is before Today and is shown red on yellow. A lot
                ' expiring today is not before Today and keeps the default style.
                If .Tables(0).Rows(i).Item(5) < Today Then
                    ' AddItem appends, so Rows.Count - 1 is the row just added. Only columns 0 to
                    ' 4 get the style.
                    Ligne = C1FGLots.GetCellRange(C1FGLots.Rows.Count - 1, 0, C1FGLots.Rows.Count - 1, 4)
                    Ligne.Style = oStyleEnRetard
                End If
            Next i
        End With
        rsLots.Dispose()
        C1FGLots.AutoSizeCols()
    End Sub

    Private Sub FrmGestionLots_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Any error while resizing is skipped, for example a computed size that the controls
        ' reject.
        On Error Resume Next
        ' The grid fills the client area above the bottom toolbar, with a 5-pixel gap below it.
        C1FGLots.Height = Me.ClientSize.Height - C1FGLots.Top - TlbFonctions.Height - 5
        C1FGLots.Width = Me.ClientSize.Width - C1FGLots.Left
        TlbFonctions.Top = C1FGLots.Top + C1FGLots.Height + 2
        LblQteStock.Top = TlbFonctions.Top
    End Sub

    Private Sub _TlbLignes_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TlbLignes_Button1.Click
        Dim i As Short
        Dim QteTotale As Decimal

        QteTotale = 0
        ' With no lots, closing is allowed only when vgQteLots is 0. Otherwise message 890 is
        ' shown.
        If C1FGLots.Rows.Count = 1 Then
            If vgQteLots = 0 Then
                Me.Close()
            Else
                Obj_Res_AdStocks.Message(890)
            End If
        Else
            ' Adds up column 4, the remaining quantities. For example, lots of 4 and 6 make 10,
            ' which passes the check when vgQteLots is 10.
            For i = 1 To C1FGLots.Rows.Count - 1
                QteTotale = QteTotale + C1FGLots.Item(i, 4)
            Next i

            If vgQteLots = QteTotale Then
                If VerifLotsStocks(vgIdPiece) = True Then
                    Me.Close()
                Else
                    Obj_Res_AdStocks.Message(891)
                End If
            Else
                Obj_Res_AdStocks.Message(890)
            End If
        End If
    End Sub

    Private Sub C1FGLots_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGLots.DoubleClick
        If C1FGLots.Row > 0 Then
            ' Double-clicking a data row opens the same edit dialog as the edit button.
            Me._TlbFonctions_Button2.PerformClick()
        End If
    End Sub

    Private Sub C1FGLots_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGLots.MouseDown
        'charge menu lié aux composants
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right-click puts the part, the grid and the title into globals, then attaches the
            ' shared vgMenuPiece as this form's context menu.
            vgIdPiece_Info = vgIdPiece
            vgC1FGPrGrid = C1FGLots
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub

    Private Sub _TlbFonctions_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TlbFonctions_Button1.Click
        vgTypeChoixG = 3

        Dim FEdition As New FrmEditionLigne
        FEdition.PreChargement()
        ' A new lot hides the remaining-quantity field, but txtLot7's text is still sent as
        ' qterest below.
        FEdition.txtLot7.Visible = False
        FEdition.LblLot7.Visible = False
        FEdition.txtLot4.Text = AfficheDate(0, Today)
        FEdition.txtLot5.Text = vgIdMagasin
        FEdition.txtLot6.Text = vgIdAdresse

        FEdition.ShowDialog()
        ' RetourValide is read after the modal dialog closes. The lot is written only when it is
        ' True.
        If RetourValide = True Then
            ExecuteSQL("insert into lots values(" & FcStr(FEdition.txtLot1.Text) & "," & FcStr(vgIdPiece) & "," & FcStr(FEdition.txtLot5.Text) & "," & FcStr(FEdition.txtLot6.Text) & "," & FcDate(1, FEdition.txtLot4.Text) & "," & FcDate(1, FEdition.txtLot2.Text) & "," & FcNum(FEdition.txtLot3.Text) & "," & FcNum(FEdition.txtLot7.Text) & ")")
            ' The new row is added at the end, without expiry sorting or the overdue style. Both
            ' come back only when the list is refilled.
            C1FGLots.AddItem(FEdition.txtLot1.Text & vbTab & AfficheDate(0, FEdition.txtLot2.Text) & vbTab & FEdition.txtLot5.Text & vbTab & FEdition.txtLot6.Text & vbTab & AfficheNum(4, FEdition.txtLot7.Text) & vbTab & AfficheDate(0, FEdition.txtLot4.Text) & vbTab & AfficheNum(4, FEdition.txtLot3.Text))
            C1FGLots.AutoSizeCols()
        End If
        FEdition.Close()
    End Sub

    Private Sub _TlbFonctions_Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TlbFonctions_Button2.Click
        Dim FEdition As FrmEditionLigne

        If C1FGLots.Row > 0 Then
            vgTypeChoixG = 3
            FEdition = New FrmEditionLigne
            FEdition.PreChargement()
            ' The dialog fields map as: txtLot1 lot, 2 expiry, 3 initial, 4 reception, 5 store, 6
            ' address, 7 remaining.
            FEdition.txtLot1.Text = C1FGLots.Item(C1FGLots.Row, 0)
            FEdition.txtLot2.Text = C1FGLots.Item(C1FGLots.Row, 1)
            FEdition.txtLot3.Text = C1FGLots.Item(C1FGLots.Row, 6)
            FEdition.txtLot4.Text = C1FGLots.Item(C1FGLots.Row, 5)
            FEdition.txtLot5.Text = C1FGLots.Item(C1FGLots.Row, 2)
            FEdition.txtLot6.Text = C1FGLots.Item(C1FGLots.Row, 3)
            FEdition.txtLot7.Text = C1FGLots.Item(C1FGLots.Row, 4)

            FEdition.ShowDialog()
            If RetourValide = True Then
                Dim strUpdate As String
                ' The WHERE clause reads the old lot, store and address from the grid row. That is
                ' why the grid cells are overwritten only after this statement is built.
                strUpdate = "update lots set numlotp=" & FcStr(FEdition.txtLot1.Text) & ",id_mag=" & FcStr(FEdition.txtLot5.Text) & ",id_adr=" & FcStr(FEdition.txtLot6.Text) & ",daterecept=" & FcDate(1, FEdition.txtLot4.Text) & ",dateperemp=" & FcDate(1, FEdition.txtLot2.Text) & ",qteinit=" & FcNum(FEdition.txtLot3.Text) & ",qterest=" & FcNum(FEdition.txtLot7.Text) & " where numlotp=" & FcStr(C1FGLots.Item(C1FGLots.Row, 0)) & " and id_piece=" & FcStr(vgIdPiece) & " and id_mag=" & FcStr(C1FGLots.Item(C1FGLots.Row, 2)) & " and id_adr=" & FcStr(C1FGLots.Item(C1FGLots.Row, 3))
                ExecuteSQL(strUpdate)
                C1FGLots.Item(C1FGLots.Row, 0) = FEdition.txtLot1.Text
                C1FGLots.Item(C1FGLots.Row, 1) = AfficheDate(0, FEdition.txtLot2.Text)
                C1FGLots.Item(C1FGLots.Row, 2) = FEdition.txtLot5.Text
                C1FGLots.Item(C1FGLots.Row, 3) = FEdition.txtLot6.Text
                C1FGLots.Item(C1FGLots.Row, 4) = AfficheNum(4, FEdition.txtLot7.Text)
                C1FGLots.Item(C1FGLots.Row, 5) = AfficheDate(0, FEdition.txtLot4.Text)
                C1FGLots.Item(C1FGLots.Row, 6) = AfficheNum(4, FEdition.txtLot3.Text)
                C1FGLots.AutoSizeCols()
            End If
            FEdition.Close()
        End If
    End Sub

    Private Sub _TlbFonctions_Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TlbFonctions_Button3.Click
        Dim strDelete As String

        If C1FGLots.Row > 0 Then
            If Obj_Res_AdStocks.Dialogue(892, 893) = True Then
                ' A lot is identified by lot number, part, store and address, the same key the
                ' update uses.
                strDelete = "delete from lots where numlotp=" & FcStr(C1FGLots.Item(C1FGLots.Row, 0)) & " and id_piece=" & FcStr(vgIdPiece) & " and id_mag=" & FcStr(C1FGLots.Item(C1FGLots.Row, 2)) & " and id_adr=" & FcStr(C1FGLots.Item(C1FGLots.Row, 3))
                ExecuteSQL(strDelete)
                ' The grid row is removed only after the delete has run and the user has
                ' confirmed.
                C1FGLots.RemoveItem(C1FGLots.Row)
            End If
        End If
    End Sub
End Class
