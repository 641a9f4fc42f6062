' Saves the order header entered on the form when its save button is clicked. It validates the
' fields and builds SQL value strings, using the literal null for empty optional values. It then
' writes the order and its stock, request and budget effects inside one transaction on the shared
' connection. An existing order is updated, and its lines are moved between pending and ordered
' quantities when the state changes. A new or duplicated order is inserted, and a duplicate also
' copies the source order's lines. On success the handler commits, publishes the saved order
' through global variables and closes the form.
Partial Friend Class FrmEnteteCde
	Inherits System.Windows.Forms.Form
	
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		Dim Rs As DataSet
        Dim i As Short
        Dim o As Integer
        Dim NvEtatCde As Short
        Dim RsBud As DataSet
        Dim CptImp, DateInf, DateSup As String
        Dim FK3, FK4, DateOffre, DateFact As String
        Dim vol_cde, dispo_pcde As Decimal
        Dim Notation As DataSet
        Dim RefTiers As String
        Dim NomContact, Emetteur, CC As String
        Dim TiersCommande As DataSet
        Dim SQLChampComm As String
        ' Saving needs valid order and requested-delivery dates, a currency other than the first
        ' list entry and a numeric exchange rate. If any of these is missing, message 26 is shown
        ' and nothing is written.
        If IsDate(TxtCde1.Text) And IsDate(TxtCde2.Text) And CboFK0.SelectedIndex > 0 And TesterNumerique_TxtBox(TxtCde4) Then
            ' A supplier must have been chosen. An empty strTiers takes the inner Else branch,
            ' which also shows message 26.
            If strTiers <> "" Then

                ' After this point, any runtime error jumps to L0 and shows message 26. The form
                ' stays open and RetourValide is not set. The writes run in one transaction, which
                ' L0 rolls back, so saving again starts from the stored state.
                On Error GoTo L0 '26
                ' A zero or negative exchange rate is replaced by 1 before it is used in the SQL.
                If Not CDec(TxtCde4.Text) > 0 Then TxtCde4.Text = "1"
                ' Priority defaults to 0 when the field is not numeric. Otherwise the text is
                ' converted implicitly to Short.
                If Not TesterNumerique_TxtBox(TxtCde3) Then
                    i = 0
                Else
                    i = TxtCde3.Text
                End If

                ' An empty or non-numeric deduction amount (mtav_ded) is stored as 0.
                If Not TesterNumerique_TxtBox(TxtCde19) Then TxtCde19.Text = "0"

                'trt budget
                If strBudget <> "" Then
                    ' strBudget holds the account followed by two 10-character dates at fixed
                    ' offsets. The last 26 characters are the date part, so a 30-character value
                    ' gives a 4-character account, and the dates are read relative to its length.
                    CptImp = FcStr(Mid(strBudget, 1, Len(strBudget) - 26))
                    DateInf = FcDate(1, Mid(strBudget, Len(CptImp) + 2, 10))
                    DateSup = FcDate(1, Mid(strBudget, Len(CptImp) + 15, 10))
                    ' With vgPlageBud = 1, the order date must lie inside the budget period.
                    ' Otherwise message 543 is shown and the handler exits before any transaction
                    ' has begun, so nothing is written.
                    If vgPlageBud = 1 Then 'plage non respecteée
                        If CDate(TxtCde1.Text) < CDate(Mid(strBudget, Len(CptImp) + 2, 10)) Or CDate(TxtCde1.Text) > CDate(Mid(strBudget, Len(CptImp) + 15, 10)) Then
                            Obj_Res_AdStocks.Message(543)
                            Exit Sub
                        End If
                    End If
                Else
                    ' The literal null is placed directly in the SQL, so an order without a budget
                    ' stores NULL in id_cptimp, date_inf and date_sup.
                    CptImp = "null"
                    DateInf = "null"
                    DateSup = "null"
                End If
                'màj table pieces et insertion
                If iEtatCdeAvant > 1 Then
                    ' An order whose previous state is above 1 keeps that state, unless it is
                    ' being duplicated. A new, duplicated or low-state order gets 0 when RdbEtat0
                    ' is checked, and 1 otherwise.
                    If vgActionCde = 2 Then
                        If RdbEtat0.Checked Then
                            NvEtatCde = 0
                        Else
                            NvEtatCde = 1
                        End If
                    Else
                        NvEtatCde = iEtatCdeAvant
                    End If
                Else
                    If RdbEtat0.Checked Then
                        NvEtatCde = 0
                    Else
                        NvEtatCde = 1
                    End If
                End If
                If strContact = "" Then NomContact = "null" Else NomContact = FcStr(strContact)
                If strEmetteur = "" Then Emetteur = "null" Else Emetteur = FcStr(strEmetteur)
                If strCC = "" Then CC = "null" Else CC = FcStr(strCC)
                ' The first two address entries are treated as no address and stored as NULL.
                If CboFK3.SelectedIndex > 1 Then FK3 = FcStr(CboFK3.Text) Else FK3 = "null"
                If CboFK4.SelectedIndex > 1 Then FK4 = FcStr(CboFK4.Text) Else FK4 = "null"
                If Not IsDate(TxtCde15.Text) Then DateOffre = "null" Else DateOffre = FcDate(1, TxtCde15.Text)
                If Not IsDate(TxtCde17.Text) Then DateFact = "null" Else DateFact = FcDate(1, TxtCde17.Text)
                If vgBoolNotationUtilisee Then
                    ' Quality check: assumes the supplier row exists. For a supplier under quality
                    ' follow-up (suiviq = 1) whose score is below vgNoteLimite, the user must
                    ' confirm, and declining exits before any write. A NULL score skips the check.
                    OuvrirDataSet("select suiviq,points_tiers from tiers where id_tiers=" & FcStr(strTiers), Notation)
                    If Notation.Tables(0).Rows(0).Item(0) = 1 Then 'tiers suivi qualité
                        If Not IsDBNull(Notation.Tables(0).Rows(0).Item(1)) Then
                            If Notation.Tables(0).Rows(0).Item(1) < vgNoteLimite Then
                                If Not Obj_Res_AdStocks.Dialogue(207, 871) Then Exit Sub 'confirmer Ok
                            End If
                        End If
                    End If
                    Notation.Dispose()
                End If
                ' Every write from here to Commit runs in this transaction, so a failure part way
                ' leaves the tables unchanged once L0 rolls back.
                vgTransaction = vgConnexion.BeginTransaction
                If vgActionCde = 1 Then 'modif
                    ' The state column is only rewritten when the state radio buttons are enabled.
                    ' Otherwise the stored etat_cde is left as it was.
                    If RdbEtat0.Enabled Then SQLChampComm = ",etat_cde=" & NvEtatCde Else SQLChampComm = ""
                    ExecuteSQL("update commandes set n_cde=" & FcStr(TxtCde0.Text) & ",id_tiers=" & FcStr(strTiers) _
                        & ",id_devise=" & FcStr(CboFK0.Text) & ",id_cptimp=" & CptImp _
                        & ",date_inf=" & DateInf & ",date_sup=" & DateSup _
                        & ",id_cc=" & CC & ",id_adrfact=" & FK3 _
                        & ",id_adrlivr=" & FK4 & ",num_cpta=" & FcStr(TxtCde6.Text) _
                        & ",comm=" & FcStr(TxtCde8.Text) & ",dcde=" & FcDate(1, TxtCde1.Text) _
                        & ",dlivrdem=" & FcDate(1, TxtCde2.Text) & ",emetteur=" & Emetteur _
                        & ",priorite=" & i & ",remise=" & FcNum(TxtCde11.Text) & ",mtav_ded=" & FcNum(TxtCde19.Text) & ",frais_cde=" & FcNum(TxtCde12.Text) _
                        & ",v_tva=" & FcNum(TxtCde13.Text) & ",c_paie=" & FcStr(TxtCde10.Text) _
                        & ",c_livr=" & FcStr(TxtCde9.Text) & ",dt_offre=" & DateOffre _
                        & ",offre=" & FcStr(TxtCde14.Text) & ",d_fact=" & DateFact _
                        & ",reffact=" & FcStr(TxtCde16.Text) & ",mt_fact=" & FcNum(TxtCde18.Text) _
                        & ",mt_paye=" & FcNum(TxtCde5.Text) & ",v_change=" & FcNum(TxtCde4.Text) _
                        & ",nomdestitiers=" & NomContact & ",rem_interne=" & FcStr(TxtCde7.Text) & SQLChampComm _
                        & " where n_cde=" & FcStr(vgIdCde))
                    ' Quantities are only moved when the state actually changes. The order header
                    ' is updated above either way.
                    If iEtatCdeAvant <> NvEtatCde Then 'changement état cde
                        ' Leaving state 0: each piece line's quantity moves from pending (qt_pcde)
                        ' to ordered (qt_cde). The request rows and budgets are then updated to
                        ' match.
                        If iEtatCdeAvant = 0 Then 'avant validée
                            OuvrirDataSet("select id_piece,vol_cde,type_ligne,vconv_u,prix,v_remise,id_cptimp,date_inf,date_sup from lignes where n_cde=" & FcStr(TxtCde0.Text), Rs)
                            For o = 0 To Rs.Tables(0).Rows.Count - 1
                                ' Only lines of type 0 affect stock. The ordered volume is vol_cde
                                ' times the conversion factor vconv_u when one is set, so 4 units
                                ' with a factor of 2.5 give 10.
                                If Rs.Tables(0).Rows(o).Item(2) = 0 Then 'type piéce
                                    If IsDBNull(Rs.Tables(0).Rows(o).Item(3)) Then 'volume CV non saisi
                                        vol_cde = Rs.Tables(0).Rows(o).Item(1)
                                    Else
                                        vol_cde = Rs.Tables(0).Rows(o).Item(1) * Rs.Tables(0).Rows(o).Item(3)
                                    End If
                                    OuvrirDataSet("select gest_stock,seuil,qt_cde,qte_stock from pieces where id_piece=" & FcStr(Rs.Tables(0).Rows(o).Item(0)), Notation)
                                    If Notation.Tables(0).Rows(0).Item(0) = 1 Then
                                        ' Shortfall for stock-managed pieces: seuil − qte_stock −
                                        ' (qt_cde + vol_cde), read before the update so the new
                                        ' ordered quantity is anticipated. For example, seuil 50,
                                        ' stock 20, qt_cde 10 and vol 5 give 15, which is stored
                                        ' in qt_da and reported in a message. A negative result is
                                        ' stored as 0, and no message is sent.
                                        dispo_pcde = Notation.Tables(0).Rows(0).Item(1) - Notation.Tables(0).Rows(0).Item(3) - (Notation.Tables(0).Rows(0).Item(2) + vol_cde)
                                        If dispo_pcde < 0 Then dispo_pcde = 0
                                        ExecuteSQL("update pieces set qt_pcde=qt_pcde - " & FcNum(vol_cde) & ",qt_cde=qt_cde + " & FcNum(vol_cde) & ",qt_da=" & FcNum(dispo_pcde) & " where id_piece=" & FcStr(Rs.Tables(0).Rows(o).Item(0)))
                                        If dispo_pcde <> 0 Then
                                            ExecuteSQL("insert into messages values(" & FcDate(2, Now) & "," & FcStr(LireChaine(462) & Rs.Tables(0).Rows(o).Item(0)) & ",'AdStocks','',0,-1)")
                                        End If
                                    Else
                                        ExecuteSQL("update pieces set qt_pcde=qt_pcde - " & FcNum(vol_cde) & ",qt_cde= qt_cde + " & FcNum(vol_cde) & " where id_piece=" & FcStr(Rs.Tables(0).Rows(o).Item(0)))
                                    End If
                                    ' Only request rows not yet fully covered (qt_cde<qte) are
                                    ' updated, and each of them receives the whole vol_cde.
                                    ' dcde takes the order date entered in TxtCde1.
                                    ExecuteSQL("update dempieces set qt_cde=qt_cde+" & FcNum(vol_cde) & ",numcde=" & FcStr(TxtCde0.Text) & ",dcde=" & FcDate(1, TxtCde1.Text) & " where id_piece=" & FcStr(Rs.Tables(0).Rows(o).Item(0)) & " and qt_cde<qte")
                                    Notation.Dispose()
                                End If
                                ' A line carrying a budget moves that budget from state 1 to state
                                ' 2. Budgets in any other state are left unchanged.
                                If Not IsDBNull(Rs.Tables(0).Rows(o).Item(6)) Then
                                    ExecuteSQL("update budgets_cdes set etat_bud=2 where id_cptimp=" & FcStr(Rs.Tables(0).Rows(o).Item(6)) & " and date_inf=" & FcDate(1, Rs.Tables(0).Rows(o).Item(7)) & " and date_sup=" & FcDate(1, Rs.Tables(0).Rows(o).Item(8)) & " and etat_bud=1")
                                End If
                            Next
                            Rs.Dispose()
                            ' Called only after every line has been processed, inside the same
                            ' transaction.
                            RecalculBudgets(True) 'raz montants engagés
                        Else
                            ' Entering state 0 from another state reverses the step above: each
                            ' piece line's volume moves back from qt_cde to qt_pcde.
                            OuvrirDataSet("select id_piece,vol_cde,type_ligne,vconv_u from lignes where n_cde=" & FcStr(TxtCde0.Text), Rs)
                            For o = 0 To Rs.Tables(0).Rows.Count - 1
                                If Rs.Tables(0).Rows(o).Item(2) = 0 Then 'type piéce
                                    If IsDBNull(Rs.Tables(0).Rows(o).Item(3)) Then 'volume CV non saisi
                                        vol_cde = Rs.Tables(0).Rows(o).Item(1)
                                    Else
                                        vol_cde = Rs.Tables(0).Rows(o).Item(1) * Rs.Tables(0).Rows(o).Item(3)
                                    End If
                                    OuvrirDataSet("select gest_stock,seuil,qt_cde,qte_stock from pieces where id_piece=" & FcStr(Rs.Tables(0).Rows(o).Item(0)), Notation)
                                    If Notation.Tables(0).Rows(0).Item(0) = 1 Then
                                        ' Here the volume is subtracted from qt_cde, because the
                                        ' ordered quantity is about to shrink. For example, seuil
                                        ' 50, stock 20, qt_cde 10 and vol 5 give 35.
                                        dispo_pcde = Notation.Tables(0).Rows(0).Item(1) - Notation.Tables(0).Rows(0).Item(3) - (Notation.Tables(0).Rows(0).Item(2) - vol_cde)
                                        If dispo_pcde < 0 Then dispo_pcde = 0
                                        ExecuteSQL("update pieces set qt_pcde=qt_pcde + " & FcNum(vol_cde) & ",qt_cde=qt_cde-" & FcNum(vol_cde) & ",qt_da=" & FcNum(dispo_pcde) & " where id_piece=" & FcStr(Rs.Tables(0).Rows(o).Item(0)))
                                        If dispo_pcde <> 0 Then
                                            ExecuteSQL("insert into messages values(" & FcDate(2, Now) & "," & FcStr(LireChaine(462) & Rs.Tables(0).Rows(o).Item(0)) & ",'AdStocks','',0,-1)")
                                        End If
                                    Else
                                        ExecuteSQL("update pieces set qt_pcde=qt_pcde+" & FcNum(vol_cde) & ",qt_cde=qt_cde-" & FcNum(vol_cde) & " where id_piece=" & FcStr(Rs.Tables(0).Rows(o).Item(0)))
                                    End If
                                    ' Only request rows linked to this order (numcde = vgIdCde)
                                    ' are reduced and unlinked. They then become free for another
                                    ' order.
                                    ExecuteSQL("update dempieces set qt_cde=qt_cde-" & FcNum(vol_cde) & ",numcde=null where id_piece=" & FcStr(Rs.Tables(0).Rows(o).Item(0)) & " and numcde=" & FcStr(vgIdCde))
                                    Notation.Dispose()
                                End If
                            Next
                            Rs.Dispose()
                            ' Every budget row in state 1 is set to 2, not only the budgets used
                            ' by this order's lines.
                            ExecuteSQL("update budgets_cdes set etat_bud=2 where etat_bud=1")
                            RecalculBudgets(False) 'raz montants engagés
                        End If
                    End If
                Else
                    ' The values are positional, so they must follow the column order of the
                    ' commandes table. The literal 0 and null entries fill columns the form does
                    ' not edit.
                    ExecuteSQL("insert into commandes values(" & FcStr(TxtCde0.Text) & "," & CC _
                        & "," & FcStr(CboFK0.Text) & "," & FcStr(strTiers) & "," _
                        & FK4 & "," & FK3 & "," & CptImp & "," & DateInf & "," & DateSup & "," & FcStr(TxtCde8.Text) & "," & FcDate(1, TxtCde1.Text) & "," _
                        & FcDate(1, TxtCde2.Text) & "," & Emetteur & "," & NomContact & "," & i & "," & NvEtatCde & ",0," & FcNum(TxtCde11.Text) & "," & FcNum(TxtCde19.Text) & "," & FcNum(TxtCde12.Text) & "," & FcNum(TxtCde13.Text) & "," _
                        & FcStr(TxtCde10.Text) & "," & FcStr(TxtCde9.Text) & "," _
                        & "0," & DateOffre & "," & FcStr(TxtCde14.Text) _
                        & ",null," & DateFact & "," & FcStr(TxtCde16.Text) & "," & FcNum(TxtCde18.Text) & "," & FcNum(TxtCde5.Text) & "," & FcStr(TxtCde7.Text) _
                        & "," & FcStr(TxtCde6.Text) & "," & FcNum(TxtCde4.Text) & ",0,0,0)")

                    'Mettre à jour dispo_cde selon les pièces commandées
                    If vgActionCde = 2 Then 'duplication
                        ' Duplication copies the source order's lines (vgIdCde still holds the
                        ' source number) into the new order TxtCde0. Columns are read by index: 2
                        ' is the piece, 4 to 6 are the budget account and period, and 8 is the
                        ' line type.
                        OuvrirDataSet("select * from lignes where n_cde=" & FcStr(vgIdCde), Rs)

                        For o = 0 To Rs.Tables(0).Rows.Count - 1
                            ' A copied line keeps its budget only if that budget's etat_bud is not
                            ' 0 and, when vgPlageBud = 1, the new order date falls within its
                            ' period. Otherwise the line is copied without a budget.
                            If Not IsDBNull(Rs.Tables(0).Rows(o).Item(4)) Then 'Ligne avec budget
                                OuvrirDataSet("select etat_bud from budgets_cdes where id_cptimp=" & FcStr(Rs.Tables(0).Rows(o).Item(4)) & " and date_inf=" & FcDate(1, Rs.Tables(0).Rows(o).Item(5)) & " and date_sup=" & FcDate(1, Rs.Tables(0).Rows(o).Item(6)), RsBud)
                                If RsBud.Tables(0).Rows(0).Item(0) <> 0 Then 'budget non valid
                                    If (vgPlageBud = 1) And (CDate(TxtCde1.Text) < Rs.Tables(0).Rows(o).Item(5) Or CDate(TxtCde1.Text) > Rs.Tables(0).Rows(o).Item(6)) Then
                                        CptImp = "null"
                                        DateInf = "null"
                                        DateSup = "null"
                                    Else
                                        CptImp = FcStr(Rs.Tables(0).Rows(o).Item(4))
                                        DateInf = FcDate(1, Rs.Tables(0).Rows(o).Item(5))
                                        DateSup = FcDate(1, Rs.Tables(0).Rows(o).Item(6))
                                        ' For an order that is not validated, the kept budget is
                                        ' moved from state 1 to state 2.
                                        If Not RdbEtat0.Checked Then
                                            ExecuteSQL("update budgets_cdes set etat_bud=2 where id_cptimp=" & CptImp & " and date_inf=" & DateInf & " and date_sup=" & DateSup & " and etat_bud=1")
                                        End If
                                    End If
                                Else
                                    CptImp = "null"
                                    DateInf = "null"
                                    DateSup = "null"
                                End If
                                RsBud.Dispose()
                            Else
                                CptImp = "null"
                                DateInf = "null"
                                DateSup = "null"
                            End If

                            ' For piece lines, RefTiers carries the supplier's catalogue
                            ' reference, or an empty string when a new catalogue entry is created.
                            If Rs.Tables(0).Rows(o).Item(8) = 0 Then 'ref tiers renseigné et catalogue
                                OuvrirDataSet("select ref_tiers from catalogues where id_piece=" & FcStr(Rs.Tables(0).Rows(o).Item(2)) & " and id_tiers=" & FcStr(strTiers), TiersCommande)
                                If TiersCommande.Tables(0).Rows.Count = 0 Then 'référence tiers inexistante dans Catalogue --> on la balance
                                    ' A missing catalogue entry is created from the line's prices.
                                    ' Its delay is the absolute number of days between the order
                                    ' date and the requested delivery date, so 1 March to 15 March
                                    ' gives 14.
                                    ExecuteSQL("insert into catalogues values(" & FcStr(strTiers) & "," & FcStr(Rs.Tables(0).Rows(o).Item(2)) & "," & FcNum(Rs.Tables(0).Rows(o).Item(10)) & "," & FcNum(Rs.Tables(0).Rows(o).Item(11)) _
                                    & "," & FcStr(CboFK0.Text) & "," & Math.Abs(DateDiff(Microsoft.VisualBasic.DateInterval.Day, CDate(TxtCde2.Text), CDate(TxtCde1.Text))) & ",''," & FcStr(Rs.Tables(0).Rows(o).Item(3)) _
                                    & "," & FcNum(Rs.Tables(0).Rows(o).Item(17)) & "," & FcNum(Rs.Tables(0).Rows(o).Item(12)) & ",'',0)")
                                    RefTiers = "''"
                                Else
                                    RefTiers = FcStr(TiersCommande.Tables(0).Rows(0).Item(0))
                                End If
                                TiersCommande.Dispose()
                            Else
                                RefTiers = "''"
                            End If

                            ' The copied line takes the new order number, its budget values and
                            ' the requested delivery date from TxtCde2. Several tracking columns
                            ' are reset to 0 or null, so the new order starts with none of the
                            ' source order's progress.
                            ExecuteSQL("insert into lignes values(" & FcStr(TxtCde0.Text) & "," & Rs.Tables(0).Rows(o).Item(1) & "," & FcStr(Rs.Tables(0).Rows(o).Item(2)) & "," & FcStr(Rs.Tables(0).Rows(o).Item(3)) & "," & CptImp _
                                & "," & DateInf & "," & DateSup & "," & FcDate(1, TxtCde2.Text) & "," & Rs.Tables(0).Rows(o).Item(8) & "," & FcNum(Rs.Tables(0).Rows(o).Item(9)) _
                                & "," & FcNum(Rs.Tables(0).Rows(o).Item(10)) & "," & FcNum(Rs.Tables(0).Rows(o).Item(11)) & "," & FcNum(Rs.Tables(0).Rows(o).Item(12)) & "," _
                                & RefTiers & "," & FcStr(Rs.Tables(0).Rows(o).Item(14)) & ",0," & FcNum(Rs.Tables(0).Rows(o).Item(9)) & "," & FcNum(Rs.Tables(0).Rows(o).Item(17)) _
                                & ",null,0," & FcStr(Rs.Tables(0).Rows(o).Item(20)) & "," & FcNum(Rs.Tables(0).Rows(o).Item(21)) & ",0,0,0)")

                            If Rs.Tables(0).Rows(o).Item(8) = 0 Then 'pièce commandable
                                If IsDBNull(Rs.Tables(0).Rows(o).Item(17)) Then 'volume CV non saisi
                                    vol_cde = Rs.Tables(0).Rows(o).Item(9)
                                Else
                                    vol_cde = Rs.Tables(0).Rows(o).Item(9) * Rs.Tables(0).Rows(o).Item(17)
                                End If
                                ' A validated duplicate (RdbEtat0 checked) only raises the pending
                                ' quantity. Otherwise the volume is counted as ordered, the
                                ' shortfall is recomputed and the open request rows are linked to
                                ' the new order.
                                If RdbEtat0.Checked Then 'validée
                                    ExecuteSQL("update pieces set qt_pcde=qt_pcde+" & FcNum(vol_cde) & " where id_piece=" & FcStr(Rs.Tables(0).Rows(o).Item(2)))
                                Else
                                    OuvrirDataSet("select gest_stock,seuil,qt_cde,qte_stock from pieces where id_piece=" & FcStr(Rs.Tables(0).Rows(o).Item(2)), Notation)
                                    If Notation.Tables(0).Rows(0).Item(0) = 1 Then
                                        ' Same shortfall as for a state change: seuil − qte_stock
                                        ' − (qt_cde + vol_cde), floored at 0. A non-zero result
                                        ' sends message text 463 with the piece id.
                                        dispo_pcde = Notation.Tables(0).Rows(0).Item(1) - Notation.Tables(0).Rows(0).Item(3) - (Notation.Tables(0).Rows(0).Item(2) + vol_cde)
                                        If dispo_pcde < 0 Then dispo_pcde = 0
                                        ExecuteSQL("update pieces set qt_cde=qt_cde+" & FcNum(vol_cde) & ",qt_da=" & FcNum(dispo_pcde) & " where id_piece=" & FcStr(Rs.Tables(0).Rows(o).Item(2)))
                                        If dispo_pcde <> 0 Then
                                            ExecuteSQL("insert into messages values(" & FcDate(2, Now) & "," & FcStr(LireChaine(463) & Rs.Tables(0).Rows(o).Item(2)) & ",'AdStocks','',0,-1)")
                                        End If
                                    Else
                                        ExecuteSQL("update pieces set qt_cde= qt_cde+" & FcNum(vol_cde) & " where id_piece=" & FcStr(Rs.Tables(0).Rows(o).Item(2)))
                                    End If
                                    Notation.Dispose()
                                    ExecuteSQL("update dempieces set qt_cde=qt_cde+" & FcNum(vol_cde) & ",numcde=" & FcStr(TxtCde0.Text) & ",dcde=" & FcDate(1, TxtCde1.Text) & " where id_piece=" & FcStr(Rs.Tables(0).Rows(o).Item(2)) & " and qt_cde<qte")
                                End If
                            End If
                        Next
                        Rs.Dispose()
                        RecalculBudgets(True) 'maj montants cde des budgets
                    End If
                    'fin màj pièces
                End If
                ' Commit happens only after every write has succeeded. The globals below are set
                ' only after it, so callers never see an order whose save failed.
                vgTransaction.Commit()
                ' RetourValide and the vg* values tell the calling code that the save succeeded
                ' and which order, state, supplier, date and currency are now current.
                RetourValide = True
                vgBoolCalcEcrPiece = True
                vgIdCde = TxtCde0.Text
                vgEtatCde = NvEtatCde
                vgIdTiers = strTiers
                vgDateCreaCde = CDate(TxtCde1.Text)
                vgDeviseCde = CboFK0.Text
            Else
                Obj_Res_AdStocks.Message(26)
                Exit Sub
            End If
            ' Reached only after a successful commit. Exit Sub keeps the handler from falling
            ' through into the error block.
            Me.Close()
            Exit Sub
L0:
            ' Rolls back only when a transaction exists and still has a connection. A transaction
            ' that was already committed or rolled back has no connection, so an error raised
            ' before BeginTransaction does not touch an earlier transaction.
            If Not IsNothing(vgTransaction) AndAlso Not IsNothing(vgTransaction.Connection) Then vgTransaction.Rollback()
            Obj_Res_AdStocks.Message(26)
        Else
            Obj_Res_AdStocks.Message(26)
            Exit Sub
        End If
    End Sub
End Class
