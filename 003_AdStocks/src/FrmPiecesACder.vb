Friend Class FrmPiecesACder

    Private Sub FrmPiecesACder_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The toolbar is set up first because the button handler picks its action by item
        ' position: 0 prints and 2 closes.
        Obj_Res_AdStocks.InitToolStrip(TlbLignes, 2, New Short() {0, 2}, New Short() {26, 27}, New Short() {21, 22})

        ' Mettre ici le titre de la fenetre
        Me.Text = LireChaine(807)

        'Mise en place des libellés des radioboutons de filtre
        RdbFiltre0.Text = LireChaine(469)
        RdbFiltre1.Text = LireChaine(470)
        RdbFiltre2.Text = LireChaine(246)

        'Mise des libellés des côtés gauche et droit de la
        FraFam.Text = strTabVocab(9) & " / " & strTabVocab(8)

        ' "*" means no family restriction, so the first fill lists pieces of every family; an
        ' empty box would keep only pieces with no group.
        TxtFam0.Text = "*"

        'Mise en place des libellés de colonnes du C1FG-DLignes
        C1FGLignes.Cols(0).Caption = LireChaine(28)
        C1FGLignes.Cols(1).Caption = LireChaine(29)
        C1FGLignes.Cols(2).Caption = LireChaine(204)
        C1FGLignes.Cols(3).Caption = LireChaine(471)
        C1FGLignes.Cols(4).Caption = LireChaine(115)
        C1FGLignes.Cols(5).Caption = LireChaine(117)
        C1FGLignes.Cols(6).Caption = LireChaine(118)

        Init_C1FG(C1FGLignes, 2)

        ' The first fill reads TxtFam0 and the radio buttons, so it must run after the default
        ' above and the grid setup.
        RemplirVsFPieces()

    End Sub

    'Remplissage du C1FG selon les critères (Familles et Sous-Familles)
    Private Sub RemplirVsFPieces()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Dim Set_VsFPieces As DataSet = Nothing

        Dim SQL_Redac As String

        ' The family clause has three cases. An empty group selects rows whose id_grfp is null,
        ' and "*" adds no filter. Any other group filters on the group alone when the subfamily is
        ' "*", or on both. For example, group "A" with subfamily "*" gives "where id_grfp=" &
        ' FcStr("A").
        If TxtFam0.Text = "" Then
            SQL_Redac = "where id_grfp is null"
        ElseIf TxtFam0.Text = "*" Then
            SQL_Redac = ""
        Else
            If TxtFam1.Text = "*" Then
                SQL_Redac = "where id_grfp=" & FcStr(TxtFam0.Text)
            Else
                SQL_Redac = "where id_grfp=" & FcStr(TxtFam0.Text) & " and id_fp=" & FcStr(TxtFam1.Text)
            End If
        End If

        ' Each filter branch appends one more condition, so an empty clause becomes "where " and a
        ' filled one gets " and ". For example, "*" with RdbFiltre0 yields "where qt_da > 0".
        If SQL_Redac = "" Then
            SQL_Redac = "where "
        Else
            SQL_Redac = SQL_Redac & " and "
        End If

        ' Each option picks the source. Option 0 reads pieces with a positive qt_da, by piece id.
        ' Option 1 joins dempieces rows whose qt_cde is below qte, ordered by d_besoin. Option 2
        ' joins besoins, ordered by dbes. Only the third column differs, so the grid layout stays
        ' the same.
        If RdbFiltre0.Checked Then
            SQL_Redac = SQL_Redac & "qt_da > 0"
            OuvrirDataSet("select id_piece,des_piece,qt_da,seuil,qte_stock,qt_pcde,qt_cde from pieces " & SQL_Redac & " order by id_piece", Set_VsFPieces)
        ElseIf RdbFiltre1.Checked Then
            SQL_Redac = SQL_Redac & "pieces.id_piece=dempieces.id_piece and dempieces.qt_cde<dempieces.qte"
            OuvrirDataSet("select dempieces.id_piece,des_piece,qte,seuil,qte_stock,qt_pcde,pieces.qt_cde from pieces,dempieces " & SQL_Redac & " order by dempieces.d_besoin", Set_VsFPieces)
        Else
            SQL_Redac = SQL_Redac & "pieces.id_piece=besoins.id_piece"
            OuvrirDataSet("select besoins.id_piece,des_piece,qte_mvt,seuil,qte_stock,qt_pcde,qt_cde from pieces,besoins " & SQL_Redac & " order by besoins.dbes", Set_VsFPieces)
        End If

        ' Every query returns seven columns in the same order, matching the count 7 and the index
        ' and type arrays here; changing a select list means changing these arrays too.
        RemplirC1FG_DS(C1FGLignes, Set_VsFPieces, 1, 0, 7, New Short() {0, 1, 2, 3, 4, 5, 6}, New Char() {"T"c, "T"c, "N"c, "S"c, "S"c, "S"c, "S"c}, True)

        Set_VsFPieces.Dispose()

        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub FrmPiecesACder_Resize(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Resize

        ' Any error from sizing the grid is ignored, so a resize never interrupts the form.
        On Error Resume Next

        ' The grid keeps its left and top offsets and stretches to the right and bottom edges of
        ' the client area.
        C1FGLignes.Width = Me.ClientSize.Width - C1FGLignes.Left
        C1FGLignes.Height = Me.ClientSize.Height - C1FGLignes.Top

    End Sub

    ''' <summary>
    ''' Clicking any filter option reloads the grid at once with the new choice.
    ''' </summary>
    Private Sub RdbFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RdbFiltre2.Click, RdbFiltre1.Click, RdbFiltre0.Click

        RemplirVsFPieces()

    End Sub

    Private Sub TlbLignes_ButtonClick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles _TlbLignes_Button3.Click, _TlbLignes_Button2.Click, _TlbLignes_Button1.Click

        Dim Bouton As ToolStripItem = CType(eventSender, ToolStripItem)

        ' Positions other than 0 and 2 do nothing.
        Select Case Bouton.Owner.Items.IndexOf(Bouton)

            Case 0
                ' Printing needs vgUtilImprime equal to 1 and at least one data row. Row 0 is the
                ' header, since the loops below start at 1. Only the missing permission beeps.
                If vgUtilImprime = 1 Then
                    If C1FGLignes.Rows.Count > 1 Then
                        With ObjImpression

                            .IdFonction = 2

                            ' ParamLong repeats the family rules of the query, written in the
                            ' {table.field} form passed to the print object.
                            If TxtFam0.Text <> "*" Then

                                If TxtFam0.Text = "" Then
                                    .ParamLong = "isnull({pieces.id_fp})"
                                Else
                                    If TxtFam1.Text = "*" Then
                                        .ParamLong = "({pieces.id_grfp} = """ & TxtFam0.Text & """)"
                                    Else
                                        .ParamLong = "({pieces.id_grfp} = """ & TxtFam0.Text & """ AND {pieces.id_fp} = """ & TxtFam1.Text & """)"
                                    End If
                                End If

                            Else

                                .ParamLong = ""

                            End If

                            ' Filter 0 mirrors the qt_da condition. Other filters list each
                            ' displayed piece id joined by OR, wrapped in parentheses after a
                            ' family condition so the AND covers the whole list. For example,
                            ' family "A" with rows P1 and P2 gives ... AND (({pieces.id_piece} =
                            ' "P1") OR ({pieces.id_piece} = "P2")).
                            If RdbFiltre0.Checked Then

                                If .ParamLong = "" Then
                                    .ParamLong = "{pieces.qt_da}>0"
                                Else
                                    .ParamLong = .ParamLong & " AND {pieces.qt_da}>0"
                                End If

                            Else

                                Dim Balise_PC As Boolean

                                If .ParamLong = "" Then
                                    Balise_PC = False
                                Else
                                    Balise_PC = True
                                    .ParamLong = .ParamLong & " AND ("
                                End If

                                For Cpt As Integer = 1 To C1FGLignes.Rows.Count - 1
                                    .ParamLong = .ParamLong & "({pieces.id_piece} = """ & C1FGLignes.Item(Cpt, 0) & """)"
                                    If Cpt <> C1FGLignes.Rows.Count - 1 Then
                                        .ParamLong = .ParamLong & " OR "
                                    End If
                                Next

                                If Balise_PC Then .ParamLong = .ParamLong & ")"

                            End If

                            ' ParamCourt narrows printing to the selected row's piece when a data
                            ' row is selected; otherwise it equals the long formula.
                            If C1FGLignes.Row > 0 Then
                                .ParamCourt = "({pieces.id_piece} = """ & C1FGLignes.Item(C1FGLignes.Row, 0) & """)"
                            Else
                                .ParamCourt = .ParamLong
                            End If

                            .Titre = LireChaine(331)

                            .Imprime()

                        End With
                    End If
                Else
                    Beep()
                End If

            Case 2
                Close()

        End Select

    End Sub

    Private Sub CmdGrFam0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdGrFam0.Click

        Dim _FrmChoixDArbo As FrmChoixDArbo

        ' NumDElem is a shared variable set before the dialog opens; the result comes back through
        ' RetourValide and other shared variables.
        NumDElem = 6

        _FrmChoixDArbo = New FrmChoixDArbo
        _FrmChoixDArbo.ShowDialog()

        ' Choice 0 takes the group and family from vgIdGroupe and vgIdFamille, choice 1 sets both
        ' to "*", and any other choice empties both, meaning pieces with no group.
        If RetourValide Then
            If _FrmChoixDArbo.RdbChoix0.Checked Then
                TxtFam0.Text = vgIdGroupe
                TxtFam1.Text = vgIdFamille
            Else
                If _FrmChoixDArbo.RdbChoix1.Checked Then
                    TxtFam0.Text = "*"
                    TxtFam1.Text = "*"
                Else
                    TxtFam0.Text = ""
                    TxtFam1.Text = ""
                End If
            End If
        End If

        ' The dialog's radio buttons are read before it is closed and disposed.
        _FrmChoixDArbo.Close()
        _FrmChoixDArbo.Dispose()

        ' The grid reloads only when the dialog returned a valid choice.
        If RetourValide Then

            RemplirVsFPieces()

        End If

    End Sub

    Private Sub CmdGrFam1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdGrFam1.Click

        Dim _FrmDArboElem As FrmDArboElem

        NumDElem = 6

        ' SelectGroupe is set before the dialog opens; on a valid return its two labels become the
        ' group and subfamily filters.
        SelectGroupe = True

        _FrmDArboElem = New FrmDArboElem
        _FrmDArboElem.ShowDialog()

        If RetourValide Then
            TxtFam0.Text = _FrmDArboElem.LblChoix0.Text
            TxtFam1.Text = _FrmDArboElem.LblChoix1.Text
        End If

        _FrmDArboElem.Close()
        _FrmDArboElem.Dispose()

        If RetourValide Then

            RemplirVsFPieces()

        End If

    End Sub

    Private Sub C1FGLignes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGLignes.MouseDown
        ' A right click on a data row stores the piece id, the grid and the title in shared
        ' variables and then attaches vgMenuPiece. The menu stays set on the form afterwards.
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGLignes.Row > 0 Then
            vgIdPiece_Info = CStr(C1FGLignes.Item(C1FGLignes.Row, 0))
            vgC1FGPrGrid = C1FGLignes
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub
End Class
