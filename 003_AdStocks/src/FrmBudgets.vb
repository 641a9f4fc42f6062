' Lists budgets from budgets_cdes joined to cptes_imp in C1FGBud, filtered by the group and family
' in TxtFam0/TxtFam1 and by chkFiltre, and sorted according to iOrdreTri. Selecting a grid row
' makes AfficheBud locate the matching dataset row, AfficheDonnee fill the edit fields, and
' AfficheVSFDep load that budget's lines into C1FGDepenses. Toolbar items 0, 2 and 4 enter edit
' mode, which CmdVA0 saves in one transaction or CmdVA1 cancels; 6 deletes, 8 prints and 10
' closes. NumActionEnCours holds the active toolbar index, or -1 when idle, and pins the tab
' control to its first page while editing.
Imports System.Data.Odbc
Imports C1.Win.C1FlexGrid

Friend Class FrmBudgets
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Result of the last LectureBudgets, read by column position: 0 id_cptimp, 1 date_inf, 2
    ''' date_sup, 3 etat_bud, 4 val_prev, 5 val_dep, 6 comm, 7 id_grimp, 8 nbmois.
    ''' </summary>
    Private oDataSetBudgets As DataSet

    ''' <summary>
    ''' Index in oDataSetBudgets of the displayed budget; AfficheBud sets it, while AfficheDonnee,
    ''' CmdVA1 and toolbar item 4 (for nbmois) read it.
    ''' </summary>
    Private iLigneBud As Short
    Private NumActionEnCours As Short
    ''' <summary>
    ''' Key (account, start date, end date) of the edited row, captured when editing starts; the
    ''' UPDATE matches on it so the key fields themselves can be changed, and after saving it holds
    ''' the new key to reselect the row.
    ''' </summary>
    Private ValCle1 As String
    Private ValCle2 As String
    Private ValCle3 As String
    ''' <summary>
    ''' Group picked in CmdFam's dialog; after a save it replaces an active filter so the saved row
    ''' stays listed, and it is cleared on save or cancel.
    ''' </summary>
    Private GroupeEdit As String
    ''' <summary>
    ''' Values 0 to 5 choose the ORDER BY in LectureBudgets; C1FGBud_AfterSort sets it so a reload
    ''' keeps the user's sort.
    ''' </summary>
    Private iOrdreTri As Short

    Private Sub CmdFam_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFam.Click

        Dim FrmDarboC As FrmDArboElem

        ' NumDElem and SelectGroupe are set before the dialog opens, and RetourValide is read
        ' after it closes to know whether a choice was confirmed.
        NumDElem = 19
        SelectGroupe = False

        FrmDarboC = New FrmDArboElem

        FrmDarboC.ShowDialog()

        ' Confirming fills the account field and remembers its group in GroupeEdit; cancelling
        ' clears the account field.
        If RetourValide Then
            TxtBudgets2.Text = FrmDarboC.LblChoix1.Text
            GroupeEdit = FrmDarboC.LblChoix0.Text
        Else
            TxtBudgets2.Text = ""
        End If

        ' A form shown with ShowDialog is not disposed by closing it, so Dispose is called
        ' explicitly.
        FrmDarboC.Close()
        FrmDarboC.Dispose()

    End Sub

    Private Sub FrmBudgets_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Cpt As Short

        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)

        TabPage1.Text = LireChaine(243)
        TabPage2.Text = LireChaine(258)

        chkFiltre.Text = LireChaine(826)

        C1FGBud.Cols(0).Caption = LireChaine(251)
        C1FGBud.Cols(0).TextAlign = TextAlignEnum.LeftCenter
        C1FGBud.Cols(1).Caption = LireChaine(252)
        C1FGBud.Cols(1).TextAlign = TextAlignEnum.CenterCenter
        C1FGBud.Cols(2).Caption = LireChaine(253)
        C1FGBud.Cols(2).TextAlign = TextAlignEnum.CenterCenter

        Init_C1FG(C1FGBud, 2)

        Me.Text = LireChaine(259)
        FraFam.Text = LireChaine(688)

        LblBudgets0.Text = LireChaine(251)
        LblBudgets1.Text = LireChaine(252)
        LblBudgets2.Text = LireChaine(253)
        LblBudgets3.Text = LireChaine(256)
        LblBudgets4.Text = LireChaine(257)
        LblBudgets5.Text = LireChaine(31)
        RdbEtat0.Text = LireChaine(254)
        RdbEtat1.Text = LireChaine(255)

        C1FGDepenses.Cols(0).Caption = LireChaine(264)
        C1FGDepenses.Cols(1).Caption = LireChaine(219)
        C1FGDepenses.Cols(2).Caption = LireChaine(265)
        C1FGDepenses.Cols(3).Caption = LireChaine(775)
        C1FGDepenses.Cols(4).Caption = LireChaine(266)

        Init_C1FG(C1FGDepenses, 2)

        Obj_Res_AdStocks.InitToolStrip(TlbBudgets, 6, New Short() {0, 2, 4, 6, 8, 10}, New Short() {30, 22, 25, 23, 26, 27}, New Short() {75, 17, 20, 18, 21, 22})

        ' Without a "1" as the first character of DroitsTLBAnalyses, toolbar items 0 to 9 are
        ' hidden, leaving only item 10 (close).
        If Mid(DroitsTLBAnalyses, 1, 1) <> "1" Then
            For Cpt = 0 To 9
                TlbBudgets.Items.Item(Cpt).Visible = False
            Next
        End If

        ' "*" in both filter boxes means no group filter in LectureBudgets.
        TxtFam0.Text = "*"
        TxtFam1.Text = "*"

        GroupeEdit = ""
        NumActionEnCours = -1
        iOrdreTri = 0

        LectureBudgets()

        ' Applies the layout once at load, before any real resize event.
        FrmBudgets_Resize(Me, New System.EventArgs())

    End Sub

    ''' <summary>
    ''' Rebuilds the query from the filter and sort state, refills C1FGBud, then either displays the
    ''' first row or clears the fields and disables the row-dependent toolbar items.
    ''' </summary>
    Private Sub LectureBudgets()
        Dim Condtemp, ChaineOrdre As String
        Dim oStyleBudget As CellStyle
        Dim rg As CellRange

        ' The first custom style is reused on every call; its red text marks budgets whose val_dep
        ' exceeds val_prev.
        oStyleBudget = C1FGBud.Styles.Item(CellStyleEnum.FirstCustomStyle)
        oStyleBudget.Name = "BudgetStyle"
        oStyleBudget.ForeColor = System.Drawing.Color.Red

        Condtemp = "where budgets_cdes.id_cptimp=cptes_imp.id_cptimp"

        ' With chkFiltre unchecked, budgets with etat_bud 0 are left out.
        If chkFiltre.Checked = False Then
            Condtemp = Condtemp & " and etat_bud <> 0"
        End If

        ' Filter encoding: " * " with spaces selects accounts with no group; "*" applies no
        ' filter; a group with family "*" selects every account in that group; otherwise only the
        ' account in TxtFam1. Example: TxtFam0 "A" and TxtFam1 "*" append " and
        ' cptes_imp.id_grimp=" & FcStr("A").
        If TxtFam0.Text = " * " Then
            Condtemp = Condtemp & " and cptes_imp.id_grimp is null"
        Else
            If TxtFam0.Text = "*" Then
            Else
                If TxtFam1.Text = "*" Then
                    Condtemp = Condtemp & " and cptes_imp.id_grimp=" & FcStr(TxtFam0.Text)
                Else
                    Condtemp = Condtemp & " and budgets_cdes.id_cptimp=" & FcStr(TxtFam1.Text)
                End If
            End If
        End If

        ' The previous dataset is disposed before OuvrirDataSet fills the same variable again.
        If Not IsNothing(oDataSetBudgets) Then
            oDataSetBudgets.Dispose()
        End If

        ' A value outside 0 to 5 leaves ChaineOrdre as Nothing, which concatenates as an empty
        ' string, so no ORDER BY is added.
        Select Case iOrdreTri
            Case 0
                ChaineOrdre = " order by budgets_cdes.id_cptimp asc"
            Case 1
                ChaineOrdre = " order by budgets_cdes.id_cptimp desc"
            Case 2
                ChaineOrdre = " order by budgets_cdes.date_inf asc"
            Case 3
                ChaineOrdre = " order by budgets_cdes.date_inf desc"
            Case 4
                ChaineOrdre = " order by budgets_cdes.date_sup asc"
            Case 5
                ChaineOrdre = " order by budgets_cdes.date_sup desc"
        End Select

        Call OuvrirDataSet("select budgets_cdes.id_cptimp,date_inf,date_sup,etat_bud,val_prev,val_dep,comm,id_grimp,nbmois" & " from budgets_cdes,cptes_imp" & " " & Condtemp & ChaineOrdre, oDataSetBudgets)

        ' Only the header row is kept; each AddItem then appends one row per record in query
        ' order.
        C1FGBud.Rows.Count = 1

        Dim Ligne As Integer
        For Ligne = 0 To oDataSetBudgets.Tables(0).Rows.Count - 1
            C1FGBud.AddItem(AfficheStr(oDataSetBudgets.Tables(0).Rows(Ligne).Item(0)) & vbTab & AfficheDate(0, oDataSetBudgets.Tables(0).Rows(Ligne).Item(1)) & vbTab & AfficheDate(0, oDataSetBudgets.Tables(0).Rows(Ligne).Item(2)))
            ' Both amounts must be non-null before comparing. Example: val_prev 1000 and val_dep
            ' 1200 turn the three cells of the row just added red.
            If Not IsDBNull(oDataSetBudgets.Tables(0).Rows(Ligne).Item(4)) And Not IsDBNull(oDataSetBudgets.Tables(0).Rows(Ligne).Item(5)) Then
                If oDataSetBudgets.Tables(0).Rows(Ligne).Item(5) > oDataSetBudgets.Tables(0).Rows(Ligne).Item(4) Then
                    rg = C1FGBud.GetCellRange(C1FGBud.Rows.Count - 1, 0, C1FGBud.Rows.Count - 1, 2)
                    rg.Style = oStyleBudget
                End If
            End If
        Next

        C1FGBud.AutoSizeCols()

        ' Row 1 is the first data row, since row 0 is the header.
        If C1FGBud.Rows.Count > 1 Then
            C1FGBud.Enabled = True
            C1FGBud.Row = 1
            TlbBudgets.Items(2).Enabled = True
            TlbBudgets.Items(4).Enabled = True
            TlbBudgets.Items(6).Enabled = True
            TlbBudgets.Items(8).Enabled = True
            AfficheBud()
        Else
            EffaceEcran()
            C1FGBud.Enabled = False
            TlbBudgets.Items(2).Enabled = False
            TlbBudgets.Items(4).Enabled = False
            TlbBudgets.Items(6).Enabled = False
            TlbBudgets.Items(8).Enabled = False
        End If

    End Sub

    Private Sub FrmBudgets_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

        ' Layout errors are skipped so that resizing never interrupts the form.
        On Error Resume Next

        C1FGBud.Height = ClientSize.Height - C1FGBud.Top

        ' Above 792 pixels of form width the grid takes whatever the tab control leaves; below
        ' that it keeps a fixed 265.
        If Me.Width > 792 Then
            C1FGBud.Width = ClientSize.Width - TabCBudgets.Width
        Else
            C1FGBud.Width = 265
        End If

        TabCBudgets.Left = C1FGBud.Width + 2

        ' The validate and cancel buttons sit at one and two thirds of the tab control's width, 12
        ' pixels below it.
        CmdVA0.Left = TabCBudgets.Left + TabCBudgets.Width / 3
        CmdVA1.Left = TabCBudgets.Left + 2 * TabCBudgets.Width / 3
        CmdVA0.Top = TabCBudgets.Height + TabCBudgets.Top + 12
        CmdVA1.Top = CmdVA0.Top

    End Sub

    Private Sub EffaceEcran()

        TxtBudgets0.Text = ""
        TxtBudgets1.Text = ""
        TxtBudgets2.Text = ""
        TxtBudgets3.Text = ""
        TxtBudgets4.Text = ""
        TxtBudgets5.Text = ""
        RdbEtat0.Checked = True
        ' The spent field shows "0.00" rather than staying blank after the clear above.
        TxtBudgets5.Text = "0.00"

    End Sub

    ''' <summary>
    ''' Copies dataset row iLigneBud into the fields; etat_bud 0 checks RdbEtat1 and any other value
    ''' checks RdbEtat0.
    ''' </summary>
    Private Sub AfficheDonnee()

        TxtBudgets2.Text = oDataSetBudgets.Tables(0).Rows(iLigneBud).Item(0)
        TxtBudgets0.Text = AfficheDate(0, oDataSetBudgets.Tables(0).Rows(iLigneBud).Item(1))
        TxtBudgets1.Text = AfficheDate(0, oDataSetBudgets.Tables(0).Rows(iLigneBud).Item(2))
        TxtBudgets3.Text = AfficheStr(oDataSetBudgets.Tables(0).Rows(iLigneBud).Item(6))
        TxtBudgets4.Text = AfficheNum(5, oDataSetBudgets.Tables(0).Rows(iLigneBud).Item(4))
        TxtBudgets5.Text = AfficheNum(5, oDataSetBudgets.Tables(0).Rows(iLigneBud).Item(5))
        If oDataSetBudgets.Tables(0).Rows(iLigneBud).Item(3) = 0 Then
            RdbEtat1.Checked = True
        Else
            RdbEtat0.Checked = True
        End If

        ' Must run last because the expense query reads the account and dates written just above.
        AfficheVSFDep()

    End Sub

    ''' <summary>
    ''' The grid may be sorted differently from the dataset, so the row is found by comparing its
    ''' three cells with each record's account and formatted dates; with no match, nothing is
    ''' displayed.
    ''' </summary>
    Private Sub AfficheBud()
        Dim AuMoinsUnBudget As Boolean

        iLigneBud = 0
        AuMoinsUnBudget = False
        Do While iLigneBud < oDataSetBudgets.Tables(0).Rows.Count And AuMoinsUnBudget = False
            If oDataSetBudgets.Tables(0).Rows(iLigneBud).Item(0) = C1FGBud(C1FGBud.Row, 0) And AfficheDate(0, oDataSetBudgets.Tables(0).Rows(iLigneBud).Item(1)) = C1FGBud(C1FGBud.Row, 1) And AfficheDate(0, oDataSetBudgets.Tables(0).Rows(iLigneBud).Item(2)) = C1FGBud(C1FGBud.Row, 2) Then
                AuMoinsUnBudget = True
            Else
                iLigneBud = iLigneBud + 1
            End If
        Loop

        If AuMoinsUnBudget = True Then
            AfficheDonnee()
        End If

    End Sub

    Private Sub AfficheVSFDep()
        Dim AdoDataSet2 As DataSet

        ' Lines of this account and period, excluding lines whose n_cde belongs to a command with
        ' etat_cde 0, ordered by command and line.
        Call OuvrirDataSet("select n_cde,id_piece,lib_mo,mt_prev,mt_actu from lignes where n_cde not in (select n_cde from commandes where etat_cde=0)" & " and id_cptimp=" & FcStr(TxtBudgets2.Text) & " and date_inf=" & FcDate(1, TxtBudgets0.Text) & " and date_sup=" & FcDate(1, TxtBudgets1.Text) & " order by n_cde,id_ligne", AdoDataSet2)

        ' With no lines, only the header row is kept; otherwise five columns are filled, the last
        ' two typed "N".
        If AdoDataSet2.Tables(0).Rows.Count = 0 Then
            C1FGDepenses.Rows.Count = 1
        Else
            RemplirC1FG_DS(C1FGDepenses, AdoDataSet2, 1, 0, 5, New Short() {0, 1, 2, 3, 4}, New Char() {"T"c, "T"c, "T"c, "N"c, "N"c}, True)
        End If

        AdoDataSet2.Dispose()

    End Sub

    Private Sub TlbBudgets_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbBudgets_Button11.Click, _TlbBudgets_Button10.Click, _TlbBudgets_Button9.Click, _TlbBudgets_Button8.Click, _TlbBudgets_Button7.Click, _TlbBudgets_Button6.Click, _TlbBudgets_Button5.Click, _TlbBudgets_Button4.Click, _TlbBudgets_Button3.Click, _TlbBudgets_Button2.Click, _TlbBudgets_Button1.Click

        Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
        ' The clicked item's position in the toolbar selects the action.
        Select Case Button.Owner.Items.IndexOf(Button)
            ' Items 0, 2 and 4 start editing: navigation is locked, the validate and cancel
            ' buttons appear and the first tab is shown.
            Case 0, 2, 4
                TlbBudgets.Enabled = False
                CmdGrFam0.Enabled = False
                CmdGrFam1.Enabled = False
                C1FGBud.Enabled = False
                CmdVA0.Visible = True
                CmdVA1.Visible = True
                TabCBudgets.SelectedIndex = 0
                FraBudgets0.Enabled = True

                If Button.Owner.Items.IndexOf(Button) = 0 Then
                    EffaceEcran()
                End If

                ' Moves to the next period: start = old end + 1 day, end = start + nbmois months -
                ' 1 day. Example: an old end of 31 March with nbmois 3 gives 1 April to 30 June.
                ' Spent resets to "0.00", and errors from unparsable dates are skipped.
                If Button.Owner.Items.IndexOf(Button) = 4 Then
                    On Error Resume Next
                    TxtBudgets0.Text = AfficheDate(0, DateAdd(DateInterval.Day, 1, CDate(TxtBudgets1.Text)))
                    TxtBudgets1.Text = AfficheDate(0, DateAdd(DateInterval.Month, oDataSetBudgets.Tables(0).Rows(iLigneBud).Item(8), CDate(TxtBudgets0.Text)))
                    TxtBudgets1.Text = AfficheDate(0, DateAdd(DateInterval.Day, -1, CDate(TxtBudgets1.Text)))
                    TxtBudgets5.Text = "0.00"
                End If

                ' The key is captured after any date shift; only action 2 uses it, in the UPDATE's
                ' WHERE, because actions 0 and 4 insert.
                NumActionEnCours = Button.Owner.Items.IndexOf(Button)
                ValCle1 = TxtBudgets2.Text
                ValCle2 = TxtBudgets0.Text
                ValCle3 = TxtBudgets1.Text
                CmdFam.Focus()

            Case 6

                If Obj_Res_AdStocks.Dialogue(23, 46, "", "", "", "") Then
                    ' A failed delete jumps to Suite, which asks for a second confirmation.
                    On Error GoTo Suite

                    ExecuteSQL("delete from budgets_cdes" & " where id_cptimp=" & FcStr(TxtBudgets2.Text) & " and date_inf=" & FcDate(1, TxtBudgets0.Text) & " and date_sup=" & FcDate(1, TxtBudgets1.Text))

                    LectureBudgets()

                End If

            Case 8

                ' Printing runs only when vgUtilImprime is 1; ParamCourt selects the current
                ' budget by key with dates written as yyyy,MM,dd inside date(...), and ParamLong
                ' repeats the list's group and etat_bud filter.
                If vgUtilImprime = 1 Then
                    ObjImpression.IdFonction = 22
                    ObjImpression.ParamCourt = "({budgets_cdes.id_cptimp}=" & Chr(34) & TxtBudgets2.Text & Chr(34) & " AND {budgets_cdes.date_inf}=date(" & Chr(34) & Format(CDate(TxtBudgets0.Text), "yyyy,MM,dd") & Chr(34) & ") AND {budgets_cdes.date_sup}=date(" & Chr(34) & Format(CDate(TxtBudgets1.Text), "yyyy,MM,dd") & Chr(34) & "))"

                    If TxtFam0.Text <> "*" Then
                        If TxtFam0.Text = " * " Then
                            ObjImpression.ParamLong = "isnull({cptes_imp.id_grimp})"
                        Else
                            If TxtFam1.Text = "*" Then
                                ObjImpression.ParamLong = "({cptes_imp.id_grimp}=" & Chr(34) & TxtFam0.Text & Chr(34) & ")"
                            Else
                                ObjImpression.ParamLong = "({budgets_cdes.id_cptimp}=" & Chr(34) & TxtBudgets2.Text & Chr(34) & ")"
                            End If
                        End If
                        If chkFiltre.Checked = False Then
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({budgets_cdes.etat_bud}<>0)"
                        End If
                    Else
                        If chkFiltre.Checked = False Then
                            ObjImpression.ParamLong = "{budgets_cdes.etat_bud} <> 0"
                        Else
                            ObjImpression.ParamLong = ""
                        End If
                    End If

                    ObjImpression.Titre = LireChaine(329)

                    Call ObjImpression.Imprime()
                End If

            Case 10

                ' Item 10 releases the dataset before closing.
                If Not IsNothing(oDataSetBudgets) Then
                    oDataSetBudgets.Dispose()
                End If
                Me.Close()

        End Select

        ' Keeps the normal paths from falling into the Suite block.
        Return
Suite:
        ' After a second confirmation, the budget key is cleared from commandes and lignes before
        ' the delete is repeated and the list reloaded.
        If Obj_Res_AdStocks.Dialogue(23, 595, "", "", "", "") Then
            ExecuteSQL("update commandes set id_cptimp=null,date_inf=null,date_sup=null" & " where id_cptimp=" & FcStr(TxtBudgets2.Text) & " and date_inf=" & FcDate(1, TxtBudgets0.Text) & " and date_sup=" & FcDate(1, TxtBudgets1.Text))

            ExecuteSQL("update lignes set id_cptimp=null,date_inf=null,date_sup=null" & " where id_cptimp=" & FcStr(TxtBudgets2.Text) & " and date_inf=" & FcDate(1, TxtBudgets0.Text) & " and date_sup=" & FcDate(1, TxtBudgets1.Text))

            ExecuteSQL("delete from budgets_cdes" & " where id_cptimp=" & FcStr(TxtBudgets2.Text) & " and date_inf=" & FcDate(1, TxtBudgets0.Text) & " and date_sup=" & FcDate(1, TxtBudgets1.Text))

            LectureBudgets()
        End If

    End Sub

    ''' <summary>
    ''' Validates the fields, then inserts (actions 0 and 4) or updates (action 2) inside one
    ''' transaction; each early exit rolls back first.
    ''' </summary>
    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        Dim NbMois As Short
        Dim Etat As Short

        vgTransaction = vgConnexion.BeginTransaction

        Try
            TxtBudgets2.Text = UCase(TxtBudgets2.Text)

            ' RdbEtat0 stores 1 and RdbEtat1 stores 0.
            If RdbEtat0.Checked = True Then
                Etat = 1
            Else
                Etat = 0
            End If

            ' Both dates must parse and the start must not be after the end; otherwise the edit is
            ' rejected with message 26.
            If IsDate(TxtBudgets0.Text) And IsDate(TxtBudgets1.Text) Then
                If CDate(TxtBudgets0.Text) > CDate(TxtBudgets1.Text) Then
                    vgTransaction.Rollback()
                    Obj_Res_AdStocks.Message(26, "")
                    Return
                Else
                    ' DateDiff counts month boundaries crossed, so the count is inclusive.
                    ' Example: 1 January to 31 March gives 2 + 1 = 3.
                    NbMois = DateDiff(DateInterval.Month, CDate(TxtBudgets0.Text), CDate(TxtBudgets1.Text)) + 1
                End If
            Else
                vgTransaction.Rollback()
                Obj_Res_AdStocks.Message(26, "")
                Return
            End If

            ' A non-numeric forecast amount is saved as 0.
            If Not IsNumeric(TxtBudgets4.Text) Then
                TxtBudgets4.Text = "0"
            End If

            If NumActionEnCours = 0 Or NumActionEnCours = 4 Then

                ' The insert lists no columns, so its nine values must follow the table's column
                ' order.
                ExecuteSQL("insert into budgets_cdes" & " values(" & FcStr(TxtBudgets2.Text) & "," & FcDate(1, TxtBudgets0.Text) & "," & FcDate(1, TxtBudgets1.Text) & "," & Etat & "," & FcNum(TxtBudgets4.Text) & ",0," & FcStr(TxtBudgets3.Text) & "," & NbMois & ",0)")

            Else

                ' An updated active budget is stored with etat 2, and that value later triggers
                ' RecalculBudgets.
                If Etat = 1 Then Etat = 2

                ExecuteSQL("update budgets_cdes" & " set id_cptimp=" & FcStr(TxtBudgets2.Text) & ",date_inf=" & FcDate(1, TxtBudgets0.Text) & ",date_sup=" & FcDate(1, TxtBudgets1.Text) & ",etat_bud=" & Etat & ",val_prev=" & FcNum(TxtBudgets4.Text) & ",nbmois=" & NbMois & ",comm=" & FcStr(TxtBudgets3.Text) & " where id_cptimp=" & FcStr(ValCle1) & " and date_inf=" & FcDate(1, ValCle2) & " and date_sup=" & FcDate(1, ValCle3))

            End If

            vgTransaction.Commit()

        Catch ex As Exception
            vgTransaction.Rollback()
            Obj_Res_AdStocks.Message(26, "")
            Return
        End Try

        ' Recalculation runs only after the commit, and only for updated active budgets.
        If Etat = 2 Then
            Call RecalculBudgets(False)
        End If

        ValCle1 = TxtBudgets2.Text
        ValCle2 = TxtBudgets0.Text
        ValCle3 = TxtBudgets1.Text

        C1FGBud.Enabled = True

        ' When a filter is active and a group was picked in CmdFam, the filter switches to that
        ' group and account so the saved budget appears after the reload.
        If TxtFam0.Text <> "*" Then
            If GroupeEdit <> "" Then
                TxtFam0.Text = GroupeEdit
                TxtFam1.Text = TxtBudgets2.Text
            End If
        End If

        GroupeEdit = ""

        LectureBudgets()

        ' Starting at row 0, the header, the loop walks down until all three cells match the saved
        ' key; if no row matches, indexing past the end throws and r falls back to 1 without
        ' moving the selection.
        Dim r As Short
        Try
            Do While C1FGBud(r, 0) <> ValCle1 Or C1FGBud(r, 1) <> ValCle2 Or C1FGBud(r, 2) <> ValCle3
                r = r + 1
            Loop
            C1FGBud.Row = r
        Catch ex As Exception
            r = 1
        End Try
        If C1FGBud.Rows.Count > 1 Then
            C1FGBud.ShowCell(r, 1)

            AfficheBud()
        End If

        ' Leaves edit mode and restores navigation.
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        FraBudgets0.Enabled = False
        TlbBudgets.Enabled = True
        CmdGrFam0.Enabled = True
        CmdGrFam1.Enabled = True
        NumActionEnCours = -1

    End Sub

    Private Sub CmdGrFam0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdGrFam0.Click
        Dim FrmChoixD As FrmChoixDArbo

        FrmChoixD = New FrmChoixDArbo

        NumDElem = 19

        FrmChoixD.ShowDialog()

        If RetourValide Then
            ' RdbChoix0 takes the group and family from vgIdGroupe and vgIdFamille, RdbChoix1
            ' resets to "*", and any other choice empties both boxes.
            If FrmChoixD.RdbChoix0.Checked = True Then
                TxtFam0.Text = vgIdGroupe
                TxtFam1.Text = vgIdFamille
            Else
                If FrmChoixD.RdbChoix1.Checked = True Then
                    TxtFam0.Text = "*"
                    TxtFam1.Text = "*"
                Else
                    TxtFam0.Text = ""
                    TxtFam1.Text = ""
                End If
            End If
        End If

        FrmChoixD.Close()
        FrmChoixD.Dispose()

        ' The list reloads only when the dialog was confirmed.
        If RetourValide Then
            Call LectureBudgets()
        End If

    End Sub

    Private Sub CmdGrFam1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdGrFam1.Click
        Dim FrmDarboC As FrmDArboElem

        FrmDarboC = New FrmDArboElem

        NumDElem = 19

        ' With SelectGroupe True, the tree dialog supplies both the group and the family for the
        ' filter.
        SelectGroupe = True

        FrmDarboC.ShowDialog()

        If RetourValide Then
            TxtFam0.Text = FrmDarboC.LblChoix0.Text
            TxtFam1.Text = FrmDarboC.LblChoix1.Text
        End If

        FrmDarboC.Close()
        FrmDarboC.Dispose()

        If RetourValide Then
            Call LectureBudgets()
        End If
    End Sub

    ''' <summary>
    ''' Either date box's double-click fills both through DoubleClicPlageDate, then moves focus to
    ''' the forecast amount.
    ''' </summary>
    Private Sub TxtBudgets01_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBudgets0.DoubleClick, TxtBudgets1.DoubleClick
        Call DoubleClicPlageDate(TxtBudgets0, TxtBudgets1)
        TxtBudgets4.Focus()
    End Sub

    Private Sub TxtBudgets0_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBudgets0.Leave
        Call QuitteChampDate(TxtBudgets0)
    End Sub

    Private Sub TxtBudgets0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBudgets0.TextChanged
        Call ChangeChampDate(TxtBudgets0)
    End Sub

    Private Sub TxtBudgets1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBudgets1.Leave
        Call QuitteChampDate(TxtBudgets1)
    End Sub

    Private Sub TxtBudgets1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBudgets1.TextChanged
        Call ChangeChampDate(TxtBudgets1)
    End Sub

    Private Sub chkFiltre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltre.Click
        LectureBudgets()
    End Sub

    ''' <summary>
    ''' Cancels an edit by redisplaying dataset row iLigneBud, which discards any typed changes, or
    ''' by clearing the fields when the list is empty.
    ''' </summary>
    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        If oDataSetBudgets.Tables(0).Rows.Count <> 0 Then
            AfficheDonnee()
            C1FGBud.Enabled = True
        Else
            EffaceEcran()
            C1FGBud.Enabled = False
        End If
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        FraBudgets0.Enabled = False
        TlbBudgets.Enabled = True
        CmdGrFam0.Enabled = True
        CmdGrFam1.Enabled = True
        NumActionEnCours = -1
        GroupeEdit = ""
    End Sub

    Private Sub TabCBudgets_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabCBudgets.SelectedIndexChanged
        ' While an edit is active, selecting any tab but the first snaps back to it.
        If NumActionEnCours <> -1 And TabCBudgets.SelectedIndex > 0 Then
            TabCBudgets.SelectedIndex = 0
        End If
    End Sub

    Private Sub C1FGBud_AfterSort(sender As Object, e As SortColEventArgs) Handles C1FGBud.AfterSort
        ' Column 0 maps to 0/1 (account), column 1 to 2/3 (start date) and any other column to 4/5
        ' (end date), ascending first, so later reloads keep this sort.
        If e.Col = 0 Then
            If e.Order = C1.Win.C1FlexGrid.SortFlags.Ascending Then
                iOrdreTri = 0
            Else
                iOrdreTri = 1
            End If
        Else
            If e.Col = 1 Then
                If e.Order = C1.Win.C1FlexGrid.SortFlags.Ascending Then
                    iOrdreTri = 2
                Else
                    iOrdreTri = 3
                End If
            Else
                If e.Order = C1.Win.C1FlexGrid.SortFlags.Ascending Then
                    iOrdreTri = 4
                Else
                    iOrdreTri = 5
                End If
            End If
        End If
        ' After sorting, the row under the cursor holds a different budget, so the fields are
        ' refreshed; row 0 is the header.
        If Not C1FGBud.Row <= 0 Then
            AfficheBud()
        End If
    End Sub

    Private Sub C1FGBud_Click(sender As Object, e As EventArgs) Handles C1FGBud.Click
        If Not C1FGBud.Row <= 0 Then
            AfficheBud()
        End If
    End Sub

    Private Sub C1FGBud_KeyUp(sender As Object, e As KeyEventArgs) Handles C1FGBud.KeyUp
        If Not C1FGBud.Row <= 0 Then
            AfficheBud()
        End If
    End Sub

    Private Sub C1FGDepenses_MouseDown(sender As Object, e As MouseEventArgs) Handles C1FGDepenses.MouseDown
        ' A right-click stores the current row's column 1 value, the grid and the form title in
        ' shared variables, then attaches vgMenuPiece as the form's context menu; it reads the
        ' grid's current row, not the row under the pointer.
        If C1FGDepenses.Rows.Count > 1 Then
            If e.Button = Windows.Forms.MouseButtons.Right Then
                vgIdPiece_Info = C1FGDepenses.Item(C1FGDepenses.Row, 1)
                vgC1FGPrGrid = C1FGDepenses
                vgTitrePrGrid = Me.Text
                Me.ContextMenuStrip = vgMenuPiece
            End If
        End If
    End Sub

End Class
