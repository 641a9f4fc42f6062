Imports System.IO
Imports AdStocks

Public Class BaseInventaire
    Inherits BaseDeTest
    Public Sub New()
        MyBase.New("adstocks_tests_inventaire")
    End Sub

    ''' <summary>A stock-managed part with its default store/location and, when qte > 0, its stock row there.</summary>
    Public Sub Piece(id As String, qte As Decimal, mag As String, adr As String)
        Valeur("insert into pieces (id_piece, des_piece, qte_stock, gest_stock, politique, qt_pcde, qt_cde, defmag, defadr, prix, seuil, qt_da, aveclot) values (@p0, @p0, @p1, @p4, @p5, @p5, @p5, @p2, @p3, @p6, @p5, @p5, @p5)", id, qte, If(mag, CObj(DBNull.Value)), If(adr, CObj(DBNull.Value)), 1, 0, 2)
        If mag Is Nothing Then Return
        If qte > 0 Then Valeur("insert into stock values (@p0, @p1, @p2, @p3)", id, mag, adr, qte)
        Valeur("insert into ad_stockage select @p0, @p1, @p1 where not exists (select @p2 from ad_stockage where id_mag=@p0 and id_adr=@p1)", mag, adr, 1)
    End Sub
End Class

Public Class InventaireTests
    Implements IClassFixture(Of BaseInventaire)

    Private ReadOnly Base As BaseInventaire
    Private ReadOnly DossierAvant As String = Directory.GetCurrentDirectory()

    Public Sub New(base As BaseInventaire)
        Me.Base = base
    End Sub

    ''' <summary>Logs in, opens STOCKS ACHATS and clicks the menu button; returns the form it opened.</summary>
    Private Function Ouvrir(Of T As Form)(bouton As Func(Of FrmPrincipale, Button), ByRef principale As FrmPrincipale) As T
        principale = Base.Connecter()
        principale.CmdPrinci1.PerformClick()
        bouton(principale).PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    Private Sub Fermer(f As Form, principale As FrmPrincipale)
        f.Close()
        principale.Hide()
        Application.DoEvents()
        Directory.SetCurrentDirectory(DossierAvant)
    End Sub

    ' An imported count is named after the second it starts in: each import test starts in a second of its own.
    Private Shared FinDernierImport As Date
    Private Shared Sub SecondeLibre()
        Do While Now.ToString("yyyyMMddHHmmss") = FinDernierImport.ToString("yyyyMMddHHmmss")
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ' S45: a store count (store M45, every location) writes the header and one line per stock row there.
    <Fact>
    Public Sub S45_StoreCountCreatesHeaderAndLines()
        Base.Piece("P45A", 5, "M45", "A1")
        Base.Piece("P45B", 3, "M45", "A2")
        Base.Piece("P45C", 7, "AUTRE", "A1")
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmInventaire)(Function(x) x.CmdPiec3, p)
        Try
            Ui.Answer(Sub(cr As FrmCreaInv)
                          cr.RdbType0.Checked = True
                          cr.TxtMag0.Text = "M45"
                          cr.TxtMag1.Text = "*"
                          cr.TxtInv3.Text = "INV45"
                          cr.CmdVA0.PerformClick()
                      End Sub, Sub() f.TlbInventaire.Items(0).PerformClick())
            Assert.Equal(0, CInt(Base.Valeur("select typ_inv from inventaires where id_inv=@p0", "INV45")))
            Assert.Equal("M45", Base.Valeur("select id_mag from inventaires where id_inv=@p0", "INV45"))
            Assert.Equal("P45A:A1:5;P45B:A2:3", Base.Valeur("select string_agg(id_piece || @p0 || adr || @p0 || qte_theo::int, @p1 order by id_linv) from lignes_inv where id_inv=@p2", ":", ";", "INV45"))
            Assert.Contains(Enumerable.Range(1, f.C1FGInvent.Rows.Count - 1), Function(r) CStr(f.C1FGInvent.Item(r, 1)) = "INV45")
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ''' <summary>An open inventory (typ 0) whose lines are the given parts at their stock quantity, created yesterday.</summary>
    Private Sub Inventaire(id As String, ParamArray pieces() As String)
        Base.Valeur("insert into inventaires values (@p0, now(), @p0, @p1, now() - @p2::interval, @p3, null, null, @p3)", id, "ADS", "1 day", 0)
        For i = 0 To pieces.Length - 1
            Base.Valeur("insert into lignes_inv select @p0, @p1, id_piece, id_mag, id_adr, @p3, qte_stockee, null, null from stock where id_piece=@p2", id, i + 1, pieces(i), 0)
        Next
    End Sub

    ' S47: a count of 8 where 5 were expected is validated: stock row, part total and a type-7 movement follow, the inventory closes.
    <Fact>
    Public Sub S47_ValidatedCountAdjustsStockAndClosesInventory()
        Base.Piece("P47", 5, "M47", "A1")
        Inventaire("INV47", "P47")
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmInventaire)(Function(x) x.CmdPiec3, p)
        Dim message As New List(Of String)
        Try
            f.C1FGInvent.Row = Enumerable.Range(1, f.C1FGInvent.Rows.Count - 1).First(Function(r) CStr(f.C1FGInvent.Item(r, 1)) = "INV47")
            Ui.Answer(Sub(gi As FrmGestionInventaire)
                          Assert.Equal("P47", gi.C1FGInv(1, 1))
                          gi.C1FGInv(1, 6) = "8"
                          Ui.Answer(Ui.Reply("CmdOK", message), Sub() gi.CmdVA0.PerformClick())
                      End Sub, Sub() f.TlbInventaire.Items(2).PerformClick())
            Assert.Equal({LireChaine(597)}, message)
            Assert.Equal(8D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "P47")))
            Assert.Equal(8D, CDec(Base.Valeur("select qte_stock from pieces where id_piece=@p0", "P47")))
            Assert.Equal("3:8:INV47", Base.Valeur("select qte::int || @p0 || vstock_res::int || @p0 || col15 from mvts_pieces where id_piece=@p1 and typemouv=@p2", ":", "P47", 7))
            Assert.Equal(1, CInt(Base.Valeur("select etat_inv from inventaires where id_inv=@p0", "INV47")))
            Assert.Equal(8D, CDec(Base.Valeur("select qte_comptee from lignes_inv where id_inv=@p0 and etat_linv=@p1", "INV47", 1)))
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S48: the print button hands report 9 to the print object, filtered on the chosen inventory.
    <Fact>
    Public Sub S48_PrintCountSheetAsksReport9ForTheInventory()
        Inventaire("INV48")
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmInventaire)(Function(x) x.CmdPiec3, p)
        Dim fichier = Path.Combine(Base.Dossier, "Impressions.txt")
        File.Delete(fichier)
        Try
            f.C1FGInvent.Row = Enumerable.Range(1, f.C1FGInvent.Rows.Count - 1).First(Function(r) CStr(f.C1FGInvent.Item(r, 1)) = "INV48")
            f.TlbInventaire.Items(6).PerformClick()
            Dim ligne = File.ReadAllLines(fichier).Single()
            Assert.StartsWith("IdFonction=9" & vbTab & "Titre=" & LireChaine(578) & vbTab & "ParamCourt=({inventaires.id_inv} = ""INV48"")" & vbTab, ligne)
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S46: a scanner file (header line naming the program, then barcode/qty/store/location) becomes a type-3 inventory;
    ' validating it sets the stock to the scanned count and the file is archived under INV_CB_*.sav.
    <Fact>
    Public Sub S46_ScannerFileImportedValidatedAndArchived()
        Base.Piece("P46", 4, "M46", "A1")
        Base.Valeur("update pieces set cbarres=@p0 where id_piece=@p1", "CB46", "P46")
        Dim fichier = Path.Combine(Base.Dossier, "AdS_Inv.txt")
        File.WriteAllText(fichier, "AdStocks" & vbCrLf & "CB46" & vbTab & "9" & vbTab & "M46" & vbTab & "A1" & vbCrLf & "INCONNU" & vbTab & "1" & vbCrLf)
        For Each sav In Directory.GetFiles(Base.Dossier, "INV_CB_*.sav") : File.Delete(sav) : Next
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmInventaire)(Function(x) x.CmdPiec3, p)
        Dim theo As Object = Nothing, message As New List(Of String)
        SecondeLibre()
        Try
            Ui.Answer(Sub(cr As FrmCreaInv)
                          cr.RdbType3.Checked = True
                          cr.TxtFI.Text = fichier
                          Ui.Answer(Sub(gi As FrmGestionInventaire)
                                        Assert.Equal(2, gi.C1FGInv.Rows.Count)
                                        theo = gi.C1FGInv(1, 5)
                                        Ui.Answer(Ui.Reply("CmdOK", message), Sub() gi.CmdVA0.PerformClick())
                                    End Sub, Sub() cr.CmdVA0.PerformClick())
                      End Sub, Sub() f.TlbInventaire.Items(0).PerformClick())
            Assert.Equal(4D, CDec(theo))
            Assert.Equal({LireChaine(597)}, message)
            Assert.Equal("3:1:AdS_Inv.txt", Base.Valeur("select typ_inv || @p0 || etat_inv || @p0 || lib_inv from inventaires where lib_inv=@p1", ":", "AdS_Inv.txt"))
            Assert.Equal(9D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "P46")))
            Assert.False(File.Exists(fichier))
            Assert.Single(Directory.GetFiles(Base.Dossier, "INV_CB_*.sav"))
        Finally
            FinDernierImport = Now
            Fermer(f, p)
        End Try
    End Sub

    ' S49: a part picked in the request grid (FrmChoixGrille type 7), quantity and object typed in FrmEditionLigne type 7,
    ' is saved as a request from the user and shown in the requests list.
    <Fact>
    Public Sub S49_RequestRecordedThroughChoiceGrid()
        Base.Piece("P49", 0, "M49", "A1")
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmDemandesPieces)(Function(x) x.CmdPiec4, p)
        Try
            Ui.Answer(Sub(cg As FrmChoixGrille)
                          cg.C1FGPG1.Row = Enumerable.Range(1, cg.C1FGPG1.Rows.Count - 1).First(Function(r) CStr(cg.C1FGPG1(r, 0)) = "P49")
                          Ui.Answer(Sub(el As FrmEditionLigne)
                                        el.TxtTaches52.Text = "3"
                                        el.TxtTaches53.Text = "Pompe"
                                        el.CmdVA0.PerformClick()
                                    End Sub, Sub() cg.__TlbFonctions_1_Button1.PerformClick())
                          Assert.True(cg.Enabled) ' usable again once the line dialog is done
                          Assert.Equal(2, cg.C1FGPDAM.Rows.Count)
                          cg.CmdVA0.PerformClick()
                      End Sub, Sub() f.TlbDemande.Items(0).PerformClick())
            Assert.Equal("3:Pompe:ADS ADS", Base.Valeur("select qte::int || @p0 || objet || @p0 || emetteur from dempieces where id_piece=@p1", ":", "P49"))
            Assert.Contains(Enumerable.Range(1, f.C1FGPieces.Rows.Count - 1), Function(r) CStr(f.C1FGPieces(r, 2)) = "P49")
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S45: a store count with no store, or a scanner count with no file, gives message 11 and writes nothing.
    <Fact>
    Public Sub S45_MissingStoreOrScannerFileGivesMessage11()
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmInventaire)(Function(x) x.CmdPiec3, p)
        Dim sansMagasin As New List(Of String), sansFichier As New List(Of String)
        Try
            Ui.Answer(Sub(cr As FrmCreaInv)
                          cr.TxtInv3.Text = "INVERR"
                          cr.RdbType0.Checked = True
                          cr.TxtMag0.Text = ""
                          Ui.Answer(Ui.Reply("CmdOK", sansMagasin), Sub() cr.CmdVA0.PerformClick())
                          cr.RdbType3.Checked = True
                          cr.TxtFI.Text = " "
                          Ui.Answer(Ui.Reply("CmdOK", sansFichier), Sub() cr.CmdVA0.PerformClick())
                          cr.CmdVA1.PerformClick()
                      End Sub, Sub() f.TlbInventaire.Items(0).PerformClick())
            Assert.Equal({LireChaine(11)}, sansMagasin)
            Assert.Equal({LireChaine(11)}, sansFichier)
            Assert.Null(Base.Valeur("select id_inv from inventaires where id_inv=@p0", "INVERR"))
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S45: a cyclic count takes the parts whose frequency makes them due (never counted, or last count older than
    ' the frequency) and leaves the others; a due part with no stock gets one line at its default location.
    <Fact>
    Public Sub S45_CyclicCountTakesOnlyDueParts()
        Base.Valeur("insert into frequences values (@p0, @p1, @p2, null)", "HEBDO", 7, 0)
        Base.Piece("PCYC1", 2, "MC", "A1")
        Base.Piece("PCYC2", 2, "MC", "A1")
        Base.Piece("PCYC3", 0, "MC", "A2")
        Base.Valeur("update pieces set id_freq=@p0, ddinv=now() - @p1::interval where id_piece=@p2", "HEBDO", "10 days", "PCYC1")
        Base.Valeur("update pieces set id_freq=@p0, ddinv=now() - @p1::interval where id_piece=@p2", "HEBDO", "2 days", "PCYC2")
        Base.Valeur("update pieces set id_freq=@p0 where id_piece=@p1", "HEBDO", "PCYC3")
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmInventaire)(Function(x) x.CmdPiec3, p)
        Try
            Ui.Answer(Sub(cr As FrmCreaInv)
                          cr.RdbType1.Checked = True
                          cr.TxtInv3.Text = "INVCYC"
                          cr.CmdVA0.PerformClick()
                      End Sub, Sub() f.TlbInventaire.Items(0).PerformClick())
            Assert.Equal("PCYC1:MC:A1:2;PCYC3:MC:A2:0", Base.Valeur("select string_agg(id_piece || @p0 || maga || @p0 || adr || @p0 || qte_theo::int, @p1 order by id_piece) from lignes_inv where id_inv=@p2", ":", ";", "INVCYC"))
            Assert.Equal(1, CInt(Base.Valeur("select typ_inv from inventaires where id_inv=@p0", "INVCYC")))
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S45 delete, S47 closed: a closed inventory can't be reopened (message 549); deleting it after confirming removes it.
    <Fact>
    Public Sub S47_ClosedInventoryRefusedThenDeleted()
        Inventaire("INVCLOS")
        Base.Valeur("insert into lignes_inv (id_inv, id_linv) values (@p0, @p1)", "INVCLOS", 1)
        Base.Valeur("update inventaires set etat_inv=@p0 where id_inv=@p1", 1, "INVCLOS")
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmInventaire)(Function(x) x.CmdPiec3, p)
        Try
            f.C1FGInvent.Row = Enumerable.Range(1, f.C1FGInvent.Rows.Count - 1).First(Function(r) CStr(f.C1FGInvent.Item(r, 1)) = "INVCLOS")
            Dim textes As New List(Of String)
            Ui.Answer(Ui.Reply("CmdOK", textes), Sub() f.TlbInventaire.Items(2).PerformClick())
            Assert.Equal({LireChaine(549)}, textes)
            Ui.Answer(Ui.Reply("cmdVA"), Sub() f.TlbInventaire.Items(4).PerformClick())
            Assert.Null(Base.Valeur("select id_inv from inventaires where id_inv=@p0", "INVCLOS"))
            Assert.Null(Base.Valeur("select id_inv from lignes_inv where id_inv=@p0", "INVCLOS"))
            Assert.DoesNotContain(Enumerable.Range(1, f.C1FGInvent.Rows.Count - 1), Function(r) CStr(f.C1FGInvent.Item(r, 1)) = "INVCLOS")
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S47: a counted line whose location is not a known store location is kept back with message 816, its stock untouched,
    ' and the form stays open.
    <Fact>
    Public Sub S47_UnknownLocationKeptBackWithMessage816()
        Base.Piece("P47X", 5, "M47X", "A9")
        Base.Valeur("delete from ad_stockage where id_mag=@p0", "M47X")
        Inventaire("INV47X", "P47X")
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmInventaire)(Function(x) x.CmdPiec3, p)
        Dim message As New List(Of String), lignes As Integer
        Try
            f.C1FGInvent.Row = Enumerable.Range(1, f.C1FGInvent.Rows.Count - 1).First(Function(r) CStr(f.C1FGInvent.Item(r, 1)) = "INV47X")
            Ui.Answer(Sub(gi As FrmGestionInventaire)
                          gi.C1FGInv(1, 6) = "2"
                          Ui.Answer(Ui.Reply("CmdOK", message), Sub() gi.CmdVA0.PerformClick())
                          lignes = gi.C1FGInv.Rows.Count
                          gi.CmdVA1.PerformClick()
                      End Sub, Sub() f.TlbInventaire.Items(2).PerformClick())
            Assert.Equal({LireChaine(816)}, message)
            Assert.Equal(2, lignes)
            Assert.Equal(5D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "P47X")))
            Assert.Equal(0, CInt(Base.Valeur("select etat_inv from inventaires where id_inv=@p0", "INV47X")))
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S49: editing a request (FrmEditionLigne type 17) refuses a non-numeric quantity with message 26, then saves the new
    ' quantity; deleting it after confirming removes it.
    <Fact>
    Public Sub S49_EditRequestChecksQuantityThenDelete()
        Base.Piece("P49E", 0, "M49", "A1")
        Base.Valeur("insert into dempieces values (@p0, date_trunc(@p1, now()::timestamp), @p2, @p3, @p4, @p5, null, null, null, @p4, @p4)", "P49E", "second", 2, "Joint", 0, "ADS ADS")
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmDemandesPieces)(Function(x) x.CmdPiec4, p)
        Dim refus As New List(Of String)
        Try
            f.C1FGPieces.Row = Enumerable.Range(1, f.C1FGPieces.Rows.Count - 1).First(Function(r) CStr(f.C1FGPieces(r, 2)) = "P49E")
            Ui.Answer(Sub(el As FrmEditionLigne)
                          el.TxtTaches52.Text = "abc"
                          Ui.Answer(Ui.Reply("CmdOK", refus), Sub() el.CmdVA0.PerformClick())
                          el.TxtTaches52.Text = "7"
                          el.CmdVA0.PerformClick()
                      End Sub, Sub() f.TlbDemande.Items(2).PerformClick())
            Assert.Equal({LireChaine(26)}, refus)
            Assert.Equal(7D, CDec(Base.Valeur("select qte from dempieces where id_piece=@p0", "P49E")))
            Ui.Answer(Ui.Reply("cmdVA"), Sub() f.TlbDemande.Items(4).PerformClick())
            Assert.Null(Base.Valeur("select id_piece from dempieces where id_piece=@p0", "P49E"))
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S45: a full snapshot takes every stock-managed part that has a default store: one line per stock row, one line at
    ' the default location for a part with no stock; a part with no default store is left out.
    <Fact>
    Public Sub S45_FullSnapshotTakesPartsWithDefaultStore()
        Base.Piece("PSNAP1", 3, "MS", "A1")
        Base.Piece("PSNAP2", 0, "MS", "A2")
        Base.Piece("PSNAP3", 0, Nothing, Nothing)
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmInventaire)(Function(x) x.CmdPiec3, p)
        Try
            Ui.Answer(Sub(cr As FrmCreaInv)
                          cr.RdbType4.Checked = True
                          cr.TxtInv3.Text = "INVSNAP"
                          cr.CmdVA0.PerformClick()
                      End Sub, Sub() f.TlbInventaire.Items(0).PerformClick())
            Assert.Equal("PSNAP1:MS:A1:3;PSNAP2:MS:A2:0", Base.Valeur("select string_agg(id_piece || @p0 || maga || @p0 || adr || @p0 || qte_theo::int, @p1 order by id_piece) from lignes_inv where id_inv=@p2 and id_piece like @p3", ":", ";", "INVSNAP", "PSNAP%"))
            Assert.Equal(4, CInt(Base.Valeur("select typ_inv from inventaires where id_inv=@p0", "INVSNAP")))
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S46: a scanner file listing the same part twice at one location is stopped at validation with message 860; the
    ' stock stays as it was and the inventory stays open.
    <Fact>
    Public Sub S46_DuplicateScanStopsValidationWithMessage860()
        Base.Piece("P46D", 4, "M46D", "A1")
        Base.Valeur("update pieces set cbarres=@p0 where id_piece=@p1", "CB46D", "P46D")
        Dim fichier = Path.Combine(Base.Dossier, "AdS_InvDouble.txt")
        File.WriteAllText(fichier, "CB46D" & vbTab & "1" & vbTab & "M46D" & vbTab & "A1" & vbCrLf & "CB46D" & vbTab & "2" & vbTab & "M46D" & vbTab & "A1" & vbCrLf)
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmInventaire)(Function(x) x.CmdPiec3, p)
        Dim message As New List(Of String)
        SecondeLibre()
        Try
            Ui.Answer(Sub(cr As FrmCreaInv)
                          cr.RdbType3.Checked = True
                          cr.TxtFI.Text = fichier
                          Ui.Answer(Sub(gi As FrmGestionInventaire)
                                        Ui.Answer(Ui.Reply("CmdOK", message), Sub() gi.CmdVA0.PerformClick())
                                        gi.CmdVA1.PerformClick()
                                    End Sub, Sub() cr.CmdVA0.PerformClick())
                      End Sub, Sub() f.TlbInventaire.Items(0).PerformClick())
            Assert.Equal({LireChaine(860)}, message)
            Assert.Equal(4D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "P46D")))
            Assert.Equal("0:AdS_InvDouble.txt", Base.Valeur("select etat_inv || @p0 || lib_inv from inventaires where lib_inv=@p1", ":", "AdS_InvDouble.txt"))
            Assert.True(File.Exists(fichier)) ' no header line naming the program: not archived
        Finally
            FinDernierImport = Now
            Fermer(f, p)
        End Try
    End Sub

    ' S49: right-clicking a part in the requests list and choosing "request" in the parts menu (FrmEditionLigne type 7)
    ' records a new request for that part.
    <Fact>
    Public Sub S49_RequestFromPartsContextMenu()
        Base.Piece("P49M", 0, "M49", "A1")
        Base.Valeur("insert into dempieces values (@p0, @p1, @p2, @p3, @p4, @p5, null, null, null, @p4, @p4)", "P49M", #1/1/2000#, 1, "Ancienne", 0, "ADS ADS")
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmDemandesPieces)(Function(x) x.CmdPiec4, p)
        Try
            Assert.Equal("P49M", f.C1FGPieces(f.C1FGPieces.Row, 2))
            ' The user's right click on the selected row.
            GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.C1FGPieces, {New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)})
            Dim menu = f.ContextMenuStrip
            Assert.Same(p.MnuPieces, menu)
            Ui.Answer(Sub(el As FrmEditionLigne)
                          Assert.Equal("P49M", el.TxtTaches51.Text)
                          el.TxtTaches52.Text = "4"
                          el.TxtTaches53.Text = "Urgent"
                          el.CmdVA0.PerformClick()
                      End Sub, Sub() p.MnuPiecesF5.PerformClick())
            Assert.Equal("4:Urgent:ADS ADS", Base.Valeur("select qte::int || @p0 || objet || @p0 || emetteur from dempieces where id_piece=@p1 and d_besoin > @p2", ":", "P49M", #1/1/2000#))
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S45: a count by family (group/family as the family picker writes them) takes only that family's stock-managed parts
    ' and gets a default label naming the family.
    <Fact>
    Public Sub S45_FamilyCountTakesOnlyThatFamily()
        Base.Piece("PFAM1", 6, "MF", "A1")
        Base.Piece("PFAM2", 1, "MF", "A1")
        Base.Valeur("update pieces set id_grfp=@p0, id_fp=@p1 where id_piece=@p2", "GRF", "F1", "PFAM1")
        Base.Valeur("update pieces set id_grfp=@p0, id_fp=@p1 where id_piece=@p2", "GRF", "F2", "PFAM2")
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmInventaire)(Function(x) x.CmdPiec3, p)
        Try
            Ui.Answer(Sub(cr As FrmCreaInv)
                          cr.RdbType2.Checked = True
                          cr.TxtFam0.Text = "GRF"
                          cr.TxtFam1.Text = "F1"
                          cr.TxtInv1.Text = ""
                          cr.TxtInv3.Text = "INVFAM"
                          cr.CmdVA0.PerformClick()
                      End Sub, Sub() f.TlbInventaire.Items(0).PerformClick())
            Assert.Equal("PFAM1:MF:A1:6", Base.Valeur("select string_agg(id_piece || @p0 || maga || @p0 || adr || @p0 || qte_theo::int, @p1) from lignes_inv where id_inv=@p2", ":", ";", "INVFAM"))
            Assert.Equal("2:" & strTabVocab(8) & " GRF/F1", Base.Valeur("select typ_inv || @p0 || lib_inv from inventaires where id_inv=@p1", ":", "INVFAM"))
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S47: a line added while counting (FrmEditionLigne type 10) takes the next line number, its expected quantity
    ' from stock and the typed count; leaving without validating keeps it and the inventory open.
    <Fact>
    Public Sub S47_AddedLineTakesNextNumberAndStockQuantity()
        Base.Piece("P47A", 1, "M47A", "A1")
        Base.Piece("P47B", 6, "M47A", "A2")
        Inventaire("INV47A", "P47A")
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmInventaire)(Function(x) x.CmdPiec3, p)
        Dim lignes As Integer
        Try
            f.C1FGInvent.Row = Enumerable.Range(1, f.C1FGInvent.Rows.Count - 1).First(Function(r) CStr(f.C1FGInvent.Item(r, 1)) = "INV47A")
            Ui.Answer(Sub(gi As FrmGestionInventaire)
                          Ui.Answer(Sub(el As FrmEditionLigne)
                                        el.TxtTaches34.Text = "P47B"
                                        el.TxtMag0.Text = "M47A"
                                        el.TxtMag1.Text = "A2"
                                        el.TxtTaches38.Text = "5"
                                        el.CmdVA0.PerformClick()
                                    End Sub, Sub() gi.TlbFonctions.Items(0).PerformClick())
                          lignes = gi.C1FGInv.Rows.Count
                          gi.CmdVA1.PerformClick()
                      End Sub, Sub() f.TlbInventaire.Items(2).PerformClick())
            Assert.Equal(3, lignes)
            Assert.Equal("P47B:M47A:A2:6:5:0", Base.Valeur("select id_piece || @p0 || maga || @p0 || adr || @p0 || qte_theo::int || @p0 || qte_comptee::int || @p0 || etat_linv from lignes_inv where id_inv=@p1 and id_linv=@p2", ":", "INV47A", 2))
            Assert.Equal(0, CInt(Base.Valeur("select etat_inv from inventaires where id_inv=@p0", "INV47A")))
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ' S46: a scanned line with no store gets the part's default store and location from the default-location button
    ' (after confirming), with its expected quantity read there.
    <Fact>
    Public Sub S46_DefaultLocationFillsLineWithoutStore()
        Base.Piece("P46L", 8, "M46L", "A3")
        Base.Valeur("insert into stock values (@p0, @p1, @p2, @p3)", "P46L", "M46L", "A4", 1)
        Base.Valeur("update pieces set cbarres=@p0 where id_piece=@p1", "CB46L", "P46L")
        Dim fichier = Path.Combine(Base.Dossier, "AdS_InvSansMag.txt")
        File.WriteAllText(fichier, "CB46L" & vbTab & "8" & vbCrLf)
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmInventaire)(Function(x) x.CmdPiec3, p)
        Dim avant As String = Nothing, apres As String = Nothing
        SecondeLibre()
        Try
            Ui.Answer(Sub(cr As FrmCreaInv)
                          cr.RdbType3.Checked = True
                          cr.TxtFI.Text = fichier
                          Ui.Answer(Sub(gi As FrmGestionInventaire)
                                        avant = gi.C1FGInv(1, 3) & "/" & gi.C1FGInv(1, 4) & "/" & gi.C1FGInv(1, 5)
                                        Ui.Answer(Ui.Reply("cmdVA"), Sub() gi.TlbPieces.Items(0).PerformClick())
                                        apres = gi.C1FGInv(1, 3) & "/" & gi.C1FGInv(1, 4) & "/" & gi.C1FGInv(1, 5)
                                        gi.CmdVA1.PerformClick()
                                    End Sub, Sub() cr.CmdVA0.PerformClick())
                      End Sub, Sub() f.TlbInventaire.Items(0).PerformClick())
            Assert.Equal("//0", avant) ' two stock rows: no location guessed
            Assert.Equal("M46L/A3/8", apres)
            Assert.Equal("M46L:A3:8", Base.Valeur("select maga || @p0 || adr || @p0 || qte_theo::int from lignes_inv l join inventaires i on i.id_inv=l.id_inv where i.lib_inv=@p1", ":", "AdS_InvSansMag.txt"))
        Finally
            FinDernierImport = Now
            Fermer(f, p)
        End Try
    End Sub

End Class
