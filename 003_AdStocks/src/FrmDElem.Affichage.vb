' Shows one kind of reference record at a time, chosen by NumDElem. LectureDE picks that kind's
' query, reloads oDatasetDElem and lists the first column of every row in LstDElem. Choosing a
' list entry runs LstDElem_SelectedIndexChanged, which finds the matching row, keeps its position
' in iLigneEnCours and calls AfficheDonnee to copy that row's columns into the controls for the
' current kind. EffaceEcran resets those same controls to blank or default values. NumDElem must
' be set before LectureDE runs, and the column positions read in AfficheDonnee must match the
' column order of the query LectureDE picked.
Partial Friend Class FrmDElem
    Inherits System.Windows.Forms.Form

    Private Sub LectureDE()

        Dim sSql As String

        ' Queries using "select *" hand AfficheDonnee the table's own column order, while cases 7,
        ' 21 and 25 list their columns so that positions 0 to 4, or 0 to 2, are fixed here.
        Select Case NumDElem
            Case 2
                sSql = "select * from ccbs order by id_ccbs"
            Case 3
                sSql = "select * from sections order by id_section"
            Case 4
                sSql = "select * from metiers_tiers order by id_mt"
            Case 5
                sSql = "select * from devises order by id_devise"
            Case 7, 21 'Fournisseur / Transporteur
                sSql = "select id_tiers,nom_tiers,fourni,fabri,transport from tiers order by id_tiers" 'v5.7.0
            Case 8
                sSql = "select * from frequences order by id_freq"
            Case 9
                sSql = "select * from u_stocks order by id_unit"
            Case 20
                sSql = "select * from zmag order by id_zmag" 'Version 4.2.0 : Zones magasins
                'Dans un 1er temps sans prise en compte de l'analytique
            Case 22
                sSql = "select * from centre_charge order by id_cc" 'v6.3.4
            Case 23
                sSql = "select * from adr_fact order by id_adrfact" 'v6.3.3
            Case 24
                sSql = "select * from adr_livr order by id_adrlivr" 'v6.3.3
            Case 25
                'v6.0.6
                sSql = "select id_cptimp,date_inf,date_sup from budgets_cdes order by id_cptimp"
            Case 27
                sSql = "select * from matieres order by id_matiere"
        End Select

        ' The previous dataset is disposed before the query runs again, so a kind change or
        ' refresh never mixes rows from two tables.
        If Not IsNothing(oDatasetDElem) Then oDatasetDElem.Dispose()
        LstDElem.Items.Clear()

        ' The loop below reads Tables(0) of oDatasetDElem once this call returns, so it relies on
        ' the dataset being filled from sSql.
        OuvrirDataSet(sSql, oDatasetDElem)

        Dim i As Integer
        ' Each list entry is the row's first column, the id in every query, in the ORDER BY order;
        ' the selection handler matches entries back to rows through this same value.
        For i = 0 To oDatasetDElem.Tables(0).Rows.Count - 1
            LstDElem.Items.Add(oDatasetDElem.Tables(0).Rows(i).Item(0))
        Next

        If LstDElem.Items.Count > 0 Then
            ' The list was just cleared, so moving the index from none to 0 raises
            ' SelectedIndexChanged, which looks up and displays the first row without a direct
            ' call here.
            LstDElem.SelectedIndex = 0
            ' Toolbar items 2 and 4 are enabled only when at least one row exists and are disabled
            ' again on the empty branch.
            TlbDElem.Items(2).Enabled = True
            TlbDElem.Items(4).Enabled = True
        Else
            ' With no rows there is nothing to display, so the fields are reset to defaults and
            ' the list is locked.
            Call EffaceEcran()
            LstDElem.Enabled = False
            TlbDElem.Items(2).Enabled = False
            TlbDElem.Items(4).Enabled = False

            ' vgBoolNotationUtilisee is cleared only when kind 27 returns no rows; other kinds
            ' leave it untouched.
            If NumDElem = 27 Then vgBoolNotationUtilisee = False

        End If

    End Sub

    ''' <summary>
    ''' Clears the fields for the current kind only; fields of other kinds keep their contents.
    ''' </summary>
    Private Sub EffaceEcran()
        Select Case NumDElem
            Case 2, 3
                TxtDElem1.Text = ""
                TxtDElem2.Text = ""
            Case 4
                TxtDElem3.Text = ""
                TxtDElem4.Text = ""
            Case 5
                TxtDElem5.Text = ""
                ' Some fields reset to "1" instead of blank, here TxtDElem6 and later TxtDElem13
                ' for kind 9.
                TxtDElem6.Text = "1"
            Case 7, 21 ' Fournisseur / Transporteur
                TxtDElem7.Text = ""
                TxtDElem8.Text = ""
                ' The box matching the current kind starts checked: kind 7 checks ChkNature0, kind
                ' 21 checks ChkNature1, and ChkNature2 is always cleared.
                If NumDElem = 7 Then
                    ChkNature0.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    ChkNature0.CheckState = System.Windows.Forms.CheckState.Unchecked
                End If
                If NumDElem = 21 Then
                    ChkNature1.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    ChkNature1.CheckState = System.Windows.Forms.CheckState.Unchecked
                End If
                ChkNature2.CheckState = System.Windows.Forms.CheckState.Unchecked
            Case 8
                TxtDElem9.Text = ""
                TxtDElem10.Text = ""
                RdbFreq0.Checked = True
            Case 9
                TxtDElem11.Text = ""
                TxtDElem12.Text = ""
                TxtDElem13.Text = "1"
            Case 20 'Version 4.2.0
                TxtDElem23.Text = ""
                TxtDElem24.Text = ""
            Case 22
                TxtDElem25.Text = "" 'Code Centre_Charge
                TxtDElem26.Text = "" 'Libellé
            Case 23, 24
                TxtDElem27.Text = ""
                TxtDElem28.Text = ""
                TxtDElem29.Text = ""
                TxtDElem30.Text = ""
                TxtDElem31.Text = ""
                '---v6.0.8 gestion activation d'une adresse
                chkadractive.Checked = True
            Case 25
                'v6.0.6
                TxtDElem37.Text = "" 'Cpt Imp
                TxtDElem38.Text = "" 'Date INF
                TxtDElem39.Text = "" 'Date SUP
            Case 27
                ' Index 0 requires both combos to hold at least one item before the screen is
                ' reset.
                CboMatiere0.SelectedIndex = 0 'v7.0.8
                CboMatiere1.SelectedIndex = 0 'v7.0.8
                TxtDElem40.Text = "" 'Version 6.0.23
                TxtDElem41.Text = "" 'Version 6.0.23
                TxtDElem16.Text = "" 'Code de classification
                TxtDElem17.Text = "" 'Libellé
                TxtDElem42.Text = "" 'Libellé court
                TxtDElem43.Text = "" 'Code de  substitution
                TxtDElem44.Text = "" 'v4.4.1 K2

        End Select
    End Sub

    ''' <summary>
    ''' Copies the row at iLigneEnCours into the controls for the current kind, so the caller must
    ''' set iLigneEnCours to a valid row first.
    ''' </summary>
    Private Sub AfficheDonnee()

        Select Case NumDElem
            Case 2, 3
                ' The id column is assigned directly, while most label columns go through
                ' AfficheStr.
                TxtDElem1.Text = oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(0)
                'v6.0.23 <<<
                TxtDElem2.Text = AfficheStr(oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(1))
                'v6.0.23 >>>
            Case 4
                TxtDElem3.Text = oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(0)
                'v6.0.23 <<<
                TxtDElem4.Text = AfficheStr(oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(1))
                'v6.0.23 >>>
            Case 5
                TxtDElem5.Text = oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(0)
                TxtDElem6.Text = oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(1)
            Case 7, 21 ' Fournisseur / Transporteur
                TxtDElem7.Text = oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(0)
                'v6.0.23 <<<
                TxtDElem8.Text = AfficheStr(oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(1))
                'v6.0.23 >>>
                'v5.7.0 >>
                If oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(2) = 1 Then ChkNature0.CheckState = System.Windows.Forms.CheckState.Checked Else ChkNature0.CheckState = System.Windows.Forms.CheckState.Unchecked
                If oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(3) = 1 Then ChkNature1.CheckState = System.Windows.Forms.CheckState.Checked Else ChkNature1.CheckState = System.Windows.Forms.CheckState.Unchecked
                If oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(4) = 1 Then ChkNature2.CheckState = System.Windows.Forms.CheckState.Checked Else ChkNature2.CheckState = System.Windows.Forms.CheckState.Unchecked
                'v5.7.0 <<
            Case 8
                TxtDElem9.Text = oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(0)
                TxtDElem10.Text = oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(1)
                ' Column 2 picks a radio button: 0 gives RdbFreq0, 1 gives RdbFreq1, and any other
                ' value, for example 2 or 5, falls through to RdbFreq2.
                If oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(2) = 0 Then
                    RdbFreq0.Checked = True
                Else
                    If oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(2) = 1 Then
                        RdbFreq1.Checked = True
                    Else
                        RdbFreq2.Checked = True
                    End If
                End If
            Case 9
                TxtDElem11.Text = oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(0)
                'v6.0.23 <<<
                TxtDElem12.Text = AfficheStr(oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(1))
                'v6.0.23 >>>
                TxtDElem13.Text = oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(2)
            Case 20 'Version 4.2.0
                TxtDElem23.Text = oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(0)
                'v6.0.23 <<<
                TxtDElem24.Text = AfficheStr(oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(1))
                'v6.0.23 >>>
            Case 22
                TxtDElem25.Text = oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(0) 'Code Centre_Charge
                'v6.0.23 <<<
                TxtDElem26.Text = AfficheStr(oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(1)) 'Libellé
                'v6.0.23 >>>
            Case 23, 24
                TxtDElem27.Text = oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(0)
                '---BEGIN v6.0.23
                '---Adresse Facturation: idem Adresse Livraison
                TxtDElem28.Text = AfficheStr(oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(1))
                TxtDElem29.Text = AfficheStr(oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(2))
                TxtDElem30.Text = AfficheStr(oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(3))
                TxtDElem31.Text = AfficheStr(oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(4))
                '---END v6.0.23
                '---BEGIN v6.0.8 gestion activation d'une adresse
                If oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(6) = 1 Then
                    chkadractive.Checked = True
                Else
                    chkadractive.Checked = False
                End If
                '---END v6.0.8
            Case 25
                TxtDElem37.Text = oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(0)
                ' Both dates go through AfficheDate with a first argument of 0 before display.
                TxtDElem38.Text = AfficheDate(0, oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(1))
                TxtDElem39.Text = AfficheDate(0, oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(2))
            Case 27
                TxtDElem40.Text = oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(0) 'Version 6.0.23
                TxtDElem41.Text = AfficheStr(oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(1)) 'Version 6.0.23
                ' Column 2 fills TxtDElem44 and column 3 fills TxtDElem16, so on-screen order
                ' differs from column order here.
                TxtDElem44.Text = AfficheStr(oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(2)) 'Version 4.4.1 K2
                TxtDElem16.Text = AfficheStr(oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(3)) 'v7.0.0
                'v7.0.8 <<<
                '-- matiere 0
                If Not IsDBNull(oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(4)) Then
                    ' The stored value is used directly as a combo index, so it must be within the
                    ' item range; when the column is null the combo keeps whatever index it
                    ' already had.
                    CboMatiere0.SelectedIndex = oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(4)
                End If
                'v7.0.8 >>>
                TxtDElem17.Text = AfficheStr(oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(5)) 'v7.0.0
                TxtDElem42.Text = AfficheStr(oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(6)) 'v7.0.0
                'v7.0.8 <<<
                '-- matiere 1
                If Not IsDBNull(oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(7)) Then
                    CboMatiere1.SelectedIndex = oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(7)
                End If
                'v7.0.8 >>>
                TxtDElem43.Text = AfficheStr(oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(8)) 'v7.0.0
        End Select

    End Sub

    ''' <summary>
    ''' Runs whenever the list selection changes, including the first selection set by LectureDE.
    ''' </summary>
    Private Sub LstDElem_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstDElem.SelectedIndexChanged

        Dim TrouvLigne As Boolean

        Try
            ' The search restarts at row 0 on every change, scanning rows linearly.
            iLigneEnCours = 0
            TrouvLigne = False

            ' The loop ends either on a match, leaving iLigneEnCours at that row, or when
            ' iLigneEnCours reaches Rows.Count. With ids 3, 7 and 9 and entry 7 selected, it stops
            ' at 1.
            Do Until iLigneEnCours = oDatasetDElem.Tables(0).Rows.Count Or TrouvLigne = True
                ' The row's first column is compared with the selected entry using VB's =
                ' operator; if ids repeat, the first matching row wins.
                If oDatasetDElem.Tables(0).Rows(iLigneEnCours).Item(0) = LstDElem.SelectedItem Then
                    TrouvLigne = True
                Else
                    iLigneEnCours = iLigneEnCours + 1
                End If
            Loop

            ' With no match, iLigneEnCours equals Rows.Count, so AfficheDonnee is skipped to avoid
            ' reading past the last row.
            If TrouvLigne Then Call AfficheDonnee()

        Catch ex As System.Exception
            ' Any exception during lookup or display is passed to MessageErreur, so the form stays
            ' open.
            Obj_Res_AdStocks.MessageErreur(ex.Message)
        End Try

    End Sub

End Class
