' Shows the stock lots held for the current part at the current store and address, one row per lot
' with its lot number, expiry date and remaining quantity, and lets the user enter in column 0 how
' much to take from each. The part, store, address and required total all come from shared
' globals. Load sets styles and captions, fills the grid, then applies the editor style to column
' 0. Clicking a column 0 cell opens a numeric entry form. The toolbar button closes with OK only
' when the entered quantities add up to the required total.
Imports C1.Win.C1FlexGrid
Imports DortaDor

Friend Class FrmChoixLots


    Private Sub ChoixLots_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' =====> Style
        With C1FGLots.Styles(CellStyleEnum.Editor)
            .Name = "EditionStyle"
            .ForeColor = Color.DarkRed
            .BackColor = Color.LightYellow
        End With

        'charge les toolstripes 
        Obj_Res_AdStocks.InitToolStrip(TlbLots, 1, New Short(0) {}, New Short() {27}, New Short() {22})

        LblPiece.Text = vgIdPiece & " : " & vgDesignPiece
        LblEmplacement.Text = LireChaine(782) & " : " & vgIdMagasin & " - " & vgIdAdresse
        LblQteStock.Text = LireChaine(177) & " : " & vgQteLots.ToString()

        Me.Text = LireChaine(889)
        C1FGLots.Cols(0).Caption = LireChaine(177)
        C1FGLots.Cols(1).Caption = LireChaine(887)
        C1FGLots.Cols(2).Caption = LireChaine(888)
        C1FGLots.Cols(3).Caption = LireChaine(235)

        'Init C1FlexGrid
        Init_C1FG(C1FGLots, 1)
        'remplir C1FlexGrid
        C1FGLots.AllowEditing = True
        C1FGLots.ExtendLastCol = False
        AddHandler C1FGLots.Click, AddressOf C1FGLots_Click

        RemplirC1FGLots()

        ' Styling runs after the fill because the range depends on the final row count; row 0 is
        ' the header.
        With C1FGLots.GetCellRange(1, 0, C1FGLots.Rows.Count - 1, 0)
            .Style = C1FGLots.Styles(CellStyleEnum.Editor)
        End With

    End Sub

    Private Sub RemplirC1FGLots()
        ' Ajout des données
        ' *****************

        Dim oRs_Local As DataSet
        Dim Ind As Short

        ' Cuts the grid back to its header row so a refill does not keep earlier lots.
        C1FGLots.Rows.Count = 1

        ' Sorting by expiry date ascending lists the soonest-expiring lots first.
        OuvrirDataSet("select numlotp,dateperemp,qterest from lots where id_piece=" & FcStr(vgIdPiece) & " and id_mag=" & FcStr(vgIdMagasin) & " and id_adr=" & FcStr(vgIdAdresse) & " order by dateperemp asc", oRs_Local)

        For Ind = 0 To oRs_Local.Tables(0).Rows.Count - 1
            ' The leading tab leaves column 0 empty for the user's quantity, and the three query
            ' values fill columns 1 to 3.
            C1FGLots.AddItem(vbTab & oRs_Local.Tables(0).Rows(Ind).Item(0) & vbTab & AfficheDate(0, oRs_Local.Tables(0).Rows(Ind).Item(1)) & vbTab & AfficheNum(4, oRs_Local.Tables(0).Rows(Ind).Item(2)))
        Next

        oRs_Local.Dispose()

        C1FGLots.AutoSizeCols()

    End Sub

    Private Sub _TlbLignes_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TlbLignes_Button1.Click

        Dim SommeQte As Decimal

        SommeQte = 0
        ' Moves focus off the grid before its cells are read.
        TlbLots.Select()

        ' Worked example: entries 2, blank and 3 with a required total of 5 give a sum of 5, the
        ' blank cell becomes "0", and the dialog closes with OK.
        For Ind As Short = 1 To C1FGLots.Rows.Count - 1
            If IsNumeric(C1FGLots(Ind, 0)) Then
                SommeQte = SommeQte + CType(C1FGLots(Ind, 0), Decimal)
            Else
                C1FGLots(Ind, 0) = "0" 'Réinit champs
            End If
        Next

        ' On a mismatch it shows message 518 and leaves the dialog open so the user can correct
        ' the figures.
        If vgQteLots <> SommeQte Then
            Obj_Res_AdStocks.Message(518, "")
            Exit Sub
        End If

        Me.DialogResult = DialogResult.OK

    End Sub

    Private Sub C1FGLots_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Only data cells in the quantity column open the entry form, and header row 0 is ignored.
        If C1FGLots.Row > 0 And C1FGLots.Col = 0 Then

            With New FrmLectNum
                ValObligPositive = True

                .TxtVNum.Text = C1FGLots.Item(C1FGLots.Row, 0)
                .LblVNum.Text = LireChaine(177)
                .ShowDialog()
                ' The value is written back only when the entry form reports a valid return, so
                ' cancelling keeps the previous quantity.
                If RetourValide Then C1FGLots.Item(C1FGLots.Row, 0) = .TxtVNum.Text
                .Close()
            End With

        End If

    End Sub

    Private Sub C1FGLots_ValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs)

        If C1FGLots.Col = 0 Then ' Qteces
            Try
                If Not IsNumeric(C1FGLots.Editor.Text) Then
                    C1FGLots.Editor.Text = ""
                End If
            Catch
                e.Cancel = True
            End Try
        End If

    End Sub
End Class
