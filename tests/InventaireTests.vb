Imports System.IO
Imports AdStocks

Public Class BaseInventaire
    Inherits BaseDeTest
    Public Sub New()
        MyBase.New("adstocks_tests_inventaire")
    End Sub

    ''' <summary>A stock-managed part with its default store/location and, when qte > 0, its stock row there.</summary>
    Public Sub Piece(id As String, qte As Decimal, mag As String, adr As String)
        Valeur("insert into pieces (id_piece, des_piece, qte_stock, gest_stock, politique, qt_pcde, qt_cde, defmag, defadr, prix, seuil, qt_da, aveclot) values (@p0, @p0, @p1, 1, 0, 0, 0, @p2, @p3, 2, 0, 0, 0)", id, qte, mag, adr)
        If qte > 0 Then Valeur("insert into stock values (@p0, @p1, @p2, @p3)", id, mag, adr, qte)
        Valeur("insert into ad_stockage select @p0, @p1, @p1 where not exists (select 1 from ad_stockage where id_mag=@p0 and id_adr=@p1)", mag, adr)
    End Sub
End Class

''' <summary>Answers modal forms opened inside other modal forms: the timer waits for a modal newer than the one open when it starts.</summary>
Public Module Modales
    Private Function Derniere() As Form
        Return Application.OpenForms.OfType(Of Form)().LastOrDefault(Function(f) f.Modal)
    End Function

    ''' <summary>The form is answered on the second tick that sees it, so a DoEvents inside its Load doesn't answer it half-loaded.</summary>
    Public Sub Repondre(answer As Action(Of Form), action As Action)
        Dim avant = Derniere()
        Dim vue As Form = Nothing
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim f = Derniere()
                               If f IsNot Nothing AndAlso f IsNot avant AndAlso f.Visible Then
                                   If f IsNot vue Then
                                       vue = f
                                   Else
                                       t.Stop()
                                       answer(f)
                                   End If
                               End If
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
    End Sub

    ''' <summary>Reads a DortaDor message box and closes it with OK.</summary>
    Public Function LireMessage(action As Action) As String
        Dim texte As String = Nothing
        Repondre(Sub(m)
                     texte = m.Controls.Find("TxtMessage", True)(0).Text
                     Ui.Click(m, "CmdOK")
                 End Sub, action)
        Return texte
    End Function
End Module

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

    ' S45: a store count (store M45, every location) writes the header and one line per stock row there.
    <Fact>
    Public Sub S45_StoreCountCreatesHeaderAndLines()
        Base.Piece("P45A", 5, "M45", "A1")
        Base.Piece("P45B", 3, "M45", "A2")
        Base.Piece("P45C", 7, "AUTRE", "A1")
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmInventaire)(Function(x) x.CmdPiec3, p)
        Try
            Ui.Answer(Sub(c)
                          Dim cr = CType(c, FrmCreaInv)
                          cr.RdbType0.Checked = True
                          cr.TxtMag0.Text = "M45"
                          cr.TxtMag1.Text = "*"
                          cr.TxtInv3.Text = "INV45"
                          cr.CmdVA0.PerformClick()
                      End Sub, Sub() f.TlbInventaire.Items(0).PerformClick())
            Assert.Equal(0, CInt(Base.Valeur("select typ_inv from inventaires where id_inv='INV45'")))
            Assert.Equal("M45", Base.Valeur("select id_mag from inventaires where id_inv='INV45'"))
            Assert.Equal("P45A:A1:5;P45B:A2:3", Base.Valeur("select string_agg(id_piece || ':' || adr || ':' || qte_theo::int, ';' order by id_linv) from lignes_inv where id_inv='INV45'"))
            Assert.Contains(Enumerable.Range(1, f.C1FGInvent.Rows.Count - 1), Function(r) CStr(f.C1FGInvent.Item(r, 1)) = "INV45")
        Finally
            Fermer(f, p)
        End Try
    End Sub

    ''' <summary>An open inventory (typ 0) whose lines are the given parts at their stock quantity, created yesterday.</summary>
    Private Sub Inventaire(id As String, ParamArray pieces() As String)
        Base.Valeur("insert into inventaires values (@p0, now(), @p0, 'ADS', now() - interval '1 day', 0, null, null, 0)", id)
        For i = 0 To pieces.Length - 1
            Base.Valeur("insert into lignes_inv select @p0, @p1, id_piece, id_mag, id_adr, 0, qte_stockee, null, null from stock where id_piece=@p2", id, i + 1, pieces(i))
        Next
    End Sub

    ' S47: a count of 8 where 5 were expected is validated: stock row, part total and a type-7 movement follow, the inventory closes.
    <Fact>
    Public Sub S47_ValidatedCountAdjustsStockAndClosesInventory()
        Base.Piece("P47", 5, "M47", "A1")
        Inventaire("INV47", "P47")
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmInventaire)(Function(x) x.CmdPiec3, p)
        Dim message As String = Nothing
        Try
            f.C1FGInvent.Row = Enumerable.Range(1, f.C1FGInvent.Rows.Count - 1).First(Function(r) CStr(f.C1FGInvent.Item(r, 1)) = "INV47")
            Modales.Repondre(Sub(g)
                                 Dim gi = CType(g, FrmGestionInventaire)
                                 Assert.Equal("P47", gi.C1FGInv(1, 1))
                                 gi.C1FGInv(1, 6) = "8"
                                 message = Modales.LireMessage(Sub() gi.CmdVA0.PerformClick())
                             End Sub, Sub() f.TlbInventaire.Items(2).PerformClick())
            Assert.Equal(LireChaine(597), message)
            Assert.Equal(8D, CDec(Base.Valeur("select qte_stockee from stock where id_piece='P47'")))
            Assert.Equal(8D, CDec(Base.Valeur("select qte_stock from pieces where id_piece='P47'")))
            Assert.Equal("3:8:INV47", Base.Valeur("select qte::int || ':' || vstock_res::int || ':' || col15 from mvts_pieces where id_piece='P47' and typemouv=7"))
            Assert.Equal(1, CInt(Base.Valeur("select etat_inv from inventaires where id_inv='INV47'")))
            Assert.Equal(8D, CDec(Base.Valeur("select qte_comptee from lignes_inv where id_inv='INV47' and etat_linv=1")))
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
        Base.Valeur("update pieces set cbarres='CB46' where id_piece='P46'")
        Dim fichier = Path.Combine(Base.Dossier, "AdS_Inv.txt")
        File.WriteAllText(fichier, "AdStocks" & vbCrLf & "CB46" & vbTab & "9" & vbTab & "M46" & vbTab & "A1" & vbCrLf & "INCONNU" & vbTab & "1" & vbCrLf)
        For Each sav In Directory.GetFiles(Base.Dossier, "INV_CB_*.sav") : File.Delete(sav) : Next
        Dim p As FrmPrincipale = Nothing
        Dim f = Ouvrir(Of FrmInventaire)(Function(x) x.CmdPiec3, p)
        Dim theo As Object = Nothing, message As String = Nothing
        Try
            Modales.Repondre(Sub(c)
                                 Dim cr = CType(c, FrmCreaInv)
                                 cr.RdbType3.Checked = True
                                 cr.TxtFI.Text = fichier
                                 Modales.Repondre(Sub(g)
                                                      Dim gi = CType(g, FrmGestionInventaire)
                                                      Assert.Equal(2, gi.C1FGInv.Rows.Count)
                                                      theo = gi.C1FGInv(1, 5)
                                                      message = Modales.LireMessage(Sub() gi.CmdVA0.PerformClick())
                                                  End Sub, Sub() cr.CmdVA0.PerformClick())
                             End Sub, Sub() f.TlbInventaire.Items(0).PerformClick())
            Assert.Equal(4D, CDec(theo))
            Assert.Equal(LireChaine(597), message)
            Assert.Equal("3:1:AdS_Inv.txt", Base.Valeur("select typ_inv || ':' || etat_inv || ':' || lib_inv from inventaires where typ_inv=3"))
            Assert.Equal(9D, CDec(Base.Valeur("select qte_stockee from stock where id_piece='P46'")))
            Assert.False(File.Exists(fichier))
            Assert.Single(Directory.GetFiles(Base.Dossier, "INV_CB_*.sav"))
        Finally
            Fermer(f, p)
        End Try
    End Sub

End Class
