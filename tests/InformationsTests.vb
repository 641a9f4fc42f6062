Imports System.IO
Imports AdStocks

Public Class BaseInformations
    Inherits BaseDeTest
    Public Sub New()
        MyBase.New("adstocks_tests_informations")
    End Sub
End Class

Public Class InformationsTests
    Implements IClassFixture(Of BaseInformations)

    Private ReadOnly Base As BaseInformations
    Private ReadOnly DossierAvant As String = Directory.GetCurrentDirectory()

    Public Sub New(base As BaseInformations)
        Me.Base = base
    End Sub

    ''' <summary>Logs in, opens the menu frame and clicks the menu button; returns the form it opened.</summary>
    Private Function Ouvrir(Of T As Form)(cadre As Func(Of FrmPrincipale, Button), bouton As Func(Of FrmPrincipale, Button), ByRef principale As FrmPrincipale) As T
        principale = Base.Connecter()
        cadre(principale).PerformClick()
        bouton(principale).PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    Private Sub Fermer(f As Form, principale As FrmPrincipale)
        If f IsNot Nothing Then f.Close()
        principale.Hide()
        Application.DoEvents()
        Directory.SetCurrentDirectory(DossierAvant)
    End Sub

    ' S64: an unread message shows the count on the main window; the messages form shows it read (and marks it),
    ' and a message sent to the user through FrmCreaMess lands in both lists.
    <Fact>
    Public Sub S64_UnreadCountReadAndSendMessage()
        Base.Valeur("delete from messages")
        Base.Valeur("insert into messages values (date_trunc(@p0, now()::timestamp) - @p1::interval, @p2, @p3, @p4, @p5, @p6)", "second", "1 hour", "Bonjour", "DUPONT Jean", "ADS ADS", 0, 1)
        Dim p = Base.Connecter()
        Dim f As FrmMessages = Nothing
        Try
            Assert.True(p.FraMessage.Visible)
            Assert.Equal(LireChaine(819) & "1 " & LireChaine(820), p.Lblmessage.Text)
            p.CmdMessage.PerformClick()
            Application.DoEvents()
            f = Application.OpenForms.OfType(Of FrmMessages)().Last()
            Assert.Equal("Bonjour", f.TxtMess1.Text)
            Assert.Equal(1, CInt(Base.Valeur("select etat_mess from messages where emetteur=@p0", "DUPONT Jean")))
            Ui.Answer(Sub(cm As FrmCreaMess)
                          cm.LstvUtil.FocusedItem = cm.LstvUtil.Items(0)
                          cm.CmdSelect0.PerformClick()
                          cm.TxtMess1.Text = "Inventaire demain"
                          cm.CmdVA0.PerformClick()
                      End Sub, Sub() f.TlbMess.Items(0).PerformClick())
            ' Sent to oneself, the new message heads the received list on reload, so it is shown and marked read at once.
            Assert.Equal("ADS ADS:1:1", Base.Valeur("select desti || @p0 || etat_mess || @p0 || priorite from messages where message=@p1 and emetteur=@p2", ":", "Inventaire demain", "ADS ADS"))
            Assert.Equal(2, f.LstvRecus.Items.Count)
            Assert.Equal(1, f.LstvEmis.Items.Count)
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S65: a new budget on account CPT65 for January-March (the account as the picker writes it) is saved with its months
    ' and shows the order lines charged to it; renewing it chains April-June.
    <Fact>
    Public Sub S65_NewBudgetShowsSpendAndRenews()
        Base.Valeur("insert into cptes_imp values (@p0, null, @p1, null)", "CPT65", "Entretien")
        Base.Valeur("insert into commandes (n_cde, etat_cde) values (@p0, @p1)", "C65", 1)
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmBudgets)(Function(x) x.CmdPrinci4, Function(x) x.CmdAnalyses0, p)
        Try
            f.TlbBudgets.Items(0).PerformClick()
            f.TxtBudgets2.Text = "CPT65"
            f.TxtBudgets0.Text = AfficheDate(0, New Date(2026, 1, 1))
            f.TxtBudgets1.Text = AfficheDate(0, New Date(2026, 3, 31))
            f.TxtBudgets4.Text = "1000"
            f.CmdVA0.PerformClick()
            Assert.Equal("1:1000:0:3", Base.Valeur("select etat_bud || @p0 || val_prev::int || @p0 || val_dep::int || @p0 || nbmois from budgets_cdes where id_cptimp=@p1 and date_inf=@p2 and date_sup=@p3", ":", "CPT65", #1/1/2026#, #3/31/2026#))
            ' The line is charged to the budget once it exists (the database refuses a line on a missing budget), then the budget is clicked again.
            Base.Valeur("insert into lignes (n_cde, id_ligne, id_piece, id_cptimp, date_inf, date_sup, type_ligne, mt_prev, mt_actu) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8)", "C65", 1, "P65", "CPT65", #1/1/2026#, #3/31/2026#, 0, 100, 120)
            Ui.ClickOn(f.C1FGBud)
            Assert.Equal(2, f.C1FGDepenses.Rows.Count)
            Assert.Equal("C65", f.C1FGDepenses(1, 0))
            f.TlbBudgets.Items(4).PerformClick()
            Assert.Equal(AfficheDate(0, New Date(2026, 4, 1)), f.TxtBudgets0.Text)
            Assert.Equal(AfficheDate(0, New Date(2026, 6, 30)), f.TxtBudgets1.Text)
            f.CmdVA0.PerformClick()
            Assert.Equal(2L, Base.Valeur("select count(*) from budgets_cdes where id_cptimp=@p0", "CPT65"))
            Assert.Equal(1L, Base.Valeur("select count(*) from budgets_cdes where date_inf=@p0 and date_sup=@p1 and nbmois=@p2", #4/1/2026#, #6/30/2026#, 3))
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S66: the history opens on the last two months, lists the movements in that range with their part, quantity and object,
    ' and prints report 23 with that date range.
    <Fact>
    Public Sub S66_HistoryListsRecentMovementsAndPrints()
        Base.Valeur("insert into pieces (id_piece, des_piece, qte_stock, gest_stock, politique, qt_pcde, qt_cde) values (@p0, @p1, @p2, @p3, @p2, @p2, @p2)", "P66", "Courroie", 0, 1)
        Base.Valeur("insert into mvts_pieces (id_piece, objet, date_ev, qte, vstock_res, prix, typemouv) values (@p0, @p1, now() - @p2::interval, @p3, @p4, @p5, @p6)", "P66", "Sortie recente", "10 days", -2, 3, 5, 1)
        Base.Valeur("insert into mvts_pieces (id_piece, objet, date_ev, qte, vstock_res, prix, typemouv) values (@p0, @p1, now() - @p2::interval, @p3, @p4, @p4, @p5)", "P66", "Sortie ancienne", "100 days", -1, 5, 1)
        Dim fichier = Path.Combine(Base.Dossier, "Impressions.txt")
        File.Delete(fichier)
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmHisto)(Function(x) x.CmdPrinci4, Function(x) x.CmdAnalyses1, p)
        Try
            Dim lignes = Enumerable.Range(1, f.C1FGMvts.Rows.Count - 1).Where(Function(r) CStr(f.C1FGMvts(r, 1)) = "P66").ToList()
            Assert.Single(lignes)
            Assert.Equal("Courroie|Sortie recente", f.C1FGMvts(lignes(0), 2) & "|" & f.C1FGMvts(lignes(0), 6))
            Assert.Equal(-2D, CDec(f.C1FGMvts(lignes(0), 3)))
            f.TlbDemande.Items(0).PerformClick()
            Dim ligne = File.ReadAllLines(fichier).Single()
            Assert.Contains("IdFonction=23" & vbTab, ligne)
            Assert.Contains("ParamLong={mvts_pieces.date_ev} in date (" & Today.AddMonths(-2).ToString("yyyy,MM,dd") & ") to date (" & Today.ToString("yyyy,MM,dd") & ")" & vbTab, ligne)
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S63: the dashboard counts late orders, overrun budgets, parts to order, unmet requests, pending withdrawals and open DS.
    <Fact>
    Public Sub S63_DashboardCountsEachAlert()
        Base.Valeur("insert into commandes (n_cde, etat_cde, dlivrdem) values (@p0, @p1, now() - @p2::interval), (@p3, @p4, now() - @p2::interval), (@p5, @p1, now() + @p2::interval)", "C63A", 1, "5 days", "C63B", 5, "C63C")
        Base.Valeur("insert into budgets_cdes values (@p0, @p1, @p2, @p3, @p4, @p5, null, @p6, @p7), (@p0, @p8, @p9, @p3, @p4, @p10, null, @p6, @p7)", "B63", #1/1/2026#, #12/31/2026#, 1, 100, 150, 12, 0, #1/1/2025#, #12/31/2025#, 50)
        Base.Valeur("insert into pieces (id_piece, qte_stock, gest_stock, politique, qt_pcde, qt_cde, qt_da) values (@p0, @p1, @p2, @p1, @p1, @p1, @p3), (@p4, @p1, @p2, @p1, @p1, @p1, @p1)", "P63A", 0, 1, 4, "P63B")
        Base.Valeur("insert into dempieces values (@p0, now(), @p1, null, @p2, @p3, null, null, null, @p4, @p2), (@p5, now(), @p6, null, @p2, @p3, null, null, null, @p6, @p2)", "P63A", 5, 0, "ADS ADS", 2, "P63B", 1)
        Base.Valeur("insert into pieces_sorties (id_piece, dh_sortie, qte) values (@p0, now(), @p1)", "P63A", 1)
        Base.Valeur("insert into ds (id_elem, num_ds, etat) values (@p0, @p1, @p2), (@p0, @p3, @p4)", "E1", "DS1", 1, "DS2", 2)
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmEtats)(Function(x) x.CmdPrinci3, Function(x) x.CmdInfo0, p)
        Try
            Assert.Equal("1 1 1 1 1 1", String.Join(" ", f.TxtEtats0.Text, f.TxtEtats1.Text, f.TxtEtats2.Text, f.TxtEtats3.Text, f.TxtEtats4.Text, f.TxtEtats5.Text))
            Assert.Equal(Drawing.Color.Red, f.TxtEtats0.ForeColor)
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S67: consumption by tree level 1 over the last six months totals the issue lines' cost per top equipment;
    ' the chart button opens the chart window and the print button asks report 24 for that date range.
    <Fact>
    Public Sub S67_ConsumptionReportChartAndPrint()
        Base.Valeur("insert into elements (id_elem, pn1, des_elem, niv, utilisable) values (@p0, null, @p1, @p2, @p2), (@p3, @p0, @p4, @p5, @p2)", "USINE", "Usine", 1, "POMPE", "Pompe", 2)
        Base.Valeur("insert into bs (id_elem, num_bs, etat) values (@p0, @p1, @p3), (@p0, @p2, @p3)", "POMPE", "BS1", "BS0", 1)
        Base.Valeur("insert into lignes_bs (id_elem, num_bs, nl_bs, id_piece, qte_bs, qs_bs, etat, ddate, cout) values (@p0, @p1, @p2, @p3, @p2, @p2, @p2, now() - @p4::interval, @p5), (@p0, @p1, @p6, @p3, @p2, @p2, @p2, now() - @p7::interval, @p8), (@p0, @p9, @p2, @p3, @p2, @p2, @p2, now() - @p10::interval, @p11)", "POMPE", "BS1", 1, "P67", "3 days", 40, 2, "2 days", 2.5D, "BS0", "400 days", 99)
        Dim fichier = Path.Combine(Base.Dossier, "Impressions.txt")
        File.Delete(fichier)
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmBilans)(Function(x) x.CmdPrinci4, Function(x) x.CmdAnalyses2, p)
        Dim a As FrmAfficheBilans = Nothing
        Try
            f.TxtNiv.Text = "1"
            f.CmdVA0.PerformClick()
            Application.DoEvents()
            a = Application.OpenForms.OfType(Of FrmAfficheBilans)().Last()
            Assert.Equal(2, a.C1FGBilans.Rows.Count)
            Assert.Equal("USINE", a.C1FGBilans(1, 0))
            Assert.Equal(42.5D, CDec(a.C1FGBilans(1, 1)))
            a.TlbBilans.Items(0).PerformClick()
            Application.DoEvents()
            Dim graphe = Application.OpenForms.OfType(Of Form)().Single(Function(g) g IsNot a AndAlso g.Text = a.Text)
            graphe.Close()
            a.TlbBilans.Items(2).PerformClick()
            Dim ligne = File.ReadAllLines(fichier).Single()
            Assert.Contains("IdFonction=24" & vbTab & "Titre=" & LireChaine(756) & vbTab, ligne)
            Assert.Contains("ParamLong=({lignes_bs.ddate} in date (" & Today.AddMonths(-6).ToString("yyyy,MM,dd") & ") to date (" & Today.ToString("yyyy,MM,dd") & "))" & vbTab, ligne)
        Finally
            If a IsNot Nothing Then a.Close()
            Fermer(f, p)
        End Try
    End Sub

    ' S65: a period ending before it starts is refused with message 26 and nothing is saved; a budget deleted after
    ' confirming is gone.
    <Fact>
    Public Sub S65_EndBeforeStartRefusedAndDeleteRemoves()
        Base.Valeur("insert into cptes_imp values (@p0, null, @p1, null)", "ACPTX", "Divers")
        Base.Valeur("insert into budgets_cdes values (@p0, @p1, @p2, @p3, @p4, @p5, null, @p6, @p5)", "ACPTX", #1/1/2025#, #6/30/2025#, 1, 500, 0, 6)
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmBudgets)(Function(x) x.CmdPrinci4, Function(x) x.CmdAnalyses0, p)
        Try
            f.TlbBudgets.Items(0).PerformClick()
            f.TxtBudgets2.Text = "ACPTX"
            f.TxtBudgets0.Text = AfficheDate(0, New Date(2026, 5, 1))
            f.TxtBudgets1.Text = AfficheDate(0, New Date(2026, 4, 1))
            Dim textes As New List(Of String)
            Ui.Answer(Ui.Reply("CmdOK", textes), Sub() f.CmdVA0.PerformClick())
            Assert.Equal({LireChaine(26)}, textes)
            Assert.Equal(1L, Base.Valeur("select count(*) from budgets_cdes where id_cptimp=@p0", "ACPTX"))
            f.CmdVA1.PerformClick()
            Assert.Equal("ACPTX", f.TxtBudgets2.Text) ' first in the list, so shown
            Ui.Answer(Ui.Reply("cmdVA"), Sub() f.TlbBudgets.Items(6).PerformClick())
            Assert.Equal(0L, Base.Valeur("select count(*) from budgets_cdes where id_cptimp=@p0", "ACPTX"))
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S64: purging the sent tab up to today deletes the sent messages dated before today and keeps today's;
    ' deleting a received message after confirming removes it.
    <Fact>
    Public Sub S64_PurgeSentAndDeleteReceived()
        Base.Valeur("delete from messages")
        Base.Valeur("insert into messages values (date_trunc(@p0, now()::timestamp) - @p1::interval, @p2, @p3, @p4, @p5, @p6), (date_trunc(@p0, now()::timestamp), @p7, @p3, @p4, @p5, @p6), (date_trunc(@p0, now()::timestamp) - @p8::interval, @p9, @p4, @p3, @p6, @p6)", "second", "3 days", "Ancien", "ADS ADS", "DUPONT Jean", 0, 1, "Recent", "1 day", "Recu")
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmMessages)(Function(x) x.CmdPrinci3, Function(x) x.CmdInfo1, p)
        Try
            Ui.Answer(Ui.Reply("cmdVA"), Sub() f.TlbMess.Items(2).PerformClick())
            Assert.Null(Base.Valeur("select message from messages where message=@p0", "Recu"))
            f.TabCMessages.SelectedIndex = 1
            Ui.Answer(Sub(d As FrmLectDate) d.CmdVA0.PerformClick(), Sub() f.TlbMess.Items(4).PerformClick())
            Assert.Equal("Recent", Base.Valeur("select string_agg(message, @p0) from messages", ";"))
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S67: split by month, each month of the range is a column headed month/year and the cost lands in its month.
    <Fact>
    Public Sub S67_MonthlySplitPutsCostInItsMonth()
        Base.Valeur("insert into elements (id_elem, pn1, des_elem, niv, utilisable) values (@p0, null, @p1, @p2, @p2), (@p3, @p0, @p4, @p5, @p2)", "ATELIER", "Atelier", 1, "TOUR", "Tour", 2)
        Base.Valeur("insert into bs (id_elem, num_bs, etat) values (@p0, @p1, @p2)", "TOUR", "BSM", 1)
        Base.Valeur("insert into lignes_bs (id_elem, num_bs, nl_bs, id_piece, qte_bs, qs_bs, etat, ddate, cout) values (@p0, @p1, @p2, @p3, @p2, @p2, @p2, @p4, @p5), (@p0, @p1, @p6, @p3, @p2, @p2, @p2, @p7, @p8)", "TOUR", "BSM", 1, "P67", #3/10/2026#, 10, 2, #5/20/2026#, 7)
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmBilans)(Function(x) x.CmdPrinci4, Function(x) x.CmdAnalyses2, p)
        Dim a As FrmAfficheBilans = Nothing
        Try
            f.TxtNiv.Text = "1"
            f.ChkMois.Checked = True
            f.TxtDate0.Text = AfficheDate(0, New Date(2026, 3, 1))
            f.TxtDate1.Text = AfficheDate(0, New Date(2026, 5, 31))
            ' No message (755 when the report can't be built).
            Ui.Answer(Nothing, Sub() f.CmdVA0.PerformClick())
            Application.DoEvents()
            a = Application.OpenForms.OfType(Of FrmAfficheBilans)().Last()
            Assert.Equal("3/2026|4/2026|5/2026", a.C1FGBilans(0, 1) & "|" & a.C1FGBilans(0, 2) & "|" & a.C1FGBilans(0, 3))
            Dim r = Enumerable.Range(1, a.C1FGBilans.Rows.Count - 1).Single(Function(i) CStr(a.C1FGBilans(i, 0)) = "ATELIER")
            Assert.Equal(10D, CDec(a.C1FGBilans(r, 1)))
            Assert.Equal(7D, CDec(a.C1FGBilans(r, 3)))
        Finally
            If a IsNot Nothing Then a.Close()
            Fermer(f, p)
        End Try
    End Sub

    ' S66: a part typed in the part box (lower case is raised) narrows the list to that part once the box is left, and
    ' the print asks for that part as well.
    <Fact>
    Public Sub S66_PartFilterNarrowsListAndPrint()
        Base.Valeur("insert into pieces (id_piece, des_piece, qte_stock, gest_stock, politique, qt_pcde, qt_cde) values (@p0, @p1, @p2, @p3, @p2, @p2, @p2), (@p4, @p5, @p2, @p3, @p2, @p2, @p2)", "P66B", "Filtre", 0, 1, "P66C", "Joint")
        Base.Valeur("insert into mvts_pieces (id_piece, objet, date_ev, qte, vstock_res, prix, typemouv) values (@p0, @p1, now() - @p2::interval, @p3, @p3, @p3, @p3), (@p4, @p5, now() - @p2::interval, @p3, @p3, @p3, @p3)", "P66B", "B", "1 day", 1, "P66C", "C")
        Dim fichier = Path.Combine(Base.Dossier, "Impressions.txt")
        File.Delete(fichier)
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmHisto)(Function(x) x.CmdPrinci4, Function(x) x.CmdAnalyses1, p)
        Try
            f.TxtPieceCh.Text = "p66b"
            ' The user leaves the box.
            GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.TxtPieceCh, {EventArgs.Empty})
            Assert.Equal("P66B", f.TxtPieceCh.Text)
            Assert.Equal({"P66B"}, Enumerable.Range(1, f.C1FGMvts.Rows.Count - 1).Select(Function(r) CStr(f.C1FGMvts(r, 1))).ToArray())
            f.TlbDemande.Items(0).PerformClick()
            Assert.Contains(" and ({pieces.id_piece}=""P66B"")" & vbTab, File.ReadAllLines(fichier).Single())
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S65 and S64 prints: the budget print asks report 22 for the shown budget (open budgets only, no account filter);
    ' the received-messages print asks report 21 for the user's messages of the shown message's day.
    <Fact>
    Public Sub S65_S64_PrintsAskReports22And21()
        Base.Valeur("insert into cptes_imp values (@p0, null, @p1, null)", "AAPRINT", "Impression")
        Base.Valeur("insert into budgets_cdes values (@p0, @p1, @p2, @p3, @p4, @p5, null, @p3, @p5)", "AAPRINT", #2/1/2026#, #2/28/2026#, 1, 10, 0)
        Base.Valeur("delete from messages")
        Base.Valeur("insert into messages values (@p0, @p1, @p2, @p3, @p4, @p4)", #12/1/2026 10:00:00#, "Bonjour", "DUPONT Jean", "ADS ADS", 1)
        Dim fichier = Path.Combine(Base.Dossier, "Impressions.txt")
        File.Delete(fichier)
        Dim p As FrmPrincipale = Nothing
        Dim b = Ouvrir(Of FrmBudgets)(Function(x) x.CmdPrinci4, Function(x) x.CmdAnalyses0, p)
        Try
            b.TlbBudgets.Items(8).PerformClick()
            b.Close()
            p.CmdPrinci3.PerformClick()
            p.CmdInfo1.PerformClick()
            Application.DoEvents()
            Dim m = Application.OpenForms.OfType(Of FrmMessages)().Last()
            m.TlbMess.Items(6).PerformClick()
            m.Close()
            Dim lignes = File.ReadAllLines(fichier)
            Assert.Equal(2, lignes.Length)
            Assert.StartsWith("IdFonction=22" & vbTab & "Titre=" & LireChaine(329) & vbTab & "ParamCourt=({budgets_cdes.id_cptimp}=""AAPRINT"" AND {budgets_cdes.date_inf}=date(""2026,02,01"") AND {budgets_cdes.date_sup}=date(""2026,02,28""))" & vbTab & "ParamLong={budgets_cdes.etat_bud} <> 0" & vbTab, lignes(0))
            Assert.StartsWith("IdFonction=21" & vbTab & "Titre=" & LireChaine(409) & vbTab & "ParamCourt=({messages.desti} = ""ADS ADS"" AND {messages.date_emis} = date(""2026,12,01""))" & vbTab & "ParamLong=({messages.desti} = ""ADS ADS"")" & vbTab, lignes(1))
        Finally
            Fermer(Nothing, p)
        End Try
    End Sub

    ' S64: a message with no recipient chosen is refused with message 26 and nothing is sent; with no message
    ' received, the print asks for nothing.
    <Fact>
    Public Sub S64_MessageWithoutRecipientGivesMessage26()
        Base.Valeur("delete from messages")
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmMessages)(Function(x) x.CmdPrinci3, Function(x) x.CmdInfo1, p)
        Dim refus As New List(Of String)
        Try
            Ui.Answer(Sub(cm As FrmCreaMess)
                          cm.TxtMess1.Text = "Sans destinataire"
                          Ui.Answer(Ui.Reply("CmdOK", refus), Sub() cm.CmdVA0.PerformClick())
                          cm.CmdVA1.PerformClick()
                      End Sub, Sub() f.TlbMess.Items(0).PerformClick())
            Assert.Equal({LireChaine(26)}, refus)
            Assert.Equal(0L, Base.Valeur("select count(*) from messages"))
            ' With no message received, the print asks for nothing.
            Dim fichier = Path.Combine(Base.Dossier, "Impressions.txt")
            File.Delete(fichier)
            f.TlbMess.Items(6).PerformClick()
            Assert.False(File.Exists(fichier))
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' D5 through the purge of sent messages: the date picked in the picker (double-click on the purge date) is the limit,
    ' and the purge date window takes input again once the picker has closed.
    <Fact>
    Public Sub D5_PurgeUpToADatePickedInThePicker()
        Base.Valeur("delete from messages")
        For Each jours In {3, 1}
            Base.Valeur("insert into messages values (@p0, @p1, @p2, @p3, @p4, @p5)", Today.AddDays(-jours), "J-" & jours, "ADS ADS", "DUPONT Jean", 0, 1)
        Next
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmMessages)(Function(x) x.CmdPrinci3, Function(x) x.CmdInfo1, p)
        Dim actif = False
        Try
            f.TabCMessages.SelectedIndex = 1
            Ui.Answer(Sub(l As FrmLectDate)
                          Ui.Answer(Sub(s)
                                        CType(s.Controls.Find("DateTimePicker1", True)(0), DateTimePicker).Value = Today.AddDays(-2)
                                        Ui.Click(s, "cmdVA")
                                    End Sub, Sub() Ui.DoubleClickOn(l.TxtVDate))
                          actif = l.Enabled
                          ' Under Mono a disabled window ignores its buttons and Close: DialogResult ends it, so the test fails instead of waiting.
                          If actif Then l.CmdVA0.PerformClick() Else l.DialogResult = DialogResult.Cancel
                      End Sub, Sub() f.TlbMess.Items(4).PerformClick())
            Assert.True(actif)
            Assert.Equal("J-1", Base.Valeur("select string_agg(message, @p0) from messages", ";"))
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S65 (delete a used budget): the database refuses the delete, so question 595 comes; No keeps the budget with its
    ' order and line charged to it, Yes detaches them and deletes the budget.
    <Fact>
    Public Sub S65_UsedBudgetDeleteAsksWhetherToDetachItsOrders()
        Dim debut = New Date(2026, 7, 1), fin = New Date(2026, 9, 30)
        Base.Valeur("insert into cptes_imp (id_cptimp, objet) values (@p0, @p1)", "AAA65", "Outillage")
        Base.Valeur("insert into budgets_cdes (id_cptimp, date_inf, date_sup, etat_bud, val_prev, val_dep, nbmois) values (@p0, @p1, @p2, @p3, @p4, @p4, @p5)", "AAA65", debut, fin, 1, 0, 3)
        Base.Valeur("insert into commandes (n_cde, id_cptimp, date_inf, date_sup, etat_cde) values (@p0, @p1, @p2, @p3, @p4)", "C65U", "AAA65", debut, fin, 1)
        Base.Valeur("insert into lignes (n_cde, id_ligne, id_cptimp, date_inf, date_sup, type_ligne) values (@p0, @p4, @p1, @p2, @p3, @p4)", "C65U", "AAA65", debut, fin, 1)
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmBudgets)(Function(x) x.CmdPrinci4, Function(x) x.CmdAnalyses0, p)
        Try
            Assert.Equal("AAA65", f.TxtBudgets2.Text) ' first in the list, so shown
            For Each oui In {False, True}
                ' The delete's confirmation is answered Yes, question 595 with oui.
                Dim questions = 0
                Dim repondre As Action(Of Form) = Sub(d)
                                                      Dim question = d.Controls.Find("lblTexte", True)(0).Text.Contains(LireChaine(595))
                                                      If question Then questions += 1
                                                      Ui.Click(d, If(question AndAlso Not oui, "CmdAN", "cmdVA"))
                                                  End Sub
                Ui.Answer(repondre, Sub() f.TlbBudgets.Items(6).PerformClick(), repondre)
                Assert.Equal(1, questions)
                Dim restants = If(oui, 0L, 1L)
                Assert.Equal(restants, Base.Valeur("select count(*) from budgets_cdes where id_cptimp=@p0", "AAA65"))
                Assert.Equal(restants, Base.Valeur("select count(*) from commandes where id_cptimp=@p0", "AAA65"))
                Assert.Equal(restants, Base.Valeur("select count(*) from lignes where id_cptimp=@p0", "AAA65"))
            Next
            Assert.Equal(1L, Base.Valeur("select count(*) from lignes where n_cde=@p0 and date_inf is null", "C65U"))
        Finally
            Fermer(f, p)
        End Try
    End Sub

End Class
