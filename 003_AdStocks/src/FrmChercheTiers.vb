' Lets the user search the tiers table and pick one row, then closes through DialogResult. On load
' it sets captions, fills the C1Cbo_Metiers combo and the grid. Each filter change rebuilds a SQL
' where clause in RemplirC1FGTiers and refills the grid: a radio-button click, leaving the text
' box or leaving the combo. The OK button or a grid double-click stores the first column of the
' current row in vgIdTiers and sets RetourValide, which the caller reads once the form closes.
Option Strict Off
Option Explicit On
Friend Class FrmChercheTiers
	Inherits System.Windows.Forms.Form

    Private Sub FrmChercheTiers_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        'Initialisation des boutons

        Declarations.Obj_Res_AdStocks.InitBouton(CmdVA0, 2)
        Declarations.Obj_Res_AdStocks.InitBouton(CmdVA1, 3)

        ' Initialisation des libellés, info-bulles, messages.
        Me.Text = Declarations.LireChaine(898)

        LblFiltre1.Text = Declarations.LireChaine(89)
        LblFiltre4.Text = Declarations.LireChaine(296)

        RdbFiltre0.Text = Declarations.LireChaine(28)
        RdbFiltre1.Text = Declarations.LireChaine(88)
        RdbFiltre2.Text = Declarations.LireChaine(92)
        RdbFiltre3.Text = Declarations.LireChaine(93)
        RdbFiltre4.Text = Declarations.LireChaine(95)

        RdbSup0.Text = Declarations.LireChaine(297)
        RdbSup1.Text = Declarations.LireChaine(298)
        RdbSup2.Text = Declarations.LireChaine(299)

        'Initialisation des trames avec libellés SELON entête de colonnes en Fr ou en Ang 

        C1FGTiers.Cols(0).Caption = Declarations.LireChaine(28)
        C1FGTiers.Cols(1).Caption = Declarations.LireChaine(88)
        C1FGTiers.Cols(2).Caption = Declarations.LireChaine(92)
        C1FGTiers.Cols(3).Caption = Declarations.LireChaine(93)
        C1FGTiers.Cols(4).Caption = Declarations.LireChaine(95)
        C1FGTiers.Cols(5).Caption = Declarations.LireChaine(435)

        Declarations.Init_C1FG(C1FGTiers, CShort(1))

        Declarations.RemplirC1Combo(C1Cbo_Metiers, Declarations.LireChaine(89), "metiers_tiers", 2, Declarations.LireChaine(28) & ";" & Declarations.LireChaine(29), "*", "", "id_mt", True, True)
        ' The first fill uses whatever the combo holds right after RemplirC1Combo, before the user
        ' has touched any filter.
        RemplirC1FGTiers()
        Me.Left = 0
        ' Spans the full primary-screen width; the Resize handler then lays out the grid and
        ' buttons to match.
        Me.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
    End Sub

    Private Sub FrmChercheTiers_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Any layout error is ignored, so resizing the form to a very small size never interrupts
        ' it.
        On Error Resume Next
        C1FGTiers.Height = Me.ClientSize.Height - C1FGTiers.Top - CmdVA0.Height - 10
        C1FGTiers.Width = Me.ClientSize.Width - C1FGTiers.Left
        CmdVA0.Top = C1FGTiers.Top + C1FGTiers.Height + 5
        CmdVA1.Top = CmdVA0.Top
        ' Centers the pair: a 1000-wide form puts CmdVA0 at 450 and CmdVA1 at 550.
        CmdVA0.Left = (Me.Width / 2 - 50)
        CmdVA1.Left = CmdVA0.Left + 100
    End Sub

    Private Sub RemplirC1FGTiers()

        Dim w_filtre0 As String
        Dim w_lib_filtre1 As String
        Dim w_ds As DataSet

        Me.Cursor = Cursors.WaitCursor

        w_lib_filtre1 = ""

        'Init du filtre 0
        If C1Cbo_Metiers.SelectedIndex = 0 Then
            w_filtre0 = "where id_tiers not in (select id_tiers from metiers_de)"
        Else
            If C1Cbo_Metiers.SelectedIndex = 1 Or C1Cbo_Metiers.SelectedIndex = -1 Then
                w_filtre0 = ""
            Else
                w_filtre0 = "where id_tiers in (select id_tiers from metiers_de where id_mt=" & Declarations.FcStr(C1Cbo_Metiers.Text) & ")"
            End If
        End If

        ' Traitement du champ de recherche

        If TxtChamp.Text <> "" Then
            If RdbFiltre0.Checked Then
                w_lib_filtre1 = "tiers.id_tiers"
            Else
                If RdbFiltre1.Checked Then
                    w_lib_filtre1 = "nom_tiers"
                Else
                    If RdbFiltre2.Checked Then
                        w_lib_filtre1 = "cp"
                    Else
                        If RdbFiltre3.Checked Then
                            w_lib_filtre1 = "ville"
                        Else
                            w_lib_filtre1 = "numtel"
                        End If
                    End If
                End If
            End If

            w_lib_filtre1 = w_lib_filtre1 & " like "

            ' RdbSup0 matches anywhere, RdbSup1 matches the start and the remaining case matches
            ' the end; "dup" becomes "%dup%", "dup%" or "%dup".
            If RdbSup0.Checked Then
                w_lib_filtre1 = w_lib_filtre1 & FcStr("%" & TxtChamp.Text & "%")
            Else
                If RdbSup1.Checked Then
                    w_lib_filtre1 = w_lib_filtre1 & FcStr(TxtChamp.Text & "%")
                Else
                    w_lib_filtre1 = w_lib_filtre1 & FcStr("%" & TxtChamp.Text)
                End If
            End If
        End If

        ' Joins the two parts with "and" when both exist, or makes the text condition the only
        ' where clause.
        If w_lib_filtre1 <> "" Then
            If w_filtre0 = "" Then
                w_filtre0 = "where " & w_lib_filtre1
            Else
                w_filtre0 = w_filtre0 & " and " & w_lib_filtre1
            End If
        End If

        ' Example: combo index 0 plus a starts-with search on nom_tiers gives "where id_tiers not
        ' in (...) and nom_tiers like " followed by FcStr("dup%").
        OuvrirDataSet("select id_tiers,nom_tiers,cp,ville,numtel,id_compta from tiers " & w_filtre0 & " order by id_tiers", w_ds)

        RemplirC1FG_DS(C1FGTiers, w_ds, 1, 0, 6, New Short() {0, 1, 2, 3, 4, 5}, New Char() {"T"c, "T"c, "T"c, "T"c, "T"c, "T"c}, True)

        w_ds.Dispose()

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub RdbFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RdbFiltre0.Click, RdbFiltre1.Click, RdbFiltre2.Click, RdbFiltre3.Click, RdbFiltre4.Click
        ' Only a button that ends up checked triggers a refill.
        If eventSender.Checked Then RemplirC1FGTiers()
    End Sub


    Private Sub RdbSup_CheckedClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RdbSup0.Click, RdbSup1.Click, RdbSup2.Click
        If eventSender.Checked Then RemplirC1FGTiers()
    End Sub

    Private Sub TxtChamp_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtChamp.GotFocus
        ' The buttons stay disabled while typing, so a click on them cannot happen until focus
        ' leaves the box; leaving refreshes the grid first.
        CmdVA0.Enabled = False
        CmdVA1.Enabled = False
    End Sub

    Private Sub TxtChamp_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtChamp.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Enter is swallowed and moves focus to the grid, which raises Leave and so refreshes the
        ' results.
        If KeyAscii = 13 Then
            KeyAscii = 0
            C1FGTiers.Select()
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TxtChamp_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtChamp.Leave
        RemplirC1FGTiers()
        CmdVA0.Enabled = True
        CmdVA1.Enabled = True
    End Sub

    Private Sub C1Cbo_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Metiers.Close
        ' Moving focus to the grid raises the combo's LostFocus, which applies the new selection.
        C1FGTiers.Select()
    End Sub

    Private Sub C1Cbo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Metiers.LostFocus
        RemplirC1FGTiers()
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click

        RetourValide = False
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click

        ' Row 0 is the header row. With no data row selected, RetourValide stays False even though
        ' the dialog still closes with OK, so callers must check RetourValide.
        If C1FGTiers.Row > 0 Then
            vgIdTiers = C1FGTiers(C1FGTiers.Row, 0)
            RetourValide = True
        Else
            RetourValide = False
        End If

        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub C1FGPieces_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGTiers.DoubleClick
        ' A double-click reuses the OK logic, including the header-row check.
        CmdVA0_Click(CmdVA0, New System.EventArgs())
    End Sub
End Class
