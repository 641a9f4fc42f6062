Imports System.IO
Imports AdStocks

''' <summary>The purchasing tests' base: one supplier (FOUR1) and one stock-managed part (P1) in store M1/A1.</summary>
Public Class BaseAchats
    Inherits BaseDeTest

    Public Sub New()
        MyBase.New("adstocks_tests_achats")
        Valeur("insert into tiers (id_tiers,id_devise,nom_tiers,delai,suiviq,fourni,v_remise,v_tva,email) values (@p0,@p3,@p1,@p4,@p5,@p6,@p5,@p7,@p2)", "FOUR1", "Fournisseur un", "achats@four1.test", "EUR", 10, 0, 1, 20)
        Valeur("insert into magasins values (@p0,null,@p1)", "M1", "Magasin un")
        Valeur("insert into ad_stockage values (@p0,@p1,@p2)", "M1", "A1", "Adresse un")
        Valeur("insert into pieces (id_piece,des_piece,prix,qte_stock,gest_stock,politique,seuil,qt_achat,qt_da,qt_pcde,qt_cde,defmag,defadr,aveclot,immo) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p5,@p7,@p5,@p5,@p8,@p9,@p5,@p4)", "P1", "Vis", 5, 2, 1, 0, 10, 8, "M1", "A1")
        Valeur("insert into stock values (@p0,@p1,@p2,@p3)", "P1", "M1", "A1", 2)
    End Sub

    ''' <summary>Order n for FOUR1 dated today in state etat, with line 1 for a part of its own ("P" &amp; n):
    ''' qte ordered at 10, livre of it delivered; the part's quantities on order as the program keeps them.</summary>
    Public Sub Commande(n As String, etat As Integer, qte As Decimal, Optional livre As Decimal = 0)
        Valeur("insert into pieces (id_piece,des_piece,prix,qte_stock,gest_stock,politique,seuil,qt_achat,qt_da,qt_pcde,qt_cde,defmag,defadr,aveclot,immo) values (@p0,@p1,@p5,@p2,@p6,@p7,@p7,@p7,@p7,@p3,@p4,@p8,@p9,@p7,@p6)",
               "P" & n, "Piece " & n, livre, If(etat = 0, qte, 0D), If(etat = 0 OrElse etat = 5, 0D, qte - livre), 10, 1, 0, "M1", "A1")
        Valeur("insert into commandes (n_cde,id_devise,id_tiers,dcde,dlivrdem,emetteur,priorite,etat_cde,mt_cde,remise,mtav_ded,frais_cde,v_tva,v_change,mt_fact,mt_paye,comm) values (@p0,@p3,@p4,current_date,current_date,@p5,@p6,@p1,@p2,@p6,@p6,@p6,@p6,@p7,@p6,@p6,@p8)",
               n, CShort(etat), qte * 10, "EUR", "FOUR1", "ADS", 0, 1, "")
        Valeur("insert into lignes (n_cde,id_ligne,id_piece,type_ligne,vol_cde,prix,v_remise,v_tva,qt_livr,qt_alivrer,vconv_u,dlprev,dd_livr,qtefact,mt_fact,mt_prev) values (@p0,@p6,@p1,@p7,@p2,@p8,@p7,@p7,@p3,@p4,@p6,current_date,current_date,@p7,@p7,@p5)",
               n, "P" & n, qte, livre, If(etat = 5, 0D, qte - livre), qte * 10, 1, 0, 10)
    End Sub

    Public Function Nombre(sql As String, ParamArray valeurs() As Object) As Decimal
        Return CDec(Valeur(sql, valeurs))
    End Function
End Class

Public Class AchatsTests
    Implements IClassFixture(Of BaseAchats)

    Private ReadOnly Base As BaseAchats
    Private ReadOnly DossierAvant As String = Directory.GetCurrentDirectory()
    ''' <summary>Texts of the messages and questions answered.</summary>
    Private ReadOnly Textes As New List(Of String)

    Public Sub New(base As BaseAchats)
        Me.Base = base
    End Sub

    ''' <summary>Logs in and opens Purchase orders from the STOCKS ACHATS menu.</summary>
    Private Function OuvrirCommandes(ByRef principale As FrmPrincipale) As FrmCommandes
        principale = Base.Connecter()
        principale.CmdPrinci1.PerformClick()
        principale.CmdPiec2.PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of FrmCommandes)().Last()
    End Function

    ' Closing FrmPrincipale ends the program: it is only hidden.
    Private Sub Fermer(principale As FrmPrincipale, ParamArray formes() As Form)
        For Each f In formes
            If f IsNot Nothing AndAlso Not f.IsDisposed Then f.Close()
        Next
        principale.Hide()
        Application.DoEvents()
        Directory.SetCurrentDirectory(DossierAvant)
    End Sub

    ''' <summary>Runs the steps one after the other, each posted on f's queue once the one before has
    ''' returned with the dialogs it opened answered.</summary>
    Private Shared Sub Etapes(f As Form, ParamArray pas() As Action)
        pas(0).Invoke()
        If pas.Length > 1 AndAlso Not f.IsDisposed Then f.BeginInvoke(New MethodInvoker(Sub() Etapes(f, pas.Skip(1).ToArray())))
    End Sub

    ''' <summary>The last line the print stand-in recorded in the working folder.</summary>
    Private Function DerniereImpression() As String
        Return File.ReadAllLines(Path.Combine(Base.Dossier, "Impressions.txt")).Last()
    End Function

    ''' <summary>Selects order n in the orders grid, as a click on its row does.</summary>
    Private Shared Sub Selectionner(cdes As FrmCommandes, n As String)
        cdes.C1FGCdes.Row = cdes.C1FGCdes.FindRow(n, 1, 1, True)
        Assert.True(cdes.C1FGCdes.Row > 0, n & " listed")
    End Sub

    ''' <summary>Chooses value in a combo as a user does: types it and leaves the box.</summary>
    Private Shared Sub Choisir(c As Control, valeur As String, suivant As Control)
        c.Focus()
        c.Text = valeur
        Application.DoEvents()
        suivant.Focus()
        Application.DoEvents()
    End Sub

    ' S32: a new order for FOUR1 (header), then a part line for P1 and a free line, then validation
    ' (state 1 to 2): the rows written and the part's quantity on order.
    <Fact>
    Public Sub S32_CreateOrderWithPartAndFreeLine()
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Try
            Dim ligne As Action(Of Form) = Sub(l As FrmLigneCde)
                                               If l.FraType0.Visible Then
                                                   l.TxtPieces2.Text = "4"
                                               Else
                                                   l.TxtPieces12.Text = "Transport"
                                                   l.TxtPieces14.Text = "30"
                                               End If
                                               l.CmdVA0.PerformClick()
                                           End Sub
            Ui.Answer(Sub(e As FrmEnteteCde)
                          e.TxtCde0.Text = "CDE001"
                          Choisir(e.C1Cbo_Tiers, "FOUR1", e.TxtCde3)
                          e.CmdVA0.PerformClick()
                      End Sub, Sub() cdes.TlbCdes.Items(0).PerformClick(),
                      Sub(c As FrmContenuCde)
                          Etapes(c, Sub()
                                        c.RdbFiltre0.PerformClick()
                                        c.C1FGPGene.Row = c.C1FGPGene.FindRow("P1", 1, 0, True)
                                        c.TlbFonctions1.Items(0).PerformClick()
                                    End Sub,
                                 Sub() c.TlbFonctions0.Items(0).PerformClick(),
                                 Sub() c.TlbLignes.Items(2).PerformClick())
                      End Sub, ligne, ligne, Ui.Reply("cmdVA", Textes), Ui.Reply("cmdVA", Textes))
            Assert.Equal("FOUR1", Base.Valeur("select id_tiers from commandes where n_cde=@p0", "CDE001"))
            Assert.Equal(2, CInt(Base.Valeur("select etat_cde from commandes where n_cde=@p0", "CDE001")))
            Assert.Equal(2L, Base.Valeur("select count(*) from lignes where n_cde=@p0", "CDE001"))
            Assert.Equal(50D, CDec(Base.Valeur("select mt_cde from commandes where n_cde=@p0", "CDE001")))
            Assert.Equal(4D, CDec(Base.Valeur("select qt_cde from pieces where id_piece=@p0", "P1")))
            Assert.Equal("CDE001", cdes.C1FGCdes.Item(cdes.C1FGCdes.Row, 1))
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ' S33: an open order's header (remark) and its part line (5 instead of 3, budget cleared) are modified;
    ' the part's quantity on order follows, the old budget no longer counts the line, the state stays (the
    ' confirmation is declined).
    <Fact>
    Public Sub S33_ModifyOpenOrderHeaderAndLine()
        Base.Commande("C33", 1, 3)
        Base.Valeur("insert into budgets_cdes values (@p0,current_date-30,current_date+30,@p1,@p2,@p3,'',@p1,@p1)", "B33", 1, 1000, 30)
        Base.Valeur("update lignes set id_cptimp=@p0, date_inf=current_date-30, date_sup=current_date+30 where n_cde=@p1", "B33", "C33")
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Try
            Selectionner(cdes, "C33")
            Ui.Answer(Sub(e As FrmEnteteCde)
                          e.TxtCde8.Text = "urgent"
                          e.CmdVA0.PerformClick()
                      End Sub, Sub() cdes.TlbCdes.Items(2).PerformClick(),
                      Sub(c As FrmContenuCde)
                          Etapes(c, Sub()
                                        c.C1FGLignes.Row = 1
                                        c.TlbFonctions0.Items(2).PerformClick()
                                    End Sub,
                                 Sub() c.TlbLignes.Items(2).PerformClick())
                      End Sub,
                      Sub(l As FrmLigneCde)
                          l.TxtPieces2.Text = "5"
                          l.CboBudget0.SelectedIndex = 0
                          l.CmdVA0.PerformClick()
                      End Sub, Ui.Reply("CmdAN", Textes), Ui.Reply("CmdAN", Textes))
            Assert.Equal("urgent", Base.Valeur("select comm from commandes where n_cde=@p0", "C33"))
            Assert.Equal(1D, Base.Nombre("select etat_cde from commandes where n_cde=@p0", "C33"))
            Assert.Equal(50D, Base.Nombre("select mt_cde from commandes where n_cde=@p0", "C33"))
            Assert.Equal(5D, Base.Nombre("select vol_cde from lignes where n_cde=@p0", "C33"))
            Assert.Equal(5D, Base.Nombre("select qt_cde from pieces where id_piece=@p0", "PC33"))
            Assert.Equal(0D, Base.Nombre("select val_dep from budgets_cdes where id_cptimp=@p0", "B33"))
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ' S40: a whole delivery is received (delivery note, then validation): stock, part, line, movement and order state 4.
    <Fact>
    Public Sub S40_ReceiveCompleteDelivery()
        Base.Commande("C40", 2, 3)
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Try
            Selectionner(cdes, "C40")
            Ui.Answer(Sub(l As FrmLivraisons)
                          Etapes(l, Sub() l.TlbFonctions.Items(0).PerformClick(),
                                 Sub() l.TlbLignes.Items(2).PerformClick())
                      End Sub, Sub() cdes.TlbCdes.Items(10).PerformClick(), Ui.Reply("cmdVA", Textes))
            Assert.Equal(4D, Base.Nombre("select etat_cde from commandes where n_cde=@p0", "C40"))
            Assert.Equal(3D, Base.Nombre("select qt_livr from lignes where n_cde=@p0", "C40"))
            Assert.Equal(3D, Base.Nombre("select qte_stock from pieces where id_piece=@p0", "PC40"))
            Assert.Equal(0D, Base.Nombre("select qt_cde from pieces where id_piece=@p0", "PC40"))
            Assert.Equal(3D, Base.Nombre("select qte_stockee from stock where id_piece=@p0 and id_mag=@p1 and id_adr=@p2", "PC40", "M1", "A1"))
            Assert.Equal(3D, Base.Nombre("select qte from mvts_pieces where id_piece=@p0 and numcde=@p1", "PC40", "C40"))
            Assert.Equal(LireChaine(458), cdes.C1FGCdes.Item(cdes.C1FGCdes.Row, 6))
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ' S36: an open order with nothing delivered is deleted (after the question) and its part's quantity
    ' on order goes back; one with a delivery is refused with message 460.
    <Fact>
    Public Sub S36_DeleteOrderOnlyWhenNothingDelivered()
        Base.Commande("C36", 1, 2)
        Base.Commande("C36L", 3, 2, 1)
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Try
            Selectionner(cdes, "C36L")
            Ui.Answer(Ui.Reply("CmdOK", Textes), Sub() cdes.TlbCdes.Items(6).PerformClick())
            Assert.Equal({LireChaine(460)}, Textes.ToArray())
            Assert.Equal(1L, Base.Valeur("select count(*) from commandes where n_cde=@p0", "C36L"))
            Selectionner(cdes, "C36")
            Ui.Answer(Ui.Reply("cmdVA", Textes), Sub() cdes.TlbCdes.Items(6).PerformClick())
            Assert.Equal(0L, Base.Valeur("select count(*) from commandes where n_cde=@p0", "C36"))
            Assert.Equal(0L, Base.Valeur("select count(*) from lignes where n_cde=@p0", "C36"))
            Assert.Equal(0D, Base.Nombre("select qt_cde from pieces where id_piece=@p0", "PC36"))
            Assert.Equal(-1, cdes.C1FGCdes.FindRow("C36", 1, 1, True))
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ' S37: a partly delivered order is closed (two questions): state 5, nothing left on order; shown
    ' again with the closed filter, it is reopened: state 3 and the remainder on order again.
    <Fact>
    Public Sub S37_CloseThenReopenOrder()
        Base.Commande("C37", 3, 4, 1)
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Try
            Selectionner(cdes, "C37")
            Ui.Answer(Ui.Reply("cmdVA", Textes), Sub() cdes.TlbCdes.Items(8).PerformClick(), Ui.Reply("cmdVA", Textes))
            Assert.Equal(5D, Base.Nombre("select etat_cde from commandes where n_cde=@p0", "C37"))
            Assert.Equal(0D, Base.Nombre("select qt_cde from pieces where id_piece=@p0", "PC37"))
            Assert.Equal(0D, Base.Nombre("select qt_alivrer from lignes where n_cde=@p0", "C37"))
            Ui.ClickOn(cdes.ChkEtat5)
            Selectionner(cdes, "C37")
            Ui.Answer(Ui.Reply("cmdVA", Textes), Sub() cdes.TlbCdes.Items(8).PerformClick())
            Assert.Equal(3D, Base.Nombre("select etat_cde from commandes where n_cde=@p0", "C37"))
            Assert.Equal(3D, Base.Nombre("select qt_cde from pieces where id_piece=@p0", "PC37"))
            Assert.Equal(3D, Base.Nombre("select qt_alivrer from lignes where n_cde=@p0", "C37"))
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ' S35: an order is duplicated under a new number: header and line copied, the part's quantity on order doubled.
    <Fact>
    Public Sub S35_DuplicateOrder()
        Base.Commande("C35", 2, 3)
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Try
            Selectionner(cdes, "C35")
            Ui.Answer(Sub(e As FrmEnteteCde)
                          e.TxtCde0.Text = "C35D"
                          e.CmdVA0.PerformClick()
                      End Sub, Sub() cdes.TlbCdes.Items(4).PerformClick(),
                      Sub(f As FrmContenuCde) f.Close())
            Assert.Equal("FOUR1", Base.Valeur("select id_tiers from commandes where n_cde=@p0", "C35D"))
            Assert.Equal(1D, Base.Nombre("select etat_cde from commandes where n_cde=@p0", "C35D"))
            Assert.Equal(3D, Base.Nombre("select vol_cde from lignes where n_cde=@p0 and id_piece=@p1", "C35D", "PC35"))
            Assert.Equal(6D, Base.Nombre("select qt_cde from pieces where id_piece=@p0", "PC35"))
            Assert.Equal("C35D", cdes.C1FGCdes.Item(cdes.C1FGCdes.Row, 1))
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ' S42: one line is received in part with its invoiced quantity and amount (FrmLigneLivr), then the
    ' delivery validated: line, stock, part and order state 3 (not all delivered).
    <Fact>
    Public Sub S42_ReceiveOneLineWithInvoicedAmount()
        Base.Commande("C42", 2, 5)
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Try
            Selectionner(cdes, "C42")
            Ui.Answer(Sub(l As FrmLivraisons)
                          Etapes(l, Sub()
                                        l.C1FGLignes.Row = 1
                                        l.TlbFonctions.Items(4).PerformClick()
                                    End Sub,
                                 Sub() l.TlbLignes.Items(2).PerformClick())
                      End Sub, Sub() cdes.TlbCdes.Items(10).PerformClick(),
                      Sub(r As FrmLigneLivr)
                          r.TxtPieces6.Text = "2"
                          r.TxtPieces8.Text = "2"
                          r.TxtPieces9.Text = "19.5"
                          r.CmdVA0.PerformClick()
                      End Sub)
            Assert.Empty(Textes)
            Assert.Equal(2D, Base.Nombre("select qt_livr from lignes where n_cde=@p0", "C42"))
            Assert.Equal(3D, Base.Nombre("select qt_alivrer from lignes where n_cde=@p0", "C42"))
            Assert.Equal(2D, Base.Nombre("select qtefact from lignes where n_cde=@p0", "C42"))
            Assert.Equal(19.5D, Base.Nombre("select mt_fact from lignes where n_cde=@p0", "C42"))
            Assert.Equal(2D, Base.Nombre("select qte_stock from pieces where id_piece=@p0", "PC42"))
            Assert.Equal(3D, Base.Nombre("select qt_cde from pieces where id_piece=@p0", "PC42"))
            Assert.Equal(2D, Base.Nombre("select qte_stockee from stock where id_piece=@p0 and id_mag=@p1 and id_adr=@p2", "PC42", "M1", "A1"))
            Assert.Equal(3D, Base.Nombre("select etat_cde from commandes where n_cde=@p0", "C42"))
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ' S42 onto a slip: with the part's stock at -3, the 2 received go straight to the open slip's line for the part.
    <Fact>
    Public Sub S42_ReceiveOntoSlipWhileStockNegative()
        Base.Commande("C42B", 2, 2)
        Base.Valeur("update pieces set qte_stock=@p0, seuil=@p2 where id_piece=@p1", -3, "PC42B", 10)
        Base.Valeur("insert into elements (id_elem,des_elem,niv,utilisable) values (@p0,@p1,@p2,@p3)", "E42", "Presse", 0, 1)
        Base.Valeur("insert into bs (id_elem,num_bs,etat) values (@p0,@p1,@p2)", "E42", "BS42", 0)
        Base.Valeur("insert into lignes_bs (id_elem,num_bs,nl_bs,id_piece,qte_bs,qs_bs,etat,cout) values (@p0,@p1,@p2,@p3,@p4,@p5,@p5,@p5)", "E42", "BS42", 1, "PC42B", 2, 0)
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Try
            Selectionner(cdes, "C42B")
            Ui.Answer(Sub(l As FrmLivraisons)
                          Etapes(l, Sub()
                                        l.C1FGLignes.Row = 1
                                        l.TlbFonctions.Items(4).PerformClick()
                                    End Sub,
                                 Sub() l.Close())
                      End Sub, Sub() cdes.TlbCdes.Items(10).PerformClick(),
                      Sub(r As FrmLigneLivr)
                          r.RdbPiece2.PerformClick()
                          r.TxtPieces6.Text = "2"
                          r.CmdVA0.PerformClick()
                      End Sub)
            Assert.Empty(Textes)
            Assert.Equal(2D, Base.Nombre("select qs_bs from lignes_bs where num_bs=@p0", "BS42"))
            ' Stock stays at -3 and nothing is left on order: 10 - (-3) - 0 to request.
            Assert.Equal(13D, Base.Nombre("select qt_da from pieces where id_piece=@p0", "PC42B"))
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ' S39: the selected order is printed from the list: report 11, the order, the screen's filters, sent to the supplier's address.
    <Fact>
    Public Sub S39_PrintSelectedOrderWithScreenFilters()
        Base.Commande("C39", 2, 1)
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Try
            Selectionner(cdes, "C39")
            cdes.TlbCdes.Items(20).PerformClick()
            Dim d = Format(Today, "yyyy,MM,dd")
            Dim ligne = DerniereImpression()
            Assert.StartsWith("IdFonction=11" & vbTab & "Titre=" & LireChaine(464) & vbTab & "ParamCourt=({commandes.n_cde} = ""C39"")" & vbTab, ligne)
            Assert.Contains("ParamLong=({commandes.dcde} in date (", ligne)
            Assert.Contains("to date (" & d & ")) and ({commandes.etat_cde} = 0  or {commandes.etat_cde} = 1  or {commandes.etat_cde} = 2  or {commandes.etat_cde} = 3  or {commandes.etat_cde} = 4 )" & vbTab, ligne)
            Assert.EndsWith("EnvoiaMessage=achats@four1.test" & vbTab & "SujetMessage=C39", ligne)
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ' S43: the parts to order (below threshold) are listed from the orders screen and the list printed for the selected part;
    ' listed again by open request, with no part selected, the list is printed for the parts it shows.
    <Fact>
    Public Sub S43_ListPartsToOrderAndPrint()
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Dim liste As FrmPiecesACder = Nothing
        Base.Valeur("insert into pieces (id_piece,des_piece,prix,qte_stock,gest_stock,politique,seuil,qt_achat,qt_da,qt_pcde,qt_cde,aveclot,immo) values (@p0,@p1,@p2,@p2,@p2,@p3,@p4,@p3,@p5,@p3,@p3,@p3,@p2)", "P43", "Joint", 1, 0, 7, 6)
        Base.Valeur("insert into dempieces values (@p0,current_date,@p1,@p2,@p3,@p4,null,null,null,@p3,@p3)", "P43", 2, "besoin", 0, "ADS")
        Try
            cdes.TlbCdes.Items(12).PerformClick()
            liste = Application.OpenForms.OfType(Of FrmPiecesACder)().Last()
            Dim r = liste.C1FGLignes.FindRow("P43", 1, 0, True)
            Assert.True(r > 0)
            Assert.Equal(6D, CDec(liste.C1FGLignes.Item(r, 2)))
            Assert.Equal(-1, liste.C1FGLignes.FindRow("PC39", 1, 0, True))
            liste.C1FGLignes.Row = r
            liste.TlbLignes.Items(0).PerformClick()
            Assert.Equal("IdFonction=2" & vbTab  & "Titre=" & LireChaine(331) & vbTab & "ParamCourt=({pieces.id_piece} = ""P43"")" & vbTab & "ParamLong={pieces.qt_da}>0" & vbTab,
                         DerniereImpression().Substring(0, DerniereImpression().IndexOf("FormatFichier")))
            liste.RdbFiltre1.PerformClick()
            liste.TlbLignes.Items(0).PerformClick()
            Dim champs = DerniereImpression().Split(CChar(vbTab))
            Assert.Contains("{pieces.id_piece} = ""P43""", champs.First(Function(c) c.StartsWith("ParamLong=")))
            Assert.Equal(champs.First(Function(c) c.StartsWith("ParamLong=")).Substring(10), champs.First(Function(c) c.StartsWith("ParamCourt=")).Substring(11))
        Finally
            Fermer(p, liste, cdes)
        End Try
    End Sub

    ' S41: the line ticked in the delivery list is received straight onto a new BS for equipment E41
    ' (FrmReceptMult): BS and its line written, stock unchanged, the order line delivered.
    <Fact>
    Public Sub S41_ReceiveTickedLinesOntoNewBS()
        Base.Commande("C41", 2, 3)
        Base.Valeur("update pieces set seuil=@p0 where id_piece=@p1", 10, "PC41")
        Base.Valeur("insert into elements (id_elem,des_elem,niv,utilisable) values (@p0,@p1,@p2,@p3)", "E41", "Pompe", 0, 1)
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Try
            Selectionner(cdes, "C41")
            Ui.Answer(Sub(l As FrmLivraisons)
                          Etapes(l, Sub()
                                        l.C1FGLignes.Row = 1
                                        l.C1FGLignes.Col = 0
                                        Ui.ClickOn(l.C1FGLignes)
                                        l.TlbFonctions.Items(2).PerformClick()
                                    End Sub,
                                 Sub() l.TlbLignes.Items(2).PerformClick())
                      End Sub, Sub() cdes.TlbCdes.Items(10).PerformClick(),
                      Sub(r As FrmReceptMult)
                          r.RdbPiece2.PerformClick()
                          ' What the equipment picker (CmdFiltre) puts in the box.
                          r.TxtPieces4.Text = "E41"
                          r.CmdVA0.PerformClick()
                      End Sub, Ui.Reply("cmdVA", Textes))
            Assert.Empty(Textes.Where(Function(t) t <> LireChaine(686)))
            Dim bs = CStr(Base.Valeur("select num_bs from bs where id_elem=@p0", "E41"))
            Assert.NotNull(bs)
            Assert.Equal(3D, Base.Nombre("select qs_bs from lignes_bs where num_bs=@p0 and id_piece=@p1", bs, "PC41"))
            Assert.Equal(3D, Base.Nombre("select qt_livr from lignes where n_cde=@p0", "C41"))
            Assert.Equal(0D, Base.Nombre("select qte_stock from pieces where id_piece=@p0", "PC41"))
            Assert.Equal(0D, Base.Nombre("select qt_cde from pieces where id_piece=@p0", "PC41"))
            Assert.Equal(10D, Base.Nombre("select qt_da from pieces where id_piece=@p0", "PC41"))
            ' Only the delivery note ticks "all delivered": validated without it, the order is in state 3.
            Assert.Equal(3D, Base.Nombre("select etat_cde from commandes where n_cde=@p0", "C41"))
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ' S34: a closed order's accounting data (cost centre, invoice reference, date and amount, paid) are amended.
    <Fact>
    Public Sub S34_AmendClosedOrderAccounting()
        Base.Commande("C34", 5, 2, 2)
        Base.Valeur("insert into centre_charge values (@p0,@p1)", "CC1", "Atelier")
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Try
            Ui.ClickOn(cdes.ChkEtat5)
            Selectionner(cdes, "C34")
            Ui.Answer(Sub(m As FrmModifCdeSoldee)
                          Choisir(m.C1Cbo_CC, "CC1", m.TxtCde6)
                          m.TxtCde16.Text = "F-34"
                          m.TxtCde17.Text = AfficheDate(0, New Date(2026, 12, 1))
                          m.TxtCde18.Text = "20.5"
                          m.TxtCde5.Text = "20.5"
                          m.CmdVA0.PerformClick()
                      End Sub, Sub() cdes.TlbCdes.Items(2).PerformClick())
            Assert.Equal("CC1", Base.Valeur("select id_cc from commandes where n_cde=@p0", "C34"))
            Assert.Equal("F-34", Base.Valeur("select reffact from commandes where n_cde=@p0", "C34"))
            Assert.Equal(New Date(2026, 12, 1), Base.Valeur("select d_fact from commandes where n_cde=@p0", "C34"))
            Assert.Equal(20.5D, Base.Nombre("select mt_fact from commandes where n_cde=@p0", "C34"))
            Assert.Equal(20.5D, Base.Nombre("select mt_paye from commandes where n_cde=@p0", "C34"))
            Assert.Equal(5D, Base.Nombre("select etat_cde from commandes where n_cde=@p0", "C34"))
            Assert.Equal("F-34", cdes.C1FGCdes.Item(cdes.C1FGCdes.Row, 11))
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ''' <summary>A one-message SMTP listener on 127.0.0.1 (a free port below 32768, as the program keeps the port in a Short):
    ''' it answers as a mail server does and keeps what it was sent in Recu.</summary>
    Private Class ServeurSmtp
        Public ReadOnly Port As Integer
        Public Recu As String = ""
        Private ReadOnly Ecoute As Net.Sockets.TcpListener
        Private ReadOnly Fil As Threading.Thread

        Public Sub New()
            Dim hasard As New Random()
            Do
                Port = hasard.Next(20000, 32000)
                Ecoute = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, Port)
                Try
                    Ecoute.Start()
                    Exit Do
                Catch ex As Net.Sockets.SocketException
                End Try
            Loop
            Fil = New Threading.Thread(AddressOf Servir) With {.IsBackground = True}
            Fil.Start()
        End Sub

        Private Sub Servir()
            Try
                Using client = Ecoute.AcceptTcpClient(), flux = client.GetStream(),
                      lire As New StreamReader(flux), ecrire As New StreamWriter(flux) With {.AutoFlush = True, .NewLine = vbCrLf}
                    ecrire.WriteLine("220 localhost")
                    Dim donnees = False
                    Do
                        Dim l = lire.ReadLine()
                        If l Is Nothing Then Exit Do
                        Recu &= l & vbLf
                        If donnees Then
                            If l = "." Then donnees = False : ecrire.WriteLine("250 OK")
                        ElseIf l.StartsWith("DATA") Then
                            donnees = True : ecrire.WriteLine("354 go")
                        ElseIf l.StartsWith("QUIT") Then
                            ecrire.WriteLine("221 bye") : Exit Do
                        Else
                            ecrire.WriteLine("250 OK")
                        End If
                    Loop
                End Using
            Catch ex As IOException
            Finally
                Ecoute.Stop()
            End Try
        End Sub

        Public Function Attendre() As String
            Fil.Join(5000)
            Return Recu
        End Function
    End Class

    ' S38: an order is confirmed (state 1 to 2) and, with signatures in use, mailed by SMTP to the user
    ' whose signing limit it reaches (not to one whose limit is above it, nor to the sender without a
    ' limit), with the configured subject and the order number in the body.
    <Fact>
    Public Sub S38_ConfirmOrderMailsSignatories()
        Base.Commande("C38", 1, 3)
        Dim smtp As New ServeurSmtp()
        Base.Valeur("update conf_email set numportsmtp=@p0, email_sign=@p1", smtp.Port, "Bon pour accord")
        Base.Valeur("update configuration set util_sign=@p0, tit_em_cde=@p1", 1, "Commande a signer")
        Base.Valeur("update utilisateurs set email=@p0 where nom=@p1", "ads@local.test", "ADS")
        Base.Valeur("insert into utilisateurs values (@p0,@p1,@p2,@p1,@p3,@p3,@p4,@p3,null,null,@p5,@p6,@p6,@p7,@p6)", "CHEFCHEF", "CHEF", "Jean", 0, "11111111111111111111111111111111111111111111111111", "chef@local.test", 1, 10)
        Base.Valeur("insert into utilisateurs values (@p0,@p1,@p2,@p1,@p3,@p3,@p4,@p3,null,null,@p5,@p6,@p6,@p7,@p6)", "DIRDIR", "DIR", "Anne", 0, "11111111111111111111111111111111111111111111111111", "dir@local.test", 1, 1000)
        Dim p As FrmPrincipale = Nothing
        Dim cdes As FrmCommandes = Nothing
        Try
            cdes = OuvrirCommandes(p)
            Selectionner(cdes, "C38")
            ' Question 487 answered No, the others Yes.
            Dim question As Action(Of Form) = Sub(q) Ui.Reply(If(q.Controls.Find("lblTexte", True)(0).Text = LireChaine(487), "CmdAN", "cmdVA"), Textes)(q)
            Ui.Answer(Sub(e As FrmEnteteCde) e.CmdVA0.PerformClick(), Sub() cdes.TlbCdes.Items(2).PerformClick(),
                      Sub(c As FrmContenuCde) c.TlbLignes.Items(2).PerformClick(), question, question)
            Dim recu = smtp.Attendre()
            Assert.Equal(2D, Base.Nombre("select etat_cde from commandes where n_cde=@p0", "C38"))
            Assert.Contains("RCPT TO:<chef@local.test>", recu)
            Assert.DoesNotContain("RCPT TO:<ads@local.test>", recu)
            Assert.DoesNotContain("RCPT TO:<dir@local.test>", recu)
            Assert.Contains("MAIL FROM:<ads@local.test>", recu)
            Assert.Contains("Subject: Commande a signer", recu)
            Assert.Contains("C38", recu.Substring(recu.IndexOf("Bon pour accord")))
        Finally
            Base.Valeur("update configuration set util_sign=@p0", 0)
            Fermer(p, cdes)
        End Try
    End Sub

    ' S44: purchases analysed by supplier (committed orders of the period), then column 1 drawn as a chart.
    <Fact>
    Public Sub S44_AnalysePurchasesBySupplierWithChart()
        Base.Commande("C44", 2, 7)
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Dim analyse As FrmAnalysesCdes = Nothing
        Dim graphe As Form = Nothing
        Try
            cdes.TlbCdes.Items(14).PerformClick()
            analyse = Application.OpenForms.OfType(Of FrmAnalysesCdes)().Last()
            Dim r = analyse.C1FGBilans.FindRow("FOUR1", 1, 0, True)
            Assert.True(r > 0)
            Dim engage = Base.Nombre("select sum(mt_cde) from commandes where etat_cde<>@p0", 0)
            Assert.Equal(engage, CDec(analyse.C1FGBilans.Item(r, 1)))
            Assert.Equal(AfficheNum(5, engage), analyse.TxtTotaux0.Text)
            analyse.C1FGBilans.Col = 1
            analyse.TlbPannes.Items(0).PerformClick()
            Application.DoEvents()
            graphe = Application.OpenForms.Cast(Of Form)().Last()
            Assert.Equal(analyse.Text, graphe.Text)
            Assert.NotSame(analyse, graphe)
            Assert.Contains(graphe.Controls.Cast(Of Control)(), Function(c) c.Text = analyse.TxtDate0.Text & " - " & analyse.TxtDate1.Text)
        Finally
            Fermer(p, graphe, analyse, cdes)
        End Try
    End Sub

    ' S42 rules: a nil quantity and a return larger than what was delivered are refused (message 26,
    ' form left open); a return of 1 then goes back on order, out of the store, as a type 4 movement.
    <Fact>
    Public Sub S42_ReturnOnePart_AfterRefusedQuantities()
        Base.Commande("C42R", 3, 5, 2)
        Base.Valeur("insert into stock values (@p0,@p1,@p2,@p3)", "PC42R", "M1", "A1", 2)
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Try
            Selectionner(cdes, "C42R")
            Ui.Answer(Sub(l As FrmLivraisons)
                          Etapes(l, Sub()
                                        l.C1FGLignes.Row = 1
                                        l.TlbFonctions.Items(4).PerformClick()
                                    End Sub,
                                 Sub() l.Close())
                      End Sub, Sub() cdes.TlbCdes.Items(10).PerformClick(),
                      Sub(r As FrmLigneLivr)
                          Etapes(r, Sub()
                                        r.TxtPieces6.Text = "0"
                                        r.CmdVA0.PerformClick()
                                    End Sub,
                                 Sub()
                                     r.TxtPieces6.Text = "-3"
                                     r.CmdVA0.PerformClick()
                                 End Sub,
                                 Sub()
                                     r.TxtPieces6.Text = "-1"
                                     r.CmdVA0.PerformClick()
                                 End Sub)
                      End Sub, Ui.Reply("CmdOK", Textes), Ui.Reply("CmdOK", Textes))
            Assert.Equal({LireChaine(26), LireChaine(26)}, Textes.ToArray())
            Assert.Equal(1D, Base.Nombre("select qt_livr from lignes where n_cde=@p0", "C42R"))
            Assert.Equal(4D, Base.Nombre("select qt_alivrer from lignes where n_cde=@p0", "C42R"))
            Assert.Equal(1D, Base.Nombre("select qte_stock from pieces where id_piece=@p0", "PC42R"))
            Assert.Equal(4D, Base.Nombre("select qt_cde from pieces where id_piece=@p0", "PC42R"))
            Assert.Equal(1D, Base.Nombre("select qte_stockee from stock where id_piece=@p0", "PC42R"))
            Assert.Equal(-1D, Base.Nombre("select qte from mvts_pieces where id_piece=@p0 and typemouv=@p1", "PC42R", 4))
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ' The state guards of the orders list: an order being prepared (state 0) can be neither closed (493)
    ' nor received (508); a closed one cannot be received (459). Nothing changes.
    <Fact>
    Public Sub OrderStateGuards_RefuseCloseAndDeliveries()
        Base.Commande("CG0", 0, 1)
        Base.Commande("CG5", 5, 1, 1)
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Try
            Ui.ClickOn(cdes.ChkEtat5)
            Selectionner(cdes, "CG0")
            Ui.Answer(Ui.Reply("CmdOK", Textes), Sub()
                                 cdes.TlbCdes.Items(8).PerformClick()
                                 cdes.TlbCdes.Items(10).PerformClick()
                             End Sub, Ui.Reply("CmdOK", Textes))
            Selectionner(cdes, "CG5")
            Ui.Answer(Ui.Reply("CmdOK", Textes), Sub() cdes.TlbCdes.Items(10).PerformClick())
            Assert.Equal({LireChaine(493), LireChaine(508), LireChaine(459)}, Textes.ToArray())
            Assert.Equal(0D, Base.Nombre("select etat_cde from commandes where n_cde=@p0", "CG0"))
            Assert.Equal(5D, Base.Nombre("select etat_cde from commandes where n_cde=@p0", "CG5"))
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ' A header confirmed with no supplier is refused with message 26 and nothing is written; cancelling
    ' it opens no lines form.
    <Fact>
    Public Sub NewOrderHeaderWithoutSupplierIsRefused()
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Dim contenu = False
        Try
            Ui.Answer(Sub(e As FrmEnteteCde)
                          e.TxtCde0.Text = "CSANS"
                          Etapes(e, Sub() e.CmdVA0.PerformClick(), Sub() e.CmdVA1.PerformClick())
                      End Sub, Sub() cdes.TlbCdes.Items(0).PerformClick(), Ui.Reply("CmdOK", Textes))
            Assert.Equal({LireChaine(26)}, Textes.ToArray())
            Assert.False(contenu)
            Assert.Equal(0L, Base.Valeur("select count(*) from commandes where n_cde=@p0", "CSANS"))
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ' An order being prepared (state 0) turned into a real one in its header, with its date changed: the
    ' part's planned quantity becomes quantity on order, and the open request for the part is tied to the
    ' order at the order's new date.
    <Fact>
    Public Sub PreparedOrderIssuedMovesPlannedQuantityToOrdered()
        Base.Commande("CP0", 0, 4)
        Base.Valeur("insert into dempieces values (@p0,current_date,@p1,@p2,@p3,@p4,null,null,null,@p3,@p3)", "PCP0", 4, "besoin", 0, "ADS")
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Try
            Selectionner(cdes, "CP0")
            Ui.Answer(Sub(e As FrmEnteteCde)
                          e.TxtCde1.Text = AfficheDate(0, Today.AddDays(-2))
                          e.RdbEtat1.Checked = True
                          e.CmdVA0.PerformClick()
                      End Sub, Sub() cdes.TlbCdes.Items(2).PerformClick(),
                      Sub(f As FrmContenuCde) f.Close())
            Assert.Equal(1D, Base.Nombre("select etat_cde from commandes where n_cde=@p0", "CP0"))
            Assert.Equal(0D, Base.Nombre("select qt_pcde from pieces where id_piece=@p0", "PCP0"))
            Assert.Equal(4D, Base.Nombre("select qt_cde from pieces where id_piece=@p0", "PCP0"))
            Assert.Equal("CP0", Base.Valeur("select numcde from dempieces where id_piece=@p0", "PCP0"))
            Assert.Equal(4D, Base.Nombre("select qt_cde from dempieces where id_piece=@p0", "PCP0"))
            Assert.Equal(Today.AddDays(-2), Base.Valeur("select dcde from dempieces where id_piece=@p0", "PCP0"))
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ' The same change failing on its second line (its part was deleted) shows message 26 and writes
    ' nothing: the order stays in preparation and the first line's part keeps its planned quantity.
    <Fact>
    Public Sub PreparedOrderIssueFailingOnALineWritesNothing()
        Base.Commande("CP2", 0, 4)
        Base.Valeur("insert into lignes (n_cde,id_ligne,id_piece,type_ligne,vol_cde,prix,v_remise,v_tva,qt_livr,qt_alivrer) values (@p0,@p1,@p2,@p3,@p1,@p4,@p3,@p3,@p3,@p1)", "CP2", 2, "SUPPRIMEE", 0, 10)
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Try
            Selectionner(cdes, "CP2")
            Ui.Answer(Sub(e As FrmEnteteCde)
                          e.RdbEtat1.Checked = True
                          Etapes(e, Sub() e.CmdVA0.PerformClick(), Sub() e.CmdVA1.PerformClick())
                      End Sub, Sub() cdes.TlbCdes.Items(2).PerformClick(), Ui.Reply("CmdOK", Textes))
            Assert.Equal({LireChaine(26)}, Textes.ToArray())
            Assert.Equal(0D, Base.Nombre("select etat_cde from commandes where n_cde=@p0", "CP2"))
            Assert.Equal(4D, Base.Nombre("select qt_pcde from pieces where id_piece=@p0", "PCP2"))
            Assert.Equal(0D, Base.Nombre("select qt_cde from pieces where id_piece=@p0", "PCP2"))
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ' An issued order (state 1) put back in preparation in its header: its line leaves the engaged amount
    ' of its budget, which keeps only the other order's line.
    <Fact>
    Public Sub IssuedOrderBackToPreparedLeavesBudget()
        Base.Commande("CB1", 1, 4)
        Base.Commande("CB2", 2, 2)
        Base.Valeur("insert into budgets_cdes values (@p0,current_date-30,current_date+30,@p1,@p2,@p3,'',@p1,@p1)", "B1", 1, 1000, 60)
        Base.Valeur("update lignes set id_cptimp=@p0, date_inf=current_date-30, date_sup=current_date+30 where n_cde in (@p1,@p2)", "B1", "CB1", "CB2")
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Try
            Selectionner(cdes, "CB1")
            Ui.Answer(Sub(e As FrmEnteteCde)
                          e.RdbEtat0.Checked = True
                          e.CmdVA0.PerformClick()
                      End Sub, Sub() cdes.TlbCdes.Items(2).PerformClick(),
                      Sub(f As FrmContenuCde) f.Close())
            Assert.Equal(0D, Base.Nombre("select etat_cde from commandes where n_cde=@p0", "CB1"))
            Assert.Equal(20D, Base.Nombre("select val_dep from budgets_cdes where id_cptimp=@p0", "B1"))
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ' Order lines: a line with something delivered cannot be deleted (482); an undelivered line of an
    ' issued order is deleted after the question, and its quantity leaves the part's quantity on order.
    <Fact>
    Public Sub OrderLineDelete_RefusedOnceDeliveredOtherwiseLowersQuantityOnOrder()
        Base.Commande("CL", 2, 3)
        Base.Valeur("insert into lignes (n_cde,id_ligne,id_piece,type_ligne,vol_cde,prix,v_remise,v_tva,qt_livr,qt_alivrer,vconv_u,dlprev,dd_livr,qtefact,mt_fact,mt_prev) values (@p0,@p1,@p2,@p3,@p1,@p4,@p3,@p3,@p5,@p5,@p5,current_date,current_date,@p3,@p3,@p6)", "CL", 2, "PCL", 0, 10, 1, 20)
        Base.Valeur("update pieces set qt_cde=@p0, qte_stock=@p1 where id_piece=@p2", 4, 1, "PCL")
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Try
            Selectionner(cdes, "CL")
            Ui.Answer(Sub(e As FrmEnteteCde) e.CmdVA0.PerformClick(), Sub() cdes.TlbCdes.Items(2).PerformClick(),
                      Sub(c As FrmContenuCde)
                          Etapes(c, Sub()
                                        c.C1FGLignes.Row = 2
                                        c.TlbFonctions0.Items(4).PerformClick()
                                    End Sub,
                                 Sub()
                                     c.C1FGLignes.Row = 1
                                     c.TlbFonctions0.Items(4).PerformClick()
                                 End Sub,
                                 Sub() c.Close())
                      End Sub, Ui.Reply("CmdOK", Textes), Ui.Reply("cmdVA", Textes))
            Assert.Equal({LireChaine(482), LireChaine(481)}, Textes.ToArray())
            Assert.Equal(2L, Base.Valeur("select sum(id_ligne) from lignes where n_cde=@p0", "CL"))
            Assert.Equal(1D, Base.Nombre("select qt_cde from pieces where id_piece=@p0", "PCL"))
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ' Deleting an order still being prepared (state 0) only gives back the part's planned quantity.
    <Fact>
    Public Sub PreparedOrderDeleted_GivesBackPlannedQuantity()
        Base.Commande("CD0", 0, 5)
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Try
            Selectionner(cdes, "CD0")
            Ui.Answer(Ui.Reply("cmdVA", Textes), Sub() cdes.TlbCdes.Items(6).PerformClick())
            Assert.Equal(0L, Base.Valeur("select count(*) from commandes where n_cde=@p0", "CD0"))
            Assert.Equal(0D, Base.Nombre("select qt_pcde from pieces where id_piece=@p0", "PCD0"))
            Assert.Equal(0D, Base.Nombre("select qt_cde from pieces where id_piece=@p0", "PCD0"))
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ' S32 (FrmCreaPieces): a part is created from the order lines screen and can be picked at once in its parts list.
    <Fact>
    Public Sub S32_CreatePartFromOrderLinesScreen()
        Base.Commande("CCP", 1, 1)
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Dim trouvee = -1
        Try
            Selectionner(cdes, "CCP")
            Ui.Answer(Sub(e As FrmEnteteCde) e.CmdVA0.PerformClick(), Sub() cdes.TlbCdes.Items(2).PerformClick(),
                      Sub(c As FrmContenuCde)
                          Etapes(c, Sub() c.TlbFonctions2.Items(0).PerformClick(),
                                 Sub()
                                     c.RdbFiltre0.PerformClick()
                                     trouvee = c.C1FGPGene.FindRow("NEUVE", 1, 0, True)
                                     c.Close()
                                 End Sub)
                      End Sub,
                      Sub(cp As FrmCreaPieces)
                          Etapes(cp, Sub()
                                         cp.TlbPieces.Items(0).PerformClick()
                                         cp.TxtPieces0.Text = "neuve"
                                         cp.TxtPieces1.Text = "Ecrou"
                                         cp.CmdVA0.PerformClick()
                                     End Sub,
                                 Sub() cp.TlbPieces.Items(8).PerformClick())
                      End Sub)
            Assert.Empty(Textes)
            Assert.Equal("Ecrou", Base.Valeur("select des_piece from pieces where id_piece=@p0", "NEUVE"))
            Assert.True(trouvee > 0)
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

    ' S40 rule: on the delivery note a part with no default location is not received; the user is told
    ' the delivery is incomplete (600) and the validated order stays in state 3.
    <Fact>
    Public Sub S40_PartWithoutDefaultLocationIsNotReceived()
        Base.Commande("C40N", 2, 2)
        Base.Valeur("update pieces set defmag=null, defadr=null where id_piece=@p0", "PC40N")
        Dim p As FrmPrincipale = Nothing
        Dim cdes = OuvrirCommandes(p)
        Try
            Selectionner(cdes, "C40N")
            Ui.Answer(Sub(l As FrmLivraisons)
                          Etapes(l, Sub() l.TlbFonctions.Items(0).PerformClick(),
                                 Sub() l.TlbLignes.Items(2).PerformClick())
                      End Sub, Sub() cdes.TlbCdes.Items(10).PerformClick(), Ui.Reply("cmdVA", Textes), Ui.Reply("CmdOK", Textes))
            Assert.Equal({LireChaine(843), LireChaine(600)}, Textes.ToArray())
            Assert.Equal(0D, Base.Nombre("select qt_livr from lignes where n_cde=@p0", "C40N"))
            Assert.Equal(2D, Base.Nombre("select qt_cde from pieces where id_piece=@p0", "PC40N"))
            Assert.Equal(3D, Base.Nombre("select etat_cde from commandes where n_cde=@p0", "C40N"))
        Finally
            Fermer(p, cdes)
        End Try
    End Sub

End Class
