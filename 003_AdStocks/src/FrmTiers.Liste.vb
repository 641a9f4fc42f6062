' Handles two areas of the tiers form: the contacts toolbar and the filtered list of tiers. Each
' contacts action writes to the contacts table with ExecuteSQL and then changes the C1FGContacts
' grid to match. The C1Cbo_Metiers filter combo drives LectureTiers, which reloads oDataSetTiers
' and refills C1FGTiers. LectureTiers then enables the tiers toolbar and shows a record, or calls
' EffaceEcran to clear the screen when no tiers match. Both contact dialogs set vgTypeChoixG
' before building FrmEditionLigne and read RetourValide only after ShowDialog returns.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Imports C1.Win.C1FlexGrid

Partial Friend Class FrmTiers
	Inherits System.Windows.Forms.Form

	'on récupère l'action en cours pour savoir ce qu'on autorise
	
    'Traite le click sur les boutons de la toolbar Contacts
    Private Sub TlbContacts_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbContacts_Button1.Click, _TlbContacts_Button2.Click, _TlbContacts_Button3.Click, _TlbContacts_Button4.Click, _TlbContacts_Button5.Click
        ' The clicked item's index in its toolbar picks the action, so indexes 1, 3 and any other
        ' value fall to Case Else and do nothing.
        Dim oBouton As ToolStripItem = CType(eventSender, ToolStripItem)
        ' Any runtime error jumps to Erreur and shows message 11; if ExecuteSQL raises, the grid
        ' lines after it are skipped.
        On Error GoTo Erreur
        Select Case oBouton.Owner.Items.IndexOf(oBouton)
            Case 0 'nouveau par défaut
                Dim oFrmNew As FrmEditionLigne
                ' Keep this order: vgTypeChoixG is set before FrmEditionLigne is constructed and
                ' PreChargement runs.
                vgTypeChoixG = 16
                oFrmNew = New FrmEditionLigne
                oFrmNew.PreChargement()
                oFrmNew.ShowDialog()
                If RetourValide Then
                    ' Values are positional: tiers id first, then TxtTaches44 to 50; the update
                    ' below maps them to nom_ct, prenom_ct, fonction_ct, numtel, numport, numfax
                    ' and email.
                    ExecuteSQL("insert into contacts values (" & FcStr(TxtTiers0.Text) & "," & FcStr(oFrmNew.TxtTaches44.Text) & "," & FcStr(oFrmNew.TxtTaches45.Text) & "," & FcStr(oFrmNew.TxtTaches46.Text) & "," & FcStr(oFrmNew.TxtTaches47.Text) & "," & FcStr(oFrmNew.TxtTaches48.Text) & "," & FcStr(oFrmNew.TxtTaches49.Text) & "," & FcStr(oFrmNew.TxtTaches50.Text) & ")")
                    'remplir la grille
                    C1FGContacts.AddItem(oFrmNew.TxtTaches44.Text & vbTab & oFrmNew.TxtTaches45.Text & vbTab & oFrmNew.TxtTaches46.Text & vbTab & oFrmNew.TxtTaches47.Text & vbTab & oFrmNew.TxtTaches48.Text & vbTab & oFrmNew.TxtTaches49.Text & vbTab & oFrmNew.TxtTaches50.Text)
                    ' New grid row columns 0 to 6 follow the same order as TxtTaches44 to 50.
                    C1FGContacts.AutoSizeCols()
                End If
                oFrmNew.Close()
            Case 2 'modifier
                ' Row 0 is the header, so nothing happens unless a data row is selected.
                If C1FGContacts.Row > 0 Then
                    Dim oFrmNew As FrmEditionLigne
                    vgTypeChoixG = 16
                    oFrmNew = New FrmEditionLigne
                    oFrmNew.PreChargement()

                    ' Prefill the dialog from the selected row, column 0 to TxtTaches44 through
                    ' column 6 to TxtTaches50.
                    oFrmNew.TxtTaches44.Text = C1FGContacts.Item(C1FGContacts.Row, 0)
                    oFrmNew.TxtTaches45.Text = C1FGContacts.Item(C1FGContacts.Row, 1)
                    oFrmNew.TxtTaches46.Text = C1FGContacts.Item(C1FGContacts.Row, 2)
                    oFrmNew.TxtTaches47.Text = C1FGContacts.Item(C1FGContacts.Row, 3)
                    oFrmNew.TxtTaches48.Text = C1FGContacts.Item(C1FGContacts.Row, 4)
                    oFrmNew.TxtTaches49.Text = C1FGContacts.Item(C1FGContacts.Row, 5)
                    oFrmNew.TxtTaches50.Text = C1FGContacts.Item(C1FGContacts.Row, 6)

                    oFrmNew.ShowDialog()
                    If RetourValide Then
                        ' The row is matched on the old name, still in grid column 0, plus the
                        ' tiers id, so the grid must be overwritten only after this statement;
                        ' every contact of this tiers with the same name is updated.
                        ExecuteSQL("update contacts set nom_ct=" & FcStr(oFrmNew.TxtTaches44.Text) & ",prenom_ct=" & FcStr(oFrmNew.TxtTaches45.Text) & ",fonction_ct=" & FcStr(oFrmNew.TxtTaches46.Text) & ",numport=" & FcStr(oFrmNew.TxtTaches48.Text) & ",email=" & FcStr(oFrmNew.TxtTaches50.Text) & ",numtel=" & FcStr(oFrmNew.TxtTaches47.Text) & ",numfax=" & FcStr(oFrmNew.TxtTaches49.Text) & " where nom_ct = " & FcStr(C1FGContacts.Item(C1FGContacts.Row, 0)) & " and id_tiers = " & FcStr(TxtTiers0.Text))
                        'remplir la grille
                        C1FGContacts.Item(C1FGContacts.Row, 0) = oFrmNew.TxtTaches44.Text
                        C1FGContacts.Item(C1FGContacts.Row, 1) = oFrmNew.TxtTaches45.Text
                        C1FGContacts.Item(C1FGContacts.Row, 2) = oFrmNew.TxtTaches46.Text
                        C1FGContacts.Item(C1FGContacts.Row, 3) = oFrmNew.TxtTaches47.Text
                        C1FGContacts.Item(C1FGContacts.Row, 4) = oFrmNew.TxtTaches48.Text
                        C1FGContacts.Item(C1FGContacts.Row, 5) = oFrmNew.TxtTaches49.Text
                        C1FGContacts.Item(C1FGContacts.Row, 6) = oFrmNew.TxtTaches50.Text

                        C1FGContacts.AutoSizeCols()
                    End If
                    oFrmNew.Close()
                End If
            Case 4
                If C1FGContacts.Row > 0 Then
                    ' The delete runs only when the Dialogue(23, 732) confirmation returns True.
                    If Obj_Res_AdStocks.Dialogue(23, 732) Then
                        ' Matching on name and tiers removes every same-named contact from the
                        ' table, while the grid loses only the selected row.
                        ExecuteSQL("delete from contacts where nom_ct=" & FcStr(C1FGContacts.Item(C1FGContacts.Row, 0)) & " and id_tiers=" & FcStr(TxtTiers0.Text))
                        'remplir la grille
                        C1FGContacts.RemoveItem(C1FGContacts.Row)
                    End If
                End If
            Case Else
                'rien
        End Select
        Exit Sub
Erreur:
        Obj_Res_AdStocks.Message(11)
    End Sub

    Private Sub C1Cbo_Metiers_Close(sender As Object, e As EventArgs) Handles C1Cbo_Metiers.Close
        ' After the combo closes, focus goes to the tiers grid if it is enabled, otherwise to the
        ' tiers toolbar.
        If Me.C1FGTiers.Enabled Then
            C1FGTiers.Select()
        Else
            TlbTiers.Select()
        End If
    End Sub
    Private Sub C1Cbo_Metiers_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Metiers.LostFocus
        ' The filter is applied only when NumActionEnCours is -1, so the list is not reloaded
        ' during an action.
        If NumActionEnCours = -1 Then
            TxtTiersCh.Text = "" 'd'office on vide la barre de recherche
            ' Index 2 opens FrmDElem with NumDElem = 4, then refills the combo and reloads the
            ' list; any other index just reloads the list with no selection.
            If C1Cbo_Metiers.SelectedIndex = 2 Then
                NumDElem = 4
                Dim oFrmNew As New FrmDElem
                oFrmNew.ShowDialog()
                RemplirCboFiltre()
            Else
                'on applique le filtre mais la liste n'apparait pas derriere
                LectureTiers("")
            End If
        End If
    End Sub

    Private Sub RemplirCboFiltre()
        ' Refilling the combo may change its entries, so the list is read again with the new
        ' filter.
        RemplirC1Combo(C1Cbo_Metiers, LireChaine(89), "metiers_tiers", 2, LireChaine(28) & ";" & LireChaine(29), "*", "", "id_mt", True, True, True, False)
        LectureTiers("")
    End Sub

    Private Sub LectureTiers(ByVal strSelection As String)
        'analyse du combo de filtre
        Dim strW As String
        ' Index 0 keeps tiers absent from metiers_de, 1 or -1 (nothing selected) keeps all, and 2
        ' or above keeps tiers linked to the id_mt shown in the combo text.
        If C1Cbo_Metiers.SelectedIndex = 0 Then 'tous ceux qui ne sont dans aucun modèle
            strW = "where id_tiers not in (select id_tiers from metiers_de)"
        Else
            If C1Cbo_Metiers.SelectedIndex = 1 Or C1Cbo_Metiers.SelectedIndex = -1 Then 'tous ceux qui sont dans n'importe quel modèle ou aucun modele
                strW = ""
            Else 'modelles specifique
                strW = "where id_tiers in (select id_tiers from metiers_de where id_mt=" & FcStr(C1Cbo_Metiers.Text) & ")"
            End If
        End If

        ' Drawing is off while filling and turned back on at the end; Rows.Count = 1 keeps only
        ' the header row.
        C1FGTiers.Redraw = False
        C1FGTiers.Rows.Count = 1

        ' The previous DataSet is disposed before OuvrirDataSet fills the same variable again.
        If Not IsNothing(oDataSetTiers) Then
            oDataSetTiers.Dispose()
        End If

        OuvrirDataSet("select * from tiers " & strW & " order by id_tiers", oDataSetTiers)

        If vgBoolNotationUtilisee Then
            'remplir la colonne uniquement à la main pour pouvoir déchiffrer le code de note
            Dim v As Integer, Opt As CellRange
            ' Rows are filled by hand so they can be styled; displayed columns are source fields
            ' 0, 2, 5, 6 and 8.
            For v = 0 To oDataSetTiers.Tables(0).Rows.Count - 1
                'on remplit la grille avec les champs nécessaires
                C1FGTiers.AddItem(AfficheStr(oDataSetTiers.Tables(0).Rows(v)(0)) & vbTab & AfficheStr(oDataSetTiers.Tables(0).Rows(v)(2)) & vbTab & AfficheStr(oDataSetTiers.Tables(0).Rows(v)(5)) & vbTab & AfficheStr(oDataSetTiers.Tables(0).Rows(v)(6)) & vbTab & AfficheStr(oDataSetTiers.Tables(0).Rows(v)(8)))
                ' When field 17 is 1 and field 18 is not null and below vgNoteLimite, cells 0 to 4
                ' of the row just added get inutileStyle; with a limit of 10, a note of 8 is
                ' styled, and a null note is not.
                If oDataSetTiers.Tables(0).Rows(v)(17) = 1 Then
                    If Not IsDBNull(oDataSetTiers.Tables(0).Rows(v)(18)) Then
                        If oDataSetTiers.Tables(0).Rows(v)(18) < vgNoteLimite Then
                            'griser tout en rouge
                            Opt = C1FGTiers.GetCellRange(C1FGTiers.Rows.Count - 1, 0, C1FGTiers.Rows.Count - 1, 4)
                            Opt.Style = inutileStyle
                        End If
                    End If
                End If
            Next v
        Else
            ' Same five source fields without note styling.
            RemplirC1FG_DS(C1FGTiers, oDataSetTiers, 1, 0, 5, New Short() {0, 2, 5, 6, 8}, New Char() {"T"c, "T"c, "T"c, "T"c, "T"c}, True)
        End If

        ' More than one row means at least one tiers; items 2, 4 and 6 are enabled and the first
        ' data row is selected before showing strSelection or the current record.
        If C1FGTiers.Rows.Count > 1 Then
            Me.C1FGTiers.Enabled = True
            C1FGTiers.Row = 1
            TlbTiers.Items(2).Enabled = True
            TlbTiers.Items(4).Enabled = True
            TlbTiers.Items(6).Enabled = True
            If strSelection <> "" Then
                AfficheElement(strSelection)
            Else
                AfficheDonnee()
            End If
        Else
            ' With no tiers, the detail fields are cleared and the grid and toolbar items 2, 4 and
            ' 6 are disabled.
            EffaceEcran()
            Me.C1FGTiers.Enabled = False
            TlbTiers.Items(2).Enabled = False
            TlbTiers.Items(4).Enabled = False
            TlbTiers.Items(6).Enabled = False
        End If
        C1FGTiers.AutoSizeCols()
        C1FGTiers.Redraw = True
    End Sub

    Private Sub EffaceEcran()
        ' Resets the twenty detail text boxes, the nature and quality check boxes and the currency
        ' to their defaults for an empty record.
        TxtTiers0.Text = ""
        TxtTiers1.Text = ""
        TxtTiers2.Text = ""
        TxtTiers3.Text = ""
        TxtTiers4.Text = ""
        TxtTiers5.Text = ""
        TxtTiers6.Text = ""
        TxtTiers7.Text = ""
        TxtTiers8.Text = ""
        TxtTiers9.Text = ""
        TxtTiers10.Text = ""
        TxtTiers11.Text = ""
        TxtTiers12.Text = ""
        TxtTiers13.Text = ""
        TxtTiers14.Text = ""
        TxtTiers15.Text = ""
        TxtTiers16.Text = ""
        TxtTiers17.Text = ""
        TxtTiers18.Text = ""
        TxtTiers19.Text = ""
        ' Defaults: nature 0 checked, natures 1 and 2 unchecked, quality checked, currency set to
        ' vgDevise.
        ChkNature0.CheckState = System.Windows.Forms.CheckState.Checked
        ChkNature1.CheckState = System.Windows.Forms.CheckState.Unchecked
        ChkNature2.CheckState = System.Windows.Forms.CheckState.Unchecked
        ChkQualite.CheckState = System.Windows.Forms.CheckState.Checked
        CboDevise.Text = vgDevise
    End Sub

End Class
