''' <summary>
''' A selection dialog that lists rows of the elements table in a grid and returns the id of the row
''' the user picks. Two filters combine in RemplirVsFEquip: a group/family restriction held in
''' TxtFam0/TxtFam1 (set from FrmChoixDArbo), and a LIKE match on id or description built from
''' TxtChamp and the radio buttons. Each filter change rebuilds the SQL and refills the grid.
''' Picking a row, by button or double-click, puts its id in vgIdElem_Info, sets the shared
''' RetourValide flag and closes with OK. Cancel clears RetourValide.
''' </summary>
Friend Class FrmChercheEquip
    Inherits System.Windows.Forms.Form


    Private Sub CmdFam_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFam.Click
        NumDElem = 1

        Dim FrmTmp As New FrmChoixDArbo()

        FrmTmp.ShowDialog()

        ' RetourValide is shared state, set by the chooser and read after ShowDialog returns. The
        ' first option takes the chosen group and family, the second clears both to "*" (no
        ' restriction), and any other choice yields group "" with family "*", which the query
        ' turns into "id_grpfam is null".
        If RetourValide Then
            If FrmTmp.RdbChoix0.Checked Then
                TxtFam0.Text = vgIdGroupe
                TxtFam1.Text = vgIdFamille
            Else
                If FrmTmp.RdbChoix1.Checked Then
                    TxtFam0.Text = "*"
                    TxtFam1.Text = "*"
                Else
                    TxtFam0.Text = ""
                    TxtFam1.Text = "*"
                End If
            End If
        End If
        FrmTmp.Close()
        FrmTmp.Dispose()

        ' The grid is refilled only after a confirmed choice, so cancelling keeps the current
        ' list.
        If RetourValide Then
            RemplirVsFEquip()
        End If
    End Sub


    Private Sub FrmChercheEquip_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Text = LireChaine(818)

        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)

        LblFiltre0.Text = strTabVocab(5)
        LblFiltre1.Text = LireChaine(296)

        RdbFiltre0.Text = strTabVocab(13)
        RdbFiltre1.Text = LireChaine(29)
        RdbSup0.Text = LireChaine(297)
        RdbSup1.Text = LireChaine(298)
        RdbSup2.Text = LireChaine(299)

        C1FGDesti.Cols(0).Caption = strTabVocab(13)
        C1FGDesti.Cols(1).Caption = LireChaine(29)
        C1FGDesti.Cols(2).Caption = strTabVocab(6)
        C1FGDesti.Cols(3).Caption = strTabVocab(5)

        Init_C1FG(C1FGDesti, 2)


        ' "*" in both boxes means no family restriction, so the first fill lists every element.
        TxtFam0.Text = "*"
        TxtFam1.Text = "*"

        RemplirVsFEquip()
    End Sub


    Private Sub RemplirVsFEquip()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Dim RsTmp As DataSet = Nothing
        Dim StrWhere As String = ""
        Dim strChamp As String = ""

        ' Traced cases: group "*" adds no clause, group "G" with family "F" filters on both, group
        ' "G" with family "*" filters on group only, and group "" with family "*" selects elements
        ' with no group.
        If TxtFam0.Text <> "*" Then
            If TxtFam1.Text <> "*" Then
                StrWhere = "where id_grpfam = " & FcStr(TxtFam0.Text) & " and id_felem=" & FcStr(TxtFam1.Text)
            Else
                If TxtFam0.Text <> "" Then
                    StrWhere = "where id_grpfam = " & FcStr(TxtFam0.Text)
                Else
                    StrWhere = "where id_grpfam is null"
                End If
            End If
        End If

        If TxtChamp.Text <> "" Then
            If RdbFiltre0.Checked Then
                strChamp = "elements.id_elem"
            Else
                If RdbFiltre1.Checked Then
                    strChamp = "des_elem"
                End If
            End If

            strChamp = strChamp & " like "

            ' With TxtChamp = "AB", RdbSup0 gives "%AB%" (contains), RdbSup1 gives "AB%" (starts
            ' with), and otherwise "%AB" (ends with).
            If RdbSup0.Checked Then
                strChamp = strChamp & FcStr("%" & TxtChamp.Text & "%")
            Else
                If RdbSup1.Checked Then
                    strChamp = strChamp & FcStr(TxtChamp.Text & "%")
                Else
                    strChamp = strChamp & FcStr("%" & TxtChamp.Text)
                End If
            End If
        End If

        ' The text condition is joined to any family clause with "and", or becomes the whole where
        ' clause on its own.
        If strChamp <> "" Then
            If StrWhere = "" Then
                StrWhere = "where " & strChamp
            Else
                StrWhere = StrWhere & " and " & strChamp
            End If
        End If

        OuvrirDataSet("select id_elem,des_elem,id_grpfam,id_felem from elements " & StrWhere & " order by id_elem", RsTmp)

        RemplirC1FG_DS(C1FGDesti, RsTmp, 1, 0, 4, New Short() {0, 1, 2, 3}, New Char() {"T"c, "T"c, "T"c, "T"c}, True)
        RsTmp.Dispose()

        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub


    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        ' A selected row above 0 is required. The dialog still closes with OK when none is
        ' selected, so callers must test RetourValide rather than the dialog result.
        If C1FGDesti.Row > 0 Then
            vgIdElem_Info = CStr(C1FGDesti.Item(C1FGDesti.Row, 0))
            RetourValide = True
        Else
            RetourValide = False
        End If

        Me.DialogResult = DialogResult.OK
    End Sub
    Private Sub RdbFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RdbFiltre1.Click, RdbFiltre0.Click
        ' The grid is refilled only when the clicked button ends up checked.
        If eventSender.Checked Then
            RemplirVsFEquip()
        End If
    End Sub
    Private Sub RdbSup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RdbSup0.Click, RdbSup1.Click, RdbSup2.Click
        If eventSender.Checked Then
            RemplirVsFEquip()
        End If
    End Sub
    Private Sub TxtChamp_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtChamp.GotFocus
        ' While the filter text is being typed, both buttons stay disabled. They are re-enabled on
        ' Leave, after the grid has been refilled with the new text.
        CmdVA0.Enabled = False
        CmdVA1.Enabled = False
    End Sub


    Private Sub TxtChamp_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtChamp.KeyPress
        Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
        ' Enter moves focus to the grid, which raises Leave and so applies the filter. Setting the
        ' key to 0 marks it handled, so the Enter is swallowed.
        If KeyAscii = 13 Then
            KeyAscii = 0
            C1FGDesti.Select()
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TxtChamp_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtChamp.Leave
        RemplirVsFEquip()
        CmdVA0.Enabled = True
        CmdVA1.Enabled = True
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        RetourValide = False
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub C1FGDesti_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGDesti.DoubleClick
        ' A double-click reuses the OK logic, so it picks the current row and closes the dialog.
        CmdVa0_Click(CmdVA0, New System.EventArgs())
    End Sub
End Class
