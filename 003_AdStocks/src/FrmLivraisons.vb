' Shows the lines of the order held in vgIdCde so that deliveries can be received against them.
' Loading reads the order header into globals and fills the grid through RemplirC1FGLignes. The
' toolbar buttons change delivered quantities in three ways, and each one ends by refilling the
' grid. The first receives everything still outstanding on piece lines. The second passes checked
' rows to FrmReceptMult. The third opens FrmLigneLivr for the selected row. A separate validation
' button saves the order state and total and then closes the form.
Imports C1.Win.C1FlexGrid

Friend Class FrmLivraisons
	Inherits System.Windows.Forms.Form
	
	Private Sub FrmLivraisons_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        
        Dim rs As DataSet
        Dim i As Integer
        Dim StrInfoRetard As String
        
        Call Obj_Res_AdStocks.InitToolStrip(TlbLignes, 2, New Int16() {0, 2}, New Int16() {74, 27}, New Int16() {467, 22})
        Call Obj_Res_AdStocks.InitToolStrip(TlbFonctions, 3, New Int16() {0, 2, 4}, New Int16() {99, 85, 39}, New Int16() {599, 671, 213})
        Me.Text = LireChaine(502)
        ChkLivr.Text = LireChaine(503)

        ' Captions follow the tab-separated order built in RemplirC1FGLignes. Column 0 holds the
        ' check flag, 1 the line id, 2 the ordered quantity, 3 the delivered quantity, 4 the piece
        ' id (empty on non-piece lines), and 12 the delay text.
        C1FGLignes.Cols(1).Caption = LireChaine(320) 'Ligne
        C1FGLignes.Cols(2).Caption = LireChaine(325) 'Cde
        C1FGLignes.Cols(3).Caption = LireChaine(326) 'Deja livr
        C1FGLignes.Cols(4).Caption = LireChaine(28) 'Pièce
        C1FGLignes.Cols(5).Caption = LireChaine(29) 'Intitulé
        C1FGLignes.Cols(6).Caption = LireChaine(114)
        C1FGLignes.Cols(7).Caption = LireChaine(101)
        C1FGLignes.Cols(8).Caption = LireChaine(123) 'U
        C1FGLignes.Cols(9).Caption = LireChaine(338) 'Coef
        C1FGLignes.Cols(10).Caption = LireChaine(31)
        C1FGLignes.Cols(11).Caption = LireChaine(896)
        C1FGLignes.Cols(12).Caption = LireChaine(436)

        Call Init_C1FG(C1FGLignes, 2)

        ' Reads Rows(0) without a check, so the order number must exist in commandes.
        OuvrirDataSet("select id_tiers,etat_cde,v_change from commandes where n_cde=" & FcStr(vgIdCde), rs)
        vgIdTiers = rs.Tables(0).Rows(0).Item(0)
        vgEtatCde = rs.Tables(0).Rows(0).Item(1)
        vgValChange = rs.Tables(0).Rows(0).Item(2)
        rs.Dispose()

        ' State 4 is the value the validation button writes when ChkLivr is checked, so the box
        ' starts out reflecting that saved state.
        If vgEtatCde = 4 Then
            ChkLivr.CheckState = CheckState.Checked
        End If

        Call RemplirC1FGLignes()

    End Sub
    Private Sub RemplirC1FGLignes()
        Dim rs As DataSet
        Dim i As Integer
        Dim StrInfoRetard As String
        Dim s As CellStyle
        Dim CR As CellRange

        ' The same first custom style is renamed and recoloured on every refill, so repeated calls
        ' reuse a single style.
        s = C1FGLignes.Styles(CellStyleEnum.FirstCustomStyle)
        s.Name = "RetardStyle"
        s.ForeColor = Color.Red
        s.BackColor = Color.LightYellow

        ' Keeps only the header row, so each refill replaces the previous data rows instead of
        ' appending to them.
        C1FGLignes.Rows.Count = 1

        ' The code below reads fields by position: 11 is id_cptimp, 12 and 13 are the date bounds,
        ' and 14 is lib_mo.
        OuvrirDataSet("select id_ligne,type_ligne,vol_cde,qt_livr,id_piece,prix,v_remise,id_unit,vconv_u,comm,dlprev,id_cptimp,date_inf,date_sup,lib_mo from lignes " & "where n_cde=" & FcStr(vgIdCde) & " order by id_ligne", rs)

        For i = 0 To rs.Tables(0).Rows.Count - 1

            ' Delay text is built only when id_cptimp is present, in the form "value : date_inf -
            ' date_sup"; otherwise column 12 stays empty.
            If IsDBNull(rs.Tables(0).Rows(i)(11)) = True Then
                StrInfoRetard = ""
            Else
                StrInfoRetard = rs.Tables(0).Rows(i)(11) & " : " & AfficheDate(0, rs.Tables(0).Rows(i)(12)) & " - " & AfficheDate(0, rs.Tables(0).Rows(i)(13))
            End If

            ' For type_ligne 0 the row shows the piece id and its looked-up designation. Any other
            ' type leaves column 4 empty and shows lib_mo in column 5. The handlers rely on that
            ' empty column 4 to tell the two kinds of line apart.
            If rs.Tables(0).Rows(i)(1) = 0 Then
                C1FGLignes.AddItem(CStr(False) & vbTab & rs.Tables(0).Rows(i)(0) & vbTab & AfficheNum(4, rs.Tables(0).Rows(i)(2)) & vbTab & AfficheNum(4, rs.Tables(0).Rows(i)(3)) & vbTab & rs.Tables(0).Rows(i)(4) & vbTab & LireDesignPiece(rs.Tables(0).Rows(i)(4)) & vbTab & AfficheNum(7, rs.Tables(0).Rows(i)(5)) & vbTab & AfficheNum(5, rs.Tables(0).Rows(i)(6)) & vbTab & rs.Tables(0).Rows(i)(7) & vbTab & AfficheNum(5, rs.Tables(0).Rows(i)(8)) & vbTab & rs.Tables(0).Rows(i)(9) & vbTab & AfficheDate(0, rs.Tables(0).Rows(i)(10)) & vbTab & StrInfoRetard)

            Else

                C1FGLignes.AddItem(CStr(False) & vbTab & rs.Tables(0).Rows(i)(0) & vbTab & AfficheNum(4, rs.Tables(0).Rows(i)(2)) & vbTab & AfficheNum(4, rs.Tables(0).Rows(i)(3)) & vbTab & "" & vbTab _
                                   & rs.Tables(0).Rows(i)(14) & vbTab & AfficheNum(7, rs.Tables(0).Rows(i)(5)) & vbTab & AfficheNum(5, rs.Tables(0).Rows(i)(6)) & vbTab & rs.Tables(0).Rows(i)(7) & vbTab _
                                   & AfficheNum(5, rs.Tables(0).Rows(i)(8)) & vbTab & rs.Tables(0).Rows(i)(9) & vbTab & AfficheDate(0, rs.Tables(0).Rows(i)(10)) & vbTab & StrInfoRetard)

            End If

            ' Colours columns 2 to 4 of the row just added when the line is under-delivered. For
            ' example, 10 ordered and 4 delivered is highlighted, while 10 and 10, or 10 and 12,
            ' are not.
            If rs.Tables(0).Rows(i)(3) < rs.Tables(0).Rows(i)(2) Then
                CR = C1FGLignes.GetCellRange(C1FGLignes.Rows.Count - 1, 2, C1FGLignes.Rows.Count - 1, 4)
                CR.Style = s
            End If
        Next i
        rs.Dispose()
        C1FGLignes.AutoSizeCols()
    End Sub

    ''' <summary>
    ''' Index is the button's position among all the strip's items, which is why the cases are 0, 2
    ''' and 4 rather than consecutive.
    ''' </summary>
    Private Sub TlbFonctions_ButtonClick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles _TlbFonctions_Button3.Click, _TlbFonctions_Button2.Click, _TlbFonctions_Button1.Click
        Dim Btn As ToolStripItem = CType(eventSender, ToolStripItem)
        Dim Index As Integer = Btn.Owner.Items.IndexOf(Btn)
        Dim LigneLivr As DataSet
        Dim i As Int16
        Dim TouteLaCdeEstLivr As Boolean
        Dim RowExamined As Int16
        Dim QteRestant As Decimal
        Dim FrmReceptMult As FrmReceptMult

        Select Case Index
            Case 0 'Bon de livraison
                If Obj_Res_AdStocks.Dialogue(842, 843, "", "", "", "") = True Then
                    TouteLaCdeEstLivr = True

                    ' Row 0 is the header, so the loop starts at 1. Non-piece lines are never
                    ' received here; if one is still outstanding, the order is marked incomplete.
                    ' A piece line is received for the difference, using column 9 as the
                    ' coefficient. For example, 10 ordered and 4 delivered passes 6.
                    For i = 1 To C1FGLignes.Rows.Count - 1
                        If Trim(C1FGLignes(i, 4)) = "" Then
                            If CDec(C1FGLignes(i, 2)) > CDec(C1FGLignes(i, 3)) Then
                                TouteLaCdeEstLivr = False
                            End If
                        Else
                            If CDec(C1FGLignes(i, 2)) > CDec(C1FGLignes(i, 3)) Then
                                If ReceptionLigne(C1FGLignes(i, 1), C1FGLignes(i, 4), CDec(C1FGLignes(i, 2)) - CDec(C1FGLignes(i, 3)), C1FGLignes(i, 9), True, "", "") = False Then
                                    TouteLaCdeEstLivr = False
                                End If
                            End If
                        End If
                    Next i

                    ' Refreshing shows the new delivered quantities and resets the selection to
                    ' the first data row.
                    RemplirC1FGLignes()
                    C1FGLignes.Select(1, 0, True)

                    ' Checking ChkLivr changes only the screen. The order state is written later
                    ' by the validation button.
                    If TouteLaCdeEstLivr = False Then
                        Obj_Res_AdStocks.Message(600, "")
                    Else
                        ChkLivr.CheckState = CheckState.Checked
                    End If
                End If
            Case 2 'Réception multiple
                ' Saved before the refill so the same row can be reselected afterwards.
                RowExamined = C1FGLignes.Row

                FrmReceptMult = New FrmReceptMult

                For i = 1 To C1FGLignes.Rows.Count - 1
                    ' Only checked rows with a positive remaining quantity are passed on. In the
                    ' row sent to FrmReceptMult, the remaining quantity takes the place of the
                    ' delivered one.
                    If C1FGLignes(i, 0) = True Then
                        QteRestant = CDec(C1FGLignes(i, 2)) - C1FGLignes(i, 3)
                        If QteRestant > 0 Then
                            FrmReceptMult.C1FGLignes.AddItem(C1FGLignes(i, 1) & vbTab & C1FGLignes(i, 2) & vbTab & QteRestant & vbTab & C1FGLignes(i, 4) & vbTab & C1FGLignes(i, 5) & vbTab _
                                                             & C1FGLignes(i, 6) & vbTab & C1FGLignes(i, 7) & vbTab & C1FGLignes(i, 8) & vbTab & C1FGLignes(i, 9))
                        End If
                    End If
                Next i

                ' A count above 1 means at least one data row beyond the header. Otherwise nothing
                ' qualifies and the user only hears a beep.
                If FrmReceptMult.C1FGLignes.Rows.Count > 1 Then
                    FrmReceptMult.ShowDialog()
                    ' The grid is refreshed only when the global RetourValide is true after the
                    ' dialog closes.
                    If RetourValide = True Then
                        RemplirC1FGLignes()
                        C1FGLignes.Select(RowExamined, 0, True)
                        If FrmReceptMult.boolToutBienRecu = False Then
                            Obj_Res_AdStocks.Message(600, "")
                        End If
                    End If
                Else
                    Beep()
                End If

                FrmReceptMult.Dispose()

            Case 4 'Réception

                ' A data row must be selected, because row 0 is the header.
                If C1FGLignes.Row <= 0 Then
                    Beep()
                    Obj_Res_AdStocks.Message(282, "")
                    Exit Sub
                End If

                ' These globals are set before FrmLigneLivr is created: type 1 for a line with no
                ' piece, and type 0 together with vgIdPiece for a piece line.
                If Trim(C1FGLignes(C1FGLignes.Row, 4)) = "" Then
                    vgTypeLigneCde = 1
                Else
                    vgTypeLigneCde = 0
                    vgIdPiece = C1FGLignes(C1FGLignes.Row, 4)
                End If

                vgFrmLigneLivr = New FrmLigneLivr

                RowExamined = C1FGLignes.Row

                ' For non-piece lines, TxtPieces10 to 21 are filled. The remaining quantity is
                ' ordered minus delivered, floored at 0, so 5 ordered and 7 delivered shows 0.
                If vgTypeLigneCde = 1 Then
                    vgFrmLigneLivr.TxtPieces10.Text = C1FGLignes(C1FGLignes.Row, 1)
                    vgFrmLigneLivr.TxtPieces11.Text = C1FGLignes(C1FGLignes.Row, 5)
                    vgFrmLigneLivr.TxtPieces12.Text = C1FGLignes(C1FGLignes.Row, 2)
                    vgFrmLigneLivr.TxtPieces13.Text = C1FGLignes(C1FGLignes.Row, 3)
                    vgFrmLigneLivr.TxtPieces14.Text = CDec(vgFrmLigneLivr.TxtPieces12.Text) - CDec(vgFrmLigneLivr.TxtPieces13.Text)

                    If CDec(vgFrmLigneLivr.TxtPieces14.Text) < 0 Then
                        vgFrmLigneLivr.TxtPieces14.Text = "0"
                    End If

                    vgFrmLigneLivr.TxtPieces20.Text = C1FGLignes(C1FGLignes.Row, 6)
                    vgFrmLigneLivr.TxtPieces21.Text = C1FGLignes(C1FGLignes.Row, 7)

                    ' Invoiced quantity and amount are not in the grid, so they are read again
                    ' from lignes. A type_ligne of 1 checks RdbType0; any other value checks
                    ' RdbType1.
                    OuvrirDataSet("select qtefact,mt_fact,type_ligne from lignes where n_cde=" & FcStr(vgIdCde) & " and id_ligne =" & C1FGLignes(C1FGLignes.Row, 1), LigneLivr)

                    vgFrmLigneLivr.TxtPieces16.Text = AfficheNum(4, LigneLivr.Tables(0).Rows(0)(0))
                    vgFrmLigneLivr.TxtPieces17.Text = AfficheNum(4, LigneLivr.Tables(0).Rows(0)(1))

                    If LigneLivr.Tables(0).Rows(0)(2) = 1 Then
                        vgFrmLigneLivr.RdbType0.Checked = True
                    Else
                        vgFrmLigneLivr.RdbType1.Checked = True
                    End If

                    LigneLivr.Dispose()

                Else
                    ' Piece lines use the TxtPieces0 to 9 and 18 to 19 boxes, with the same
                    ' floored remaining quantity in TxtPieces6.
                    vgFrmLigneLivr.TxtPieces0.Text = C1FGLignes(C1FGLignes.Row, 1)
                    vgFrmLigneLivr.TxtPieces1.Text = vgIdPiece
                    vgFrmLigneLivr.TxtPieces2.Text = C1FGLignes(C1FGLignes.Row, 2)
                    vgFrmLigneLivr.TxtPieces3.Text = C1FGLignes(C1FGLignes.Row, 8)
                    vgFrmLigneLivr.TxtPieces4.Text = C1FGLignes(C1FGLignes.Row, 9)
                    vgFrmLigneLivr.TxtPieces5.Text = C1FGLignes(C1FGLignes.Row, 3)
                    vgFrmLigneLivr.TxtPieces6.Text = CDec(vgFrmLigneLivr.TxtPieces2.Text) - CDec(vgFrmLigneLivr.TxtPieces5.Text)

                    If CDec(vgFrmLigneLivr.TxtPieces6.Text) < 0 Then
                        vgFrmLigneLivr.TxtPieces6.Text = "0"
                    End If

                    vgFrmLigneLivr.TxtPieces18.Text = C1FGLignes(C1FGLignes.Row, 6)
                    vgFrmLigneLivr.TxtPieces19.Text = C1FGLignes(C1FGLignes.Row, 7)

                    OuvrirDataSet("select qtefact,mt_fact from lignes where n_cde=" & FcStr(vgIdCde) & " and id_ligne =" & C1FGLignes(C1FGLignes.Row, 1), LigneLivr)

                    vgFrmLigneLivr.TxtPieces8.Text = AfficheNum(4, LigneLivr.Tables(0).Rows(0)(0))
                    vgFrmLigneLivr.TxtPieces9.Text = AfficheNum(4, LigneLivr.Tables(0).Rows(0)(1))

                    LigneLivr.Dispose()
                End If

                vgFrmLigneLivr.ShowDialog()
                vgFrmLigneLivr.Dispose()

                ' The grid is refilled whatever the dialog did, then the remembered row is
                ' reselected.
                RemplirC1FGLignes()

                C1FGLignes.Select(RowExamined, 0, True)

        End Select
    End Sub
    Private Sub TlbLignes_ButtonClick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles _TlbLignes_Button3.Click, _TlbLignes_Button2.Click, _TlbLignes_Button1.Click
        Dim Btn As ToolStripItem = CType(eventSender, ToolStripItem)
        Dim Index As Integer = Btn.Owner.Items.IndexOf(Btn)
        Dim LigneLivr As DataSet
        Dim NewEtatCde As Int16

        Select Case Index
            Case 0
                vgIdTiers_Info = vgIdTiers
                Dim FrmInfoTiers As frmInformationTiers
                FrmInfoTiers = New frmInformationTiers
                FrmInfoTiers.ShowDialog()
                FrmInfoTiers.Dispose()
            Case 2 'valider livraison
                ' The checkbox alone decides the saved state: 4 when checked, 3 otherwise.
                If ChkLivr.CheckState = CheckState.Checked Then
                    NewEtatCde = 4
                Else
                    NewEtatCde = 3
                End If
                ' The total is the sum of price times ordered quantity, less the discount
                ' percentage. For example, price 20, quantity 3 and discount 10 gives 20*3*0.9 =
                ' 54.
                OuvrirDataSet("select sum(prix*vol_cde*(1-(v_remise/100))) from lignes where n_cde=" & FcStr(vgIdCde), LigneLivr)
                ExecuteSQL("update commandes set etat_cde=" & NewEtatCde & ",mt_cde=" & FcNum(LigneLivr.Tables(0).Rows(0)(0)) & " where n_cde=" & FcStr(vgIdCde))
                LigneLivr.Dispose()
                Me.Close()
        End Select

    End Sub


    ''' <summary>
    ''' A click in column 0 of a data row toggles that row's check flag.
    ''' </summary>
    Private Sub C1FGLignes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGLignes.Click
        If C1FGLignes.Col = 0 And C1FGLignes.Row > 0 Then
            C1FGLignes.Item(C1FGLignes.Row, 0) = Not (C1FGLignes.Item(C1FGLignes.Row, 0))
        End If
    End Sub

    Private Sub C1FGLignes_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGLignes.DoubleClick
        Dim i As Int16
        ' A double-click on the header cell of column 0 inverts every row's flag. Anywhere else it
        ' fires the same handler as the toolbar's _TlbFonctions_Button3.
        If C1FGLignes.MouseCol = 0 And C1FGLignes.MouseRow = 0 Then
            For i = 1 To C1FGLignes.Rows.Count - 1
                C1FGLignes(i, 0) = Not (C1FGLignes(i, 0))
            Next i
        Else
            _TlbFonctions_Button3.PerformClick()
        End If
    End Sub

    Private Sub C1FGLignes_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGLignes.MouseDown
        ' This uses the currently selected row, not the row under the mouse. It publishes the
        ' piece id, the grid and the title in globals for vgMenuPiece, then attaches that menu to
        ' the form.
        If e.Button = Windows.Forms.MouseButtons.Right And C1FGLignes.Row > 0 Then
            vgIdPiece_Info = C1FGLignes(C1FGLignes.Row, 4)
            vgC1FGPrGrid = C1FGLignes
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub
End Class
