Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports AdStocks

''' <summary>The database of the shared jobs (S68-S74): one part in stock.</summary>
Public Class BasePartages
    Inherits BaseDeTest

    Public Sub New()
        MyBase.New("adstocks_tests_partages")
        Valeur("insert into magasins values (@p0, null, @p1)", "M1", "Magasin central")
        Valeur("insert into ad_stockage values (@p0, @p1, @p2)", "M1", "A1", "Allee 1")
        Valeur("insert into pieces values (@p0, null, null, null, null, null, @p1, @p2, null, null, null, @p3, @p4, @p5, @p6, @p7, @p6, @p6, @p6, @p6, @p6, @p6, now(), null, @p8, @p9, @p6, @p6, @p7, @p7, null, @p6, @p6)", "P-100", "Roulement 6204", "1234567890128", "6204-2RS", 12.5D, 4, 0, 1, "M1", "A1")
        Valeur("insert into stock values (@p0, @p1, @p2, @p3)", "P-100", "M1", "A1", 4)
        ' A lot-tracked part, out of stock, whose last lot went out.
        Valeur("insert into pieces values (@p0, null, null, null, null, null, @p1, null, null, null, null, null, @p2, @p3, @p3, @p4, @p3, @p3, @p3, @p3, @p3, @p3, now(), null, @p5, @p6, @p3, @p3, @p4, @p4, null, @p4, @p3)", "P-200", "Joint torique", 2, 0, 1, "M1", "A1")
        Valeur("insert into mvts_pieces values (@p0, @p1, now() - @p2::interval, @p3, @p4, @p5, @p6, null, null, @p7, @p8, @p9, null, null, @p5, null, @p10, @p11)", "P-200", "Sortie", "2 days", -3, 0, 2, "E1", "M1", "A1", "ADS", "L-7", #6/30/2027#)
        Valeur("insert into elements values (@p0, @p0, null, null, null, null, null, null, null, null, @p1, @p2, @p3, @p4, @p5, @p3, @p6, @p7, null, null)", "E1", "SEC-1", "Pompe 1", 1, "Pompe de relevage", 0, #5/1/2020#, "RC-7")
        Valeur("insert into elements values (@p0, @p1, @p0, null, null, null, null, null, null, null, null, @p2, @p3, null, @p4, @p5, null, null, null, null)", "E2", "E1", "Moteur pompe 1", 2, 0, 1)
        Valeur("insert into pieces_elem values (@p0, @p1, @p2, @p3)", "P-100", "E1", 2, "palier")
        Valeur("insert into rechanges values (@p0, @p1, @p2, @p3)", "P-100", "P-200", 1, "joint carter")
        Valeur("insert into bs values (@p0, @p1, @p2, @p3, @p4, now(), now() + @p5::interval, null, @p6, @p7, @p8, @p7, null, @p7, @p7, null)", "E1", "BS-1", "EXT-9", "Remplacement roulement", "urgent", "7 days", 1, 0, "DUPONT")
        Valeur("insert into lignes_bs values (@p0, @p1, @p2, @p3, @p4, @p5, @p2, @p6, null, @p7, @p8, @p6, null)", "E1", "BS-1", 1, "P-100", 2, "cote moteur", 0, "M1", "A1")
        Valeur("insert into mvts_pieces values (@p0, @p1, now() - @p2::interval, @p3, @p4, @p5, @p6, null, null, @p7, @p8, @p9, null, @p10, @p11, null, null, null)", "P-100", "Sortie BS", "1 day", -1, 4, 12.5D, "E1", "M1", "A1", "ADS", "BS-1", 2)
        ' Barcodes in use, and one label model: Code 128B, A4 portrait, 4 rows of 1 label 180 x 50 mm,
        ' margins 10 mm, rows 5 mm apart, bars 20 mm high, bars on slot 2 between the coded text (1) and
        ' the id (3), designation (4) and address (5).
        Valeur("update configuration set util_cb = @p0", 1)
        Valeur("insert into mod_cb values (@p0, @p1, @p1, @p1, @p2, @p3, @p1, @p4, @p5, @p6, @p6, @p2, @p7, @p8, @p9, @p1, @p10, @p3, @p2, @p7, @p2)", "LARGE", 1, 0, 4, 180, 50, 10, 5, 20, 2, 3)
        ' A second model, two such labels a row: wider than an A4 sheet.
        Valeur("insert into mod_cb values (@p0, @p1, @p2, @p2, @p3, @p2, @p1, @p4, @p5, @p6, @p6, @p7, @p3, @p8, @p1, @p2, @p9, @p10, @p3, @p7, @p3)", "TROP-LARGE", 2, 1, 0, 180, 50, 10, 5, 20, 3, 4)
    End Sub
End Class

Public Class PartagesTests
    Implements IClassFixture(Of BasePartages)

    Private ReadOnly Base As BasePartages
    Private ReadOnly DossierAvant As String = Directory.GetCurrentDirectory()

    Public Sub New(base As BasePartages)
        Me.Base = base
    End Sub

    ''' <summary>A right mouse button pressed on a grid row, as a user opens the grid's menu.</summary>
    Private Shared Sub ClicDroit(grille As Control)
        Dim m = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        m.Invoke(grille, {New MouseEventArgs(MouseButtons.Right, 1, 10, 30, 0)})
    End Sub

    ''' <summary>The window becomes the active one, as when the user clicks it (Xvfb has no window manager to do it).</summary>
    Private Shared Sub Activer(f As Form)
        GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {EventArgs.Empty})
    End Sub

    ''' <summary>The pages a print document draws, each on a white 850x1100 sheet (letter at 100 dots an
    ''' inch, 1 inch margins), as a preview renders them (Mono's own preview wants an installed printer).</summary>
    Friend Shared Function Rendu(doc As PrintDocument) As List(Of Bitmap)
        Dim bf = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        GetType(PrintDocument).GetMethod("OnBeginPrint", bf).Invoke(doc, {New PrintEventArgs()})
        Dim pages As New List(Of Bitmap)
        Dim suite As Boolean
        Do
            Dim b As New Bitmap(850, 1100)
            Using g = Graphics.FromImage(b)
                g.Clear(Color.White)
                Dim e As New PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), Nothing)
                GetType(PrintDocument).GetMethod("OnPrintPage", bf).Invoke(doc, {e})
                suite = e.HasMorePages
            End Using
            pages.Add(b)
        Loop While suite And pages.Count < 50
        GetType(PrintDocument).GetMethod("OnEndPrint", bf).Invoke(doc, {New PrintEventArgs()})
        Return pages
    End Function

    ''' <summary>How many dark dots a zone of a page holds.</summary>
    Friend Shared Function Encre(page As Bitmap, zone As Rectangle) As Integer
        For x = zone.Left To zone.Right - 1
            For y = zone.Top To zone.Bottom - 1
                If page.GetPixel(x, y).GetBrightness() < 0.5 Then Encre += 1
            Next
        Next
    End Function

    ''' <summary>Clicks the item of the right-click menu the program attached to a form.</summary>
    Private Shared Sub Menu(f As Form, item As ToolStripItem)
        f.ContextMenuStrip.Items(f.ContextMenuStrip.Items.IndexOf(item)).PerformClick()
    End Sub

    ''' <summary>Logs in and opens the parts form from the STOCKS ACHATS menu.</summary>
    Private Function OuvrirPieces(ByRef p As FrmPrincipale) As FrmPieces
        p = Base.Connecter()
        p.CmdPrinci1.PerformClick()
        p.CmdPiec0.PerformClick()
        Application.DoEvents()
        Return vgFrmPieces
    End Function

    Private Sub Fermer(p As FrmPrincipale, ParamArray formes() As Form)
        For Each f In formes
            If f IsNot Nothing Then f.Close()
        Next
        p.Hide()
        Application.DoEvents()
        Directory.SetCurrentDirectory(DossierAvant)
    End Sub

    ' S73: the parts grid's right-click menu copies the chosen part's row to the clipboard.
    <Fact>
    Public Sub CopieGrille_LigneDeLaPieceDansLePressePapiers()
        Dim p As FrmPrincipale = Nothing
        Dim f = OuvrirPieces(p)
        Try
            Clipboard.Clear()
            ClicDroit(f.C1FGPieces)
            Assert.Same(vgMenuPiece, f.ContextMenuStrip)
            f.ContextMenuStrip.Items(f.ContextMenuStrip.Items.IndexOf(p.MnuPiecesF3)).PerformClick()
            Assert.StartsWith("P-100" & vbTab & "Roulement 6204", Clipboard.GetText())
        Finally
            Fermer(p, f)
        End Try
    End Sub

    ' S74: the parts grid's right-click menu prints the grid through a preview titled with the form's title.
    <Fact>
    Public Sub ImpressionGrille_ApercuDeLaGrille()
        Dim p As FrmPrincipale = Nothing
        Dim f = OuvrirPieces(p)
        Try
            Dim titre = "", pages As List(Of Bitmap) = Nothing
            ClicDroit(f.C1FGPieces)
            Ui.Answer(Sub(d As PrintPreviewDialog)
                          titre = d.Text
                          pages = Rendu(d.Document)
                          d.Close()
                      End Sub, Sub() f.ContextMenuStrip.Items(f.ContextMenuStrip.Items.IndexOf(p.MnuPiecesF4)).PerformClick())
            Assert.Equal(f.Text, titre)
            Assert.Equal(1, pages.Count)
            Assert.InRange(Encre(pages(0), New Rectangle(100, 100, 650, 100)), 50, 5000)
        Finally
            Fermer(p, f)
        End Try
    End Sub

    ' S69: the parts grid's right-click menu shows the part's info sheet: its fields, stock, spare parts, planned BS exit and movements.
    <Fact>
    Public Sub FichePiece_ChampsStockSortiesPrevuesEtMouvements()
        Dim p As FrmPrincipale = Nothing
        Dim f = OuvrirPieces(p)
        Try
            Dim titre = "", designation = "", stock = "", prevu = "", histo = "", rechange = ""
            ClicDroit(f.C1FGPieces)
            Ui.Answer(Sub(fi As FrmInformationPiece)
                          titre = fi.Text
                          designation = fi.TxtPieces1.Text
                          stock = fi.C1FGStocks(1, 1) & "/" & fi.C1FGStocks(1, 2) & "=" & fi.C1FGStocks(1, 0)
                          prevu = fi.C1FGPrevi(1, 4) & " " & fi.C1FGPrevi(1, 3) & " " & fi.C1FGPrevi(1, 1)
                          histo = fi.C1FGHisto(1, 4) & " " & fi.C1FGHisto(1, 1) & " " & fi.C1FGHisto.Cols.Count
                          rechange = fi.C1FGRechanges(1, 0) & " " & fi.C1FGRechanges(1, 1)
                          fi.TlbPieces.Items(2).PerformClick()
                      End Sub, Sub() Menu(f, p.MnuPiecesF1))
            Assert.Equal(LireChaine(302) & " P-100", titre)
            Assert.Equal("Roulement 6204", designation)
            Assert.Equal("M1/A1=4", stock)
            Assert.Equal("BS-1 E1 2", prevu)
            Assert.Equal("BS-1 -1 8", histo)
            Assert.Equal("P-200 Joint torique", rechange)
        Finally
            Fermer(p, f)
        End Try
    End Sub

    ''' <summary>The bar and space widths, in modules, of the first row of a page that holds one barcode of
    ''' nbBarres bars and totalModules modules ("" when no row does).</summary>
    Private Shared Function Barres(page As Bitmap, nbBarres As Integer, totalModules As Integer) As String
        For y = 0 To page.Height - 1
            Dim runs As New List(Of Integer), noir = False
            For x = 0 To page.Width - 1
                Dim n = page.GetPixel(x, y).GetBrightness() < 0.5
                If n <> noir And (n Or runs.Count > 0) Then runs.Add(0)
                If runs.Count > 0 Then runs(runs.Count - 1) += 1
                noir = n
            Next
            If noir = False And runs.Count > 0 Then runs.RemoveAt(runs.Count - 1)
            If runs.Count <> 2 * nbBarres - 1 Then Continue For
            Dim module_ = runs.Sum() / totalModules
            Return String.Concat(runs.Select(Function(r) CStr(Math.Round(r / module_))))
        Next
        Return ""
    End Function

    ' S68: from the parts form, the barcode form prints the part's labels (one a copy, the copies being
    ' its stock) on the chosen printer, after the slots the user skips: each label's bars are Code 128B.
    <Fact>
    Public Sub EtiquettesCodesBarres_ImprimeesApresLesEmplacementsSautes()
        Dim p As FrmPrincipale = Nothing
        Dim f = OuvrirPieces(p)
        Dim apercu As New PreviewPrintController, pages As New List(Of Bitmap)
        Dim copie As PrintEventHandler = Sub(s, e)
                                             For Each pi In apercu.GetPreviewPageInfo()
                                                 pages.Add(New Bitmap(pi.Image))
                                             Next
                                         End Sub
        Try
            Dim copies = "", imprimantes As New List(Of String)
            Imprimante.PrintController = apercu
            AddHandler Imprimante.EndPrint, copie
            Ui.Answer(Sub(cb As FrmCBarres)
                          Activer(cb)
                          copies = cb.C1FGPieces(1, 0) & " " & cb.C1FGPieces(1, 3)
                          Ui.Answer(Sub(imp As FrmCBImprime)
                                        imprimantes.AddRange(imp.CboPrinter.Items.Cast(Of String)())
                                        imp.TxtVNum.Text = "1"
                                        imp.CmdVA0.PerformClick()
                                    End Sub, Sub() cb.TlbPieces.Items(2).PerformClick())
                          ' The order filter with no order chosen lists no part: printing then prints nothing.
                          cb.RdbFiltre1.PerformClick()
                          Ui.Answer(Sub(imp As FrmCBImprime) imp.CmdVA0.PerformClick(), Sub() cb.TlbPieces.Items(2).PerformClick())
                          cb.TlbPieces.Items(4).PerformClick()
                      End Sub, Sub() f.TlbPieces.Items(12).PerformClick())
            Assert.Equal("P-100 4.00", copies)
            Assert.Contains("PDF", imprimantes)
            ' 4 labels after 1 skipped slot: rows 2 to 4 of the first sheet, row 1 of the second.
            Assert.Equal(2, pages.Count)
            Dim rangee = Function(page As Bitmap, r As Integer) Encre(page, New Rectangle(40, 40 + CInt((r - 1) * (50 + 5) * 3.937), 700, 190))
            Assert.Equal(0, rangee(pages(0), 1))
            Assert.True(rangee(pages(0), 2) > 500 And rangee(pages(0), 4) > 500)
            Assert.True(rangee(pages(1), 1) > 500)
            Assert.Equal(0, rangee(pages(1), 2))
            ' The demonstration label codes "AdStocks": start B, A d S t o c k s, check value 70, stop.
            Assert.Equal("211214" & "111323" & "141221" & "213113" & "124112" & "134111" & "141122" & "241211" & "114212" & "112412" & "2331112",
                         Barres(pages(1), 34, 123))
        Finally
            RemoveHandler Imprimante.EndPrint, copie
            Imprimante.PrintController = Nothing
            Fermer(p, f)
        End Try
    End Sub

    ' S72: the BS grid's right-click menu opens the picture window of the slip's equipment, titled with its id, its
    ' browser sent to the picture (Mono's WebBrowser has no engine here: the window stays blank).
    <Fact>
    Public Sub ImageEquipement_FenetreDeLImage()
        Dim p As FrmPrincipale = Nothing
        Dim f = OuvrirBS(p)
        Dim fi As FrmImageEquip = Nothing
        Try
            Base.Valeur("update elements set f_image = @p0 where id_elem = @p1", New Uri(Path.Combine(Base.Dossier, "pompe.png")).AbsoluteUri, "E1")
            ClicDroit(f.C1FGBS)
            Menu(f, p.MnuBSF2)
            Application.DoEvents()
            fi = Application.OpenForms.OfType(Of FrmImageEquip)().Single()
            Assert.Equal("E1", fi.Text)
            Assert.True(fi.ObjWeb.Visible)
        Finally
            Base.Valeur("update elements set f_image = null where id_elem = @p0", "E1")
            Fermer(p, fi, f)
        End Try
    End Sub

    ' S72: a part with no picture gives message 310 instead of the picture window.
    <Fact>
    Public Sub ImagePiece_SansImageDonneLeMessage310()
        Dim p As FrmPrincipale = Nothing
        Dim f = OuvrirPieces(p)
        Try
            Dim texte = ""
            ClicDroit(f.C1FGPieces)
            Ui.Answer(Sub(m)
                          texte = m.Controls.Find("TxtMessage", True)(0).Text
                          Ui.Click(m, "CmdOK")
                      End Sub, Sub() Menu(f, p.MnuPiecesF2))
            Assert.Equal(LireChaine(310), texte)
            Assert.Empty(Application.OpenForms.OfType(Of FrmImageEquip)())
        Finally
            Fermer(p, f)
        End Try
    End Sub

    ' S68: the barcode form's layout button shows the model's sheet, then its label drawn on screen with Code 128B bars.
    <Fact>
    Public Sub EtiquettesCodesBarres_ApercuDuModele()
        Dim p As FrmPrincipale = Nothing
        Dim f = OuvrirPieces(p)
        Try
            Dim titre = "", etiquette As Bitmap = Nothing
            Ui.Answer(Sub(cb As FrmCBarres)
                          Activer(cb)
                          Ui.Answer(Sub(pap As FrmCBAperPap)
                                        titre = pap.Text
                                        pap.Close()
                                    End Sub, Sub() cb.TlbPieces.Items(0).PerformClick(),
                                    Sub(ap As FrmCBAperCodeBarres)
                                        etiquette = New Bitmap(ap.ctlCB.ImageCB)
                                        ap.Close()
                                    End Sub)
                          cb.TlbPieces.Items(4).PerformClick()
                      End Sub, Sub() f.TlbPieces.Items(12).PerformClick())
            Assert.Equal("LARGE", titre)
            Assert.Equal("211214" & "111323" & "141221" & "213113" & "124112" & "134111" & "141122" & "241211" & "114212" & "112412" & "2331112",
                         Barres(etiquette, 34, 123))
        Finally
            Fermer(p, f)
        End Try
    End Sub

    ' S68: from the staff form, staff badges print one a person (id above the bars, name below), from the first slot.
    <Fact>
    Public Sub BadgesIntervenants_UnParPersonneDesLePremierEmplacement()
        Base.Valeur("insert into intervenants values (@p0, @p1, @p2, null, @p3, null, null, null) on conflict do nothing", "T01", "DUPONT", "Jean", 1)
        Dim p = Base.Connecter()
        Dim apercu As New PreviewPrintController, pages As New List(Of Bitmap), fi As Form = Nothing
        Dim copie As PrintEventHandler = Sub(s, e)
                                             For Each pi In apercu.GetPreviewPageInfo()
                                                 pages.Add(New Bitmap(pi.Image))
                                             Next
                                         End Sub
        Try
            p.CmdPrinci0.PerformClick()
            p.CmdEnvi1.PerformClick()
            Application.DoEvents()
            Dim fInt = Application.OpenForms.OfType(Of FrmIntervenants)().Last()
            fi = fInt
            Dim ligne = ""
            Imprimante.PrintController = apercu
            AddHandler Imprimante.EndPrint, copie
            Ui.Answer(Sub(cb As FrmCBarres)
                          Activer(cb)
                          ligne = cb.C1FGPieces(1, 0) & "|" & cb.C1FGPieces(1, 2) & "|" & cb.C1FGPieces(1, 3)
                          Ui.Answer(Sub(imp As FrmCBImprime) imp.CmdVA0.PerformClick(), Sub() cb.TlbPieces.Items(2).PerformClick())
                          cb.TlbPieces.Items(4).PerformClick()
                      End Sub, Sub() fInt.TlbInterv.Items(6).PerformClick())
            Assert.Equal("T01|DUPONT Jean|1", ligne)
            Assert.Equal(1, pages.Count)
            Assert.True(Encre(pages(0), New Rectangle(40, 40, 700, 190)) > 500)
            Assert.Equal(0, Encre(pages(0), New Rectangle(40, 40 + CInt(55 * 3.937), 700, 190)))
            Assert.NotEqual("", Barres(pages(0), 34, 123))
        Finally
            RemoveHandler Imprimante.EndPrint, copie
            Imprimante.PrintController = Nothing
            Fermer(p, fi)
        End Try
    End Sub

    ' S68: from the equipment form, the barcode form lists the chosen equipment and those under it, one label each.
    <Fact>
    Public Sub EtiquettesEquipements_EquipementChoisiEtSesSousEnsembles()
        Dim p = Base.Connecter()
        Dim fd As FrmDestinations = Nothing
        Try
            p.CmdPrinci0.PerformClick()
            p.CmdEnvi2.PerformClick()
            Application.DoEvents()
            fd = Application.OpenForms.OfType(Of FrmDestinations)().Last()
            Dim filtre = "", lignes As New List(Of String)
            Ui.Answer(Sub(cb As FrmCBarres)
                          Activer(cb)
                          filtre = cb.TxtFiltreVisible.Text
                          For r = 1 To cb.C1FGPieces.Rows.Count - 1
                              lignes.Add(cb.C1FGPieces(r, 0) & "|" & cb.C1FGPieces(r, 2) & "|" & cb.C1FGPieces(r, 3))
                          Next
                          cb.TlbPieces.Items(4).PerformClick()
                      End Sub, Sub() fd.TlbMenuElements.Items(12).PerformClick())
            Assert.StartsWith("E1 - ", filtre)
            Assert.Equal({"E1|Pompe 1|1", "E2|Moteur pompe 1|1"}, lignes)
        Finally
            vgIdElem = ""
            Fermer(p, fd)
        End Try
    End Sub

    ' S68: with no label model, the barcode button gives message 559 and no barcode form opens.
    <Fact>
    Public Sub EtiquettesCodesBarres_SansModeleDonneLeMessage559()
        Dim p As FrmPrincipale = Nothing
        Dim f = OuvrirPieces(p)
        Base.Valeur("create table mod_cb_garde as select * from mod_cb; delete from mod_cb")
        Try
            Dim texte = ""
            Ui.Answer(Sub(m)
                          texte = m.Controls.Find("TxtMessage", True)(0).Text
                          Ui.Click(m, "CmdOK")
                      End Sub, Sub() f.TlbPieces.Items(12).PerformClick())
            Assert.Equal(LireChaine(559), texte)
            Assert.Empty(Application.OpenForms.OfType(Of FrmCBarres)().Where(Function(cb) cb.Visible))
        Finally
            Base.Valeur("insert into mod_cb select * from mod_cb_garde; drop table mod_cb_garde")
            Fermer(p, f)
        End Try
    End Sub

    ' S68: a label model wider than the printer's paper gives message 568 in the print dialog, whose OK stays off.
    <Fact>
    Public Sub EtiquettesCodesBarres_ModeleTropLargePourLePapier()
        Dim p As FrmPrincipale = Nothing
        Dim f = OuvrirPieces(p)
        Try
            Dim textes As New List(Of String), ok = True
            Ui.Answer(Sub(cb As FrmCBarres)
                          Activer(cb)
                          cb.CboModeles.SelectedIndex = cb.CboModeles.Items.IndexOf("TROP-LARGE")
                          Ui.Answer(Ui.Reply("CmdOK", textes), Sub() cb.TlbPieces.Items(2).PerformClick(),
                                    Sub(imp As FrmCBImprime)
                                        ok = imp.CmdVA0.Enabled
                                        imp.CmdVA1.PerformClick()
                                    End Sub)
                          cb.TlbPieces.Items(4).PerformClick()
                      End Sub, Sub() f.TlbPieces.Items(12).PerformClick())
            Assert.Equal({LireChaine(568)}, textes)
            Assert.False(ok)
        Finally
            Fermer(p, f)
        End Try
    End Sub

    ' S69: a lot-tracked part's sheet ticks its lots box and adds the lot number and expiry to each movement.
    <Fact>
    Public Sub FichePiece_PieceALotsMouvementsAvecLeurLot()
        Dim p As FrmPrincipale = Nothing
        Dim f = OuvrirPieces(p)
        Try
            Dim lots = False, histo = ""
            f.C1FGPieces.Row = 2
            ClicDroit(f.C1FGPieces)
            Ui.Answer(Sub(fi As FrmInformationPiece)
                          lots = fi.chkLots.Checked
                          histo = fi.C1FGHisto.Cols.Count & " " & fi.C1FGHisto(1, 1) & " " & fi.C1FGHisto(1, 8) & " " & fi.C1FGHisto(1, 9)
                          fi.TlbPieces.Items(2).PerformClick()
                      End Sub, Sub() Menu(f, p.MnuPiecesF1))
            Assert.Equal("P-200", vgIdPiece_Info)
            Assert.True(lots)
            Assert.Equal("10 -3 L-7 " & AfficheDate(0, New Date(2027, 6, 30)), histo)
        Finally
            Fermer(p, f)
        End Try
    End Sub

    ''' <summary>Logs in and opens the BS form from the SORTIES menu, on every open slip.</summary>
    Private Function OuvrirBS(ByRef p As FrmPrincipale) As FrmGestionBS
        p = Base.Connecter()
        p.CmdPrinci2.PerformClick()
        p.CmdAcqui2.PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of FrmGestionBS)().Last()
    End Function

    ' S70: the BS grid's right-click menu shows the slip's equipment sheet: its fields, parts and slips.
    <Fact>
    Public Sub FicheEquipement_ChampsPiecesEtBS()
        Dim p As FrmPrincipale = Nothing
        Dim f = OuvrirBS(p)
        Try
            Dim titre = "", champs = "", piece = "", bs = ""
            ClicDroit(f.C1FGBS)
            Ui.Answer(Sub(fe As FrmInformationEquip)
                          titre = fe.Text
                          champs = fe.TxtChEquip1.Text & "|" & fe.TxtChEquip2.Text & "|" & fe.TxtChEquip3.Text & "|" & fe.TxtChEquip8.Text
                          piece = fe.C1FGPieces(1, 0) & " " & fe.C1FGPieces(1, 1)
                          bs = fe.C1FGBS(1, 0) & " " & fe.C1FGBS(1, 2)
                          fe.TlbEquip.Items(2).PerformClick()
                      End Sub, Sub() Menu(f, p.MnuBSF1))
            Assert.Equal(LireChaine(785) & " E1", titre)
            Assert.Equal("Pompe 1|SEC-1|Pompe de relevage|RC-7", champs)
            Assert.Equal("P-100 2", piece)
            Assert.Equal("BS-1 Remplacement roulement", bs)
        Finally
            Fermer(p, f)
        End Try
    End Sub

    ' S70: the sheet's search button switches it to the equipment chosen in the search window, listed by "no group" in the tree dialog, and the sheet stays usable.
    <Fact>
    Public Sub FicheEquipement_RechercheChangeDEquipement()
        ' An equipment group, so the tree dialog can be confirmed; neither equipment is in it.
        Base.Valeur("insert into gr_felem values (@p0, @p1)", "POMPES", "Pompes")
        Dim p As FrmPrincipale = Nothing
        Dim f = OuvrirBS(p)
        Try
            Dim titre = "", designation = "", utilisable = False
            ClicDroit(f.C1FGBS)
            Ui.Answer(Sub(fe As FrmInformationEquip)
                          Ui.Answer(Sub(ch As FrmChercheEquip)
                                        Ui.Answer(Sub(c As FrmChoixDArbo)
                                                      c.RdbChoix2.Checked = True
                                                      c.CmdVA0.PerformClick()
                                                  End Sub, Sub() ch.CmdFam.PerformClick())
                                        ch.C1FGDesti.Row = 2
                                        ch.CmdVA0.PerformClick()
                                    End Sub, Sub() fe.TlbEquip.Items(0).PerformClick())
                          titre = fe.Text
                          designation = fe.TxtChEquip1.Text
                          utilisable = fe.Enabled
                          fe.TlbEquip.Items(2).PerformClick()
                      End Sub, Sub() Menu(f, p.MnuBSF1))
            Assert.Equal(LireChaine(785) & " E2", titre)
            Assert.Equal("Moteur pompe 1", designation)
            Assert.True(utilisable)
        Finally
            Fermer(p, f)
        End Try
    End Sub

    ' S71: the BS grid's right-click menu shows the slip's sheet: header, state, lines and movements.
    <Fact>
    Public Sub FicheBS_EnteteLignesEtMouvements()
        ' A slip of the same number for another equipment: its movement is not this slip's.
        Base.Valeur("insert into mvts_pieces values (@p0, @p1, now() - @p2::interval, @p3, @p4, @p5, @p6, null, null, @p7, @p8, @p9, null, @p10, @p11, null, null, null)", "P-100", "Sortie BS", "3 days", -5, 9, 12.5D, "E2", "M1", "A1", "ADS", "BS-1", 2)
        Dim p As FrmPrincipale = Nothing
        Dim f = OuvrirBS(p)
        Try
            Dim entete = "", ligne = "", histo = ""
            ClicDroit(f.C1FGBS)
            Ui.Answer(Sub(fb As FrmInfoBS)
                          entete = fb.TxtModop0.Text & "|" & fb.TxtModop1.Text & "|" & fb.TxtModop2.Text & "|" & fb.TxtModop3.Text & "|" & fb.TxtModop4.Text & "|" & fb.TxtModop10.Text
                          ligne = fb.C1FGLignes(1, 1) & " " & fb.C1FGLignes(1, 2) & " " & fb.C1FGLignes(1, 3) & " " & fb.C1FGLignes(1, 4)
                          histo = fb.C1FGHisto(1, 1) & " " & fb.C1FGHisto(1, 2) & " " & fb.C1FGHisto.Rows.Count
                          fb.TlbBS.Items(0).PerformClick()
                      End Sub, Sub() Menu(f, p.MnuBSF3))
            Assert.Equal("BS-1|E1|EXT-9|Remplacement roulement|DUPONT|" & LireChaine(171), entete)
            Assert.Equal("P-100 Roulement 6204 2 1", ligne)
            Assert.Equal("P-100 -1 2", histo)
        Finally
            Fermer(p, f)
        End Try
    End Sub

End Class
