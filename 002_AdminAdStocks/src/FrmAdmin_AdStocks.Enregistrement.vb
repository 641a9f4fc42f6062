Imports System.Data.OleDb

Partial Friend Class FrmAdmin_AdStocks
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves whatever the visible panel is editing, with NumFrameVisible choosing the branch. Each
    ''' branch checks its input, writes to the database and reports any exception through
    ''' MessageErreur before leaving early. The user, barcode-model and print-template branches then
    ''' refresh their list or tree and put the controls back into browse mode.
    ''' </summary>
    Private Sub CmdVA0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        Dim numModele As Single
        Dim ds As DataSet
        Dim langue, drAdmin, logi, imprime, utilCB, gestRech, rspPlages, utilSign As Short
        Dim caSign As Double
        Dim noeud As TreeNode
        Dim ancienIdUtil, nomNoeud, noteBonus, loiBonus, pointBonus, noteMalus, loiMalus, pointMalus As String
        Dim reserv1 As Integer
        Dim rgMod, codif, taillePapier, orientPapier, nbLignes, nbColonnes As Short
        Dim largEtiq, htEtiq, margeSup, margeGau, espHz, espVert, htBarres As Single
        Dim vBarres, vCBarres, vId, vDes, vRefFab, vAdr, vChpl, auth, portSmtp, typeEnvoi As Short
        Dim userSmtp, passwSmtp, phraseCde As String

        ' Values 0 and 2 to 7 are handled here; any other value falls through and the click does
        ' nothing.
        Select Case NumFrameVisible
            Case 0
                ' Panel 0 has nothing to save, so the click only shows message 205.
                Call Message(205)

            Case 2 'Purge
                ' Each purge needs its box ticked and a valid date. The two purges are
                ' independent, so one click can run both, one or neither.
                If ChkPurge0.CheckState = CheckState.Checked And IsDate(TxtPurge2.Text) Then
                    ' The new limit must be strictly later than the one already shown. For
                    ' example, with a stored limit of 01/01 and an entry of 01/06 the purge runs;
                    ' an entry equal to or earlier than 01/01 is silently ignored.
                    If CDate(TxtPurge2.Text) > CDate(TxtPurge0.Text) Then
                        Call Dialogue(106, 107)
                        ' ReponseOui holds the answer to the confirmation just shown by Dialogue.
                        If ReponseOui = True Then
                            Dim tran As OleDbTransaction
                            Dim cnx2 As New OleDbConnection(vgstrConnexionBdd)
                            Call cnx2.Open()
                            tran = cnx2.BeginTransaction
                            Try
                                ' All four statements are given the same transaction on a separate
                                ' connection. Part of the bs purge removes only rows with etat=2,
                                ' whatever their date.
                                Call ExecuteSQLsurTransaction("delete from mvts_pieces where date_ev < " & FcDate(1, TxtPurge2.Text), tran)
                                Call ExecuteSQLsurTransaction("delete from dempieces where d_besoin < " & FcDate(1, TxtPurge2.Text), tran)
                                Call ExecuteSQLsurTransaction("delete from bs where etat=2 and dldem < " & FcDate(1, TxtPurge2.Text), tran)
                                ' The stored limit is moved to the new date, which is what
                                ' TxtPurge0 shows the next time it is loaded.
                                Call ExecuteSQLsurTransaction("update configuration set limsuprhisto=" & FcDate(1, TxtPurge2.Text), tran)
                            Catch ex As Exception
                                ' On any exception the transaction is rolled back and the method
                                ' exits. The shown limit and the checkbox keep their old state,
                                ' and the order purge below is skipped.
                                tran.Rollback()
                                cnx2.Close()
                                Call MessageErreur(ex.Source, ex.Message)
                                Exit Sub
                            End Try
                            tran.Commit()
                            cnx2.Close()
                            ' The shown limit now matches the new date. Clicking again with the
                            ' same date fails the later-than test above, so nothing runs twice.
                            TxtPurge0.Text = TxtPurge2.Text
                            ChkPurge0.CheckState = CheckState.Unchecked
                            Call Message(110)
                        End If
                    End If
                End If

                ' The order purge runs only if the movement purge above did not fail, because a
                ' failure there exits the method.
                If ChkPurge1.CheckState = CheckState.Checked And IsDate(TxtPurge3.Text) Then
                    If CDate(TxtPurge3.Text) > CDate(TxtPurge1.Text) Then
                        Call Dialogue(108, 109)
                        If ReponseOui = True Then
                            Dim tran As OleDbTransaction
                            Dim cnx2 As New OleDbConnection(vgstrConnexionBdd)
                            Call cnx2.Open()
                            tran = cnx2.BeginTransaction
                            Try
                                ' Only orders whose etat_cde is 5 or more are deleted. Budget
                                ' lines and audits go by date alone.
                                Call ExecuteSQLsurTransaction("delete from commandes where etat_cde >=5  and dcde < " & FcDate(1, TxtPurge3.Text), tran)
                                Call ExecuteSQLsurTransaction("delete from budgets_cdes where date_sup < " & FcDate(1, TxtPurge3.Text), tran)
                                Call ExecuteSQLsurTransaction("delete from audits where dh_audit < " & FcDate(1, TxtPurge3.Text), tran)
                                Call ExecuteSQLsurTransaction("update configuration set limsuprcde=" & FcDate(1, TxtPurge3.Text), tran)
                            Catch ex As Exception
                                tran.Rollback()
                                cnx2.Close()
                                Call MessageErreur(ex.Source, ex.Message)
                                Exit Sub
                            End Try
                            tran.Commit()
                            cnx2.Close()
                            TxtPurge1.Text = TxtPurge3.Text
                            ChkPurge1.CheckState = CheckState.Unchecked
                            Call Message(111)
                        End If
                    End If
                End If

            Case 3 'Messagerie
                ' The first method saves SMTP settings with typeenvoi=0. The other three save
                ' command phrases and leave the SMTP columns untouched.
                If RdbMethMess0.Checked = True Then
                    ' Credentials are stored only when authentication is ticked. Otherwise both
                    ' are written as empty strings, so unticking erases any saved login.
                    If ChkAuth.Checked = True Then
                        auth = 1
                        userSmtp = TxtEmail1.Text
                        passwSmtp = TxtEmail2.Text
                    Else
                        auth = 0
                        userSmtp = ""
                        passwSmtp = ""
                    End If
                    ' A non-numeric port falls back to 25.
                    If IsNumeric(TxtEmail3.Text) Then
                        portSmtp = TxtEmail3.Text
                    Else
                        portSmtp = 25
                    End If
                    Try
                        ' There is no WHERE clause, so every row of conf_email receives these
                        ' values.
                        Call ExecuteSQL("update conf_email set typeenvoi=0,server_smtp=" & FcStr(TxtEmail0.Text) & ",numportsmtp=" & portSmtp & ",auth=" & auth & ",user_smtp=" & FcStr(userSmtp) & ",passw_smtp=" & FcStr(passwSmtp))
                    Catch ex As Exception
                        Call MessageErreur(ex.Source, ex.Message)
                        Exit Sub
                    End Try
                Else
                    ' phraseCde is built as a ready-quoted SQL literal and concatenated without
                    ' FcStr. Method 1 stores an empty string, method 2 the user's text and method
                    ' 3 a fixed literal.
                    If RdbMethMess1.Checked = True Then
                        typeEnvoi = 1
                        phraseCde = "''"
                    ElseIf RdbMethMess2.Checked = True Then
                        typeEnvoi = 2
                        phraseCde = FcStr(TxtEmail4.Text)
                    Else
                        typeEnvoi = 3
                        phraseCde = "'Outlook.Application'"
                    End If
                    Try
                        Call ExecuteSQL("update conf_email set typeenvoi=" & typeEnvoi & ",phrase_cde=" & phraseCde & ",phrase_desti=" & FcStr(TxtEmail5.Text) & ",phrase_sujet=" & FcStr(TxtEmail7.Text) & ",phrase_corps=" & FcStr(TxtEmail8.Text) & ",phrase_pj=" & FcStr(TxtEmail9.Text) & ",phrase_fin=" & FcStr(TxtEmail10.Text) & ",phrase_cc=" & FcStr(TxtEmail6.Text) & ",sep_desti=" & FcStr(TxtEmail11.Text))
                    Catch ex As Exception
                        Call MessageErreur(ex.Source, ex.Message)
                        Exit Sub
                    End Try
                End If

            Case 4 'Utilisateurs
                ' Name and password are trimmed and upper-cased, the first name only trimmed. The
                ' values are written back so the user sees what will be stored.
                TxtUtil0.Text = Trim(UCase(TxtUtil0.Text))
                TxtUtil1.Text = Trim(TxtUtil1.Text)
                TxtUtil2.Text = Trim(UCase(TxtUtil2.Text))
                ' All three fields are required. Message 84 reports a missing one.
                If TxtUtil0.Text = "" Or TxtUtil1.Text = "" Or TxtUtil2.Text = "" Then
                    Call Message(84)
                    Exit Sub
                End If

                If OptBLangue0.Checked = True Then langue = 0 Else langue = 1
                If ChkIdUtil0.CheckState = CheckState.Checked Then logi = 1 Else logi = 0
                If ChkIdUtil1.CheckState = CheckState.Checked Then imprime = 1 Else imprime = 0
                If ChkIdUtil3.CheckState = CheckState.Checked Then drAdmin = 1 Else drAdmin = 0
                ' caSign is -1 when the box is unticked or the amount isn't numeric; otherwise it
                ' is the amount entered.
                If ChkIdUtil2.CheckState = CheckState.Checked Then
                    If IsNumeric(TxtUtil6.Text) = False Then caSign = -1 Else caSign = CDbl(TxtUtil6.Text)
                Else
                    caSign = -1
                End If

                ' CreerModifier is the toolbar index kept by TlbUtil_ButtonClick: 0 means create
                ' and 2 means modify.
                If CreerModifier = 0 Then
                    ' A new account may not share both name and first name with an existing one;
                    ' message 85 reports a clash.
                    Call OuvrirDataSet("select id_util from utilisateurs where nom=" & FcStr(TxtUtil0.Text) & " and prenom=" & FcStr(TxtUtil1.Text), ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        Call Message(85)
                        ds.Dispose()
                        Exit Sub
                    End If
                    ds.Dispose()
                    ' CreationId_Util sets IdUtilEnCours, which the query below and the insert
                    ' both read, so it must run first.
                    Call CreationId_Util()

                    ' A generated id that already exists is refused with message 86 instead of
                    ' being inserted.
                    Call OuvrirDataSet("select id_util from utilisateurs where id_util=" & FcStr(IdUtilEnCours), ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        Call Message(86)
                        ds.Dispose()
                        Exit Sub
                    End If
                    ds.Dispose()

                    Try
                        ' The insert is positional, so the order of values must match the table
                        ' columns. MajChampsUtil reads the row back by the same positions: rights
                        ' string at 6, dr_admin at 7, phone, mobile and email at 8 to 10, logi at
                        ' 11, imprime at 12, caSign at 13 and the fixed 1 at 14.
                        Call ExecuteSQL("insert into utilisateurs values(" & FcStr(IdUtilEnCours) & "," & FcStr(TxtUtil0.Text) & "," & FcStr(TxtUtil1.Text) & "," & FcStr(TxtUtil2.Text) & "," & langue & ",0,'" & ConstruitChampDroits() & "'," & drAdmin & "," & FcStr(TxtUtil3.Text) & "," & FcStr(TxtUtil4.Text) & "," & FcStr(TxtUtil5.Text) & "," & logi & "," & imprime & "," & FcNum(caSign) & ",1)")
                    Catch ex As Exception
                        Call MessageErreur(ex.Source, ex.Message)
                        Exit Sub
                    End Try
                Else
                    ' On modify, the duplicate check leaves out the account being edited, so
                    ' saving without changing the name passes.
                    Call OuvrirDataSet("select id_util from utilisateurs where nom=" & FcStr(TxtUtil0.Text) & " and prenom=" & FcStr(TxtUtil1.Text) & " and id_util <> " & FcStr(IdUtilEnCours), ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        Call Message(85)
                        ds.Dispose()
                        Exit Sub
                    End If
                    ds.Dispose()
                    ' The old id is kept because CreationId_Util is called again and may change
                    ' IdUtilEnCours. The WHERE clause must still find the row under its previous
                    ' id.
                    ancienIdUtil = IdUtilEnCours
                    Call CreationId_Util()
                    Try
                        Call ExecuteSQL("update utilisateurs set id_util =" & FcStr(IdUtilEnCours) & ",nom=" & FcStr(TxtUtil0.Text) & ",prenom=" & FcStr(TxtUtil1.Text) & ",mdp=" & FcStr(TxtUtil2.Text) & ",langage=" & langue & ",droits='" & ConstruitChampDroits() & "',dr_admin=" & drAdmin & ",numtel=" & FcStr(TxtUtil3.Text) & ",numport=" & FcStr(TxtUtil4.Text) & ",email=" & FcStr(TxtUtil5.Text) & ",logi=" & logi & ",imprime=" & imprime & ",ca_sign=" & FcNum(caSign) & " where id_util =" & FcStr(ancienIdUtil))
                    Catch ex As Exception
                        Call MessageErreur(ex.Source, ex.Message)
                        Exit Sub
                    End Try
                End If
                ' The list is refilled and the first row focused, then reloaded into the fields,
                ' so after saving the selection returns to the top rather than to the edited
                ' account.
                Call RemplirLstvUtil()
                LstvUtil.FocusedItem = LstvUtil.Items(0)
                Call MajChampsUtil()

                ' These steps undo what TlbUtil_ButtonClick did on entering edit mode.
                FraUtil.Enabled = False
                CmdVA0.Visible = False
                CmdVA1.Visible = False
                TlbPrincipale.Enabled = True
                LstvUtil.Enabled = True
                TlbUtil.Visible = True
                ' -1 marks that no create or modify is in progress.
                CreerModifier = -1

            Case 5 'Lois
                If ChkParam0.CheckState = CheckState.Checked Then rspPlages = 1 Else rspPlages = 0
                If ChkParam1.CheckState = CheckState.Checked Then reserv1 = 1 Else reserv1 = 0
                If ChkParam2.CheckState = CheckState.Checked Then utilSign = 1 Else utilSign = 0
                ' utilCB is 0 when ChkParam4 is unticked, whatever ChkParam5 shows; otherwise it
                ' is 2 with ChkParam5 ticked and 1 without.
                If ChkParam4.CheckState = CheckState.Checked Then
                    If ChkParam5.CheckState = CheckState.Checked Then
                        utilCB = 2
                    Else
                        utilCB = 1
                    End If
                Else
                    utilCB = 0
                End If
                ' gest_rech is always saved as 1; no control on the panel sets it.
                gestRech = 1

                Try
                    ' The vocab update runs first in this Try. If a later statement throws, it has
                    ' already been applied.
                    Call ExecuteSQL("update vocab set nom_elem=" & FcStr(TxtVocab0.Text) & ",nom_zone=" & FcStr(TxtVocab1.Text) & ",nom_mag=" & FcStr(TxtVocab2.Text) & ",nom_adr=" & FcStr(TxtVocab3.Text) & ",nom_sect=" & FcStr(TxtVocab4.Text) & ",nom_famel=" & FcStr(TxtVocab5.Text) & ",nom_grfamel=" & FcStr(TxtVocab6.Text) & ",nom_cc=" & FcStr(TxtVocab7.Text) & ",nom_famp=" & FcStr(TxtVocab8.Text) & ",nom_grfamp=" & FcStr(TxtVocab9.Text) & ",nom_ds=" & FcStr(TxtVocab10.Text) & ",nom_bs=" & FcStr(TxtVocab11.Text) & ",nom_be=" & FcStr(TxtVocab12.Text) & ",nom_idelem=" & FcStr(TxtVocab13.Text) & ",nom_idsecel=" & FcStr(TxtVocab14.Text) & ",nom_idpiece=" & FcStr(TxtVocab15.Text) & ",nom_idsecpie=" & FcStr(TxtVocab16.Text) & ",nom_cc_bs=" & FcStr(TxtVocab17.Text))

                    ' The value must lie between 2 and 5, or it is reset to 3 before saving. For
                    ' example, 7 is saved as 3. A non-numeric entry makes CShort throw inside the
                    ' Try, so the error is reported and the method exits.
                    If CShort(TxtParam2.Text) < 2 Or CShort(TxtParam2.Text) > 5 Then TxtParam2.Text = 3
                    ' A non-numeric entry becomes 1, and a numeric one is rounded to an integer by
                    ' CInt before being saved as util_bl.
                    If IsNumeric(TxtParam9.Text) = False Then TxtParam9.Text = 1 Else TxtParam9.Text = CInt(TxtParam9.Text)
                    Call ExecuteSQL("update configuration set gest_acha=" & TxtParam2.Text & ",util_cb=" & utilCB & ",util_sign=" & utilSign & ",tit_em_cde=" & FcStr(TxtParam12.Text) & ",gest_rech=" & gestRech & ",modele_pj=" & FcStr(TxtParam8.Text) & ",sign_mail=" & FcStr(TxtParam1.Text) & ",util_bl=" & TxtParam9.Text & ",rspplages=" & rspPlages & ",ireserv1=" & reserv1)
                    ' The email signature is written only when signatures are enabled; otherwise
                    ' the stored text is left as it is.
                    If utilSign = 1 Then
                        Call ExecuteSQL("update conf_email set email_sign=" & FcStr(TxtParam13.Text))
                    End If

                Catch ex As Exception
                    Call MessageErreur(ex.Source, ex.Message)
                    Exit Sub
                End Try

                ' The bonus rule is saved all-or-nothing: the note, the selected law index and the
                ' points must all be valid, or all three columns are set to null. For example,
                ' note 12, law 1 and an empty points box give three nulls.
                If IsNumeric(TxtParam4.Text) = True And CboParam1.SelectedIndex <> -1 And IsNumeric(TxtParam5.Text) = True Then
                    noteBonus = FcNum(TxtParam4.Text)
                    loiBonus = FcNum(CboParam1.SelectedIndex)
                    pointBonus = FcNum(TxtParam5.Text)
                Else
                    noteBonus = "null"
                    loiBonus = "null"
                    pointBonus = "null"
                End If
                ' The malus rule follows the same all-or-nothing rule as the bonus.
                If IsNumeric(TxtParam6.Text) = True And CboParam2.SelectedIndex <> -1 And IsNumeric(TxtParam7.Text) = True Then
                    noteMalus = FcNum(TxtParam6.Text)
                    loiMalus = FcNum(CboParam2.SelectedIndex)
                    pointMalus = FcNum(TxtParam7.Text)
                Else
                    noteMalus = "null"
                    loiMalus = "null"
                    pointMalus = "null"
                End If
                Try
                    ' The combo boxes are stored by their selected index, so the order of their
                    ' items matters.
                    Call ExecuteSQL("update reglesnotes set note_inti=" & FcNum(TxtParam3.Text) & ",gestion_note_glob=" & FcNum(CboParam0.SelectedIndex) & ",note_bonus=" & noteBonus & ",loi_bonus=" & loiBonus & ",point_bonus=" & pointBonus & ",note_malus=" & noteMalus & ",loi_malus=" & loiMalus & ",point_malus=" & pointMalus & ",g_audit_tiers=" & FcNum(CboParam3.SelectedIndex))
                Catch ex As Exception
                    Call MessageErreur(ex.Source, ex.Message)
                    Exit Sub
                End Try

            Case 6 'Modèle de codes-barres
                ' The model name is trimmed and upper-cased and written back. It becomes id_modcb.
                TxtCB0.Text = Trim(UCase(TxtCB0.Text))
                ' All ten layout fields must be numeric, or message 163 is shown and nothing is
                ' saved.
                If IsNumeric(TxtCB1.Text) = False Or IsNumeric(TxtCB2.Text) = False Or IsNumeric(TxtCB3.Text) = False Or IsNumeric(TxtCB4.Text) = False Or IsNumeric(TxtCB5.Text) = False Or IsNumeric(TxtCB6.Text) = False Or IsNumeric(TxtCB7.Text) = False Or IsNumeric(TxtCB8.Text) = False Or IsNumeric(TxtCB9.Text) = False Or IsNumeric(TxtCB10.Text) = False Then
                    Call Message(163)
                    Exit Sub
                End If

                ' Rank, rows and columns are converted to Short and the dimensions to Single.
                ' FcNum formats the Singles for the SQL text.
                rgMod = CShort(TxtCB1.Text)
                nbLignes = CShort(TxtCB2.Text)
                nbColonnes = CShort(TxtCB3.Text)
                margeSup = CSng(TxtCB4.Text)
                margeGau = CSng(TxtCB5.Text)
                htEtiq = CSng(TxtCB6.Text)
                largEtiq = CSng(TxtCB7.Text)
                espVert = CSng(TxtCB8.Text)
                espHz = CSng(TxtCB9.Text)
                htBarres = CSng(TxtCB10.Text)

                ' The paper size is stored as the combo's index, not its text.
                taillePapier = CboPapier.SelectedIndex

                If RdbOrient0.Checked = True Then
                    orientPapier = 0
                Else
                    orientPapier = 1
                End If

                ' Each of the seven print options is stored as a position, with 0 meaning hidden.
                ' A ticked option needs a numeric position, or message 163 stops the save.
                If ChkVoir0.CheckState = CheckState.Unchecked Then
                    vBarres = 0
                Else
                    If IsNumeric(TxtPosition0.Text) = False Then
                        Call Message(163)
                        Exit Sub
                    Else
                        vBarres = CShort(TxtPosition0.Text)
                    End If
                End If
                If ChkVoir1.CheckState = CheckState.Unchecked Then
                    vCBarres = 0
                Else
                    If IsNumeric(TxtPosition1.Text) = False Then
                        Call Message(163)
                        Exit Sub
                    Else
                        vCBarres = CShort(TxtPosition1.Text)
                    End If
                End If
                If ChkVoir2.CheckState = CheckState.Unchecked Then
                    vId = 0
                Else
                    If IsNumeric(TxtPosition2.Text) = False Then
                        Call Message(163)
                        Exit Sub
                    Else
                        vId = CShort(TxtPosition2.Text)
                    End If
                End If
                If ChkVoir3.CheckState = CheckState.Unchecked Then
                    vDes = 0
                Else
                    If IsNumeric(TxtPosition3.Text) = False Then
                        Call Message(163)
                        Exit Sub
                    Else
                        vDes = CShort(TxtPosition3.Text)
                    End If
                End If
                If ChkVoir4.CheckState = CheckState.Unchecked Then
                    vRefFab = 0
                Else
                    If IsNumeric(TxtPosition4.Text) = False Then
                        Call Message(163)
                        Exit Sub
                    Else
                        vRefFab = CShort(TxtPosition4.Text)
                    End If
                End If
                If ChkVoir5.CheckState = CheckState.Unchecked Then
                    vAdr = 0
                Else
                    If IsNumeric(TxtPosition5.Text) = False Then
                        Call Message(163)
                        Exit Sub
                    Else
                        vAdr = CShort(TxtPosition5.Text)
                    End If
                End If
                If ChkVoir6.CheckState = CheckState.Unchecked Then
                    vChpl = 0
                Else
                    If IsNumeric(TxtPosition6.Text) = False Then
                        Call Message(163)
                        Exit Sub
                    Else
                        vChpl = CShort(TxtPosition6.Text)
                    End If
                End If

                ' codif is 0 for the first radio button and 1 otherwise.
                If RdbCodif0.Checked = True Then
                    codif = 0
                Else
                    codif = 1
                End If

                Try
                    ' The insert is positional, so the order of values must match the mod_cb
                    ' columns. The update finds the row by ModCBCourant and can rename it through
                    ' id_modcb.
                    If CreerModifier = 0 Then
                        Call ExecuteSQL("insert into mod_cb values(" & FcStr(TxtCB0.Text) & "," & rgMod & "," & codif & "," & taillePapier & "," & orientPapier _
                              & "," & nbLignes & "," & nbColonnes & "," & FcNum(largEtiq) & "," & FcNum(htEtiq) & "," & FcNum(margeSup) & "," & FcNum(margeGau) & "," _
                              & FcNum(espHz) & "," & FcNum(espVert) & "," & FcNum(htBarres) & "," & vBarres & "," & vCBarres & "," & vId & "," & vDes & "," & vRefFab & "," & vAdr & "," & vChpl & ")")
                    Else
                        Call ExecuteSQL("update mod_cb set id_modcb=" & FcStr(TxtCB0.Text) & ",rg_mod=" & rgMod & ",codif=" & codif & ",t_pap=" & taillePapier & ",o_pap=" & orientPapier _
                              & ",nblignes=" & nbLignes & ",nbcol=" & nbColonnes & ",larg_etiq=" & FcNum(largEtiq) & ",ht_etiq=" & FcNum(htEtiq) & ",marge_sup=" & FcNum(margeSup) _
                              & ",marge_gau=" & FcNum(margeGau) & ",esp_hz=" & FcNum(espHz) & ",esp_vert=" & FcNum(espVert) & ",ht_barres=" & FcNum(htBarres) & ",v_barres=" & vBarres _
                              & ",v_cbarres=" & vCBarres & ",v_id=" & vId & ",v_des=" & vDes & ",v_reffab=" & vRefFab & ",v_adr=" & vAdr & ",v_chpl=" & vChpl & " where id_modcb =" & FcStr(ModCBCourant))
                    End If
                Catch ex As Exception
                    Call MessageErreur(ex.Source, ex.Message)
                    Exit Sub
                End Try
                ' After a successful save mod_cb has at least one row, so RemplirLstvCB leaves
                ' Items(0) available to focus.
                Call RemplirLstvCB()
                LstvCB.FocusedItem = LstvCB.Items(0)
                Call MajChampsCB()

                ' These steps return the barcode panel to browse mode.
                FraCB0.Enabled = False
                FraCB1.Enabled = False
                CmdVA0.Visible = False
                CmdVA1.Visible = False
                TlbPrincipale.Enabled = True
                LstvCB.Enabled = True
                TlbCB.Visible = True

            Case 7 'Modèles d'impression
                ' Both the template name and the file are required after trimming.
                TxtModImp0.Text = Trim(TxtModImp0.Text)
                TxtModImp1.Text = Trim(TxtModImp1.Text)
                If TxtModImp0.Text = "" Or TxtModImp1.Text = "" Then
                    Call Message(84)
                    Exit Sub
                End If

                ' Image 3 marks a template node, so its category is the parent. Otherwise the
                ' selected node is taken as the category itself.
                If TrvModImp.SelectedNode.ImageIndex = 3 Then
                    nomNoeud = TrvModImp.SelectedNode.Parent.Name
                Else
                    nomNoeud = TrvModImp.SelectedNode.Name
                End If

                ' This table is the reverse of the Select Case in RemplirTrvModeles. The two must
                ' stay in step, or a saved template lands in the wrong category or is not shown.
                ' For example, M2F6 maps to 25.
                Select Case nomNoeud
                    Case "M1F1" : numModele = 3
                    Case "M1F2" : numModele = 4
                    Case "M1F3" : numModele = 5
                    Case "M2F1" : numModele = 7
                    Case "M2F2" : numModele = 8
                    Case "M2F3" : numModele = 11
                    Case "M2F4" : numModele = 9
                    Case "M2F5" : numModele = 2
                    Case "M2F6" : numModele = 25
                    Case "M3F1" : numModele = 13
                    Case "M3F2" : numModele = 15
                    Case "M3F3" : numModele = 14
                    Case "M4F1" : numModele = 21
                    Case "M5F1" : numModele = 22
                    Case "M5F2" : numModele = 23
                    Case "M5F3" : numModele = 24
                End Select
                ' The second option is stored by negating the number. For example, M3F2 with
                ' RdbModImp1 is saved as -15. RemplirTrvModeles uses the absolute value and
                ' MajChampsModImp reads the sign.
                If RdbModImp1.Checked = True Then
                    numModele = -1 * numModele
                End If

                If CreerModifier = 0 Then
                    ' Template names must be unique; message 101 reports a clash.
                    Call OuvrirDataSet("select modele from modeles_imp where modele=" & FcStr(TxtModImp0.Text), ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        Call Message(101)
                        ds.Dispose()
                        Exit Sub
                    End If
                    ds.Dispose()
                    Try
                        Call ExecuteSQL("insert into modeles_imp values(" & FcStr(TxtModImp0.Text) & "," & FcStr(TxtModImp1.Text) & "," & numModele & ")")
                    Catch ex As Exception
                        Call MessageErreur(ex.Source, ex.Message)
                        Exit Sub
                    End Try
                    ' The new node is added directly under its category, with the name as both key
                    ' and text and image 3, as RemplirTrvModeles builds it, so the tree is not
                    ' rebuilt.
                    noeud = CType(TrvModImp.Nodes.Find(nomNoeud, True)(0), TreeNode).Nodes.Add(TxtModImp0.Text, TxtModImp0.Text, 3)
                Else
                    ' The uniqueness check runs only when the name changes, since an unchanged
                    ' name would always find its own row.
                    If TxtModImp0.Text <> idModImpEnCours Then
                        Call OuvrirDataSet("select modele from modeles_imp where modele=" & FcStr(TxtModImp0.Text), ds)
                        If ds.Tables(0).Rows.Count > 0 Then
                            Call Message(101)
                            ds.Dispose()
                            Exit Sub
                        End If
                        ds.Dispose()
                    End If
                    ' The row is found by its previous name, held in idModImpEnCours, so a rename
                    ' is applied in place.
                    Call ExecuteSQL("update modeles_imp set modele =" & FcStr(TxtModImp0.Text) & ",fichier=" & FcStr(TxtModImp1.Text) & ",num_mod=" & numModele & " where modele =" & FcStr(idModImpEnCours))
                    ' The node's key and text are kept equal to the name, because MajChampsModImp
                    ' reloads the row by the node text.
                    TrvModImp.SelectedNode.Name = TxtModImp0.Text
                    TrvModImp.SelectedNode.Text = TxtModImp0.Text
                End If
                ' After a create the selected node is still the category, so MajChampsModImp
                ' clears the fields. After a modify it reloads the renamed template.
                Call MajChampsModImp()

                ' These steps return the template panel to browse mode.
                FraModImp.Enabled = False
                CmdVA0.Visible = False
                CmdVA1.Visible = False
                TlbPrincipale.Enabled = True
                TrvModImp.Enabled = True
                TlbModeles.Visible = True

        End Select
    End Sub

End Class
