' Shows and edits one record of the tiers table. The grid C1FGTiers lists the records, and
' AfficheDonnee copies the selected row of oDataSetTiers into the text boxes, check boxes and
' sub-panels. The search box finds an identifier by prefix first, then by substring. The toolbar
' puts the form into create or modify mode by storing the action in NumActionEnCours and the
' edited key in ValCle. CmdVa0 writes the fields back, keeps pieces.nom_fab in step with the key,
' reloads through LectureTiers and returns to browse mode with NumActionEnCours = -1.
Partial Friend Class FrmTiers
    Inherits System.Windows.Forms.Form

    Private Sub AfficheDonnee()
        Dim Rw As DataRow
        ' Row 0 of the grid is its header, so only a selected data row is displayed.
        If C1FGTiers.Row > 0 Then
            Try
                ' Select returns an array; when no row matches, indexing it with (0) throws, and
                ' the catch falls back to the first row of the table.
                Rw = oDataSetTiers.Tables(0).Select("id_tiers=" & FcStr(C1FGTiers(C1FGTiers.Row, 0)))(0)
            Catch
                Rw = oDataSetTiers.Tables(0).Rows(0)
            End Try
            ' Column positions match the value order in the insert of CmdVa0. For example, column
            ' 3 (id_compta) goes to TxtTiers11, column 11 (delai) goes to TxtTiers10 and column 12
            ' (comm) goes to TxtTiers9.
            TxtTiers0.Text = Rw(0)
            If IsDBNull(Rw(1)) Then
                ' Index 0 of the currency list stands for no currency, the same choice that CmdVa0
                ' saves as Null.
                CboDevise.SelectedIndex = 0
            Else
                CboDevise.Text = Rw(1)
            End If
            TxtTiers1.Text = AfficheStr(Rw(2))
            TxtTiers2.Text = AfficheStr(Rw(4))
            TxtTiers3.Text = AfficheStr(Rw(5))
            TxtTiers4.Text = AfficheStr(Rw(6))
            TxtTiers5.Text = AfficheStr(Rw(7))
            TxtTiers6.Text = AfficheStr(Rw(8))
            TxtTiers7.Text = AfficheStr(Rw(9))
            TxtTiers8.Text = AfficheStr(Rw(10))
            TxtTiers9.Text = AfficheStr(Rw(12))
            TxtTiers10.Text = AfficheStr(Rw(11))
            TxtTiers11.Text = AfficheStr(Rw(3))
            TxtTiers12.Text = AfficheStr(Rw(13))
            TxtTiers13.Text = AfficheStr(Rw(14))
            TxtTiers14.Text = AfficheNum(5, Rw(15))
            TxtTiers15.Text = AfficheNum(5, Rw(16))
            TxtTiers16.Text = AfficheNum(4, Rw(18))
            TxtTiers17.Text = AfficheStr(Rw(22))
            TxtTiers18.Text = AfficheStr(Rw(23))
            TxtTiers19.Text = AfficheStr(Rw(24))
            ' Columns 19 to 21 are the fourni, fabri and transport flags, and column 17 is suiviq.
            ' Only the value 1 ticks a box; any other value leaves it unchecked.
            If Rw(19) = 1 Then
                ChkNature0.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                ChkNature0.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
            If Rw(20) = 1 Then
                ChkNature1.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                ChkNature1.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
            If Rw(21) = 1 Then
                ChkNature2.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                ChkNature2.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
            If Rw(17) = 1 Then
                ChkQualite.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                ChkQualite.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
            ' After the main fields are filled, the dependent panels are refreshed for the same
            ' record.
            AfficheMetiers()
            AfficheCatalogue()
            AfficheHisto()
            AfficheNotes()
            AfficheContacts()
        End If
    End Sub
    Private Sub AfficheElement(ByVal vIdent As String)
        ' Searches column 0 of the grid for the identifier. A result of zero or less means it is
        ' not in the rows currently loaded.
        C1FGTiers.Row = C1FGTiers.FindRow(vIdent, 1, 0, True, True, False)
        If C1FGTiers.Row > 0 Then
            C1FGTiers.ShowCell(C1FGTiers.Row, 0)
            AfficheDonnee()
        Else
            ' The list is reset to index 1, which the print code treats as no trade filter, before
            ' the list is reloaded and positioned on the identifier.
            C1Cbo_Metiers.SelectedIndex = 1
            LectureTiers(vIdent)
        End If
    End Sub
    Private Sub TxtPieceCh_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtTiersCh.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Enter moves focus to the grid. The key code is then set to 0 and marked handled, so the
        ' text box never receives it.
        If KeyAscii = 13 Then
            KeyAscii = 0
            C1FGTiers.Select()
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TxtPieceCh_Validated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtTiersCh.Validated

        If Trim(TxtTiersCh.Text) <> "" Then
            ' A result of 1 means a match was stored in vgIdTiers and is loaded. A result of -1
            ' only beeps and leaves the list as it is.
            Select Case Fsh_AfficheTiersCherche(shIndiceRecherche, TxtTiersCh)
                Case -1
                    Beep()
                Case 1
                    LectureTiers(vgIdTiers)
            End Select
        Else
            ' An empty search box reloads the list with an empty identifier.
            LectureTiers("")
        End If
    End Sub

    Private Function Fsh_AfficheTiersCherche(ByVal vIndiceRecherche As Short, ByRef objTxtPieceCh As System.Windows.Forms.TextBox) As Short
        Dim strChampRecherche As String
        'Recherche dans la colonne tiers
        Select Case vIndiceRecherche
            Case 1
                strChampRecherche = "nom_tiers"
            Case 2
                strChampRecherche = "cp"
            Case 3
                strChampRecherche = "ville"
            Case 4
                strChampRecherche = "numtel"
            Case Else
                strChampRecherche = "id_tiers"
                ' The text box is passed ByRef, so the user sees the upper-cased text.
                objTxtPieceCh.Text = UCase(objTxtPieceCh.Text)
        End Select
        ' The column name is appended to the statement, and Fb_RechercheTiers adds the pattern and
        ' the ordering.
        Return Fb_RechercheTiers("select id_tiers from tiers where " & strChampRecherche & " like ", objTxtPieceCh.Text)
    End Function
    Private Function Fb_RechercheTiers(ByVal strDebutReq As String, ByVal strChaineCherchee As String) As Short
        Dim Rst As DataSet
        'Recherche de la chaine caractere
        OuvrirDataSet(strDebutReq & FcStr(strChaineCherchee & "%") & " order by id_tiers", Rst)
        If Rst.Tables(0).Rows.Count > 0 Then
            Fb_RechercheTiers = 1
            vgIdTiers = Rst.Tables(0).Rows(0).Item(0)
        Else
            Rst.Dispose()
            'Le nom du tiers ne commence pas par la chaine caractere
            'On la recherche au milieu
            OuvrirDataSet(strDebutReq & FcStr("%" & strChaineCherchee & "%") & " order by id_tiers", Rst)
            If Rst.Tables(0).Rows.Count > 0 Then
                Fb_RechercheTiers = 1
                vgIdTiers = Rst.Tables(0).Rows(0).Item(0)
            Else
                Fb_RechercheTiers = -1
            End If
        End If
        ' Disposes whichever result set was opened last, since the first one was already disposed
        ' before the second query.
        Rst.Dispose()
    End Function
    Private Sub TlbTiers_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbTiers_Button1.Click, _TlbTiers_Button2.Click, _TlbTiers_Button3.Click, _TlbTiers_Button4.Click, _TlbTiers_Button5.Click, _TlbTiers_Button6.Click, _TlbTiers_Button7.Click, _TlbTiers_Button8.Click, _TlbTiers_Button9.Click, _TlbTiers_Button10.Click, _TlbTiers_Button11.Click
        Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
        ' The action is chosen by the button's position in the toolbar; positions 0, 2, 4, 6, 8
        ' and 10 are handled.
        Select Case Button.Owner.Items.IndexOf(Button)
            Case 0, 2
                'Créer / Modifier
                NumActionEnCours = Button.Owner.Items.IndexOf(Button)
                ' While editing, the toolbar, grid and trade list are locked, and the buttons
                ' CmdVA0 and CmdVA1 are shown.
                TlbTiers.Enabled = False
                C1FGTiers.Enabled = False
                C1Cbo_Metiers.Enabled = False
                CmdVA0.Visible = True
                CmdVA1.Visible = True
                FraTiers0.Enabled = True
                FraTiers1.Enabled = True
                If NumActionEnCours = 0 Then
                    EffaceEcran()
                    TabCTiers.SelectedIndex = 0
                Else
                    If TabCTiers.SelectedIndex > 1 Then TabCTiers.SelectedIndex = 0
                End If
                ' Keeps the key as it was before editing, so CmdVa0 can update the row and its
                ' pieces even if the identifier is changed.
                ValCle = TxtTiers0.Text
                If FraTiers0.Visible Then
                    TxtTiers0.Focus()
                Else
                    TxtTiers10.Focus()
                End If
            Case 4
                'Supprimer
                If Obj_Res_AdStocks.Dialogue(23, 46, "", "", "", "") Then
                    ' The error handler is armed only for the deletion, so label L0 and message 73
                    ' concern only these statements.
                    On Error GoTo L0
                    ' Pieces are detached from this manufacturer before the row is deleted, so no
                    ' piece keeps the deleted identifier in nom_fab.
                    ExecuteSQL("update pieces set nom_fab=null where nom_fab=" & FcStr(TxtTiers0.Text))
                    ExecuteSQL("delete from tiers where id_tiers=" & FcStr(TxtTiers0.Text))
                    LectureTiers("")
                    vgBoolCalcEcrPiece = True
                End If
            Case 6
                'Codes barres
                If C1FGTiers.Rows.Count > 1 And ChkNature0.CheckState = System.Windows.Forms.CheckState.Checked Then
                    Dim Frm As New FrmCBarres()
                    Frm.iNatureDesCB = 0
                    Frm.Prechargement()
                    ' RetourValide, set through Prechargement, decides whether the dialog opens
                    ' with this record preset as the supplier filter or is closed unused.
                    If RetourValide Then
                        Frm.C1Cbo_Fourni.Text = TxtTiers0.Text
                        Frm.RdbFiltre2.Checked = True
                        Frm.ShowDialog()
                    Else
                        Frm.Close()
                    End If
                Else
                    Beep()
                End If
            Case 8
                'Etat
                If vgUtilImprime = 1 Then
                    ObjImpression.IdFonction = 4
                    ObjImpression.ParamCourt = "({tiers.id_tiers} = " & Chr(34) & TxtTiers0.Text & Chr(34) & ")"
                    ' Indices 0, 1 and -1 of the trade list give no trade filter; any other index
                    ' filters the report on the chosen trade.
                    If C1Cbo_Metiers.SelectedIndex = 0 Then
                        ObjImpression.ParamLong = ""
                    Else
                        If C1Cbo_Metiers.SelectedIndex = 1 Or C1Cbo_Metiers.SelectedIndex = -1 Then
                            'Rien
                            ObjImpression.ParamLong = ""
                        Else
                            ObjImpression.ParamLong = "({metiers_de.id_mt} = " & Chr(34) & C1Cbo_Metiers.Text & Chr(34) & ")"
                        End If
                    End If
                    ObjImpression.Titre = LireChaine(332)
                    ObjImpression.Imprime()
                End If
            Case 10
                'Quitter
                If Not IsNothing(oDataSetTiers) Then oDataSetTiers.Dispose()
                Me.Close()
        End Select
        ' Exit Sub keeps normal runs from falling into the error message below.
        Exit Sub
L0:
        Obj_Res_AdStocks.Message(73, "")

    End Sub
    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        ' On any error the remaining steps are skipped, so the form stays in edit mode after
        ' message 26 is shown.
        On Error GoTo L0
        Dim StrDevise As String
        Dim StrQualite As String
        Dim Option0 As Short
        Dim Option1 As Short
        Dim Option2 As Short
        Dim Option3 As Short
        ' Identifiers are stored in upper case, matching the upper-cased identifier search.
        TxtTiers0.Text = UCase(TxtTiers0.Text)
        If CboDevise.SelectedIndex = 0 Then
            StrDevise = "Null"
        Else
            StrDevise = FcStr(CboDevise.Text)
        End If
        If ChkQualite.CheckState = System.Windows.Forms.CheckState.Checked Then
            Option3 = 1
            ' Setting quality tracking on a new record also stores vgNoteInit as its initial note;
            ' the update statement leaves that column unchanged.
            StrQualite = FcStr(CStr(vgNoteInit))
        Else
            Option3 = 0
            StrQualite = "null"
        End If
        If ChkNature0.CheckState = System.Windows.Forms.CheckState.Checked Then Option0 = 1 Else Option0 = 0
        If ChkNature1.CheckState = System.Windows.Forms.CheckState.Checked Then Option1 = 1 Else Option1 = 0
        If ChkNature2.CheckState = System.Windows.Forms.CheckState.Checked Then Option2 = 1 Else Option2 = 0
        If NumActionEnCours = 0 Then
            ' The values are positional and follow the table's column order, the same order
            ' AfficheDonnee reads back.
            ExecuteSQL("insert into tiers values(" & FcStr(TxtTiers0.Text) & "," & StrDevise & "," & FcStr(TxtTiers1.Text) & "," & FcStr(TxtTiers11.Text) & "," & FcStr(TxtTiers2.Text) & "," & FcStr(TxtTiers3.Text) & "," & FcStr(TxtTiers4.Text) & "," & FcStr(TxtTiers5.Text) & "," & FcStr(TxtTiers6.Text) & "," & FcStr(TxtTiers7.Text) & "," & FcStr(TxtTiers8.Text) & "," & FcNum(TxtTiers10.Text) & "," & FcStr(TxtTiers9.Text) & "," & FcStr(TxtTiers12.Text) & "," & FcStr(TxtTiers13.Text) & "," & FcNum(TxtTiers14.Text) & "," & FcNum(TxtTiers15.Text) & "," & Option3 & "," & StrQualite & "," & Option0 & "," & Option1 & "," & Option2 & "," & FcStr(TxtTiers17.Text) & "," & FcStr(TxtTiers18.Text) & "," & FcStr(TxtTiers19.Text) & ")")
            ' Only list indices above 2 create a metiers_de link for the new record.
            If C1Cbo_Metiers.SelectedIndex > 2 Then
                ExecuteSQL("insert into metiers_de values(" & FcStr(TxtTiers0.Text) & "," & FcStr(C1Cbo_Metiers.Text) & ")")
            End If
        Else
            'Modifier
            ExecuteSQL("update tiers set id_tiers=" & FcStr(TxtTiers0.Text) & ",id_devise=" & StrDevise & ",nom_tiers=" & FcStr(TxtTiers1.Text) & ",adresse=" & FcStr(TxtTiers2.Text) & ",cp=" & FcStr(TxtTiers3.Text) & ",ville=" & FcStr(TxtTiers4.Text) & ",pays=" & FcStr(TxtTiers5.Text) & ",numtel=" & FcStr(TxtTiers6.Text) & ",numfax=" & FcStr(TxtTiers7.Text) & ",email=" & FcStr(TxtTiers8.Text) & ",delai=" & FcNum(TxtTiers10.Text) & ",comm=" & FcStr(TxtTiers9.Text) & ",c_paie=" & FcStr(TxtTiers12.Text) & ",c_livr=" & FcStr(TxtTiers13.Text) & ",v_remise=" & FcNum(TxtTiers14.Text) & ",v_tva=" & FcNum(TxtTiers15.Text) & ",id_compta=" & FcStr(TxtTiers11.Text) & ",suiviq=" & Option3 & ",fourni=" & Option0 & ",fabri=" & Option1 & ",transport=" & Option2 & ",siret=" & FcStr(TxtTiers17.Text) & ",code_ape=" & FcStr(TxtTiers18.Text) & ",tva_intra=" & FcStr(TxtTiers19.Text) & " where id_tiers = " & FcStr(ValCle))
            'Si ce n'est plus un fabricant
            If Option1 = 0 Then
                ' Clearing the fabri flag removes the tiers as manufacturer from every piece that
                ' referenced its old key.
                ExecuteSQL("update pieces set nom_fab=null where nom_fab=" & FcStr(ValCle))
            Else
                'Répercuter le changement du code tiers sur les pièces dont il est le fabriquant
                ExecuteSQL("update pieces set nom_fab=" & FcStr(TxtTiers0.Text) & " where nom_fab=" & FcStr(ValCle))
            End If
            vgBoolCalcEcrPiece = True
        End If
        ' The key is refreshed before reloading, so the list is positioned on the saved record,
        ' including a renamed one.
        ValCle = TxtTiers0.Text
        C1FGTiers.Enabled = True
        C1Cbo_Metiers.Enabled = True
        LectureTiers(ValCle)
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        FraTiers0.Enabled = False
        FraTiers1.Enabled = False
        TlbTiers.Enabled = True
        ' -1 marks browse mode, which lets every tab be selected again.
        NumActionEnCours = -1
        Exit Sub
L0:
        Obj_Res_AdStocks.Message(26, "")
    End Sub
    Private Sub TabCTiers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabCTiers.SelectedIndexChanged
        ' While creating or modifying, only the first two tabs may be shown; any other selection
        ' is sent back to tab 0.
        If NumActionEnCours <> -1 And TabCTiers.SelectedIndex > 1 Then
            TabCTiers.SelectedIndex = 0
        End If
    End Sub

    Private Sub TlbFct1_Button1_Click(sender As Object, e As EventArgs) Handles TlbFct1_Button1.Click
        If C1FGTiers.Rows.Count > 1 Then
            ' vgTypeChoixG is set before the dialog opens, together with the current identifier in
            ' strTiers.
            vgTypeChoixG = 14
            Dim Frm As New FrmChoixGrille
            Frm.strTiers = TxtTiers0.Text
            Frm.ShowDialog()
            Frm.Dispose()
            ' The catalogue panel is refreshed only when the dialog reports a valid return.
            If RetourValide Then AfficheCatalogue()
        End If
    End Sub

End Class
