Imports System.IO
Imports AdStocks

''' <summary>The parts and stores jobs (S18-S31) run against a database of their own.</summary>
Public Class BasePieces
    Inherits BaseDeTest
    ''' <summary>
    ''' Runs once for the whole test class through IClassFixture, so every row it inserts is present
    ''' in each test of PiecesTests, and the tests' own rows pile up in the same database from one
    ''' test to the next.
    ''' </summary>
    Public Sub New()
        MyBase.New("adstocks_tests_pieces")
        ' The shipped user is also a technician, as the login finds him, so issues name him.
        Valeur("insert into intervenants values (@p0,@p1,@p1,null,@p2,null,null,null)", "ADS1", "ADS", 1)
        ' The exchange folder (where the parts import file is looked for) is the working folder.
        Valeur("update configuration set modele_pj = @p0", Dossier)
        ' An equipment the login's preloaded equipment picker lists.
        Valeur("insert into elements (id_elem, des_elem, niv, utilisable) values (@p0,@p1,@p2,@p2)", "E43", "Compresseur", 1)
    End Sub
End Class

''' <summary>
''' xUnit builds a new PiecesTests for each test but hands each one the same BasePieces. Because the
''' data is shared, each test uses its own codes (M28/P28, M29/P29, ...) so that counts and sums on
''' stock, mvts_pieces and bs rows only see that test's rows.
''' </summary>
Public Class PiecesTests
    Implements IClassFixture(Of BasePieces), IDisposable

    Private ReadOnly Base As BasePieces
    ''' <summary>
    ''' Captured when the instance is built so Dispose can put the working folder back, whatever the
    ''' forms changed it to.
    ''' </summary>
    Private ReadOnly DossierAvant As String = Directory.GetCurrentDirectory()
    ''' <summary>
    ''' The main form of the login made for this test; it is only hidden at the end, never closed.
    ''' </summary>
    Private ReadOnly Principale As FrmPrincipale

    Public Sub New(base As BasePieces)
        Me.Base = base
        ' Each test logs in anew and then clicks CmdPrinci1; the helpers below open the parts and
        ' stores forms from this form's buttons (CmdPiec0, CmdPiec1).
        Principale = base.Connecter()
        Principale.CmdPrinci1.PerformClick()
    End Sub

    ' Closing a FrmPrincipale ends the program: hide it, close the forms the test opened.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' OpenForms is copied with ToList first, because closing a form removes it from the
        ' collection; closing inside a live For Each over that collection would break the loop.
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            ' Every main form is skipped, including a second one a test logged in with, since
            ' closing any FrmPrincipale ends the program.
            If TypeOf f IsNot FrmPrincipale Then f.Close()
        Next
        Principale.Hide()
        ' Lets the queued close and hide messages be handled before the next test creates its own
        ' forms.
        Application.DoEvents()
        Directory.SetCurrentDirectory(DossierAvant)
    End Sub

    Private Function OuvrirPieces() As FrmPieces
        ' vgFrmPieces is read after the click and DoEvents, so it holds whatever parts form the
        ' click left there; the tests then drive that instance directly.
        Principale.CmdPiec0.PerformClick()
        Application.DoEvents()
        Return vgFrmPieces
    End Function

    ' A part as its sheet saves it (stock-managed when qte > 0); its stock, when given, at mag/adr.
    Private Sub Piece(id As String, des As String, Optional grfp As String = Nothing, Optional fp As String = Nothing,
                      Optional qte As Decimal = 0, Optional mag As String = Nothing, Optional adr As String = Nothing,
                      Optional lots As Integer = 0, Optional prix As Decimal = 0, Optional seuil As Decimal = 0)
        ' Parameters bind by position: @p0 is the code and also its barcode, @p5 the stock total,
        ' @p6 gest_stock, @p10 aveclot, @p11 is 0 for every other numeric column and @p12 is 1 for
        ' col28 and immo. Example: Piece("P28", ..., seuil:=2) has qte 0 but gest_stock 1, so the
        ' part is stock-managed with no stock row; Piece("P33", ...) with neither gets gest_stock
        ' 0.
        Base.Valeur("insert into pieces (id_piece,id_grfp,id_fp,des_piece,cbarres,prix,qte_stock,col14,gest_stock,politique,seuil,qt_achat,qt_da,qt_pcde,qt_cde,defmag,defadr,deg_criti,v_tva,col28,immo,aveclot,col32) " &
                    "values (@p0,@p1,@p2,@p3,@p0,@p4,@p5,@p11,@p6,@p11,@p7,@p11,@p11,@p11,@p11,@p8,@p9,@p11,@p11,@p12,@p12,@p10,@p11)",
                    id, If(grfp, DBNull.Value), If(fp, DBNull.Value), des, prix, qte, If(qte > 0 Or seuil > 0, 1, 0), seuil,
                    If(mag, DBNull.Value), If(adr, DBNull.Value), lots, 0, 1)
        ' The stock row is written only for a positive quantity, so mag and adr must come with
        ' qte. Without qte the part only names mag/adr as its default location and stays out of
        ' the stock table, which is what puts it among a location's absent parts.
        If qte > 0 Then Base.Valeur("insert into stock values (@p0,@p1,@p2,@p3)", id, mag, adr, qte)
    End Sub

    ' A store with its locations.
    Private Sub Magasin(mag As String, ParamArray adrs() As String)
        ' The store code fills both its first and third columns; the second stays null.
        Base.Valeur("insert into magasins values (@p0,null,@p0)", mag)
        For Each a In adrs
            ' Each location code likewise fills two columns. The stores tree finds a location by
            ' the key store & location, for example "M24" & "B" gives "M24B".
            Base.Valeur("insert into ad_stockage values (@p0,@p1,@p1)", mag, a)
        Next
    End Sub

    ' S19: a family chosen in the tree filters the list, a part found by its description is shown, and the list prints with the family filter.
    <Fact>
    Public Sub Pieces_FilterSearchPrint()
        ' G19/F19 hold the two bearings while B19 has no group or family, so the family filter
        ' must drop exactly one of the three parts.
        Base.Valeur("insert into grf_pieces values (@p0,@p1)", "G19", "Roulements")
        Base.Valeur("insert into fpieces values (@p0,@p1,@p2,null)", "G19", "F19", "Billes")
        Piece("R19A", "Roulement 6204", "G19", "F19")
        Piece("R19B", "Roulement 6205", "G19", "F19")
        Piece("B19", "Boulon")
        Dim f = OuvrirPieces()
        ' The handler answers the tree chooser that the CmdGrFam0 click opens. The node key ends
        ' in the group and family codes, and RdbChoix0 selects the chooser's first choice.
        Ui.Answer(Sub(c As FrmChoixDArbo)
                      c.TRVDArbo.SelectedNode = c.TRVDArbo.Nodes.Find("K1G19F19", True)(0)
                      c.RdbChoix0.Checked = True
                      c.CmdVA0.PerformClick()
                  End Sub, Sub() f.CmdGrFam0.PerformClick())
        Assert.Equal("G19", f.TxtFam0.Text)
        ' Row 0 is the grid's header, so 3 rows mean the two G19/F19 parts, with B19 left out.
        Assert.Equal(3, f.C1FGPieces.Rows.Count)

        Ui.Answer(Sub(c As FrmCherchePiece)
                      c.TxtChamp.Text = "6205"
                      ' With "6205" typed and RdbFiltre1 applied, row 1 is R19B, the only
                      ' description containing it.
                      c.RdbFiltre1.PerformClick()
                      c.C1FGPieces.Row = 1
                      c.CmdVA0.PerformClick()
                  End Sub, Sub() f.CmdPiece.PerformClick())
        Assert.Equal("R19B", f.TxtPieces0.Text)
        ' The parts form must be usable again once the search dialog has closed.
        Assert.True(f.Enabled)
        Assert.Equal("Roulement 6205", f.TxtPieces1.Text)

        ' Impressions grows by one line per print, so the count taken before the click is the
        ' index of the line this print adds; if nothing is written, the indexing below throws.
        Dim avant = Impressions().Length
        f.TlbPieces_Button17.PerformClick()
        Dim ligne = Impressions()(avant)
        Assert.Contains("IdFonction=7" & vbTab, ligne)
        ' ParamCourt carries the part shown on the sheet, and ParamLong carries the family filter
        ' still in force from the tree choice.
        Assert.Contains("ParamCourt=({pieces.id_piece} = ""R19B"")" & vbTab, ligne)
        Assert.Contains("ParamLong=({pieces.id_grfp} = ""G19"" AND {pieces.id_fp} = ""F19"")" & vbTab, ligne)

        ' The tree's third choice (no group) lists the parts with no group.
        Dim listees As New List(Of String)
        ' Dialogs nest here: the search form opens the chooser from its own CmdFam, and the inner
        ' Answer handles it while the outer handler is still running. The codes are read from
        ' column 0, starting at row 1 to skip the header.
        Ui.Answer(Sub(c As FrmCherchePiece)
                      Ui.Answer(Sub(d As FrmChoixDArbo)
                                    d.RdbChoix2.Checked = True
                                    d.CmdVA0.PerformClick()
                                End Sub, Sub() c.CmdFam.PerformClick())
                      For r = 1 To c.C1FGPieces.Rows.Count - 1
                          listees.Add(c.C1FGPieces(r, 0))
                      Next
                      ' CmdVA1 leaves the search without picking a part, so the sheet keeps R19B.
                      c.CmdVA1.PerformClick()
                  End Sub, Sub() f.CmdPiece.PerformClick())
        ' Membership is checked rather than a count, because parts from other tests share the
        ' database and some of them may also have no group.
        Assert.Contains("B19", listees)
        Assert.DoesNotContain("R19A", listees)
    End Sub

    ' Opens the stores form on a location (its tree node is store & location).
    Private Function MagasinSur(mag As String, adr As String) As FrmMagasins
        Dim f = OuvrirMagasins()
        ' Nodes.Find searches every level and (0) takes the first match. It throws if the location
        ' is missing from the tree, so the store must first have been created with Magasin.
        f.TRVMagasins.SelectedNode = f.TRVMagasins.Nodes.Find(mag & adr, True)(0)
        Return f
    End Function

    ' Picks a location in FrmChoixAdrMag and confirms.
    Private Shared Sub ChoisirAdresse(d As Form, mag As String, adr As String)
        ' The dialog arrives typed as Form, hence the cast; any other dialog at this point fails
        ' the cast and the test.
        Dim c = CType(d, FrmChoixAdrMag)
        c.TRVMagasins.SelectedNode = c.TRVMagasins.Nodes.Find(mag & adr, True)(0)
        c.CmdVA0.PerformClick()
    End Sub

    ' S28: a part missing from its default location is put there with a quantity: stock row, part total and movement.
    <Fact>
    Public Sub AjoutPiece_EntersOnePartIntoLocation()
        Magasin("M28", "A")
        Piece("P28", "Filtre a huile", mag:="M28", adr:="A", seuil:=2)
        Dim f = MagasinSur("M28", "A")
        ' Button1 fills C1FGAbsents. P28 is listed because it is stock-managed (threshold 2) with
        ' M28/A as its default location but has no stock row there.
        f._TlbFonctions_Button1.PerformClick()
        Assert.Equal("P28", f.C1FGAbsents(1, 0))
        f.C1FGAbsents.Row = 1
        ' The quantity goes in TxtPieces2 of the dialog that Button5 opens for the selected absent
        ' part.
        Ui.Answer(Sub(c As FrmAjoutPiece)
                      c.TxtPieces2.Text = "5"
                      c.CmdVA0.PerformClick()
                  End Sub, Sub() f._TlbFonctions_Button5.PerformClick())
        ' All three tables must agree: 0 + 5 = 5 at the location, as the part total and as the
        ' movement.
        Assert.Equal(5D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0 and id_mag=@p1 and id_adr=@p2", "P28", "M28", "A")))
        Assert.Equal(5D, CDec(Base.Valeur("select qte_stock from pieces where id_piece=@p0", "P28")))
        Assert.Equal(5D, CDec(Base.Valeur("select qte from mvts_pieces where id_piece=@p0 and idmag=@p1", "P28", "M28")))
        ' The location's stocks grid now lists P28 in its first data row.
        Assert.Equal("P28", f.C1FGStocks(1, 0))
    End Sub

    ' S23: the stock of a part at a location is corrected with an explanation; the part total and a signed movement follow.
    <Fact>
    Public Sub CorrectionStock_FromStores()
        Magasin("M23", "A")
        Piece("P23", "Courroie", qte:=10, mag:="M23", adr:="A")
        Dim f = MagasinSur("M23", "A")
        ' Row 1 selects P23, the only stock line at M23/A.
        f.C1FGStocks.Row = 1
        Ui.Answer(Sub(c As FrmLectNumExplic)
                      c.TxtVNum.Text = "7"
                      c.TxtExplic.Text = "casse"
                      c.CmdVA0.PerformClick()
                  End Sub, Sub() f._TlbFonctions_Button3.PerformClick())
        Assert.Equal(7D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "P23")))
        Assert.Equal(7D, CDec(Base.Valeur("select qte_stock from pieces where id_piece=@p0", "P23")))
        ' The movement holds the difference, not the new value: 7 - 10 = -3.
        Assert.Equal(-3D, CDec(Base.Valeur("select qte from mvts_pieces where id_piece=@p0", "P23")))
        ' The explanation is stored at the end of the movement's text, after " : ".
        Assert.EndsWith(" : casse", CStr(Base.Valeur("select objet from mvts_pieces where id_piece=@p0", "P23")))
    End Sub

    ' S24: part of a location's stock is transferred to another location; the part total does not move.
    <Fact>
    Public Sub Transfert_MovesQuantityToAnotherLocation()
        Magasin("M24", "A", "B")
        Piece("P24", "Joint", qte:=10, mag:="M24", adr:="A")
        Dim f = MagasinSur("M24", "A")
        f.C1FGStocks.Row = 1
        ' Two dialogs follow in turn: the quantity (4), then the destination chosen in
        ' FrmChoixAdrMag.
        Ui.Answer(Sub(c As FrmLectNum)
                      c.TxtVNum.Text = "4"
                      c.CmdVA0.PerformClick()
                  End Sub, Sub() f._TlbFonctions_Button9.PerformClick(),
                  Sub(d) ChoisirAdresse(d, "M24", "B"))
        ' 10 - 4 = 6 stays at A and a new row holds 4 at B. The part total stays 10, because the
        ' stock only changes location.
        Assert.Equal(6D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0 and id_adr=@p1", "P24", "A")))
        Assert.Equal(4D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0 and id_adr=@p1", "P24", "B")))
        Assert.Equal(10D, CDec(Base.Valeur("select qte_stock from pieces where id_piece=@p0", "P24")))
    End Sub

    ' S31: a location's whole content moves to another location once the user confirms.
    <Fact>
    Public Sub DeplacerContenu_MovesEveryPart()
        Magasin("M31", "A", "B")
        Piece("P31A", "Vis", qte:=3, mag:="M31", adr:="A")
        Piece("P31B", "Ecrou", qte:=8, mag:="M31", adr:="A")
        ' P31B already has 2 at B, so the move must add to an existing row rather than create one.
        Base.Valeur("insert into stock values (@p0,@p1,@p2,@p3)", "P31B", "M31", "B", 2)
        Dim f = MagasinSur("M31", "A")
        ' The destination is chosen first; Ui.Reply("cmdVA") then answers the confirmation that
        ' follows.
        Ui.Answer(Sub(d) ChoisirAdresse(d, "M31", "B"), Sub() f._TlbFonctions_Button11.PerformClick(),
                  Ui.Reply("cmdVA"))
        ' count(*) comes back as a Long, hence 0L.
        Assert.Equal(0L, Base.Valeur("select count(*) from stock where id_mag=@p0 and id_adr=@p1", "M31", "A"))
        Assert.Equal(3D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0 and id_adr=@p1", "P31A", "B")))
        ' The 8 moved onto the 2 already there give 10; P31A had nothing at B and gets a new row
        ' holding its 3.
        Assert.Equal(10D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0 and id_adr=@p1", "P31B", "B")))
        ' Only the header is left in location A's grid.
        Assert.Equal(1, f.C1FGStocks.Rows.Count)
    End Sub

    ' S29: several parts are entered into a location with their unit price; the part's price becomes the weighted average.
    <Fact>
    Public Sub EntrerPieces_WeightedAveragePrice()
        Magasin("M29", "A")
        Piece("P29", "Graisse", qte:=10, mag:="M29", adr:="A", prix:=2)
        Dim f = MagasinSur("M29", "A")
        Ui.Answer(Sub(c As FrmEntrerPieces)
                      ' RdbFiltre1 lists the parts to pick from. FindRow looks for the exact code
                      ' in column 0, from row 1, without wrapping, and returns -1 if the code is
                      ' absent.
                      c.RdbFiltre1.PerformClick()
                      c.C1FGPieces.Row = c.C1FGPieces.FindRow("P29", 1, 0, True, True, False)
                      ' The toolbar button copies the chosen part into C1FGChoix, where column 1
                      ' holds its code.
                      c.__TlbFonctions_1_Button1.PerformClick()
                      Assert.Equal("P29", c.C1FGChoix(1, 1))
                      c.CmdVA0.PerformClick()
                  End Sub, Sub() f._TlbFonctions_Button7.PerformClick(),
                  Sub(c As FrmAjoutStock)
                      ' FrmAjoutStock opens after the choice: TxtPieces0 takes the quantity and
                      ' TxtPieces1 the unit price.
                      c.TxtPieces0.Text = "10"
                      c.TxtPieces1.Text = "5"
                      c.CmdVA0.PerformClick()
                  End Sub)
        Assert.Equal(20D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "P29")))
        Assert.Equal(20D, CDec(Base.Valeur("select qte_stock from pieces where id_piece=@p0", "P29")))
        ' The price is the weighted average of the old and new stock: (10 × 2 + 10 × 5) / 20 = 70
        ' / 20 = 3.5.
        Assert.Equal(3.5D, CDec(Base.Valeur("select prix from pieces where id_piece=@p0", "P29")))
        ' The entry's movement is picked out by its typemouv and carries only the 10 entered.
        Assert.Equal(10D, CDec(Base.Valeur("select qte from mvts_pieces where id_piece=@p0 and typemouv = @p1", "P29", 5)))
    End Sub

    ' S30: one part is issued from a location to an equipment: a new BS with its line, stock and part total down.
    <Fact>
    Public Sub SortieUnePiece_IssuesToEquipment()
        Magasin("M30", "A")
        Piece("P30", "Roulement", qte:=6, mag:="M30", adr:="A", prix:=2)
        ' The equipment is given its own code so that the BS can be found by that code alone.
        Base.Valeur("insert into elements (id_elem, des_elem, niv, utilisable) values (@p0,@p1,@p2,@p2)", "E30", "Pompe", 1)
        Dim f = MagasinSur("M30", "A")
        f.C1FGStocks.Row = 1
        Ui.Answer(Sub(c As FrmSortieUnePiece)
                      ' The quantity goes in TxtPieces0 and the equipment code in TxtPieces4.
                      c.TxtPieces0.Text = "2"
                      c.TxtPieces4.Text = "E30"
                      c.CmdVA0.PerformClick()
                  End Sub, Sub() f._TlbFonctions_Button13.PerformClick())
        Assert.Equal(4D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "P30")))
        Assert.Equal(4D, CDec(Base.Valeur("select qte_stock from pieces where id_piece=@p0", "P30")))
        ' Exactly one BS exists for E30, so its number can be read back and used to check both the
        ' header and its line.
        Dim bs = CStr(Base.Valeur("select num_bs from bs where id_elem=@p0", "E30"))
        ' The requester is ADS1, the technician the fixture created for the login user.
        Assert.Equal("ADS1", Base.Valeur("select demandeur from bs where num_bs=@p0", bs))
        Assert.Equal(2D, CDec(Base.Valeur("select qs_bs from lignes_bs where num_bs=@p0 and id_piece=@p1", bs, "P30")))
        ' The issue also links the part to the equipment in pieces_elem.
        Assert.Equal(1L, Base.Valeur("select count(*) from pieces_elem where id_piece=@p0 and id_elem=@p1", "P30", "E30"))
    End Sub

    ' S26: a lot-tracked part put into a location opens the lot sheet; a lot with its number and expiry takes the quantity.
    <Fact>
    Public Sub Lots_AssignedAfterEntry()
        Magasin("M26", "A")
        ' Threshold 1 makes the part stock-managed and lots:=1 sets aveclot, while giving no
        ' quantity keeps it absent from M26/A.
        Piece("P26", "Colle", mag:="M26", adr:="A", seuil:=1, lots:=1)
        Dim f = MagasinSur("M26", "A")
        ' The absent-parts list must be filled before row 1 can be selected.
        f._TlbFonctions_Button1.PerformClick()
        f.C1FGAbsents.Row = 1
        Dim lignes = 0
        ' The handlers answer the dialogs in the order they open: the quantity, then the lot sheet
        ' it raises, then the line editor opened from that sheet.
        Ui.Answer(Sub(c As FrmAjoutPiece)
                      c.TxtPieces2.Text = "5"
                      c.CmdVA0.PerformClick()
                  End Sub, Sub() f._TlbFonctions_Button5.PerformClick(),
                  Sub(c As FrmGestionLots)
                      ' Button1 is clicked before counting; the count of 2 asserted later is the
                      ' header plus one line.
                      c._TlbFonctions_Button1.PerformClick()
                      lignes = c.C1FGLots.Rows.Count
                      c._TlbLignes_Button1.PerformClick()
                  End Sub,
                  Sub(c As FrmEditionLigne)
                      ' The lot number is typed in lower case with a trailing space; the asserts
                      ' look it up as "L26".
                      c.txtLot1.Text = "l26 "
                      ' The expiry is typed in the text form AfficheDate produces, so it reads
                      ' back as the same date.
                      c.txtLot2.Text = AfficheDate(0, #12/31/2030#)
                      ' Focus enters the quantity box and then leaves it for the date box before
                      ' saving, as a user moving through the fields would.
                      c.txtLot3.Focus()
                      c.txtLot3.Text = "5"
                      c.txtLot2.Focus()
                      c.CmdVA0.PerformClick()
                  End Sub)
        Assert.Equal(2, lignes)
        Assert.Equal(5D, CDec(Base.Valeur("select qterest from lots where numlotp=@p0 and id_piece=@p1 and id_mag=@p2 and id_adr=@p3", "L26", "P26", "M26", "A")))
        Assert.Equal(#12/31/2030#, Base.Valeur("select dateperemp from lots where numlotp=@p0", "L26"))
        ' Once the lots hold the 5 entered, the lot sheet is no longer shown.
        Assert.False(Application.OpenForms.OfType(Of FrmGestionLots).Any(Function(g) g.Visible))
    End Sub

    ' S20: several parts typed in the multi-creation grid are saved at once, with the opening stock of the one that has one.
    <Fact>
    Public Sub CreaMultiPieces_SavesEveryLine()
        Magasin("M20", "A")
        Dim f = OuvrirPieces()
        ' Rows start at 1, under the header. The columns used are 0 code, 1 description, 5
        ' quantity, 6 store, 7 location and 8 price.
        Ui.Answer(Sub(c As FrmCreaMultiPieces)
                      c.C1FGPieces(1, 0) = "MP20A"
                      c.C1FGPieces(1, 1) = "Tuyau"
                      c.C1FGPieces(2, 0) = "MP20B"
                      c.C1FGPieces(2, 1) = "Raccord"
                      ' Only MP20B gets a quantity, a store and a location, so only MP20B should
                      ' get a stock row.
                      c.C1FGPieces(2, 5) = "3"
                      c.C1FGPieces(2, 6) = "M20"
                      c.C1FGPieces(2, 7) = "A"
                      c.C1FGPieces(2, 8) = "1.5"
                      c.CmdVA0.PerformClick()
                  End Sub, Sub() f.TlbPieces_Button3.PerformClick(),
                  Ui.Reply("cmdVA"))
        Assert.Equal("Tuyau", Base.Valeur("select des_piece from pieces where id_piece=@p0", "MP20A"))
        ' MP20A, with no opening stock, must have no stock row at all.
        Assert.Equal(0L, Base.Valeur("select count(*) from stock where id_piece=@p0", "MP20A"))
        Assert.Equal(3D, CDec(Base.Valeur("select qte_stock from pieces where id_piece=@p0", "MP20B")))
        Assert.Equal(3D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0 and id_mag=@p1 and id_adr=@p2", "MP20B", "M20", "A")))
        Assert.Equal(1.5D, CDec(Base.Valeur("select prix from pieces where id_piece=@p0", "MP20B")))
        ' The grid closes itself after a save with no clash.
        Assert.False(Application.OpenForms.OfType(Of FrmCreaMultiPieces).Any())
        ' The parts list on the sheet is refreshed to include the new code.
        Assert.NotEqual(-1, f.C1FGPieces.FindRow("MP20B", 1, 0, True, True, False))
    End Sub

    ' Shows a part in FrmPieces through the part search, as the user does.
    Private Sub ChercherPiece(f As FrmPieces, id As String)
        Ui.Answer(Sub(c As FrmCherchePiece)
                      ' If the code is not found, the sheet does not show that part, and the
                      ' assert below fails.
                      c.C1FGPieces.Row = c.C1FGPieces.FindRow(id, 1, 0, True, True, False)
                      c.CmdVA0.PerformClick()
                  End Sub, Sub() f.CmdPiece.PerformClick())
        ' Every caller relies on the sheet showing this part before it clicks the sheet's toolbar
        ' buttons.
        Assert.Equal(id, f.TxtPieces0.Text)
    End Sub

    ' S22: an equivalent part chosen in the replacement-parts grid is saved with priority 1 and listed on the sheet.
    <Fact>
    Public Sub Rechanges_AddReplacementPart()
        Piece("R22", "Courroie")
        Piece("R22B", "Courroie equivalente")
        Dim f = OuvrirPieces()
        ChercherPiece(f, "R22")
        ' TlbFct0_Button1 opens FrmChoixGrille. The candidate is found in C1FGPGene, copied over
        ' with the toolbar button, then confirmed.
        Ui.Answer(Sub(c As FrmChoixGrille)
                      c.C1FGPGene.Row = c.C1FGPGene.FindRow("R22B", 1, 0, True, True, False)
                      c.__TlbFonctions_1_Button1.PerformClick()
                      c.CmdVA0.PerformClick()
                  End Sub, Sub() f.TlbFct0_Button1.PerformClick())
        ' The first replacement added for a part gets priority 1.
        Assert.Equal(1, CInt(Base.Valeur("select priorite from rechanges where id_piece=@p0 and id_rech=@p1", "R22", "R22B")))
        ' The sheet's replacement grid lists R22B in its first data row.
        Assert.Equal("R22B", f.C1FGRech(1, 0))
    End Sub

    ' S25: 48 issued over 24 months with a 30-day lead time propose a threshold of 2; saved, it sets the part's threshold and quantity to request; printed as report 25.
    <Fact>
    Public Sub CalculSeuil_SaveAndPrint()
        Magasin("M25", "A")
        ' One unit in stock, so the quantity to request can be checked against the new threshold.
        Piece("S25", "Bougie", qte:=1, mag:="M25", adr:="A")
        ' A single issue of 48 (qte -48), dated 30 days back, with the resulting stock in
        ' vstock_res.
        Base.Valeur("insert into mvts_pieces (id_piece, objet, date_ev, qte, vstock_res, typemouv) values (@p0,@p1,now() - @p2::interval,@p3,@p4,@p5)", "S25", "sortie", "30 days", -48, 1, 2)
        ' The catalogue line gives the part a 30-day lead time through supplier F25.
        Base.Valeur("insert into catalogues (id_tiers, id_piece, delai) values (@p0,@p1,@p2)", "F25", "S25", 30)
        Dim f = OuvrirPieces()
        ChercherPiece(f, "S25")
        Dim propose = ""
        Dim avant = Impressions().Length
        Ui.Answer(Sub(c As FrmCalCSeuil)
                      ' Column 11 of row 1 holds the proposal, read before anything can change it.
                      propose = c.C1FGSeuil(1, 11)
                      c._TlbPlan_Button1.PerformClick()
                      ' A store chosen, then the part: the print is for the part.
                      Ui.Answer(Sub(d) ChoisirAdresse(d, "M25", "A"), Sub() c.CmdFiltre.PerformClick())
                      Ui.Answer(Sub(d As FrmCherchePiece)
                                    d.C1FGPieces.Row = d.C1FGPieces.FindRow("S25", 1, 0, True, True, False)
                                    d.CmdVA0.PerformClick()
                                End Sub, Sub() c.CmdPiece.PerformClick())
                      ' Row 1 is selected before the two clicks, so both act on S25's line.
                      c.C1FGSeuil.Row = 1
                      c._TlbPlan_Button3.PerformClick()
                      ' The two replies passed after this handler answer, in order, the messages
                      ' these clicks raise.
                      c._TlbPlan_Button5.PerformClick()
                  End Sub, Sub() f.TlbPieces_Button15.PerformClick(),
                  Ui.Reply("cmdVA"),
                  Ui.Reply("CmdOK"))
        Assert.Equal("2", propose)
        Assert.Equal(2D, CDec(Base.Valeur("select seuil from pieces where id_piece=@p0", "S25")))
        ' The quantity to request is the threshold minus the stock: 2 - 1 = 1.
        Assert.Equal(1D, CDec(Base.Valeur("select qt_da from pieces where id_piece=@p0", "S25")))
        Dim ligne = Impressions()(avant)
        Assert.Contains("IdFonction=25" & vbTab, ligne)
        Assert.Contains(" and ({pieces.id_piece} = ""S25"")", ligne)
        Assert.DoesNotContain("{stock.id_mag}", ligne)
    End Sub

    ' S21: the tab-separated file in the exchange folder is imported: a bare line and a full one (manufacturer, store and location created, opening stock).
    <Fact>
    Public Sub ImportPieces_FromExchangeFolder()
        ' The file is written into Base.Dossier, which the fixture made the exchange folder, under
        ' the name the import looks for. Its second line has a lower-case code and a stock of 4 at
        ' M21/A.
        File.WriteAllLines(Path.Combine(Base.Dossier, "Pieces_AdStocks.txt"), {
            "IMP21A" & vbTab & "Pompe a huile",
            "imp21b" & vbTab & "Joint torique" & vbTab & "FR" & vbTab & "G21" & vbTab & "F21" & vbTab & "FAB21" & vbTab & "ref-21" & vbTab & "" & vbTab & "4" & vbTab & "M21" & vbTab & "A",
            "IMP21A" & vbTab & "deja la"})
        Dim f = OuvrirPieces()
        Dim texte = ""
        ' The file dialog is confirmed with its default path; the last handler reads the summary
        ' message and closes it with CmdOK.
        Ui.Answer(Sub(d As FrmLireImportFichier) d.CmdVA0.PerformClick(), Sub() f.TlbPieces_Button9.PerformClick(),
                  Sub(m)
                      texte = m.Controls.Find("TxtMessage", True)(0).Text
                      Ui.Click(m, "CmdOK")
                  End Sub)
        ' The summary is text 885 followed by a count of 2. The third line repeats IMP21A, and the
        ' assert below shows the first description kept.
        Assert.Equal(LireChaine(885) & "2", texte)
        Assert.Equal("Pompe a huile", Base.Valeur("select des_piece from pieces where id_piece=@p0", "IMP21A"))
        ' "imp21b" is stored upper-cased as IMP21B, with FAB21 as the manufacturer name.
        Assert.Equal("FAB21", Base.Valeur("select nom_fab from pieces where id_piece=@p0", "IMP21B"))
        ' The manufacturer, the store and the location did not exist before and are created by the
        ' import.
        Assert.Equal(1L, Base.Valeur("select count(*) from tiers where id_tiers=@p0", "FAB21"))
        Assert.Equal(1L, Base.Valeur("select count(*) from ad_stockage where id_mag=@p0 and id_adr=@p1", "M21", "A"))
        Assert.Equal(4D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0 and id_mag=@p1 and id_adr=@p2", "IMP21B", "M21", "A")))
        Assert.NotEqual(-1, f.C1FGPieces.FindRow("IMP21B", 1, 0, True, True, False))
    End Sub

    ' Stores rules: a numeric store code is stored with a "*" prefix; adding a part on a store (not a location) gives message 533;
    ' a transfer to the same location gives message 289 and one above the stored quantity moves nothing; a correction to 0 removes the stock row.
    <Fact>
    Public Sub Magasins_RulesAndMistakes()
        Magasin("M32", "A")
        Piece("P32", "Fusible", qte:=5, mag:="M32", adr:="A")
        Dim f = OuvrirMagasins()
        ' Nodes("M32") looks only among the root nodes, where stores sit; locations need Find with
        ' the store & location key.
        f.TRVMagasins.SelectedNode = f.TRVMagasins.Nodes("M32")
        ' Button1 adds a store, and the code typed is all digits.
        f._TlbMagasins_Button1.PerformClick()
        f.TxtMag0.Text = "732"
        f.TxtMag1.Text = "Magasin numerique"
        f.CmdVA0.PerformClick()
        Assert.Equal(1L, Base.Valeur("select count(*) from magasins where id_mag=@p0", "*732"))

        f.TRVMagasins.SelectedNode = f.TRVMagasins.Nodes("M32")
        Dim textes As New List(Of String)
        ' Ui.Reply collects the text of each message it answers into textes, so the assert checks
        ' that exactly one message, text 533, appeared.
        Ui.Answer(Ui.Reply("CmdOK", textes), Sub() f._TlbFonctions_Button5.PerformClick())
        Assert.Equal({LireChaine(533)}, textes)

        ' Back on location M32/A, its only stock line is selected for the transfer and correction
        ' below.
        f.TRVMagasins.SelectedNode = f.TRVMagasins.Nodes.Find("M32A", True)(0)
        f.C1FGStocks.Row = 1
        Dim texte = ""
        ' The transfer picks the same location it starts from, which raises text 289 instead of
        ' moving anything.
        Ui.Answer(Sub(d)
                      CType(d, FrmLectNum).TxtVNum.Text = "2"
                      CType(d, FrmLectNum).CmdVA0.PerformClick()
                  End Sub, Sub() f._TlbFonctions_Button9.PerformClick(),
                  Sub(d) ChoisirAdresse(d, "M32", "A"),
                  Sub(m)
                      texte = m.Controls.Find("TxtMessage", True)(0).Text
                      Ui.Click(m, "CmdOK")
                  End Sub)
        Assert.Equal(LireChaine(289), texte)
        ' 6 is above the 5 stored. Only the quantity dialog is answered, and the stock stays at 5.
        Ui.Answer(Sub(d)
                      CType(d, FrmLectNum).TxtVNum.Text = "6"
                      CType(d, FrmLectNum).CmdVA0.PerformClick()
                  End Sub, Sub() f._TlbFonctions_Button9.PerformClick())
        Assert.Equal(5D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "P32")))

        ' A correction to 0 takes out the whole 5: the stock row goes, the part total drops to 0
        ' and the movement records 0 - 5 = -5.
        Ui.Answer(Sub(d)
                      CType(d, FrmLectNumExplic).TxtVNum.Text = "0"
                      CType(d, FrmLectNumExplic).CmdVA0.PerformClick()
                  End Sub, Sub() f._TlbFonctions_Button3.PerformClick())
        Assert.Equal(0L, Base.Valeur("select count(*) from stock where id_piece=@p0", "P32"))
        Assert.Equal(0D, CDec(Base.Valeur("select qte_stock from pieces where id_piece=@p0", "P32")))
        Assert.Equal(-5D, CDec(Base.Valeur("select qte from mvts_pieces where id_piece=@p0", "P32")))
        Assert.Equal(1, f.C1FGStocks.Rows.Count)
    End Sub

    ' A part that is not stock-managed can't be put into a location: message 301, nothing written.
    <Fact>
    Public Sub AjoutPiece_PartNotStockManaged()
        Magasin("M33", "A")
        ' No quantity and no threshold give gest_stock 0, so the part is not stock-managed.
        Piece("P33", "Prestation", mag:="M33", adr:="A")
        Dim f = MagasinSur("M33", "A")
        ' P33 still shows among the absent parts, because it names M33/A as its default location.
        f._TlbFonctions_Button1.PerformClick()
        f.C1FGAbsents.Row = 1
        Dim texte = ""
        Ui.Answer(Sub(d)
                      CType(d, FrmAjoutPiece).TxtPieces2.Text = "5"
                      CType(d, FrmAjoutPiece).CmdVA0.PerformClick()
                  End Sub, Sub() f._TlbFonctions_Button5.PerformClick(),
                  Sub(m)
                      texte = m.Controls.Find("TxtMessage", True)(0).Text
                      Ui.Click(m, "CmdOK")
                  End Sub)
        Assert.Equal(LireChaine(301), texte)
        Assert.Equal(0L, Base.Valeur("select count(*) from stock where id_piece=@p0", "P33"))
        ' No movement is written either.
        Assert.Equal(0L, Base.Valeur("select count(*) from mvts_pieces where id_piece=@p0", "P33"))
    End Sub

    ' Issuing more than the location holds gives message 11 and writes nothing.
    <Fact>
    Public Sub SortieUnePiece_MoreThanStored()
        Magasin("M34", "A")
        Piece("P34", "Roulement", qte:=2, mag:="M34", adr:="A")
        Base.Valeur("insert into elements (id_elem, des_elem, niv, utilisable) values (@p0,@p1,@p2,@p2)", "E34", "Pompe", 1)
        Dim f = MagasinSur("M34", "A")
        f.C1FGStocks.Row = 1
        Dim texte = ""
        Ui.Answer(Sub(c As FrmSortieUnePiece)
                      ' 3 are asked for while the location holds 2.
                      c.TxtPieces0.Text = "3"
                      c.TxtPieces4.Text = "E34"
                      c.CmdVA0.PerformClick()
                      ' After the refusal the dialog is still open, and CmdVA1 leaves it.
                      c.CmdVA1.PerformClick()
                  End Sub, Sub() f._TlbFonctions_Button13.PerformClick(),
                  Sub(m)
                      texte = m.Controls.Find("TxtMessage", True)(0).Text
                      Ui.Click(m, "CmdOK")
                  End Sub)
        Assert.Equal(LireChaine(11), texte)
        ' No BS is created, and the stock of 2 is untouched.
        Assert.Equal(0L, Base.Valeur("select count(*) from bs where id_elem=@p0", "E34"))
        Assert.Equal(2D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "P34")))
    End Sub

    ' Part sheet rules: a barcode another part already has gives message 854 and saves nothing (the sheet stays in edit);
    ' an opening stock with a default location makes the part stock-managed, writes its stock row and a quantity to request of threshold - stock.
    <Fact>
    Public Sub Piece_DuplicateBarcodeAndOpeningStock()
        ' Piece also uses the code as the barcode, so "X35" typed as the barcode below clashes
        ' with X35's.
        Piece("X35", "Existante")
        Dim f = OuvrirPieces()
        ' Button1 starts a new part: TxtPieces0 is the code, TxtPieces1 the description and
        ' TxtPieces16 the barcode.
        f.TlbPieces_Button1.PerformClick()
        f.TxtPieces0.Text = "Y35"
        f.TxtPieces1.Text = "Nouvelle"
        f.TxtPieces16.Text = "X35"
        Dim textes As New List(Of String)
        Ui.Answer(Ui.Reply("CmdOK", textes), Sub() f.CmdVA0.PerformClick())
        Assert.Equal({LireChaine(854)}, textes)
        Assert.Equal(0L, Base.Valeur("select count(*) from pieces where id_piece=@p0", "Y35"))
        ' The save button still showing means the sheet is still in edit, so the same entry can be
        ' corrected and saved again.
        Assert.True(f.CmdVA0.Visible)

        ' Clearing the barcode removes the clash.
        f.TxtPieces16.Text = ""
        ' Opening stock 3 goes in TxtPieces7, default location M35/A in TxtPieces18 and
        ' TxtPieces19, and threshold 10 in TxtPieces11.
        f.RdbGStock0.Checked = True
        f.TxtPieces18.Text = "M35"
        f.TxtPieces19.Text = "A"
        f.TxtPieces7.Text = "3"
        f.TxtPieces11.Text = "10"
        f.CmdVA0.PerformClick()
        Assert.Equal(1, CInt(Base.Valeur("select gest_stock from pieces where id_piece=@p0", "Y35")))
        ' The quantity to request is 10 - 3 = 7.
        Assert.Equal(7D, CDec(Base.Valeur("select qt_da from pieces where id_piece=@p0", "Y35")))
        Assert.Equal(3D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0 and id_mag=@p1 and id_adr=@p2", "Y35", "M35", "A")))
    End Sub

    ' The lot sheet can't be closed while the lots don't hold the stock: message 890.
    <Fact>
    Public Sub Lots_QuantityNotAssigned()
        Magasin("M37", "A")
        ' The part is stock-managed, lot-tracked and absent from M37/A.
        Piece("P37", "Colle", mag:="M37", adr:="A", seuil:=1, lots:=1)
        Dim f = MagasinSur("M37", "A")
        f._TlbFonctions_Button1.PerformClick()
        f.C1FGAbsents.Row = 1
        Dim texte = ""
        Ui.Answer(Sub(d)
                      ' 4 are entered, and the lots must then hold them.
                      CType(d, FrmAjoutPiece).TxtPieces2.Text = "4"
                      CType(d, FrmAjoutPiece).CmdVA0.PerformClick()
                  End Sub, Sub() f._TlbFonctions_Button5.PerformClick(),
                  Sub(d)
                      ' No lot is entered before Close is tried, so the 4 are not held by any lot.
                      CType(d, FrmGestionLots)._TlbLignes_Button1.PerformClick()
                      Assert.True(d.Visible)
                      d.Close()
                  End Sub,
                  Sub(m)
                      texte = m.Controls.Find("TxtMessage", True)(0).Text
                      Ui.Click(m, "CmdOK")
                  End Sub)
        ' Text 890 comes back, and no lot row is written.
        Assert.Equal(LireChaine(890), texte)
        Assert.Equal(0L, Base.Valeur("select count(*) from lots where id_piece=@p0", "P37"))
    End Sub

    ' A multi-creation line whose code exists is marked (text 878), the others are saved, and message 876 keeps the grid open.
    <Fact>
    Public Sub CreaMultiPieces_ExistingCodeKept()
        Piece("X36", "Existante")
        Dim f = OuvrirPieces()
        Dim note = ""
        Dim texte = ""
        Ui.Answer(Sub(c As FrmCreaMultiPieces)
                      ' Row 1 reuses X36's code; row 2 is new.
                      c.C1FGPieces(1, 0) = "X36"
                      c.C1FGPieces(1, 1) = "Doublon"
                      c.C1FGPieces(2, 0) = "X36B"
                      c.C1FGPieces(2, 1) = "Autre"
                      c.CmdVA0.PerformClick()
                      ' Column 9 of the clashing row holds the note. It is read right after the
                      ' save, before CmdVA1 leaves the grid.
                      note = c.C1FGPieces(1, 9)
                      c.CmdVA1.PerformClick()
                  End Sub, Sub() f.TlbPieces_Button3.PerformClick(),
                  Ui.Reply("cmdVA"),
                  Sub(m)
                      texte = m.Controls.Find("TxtMessage", True)(0).Text
                      Ui.Click(m, "CmdOK")
                  End Sub)
        Assert.Equal(LireChaine(878), note)
        Assert.Equal(LireChaine(876), texte)
        ' The existing X36 keeps "Existante"; the line's "Doublon" is not saved over it.
        Assert.Equal("Existante", Base.Valeur("select des_piece from pieces where id_piece=@p0", "X36"))
        Assert.Equal("Autre", Base.Valeur("select des_piece from pieces where id_piece=@p0", "X36B"))
    End Sub

    ' An import file that isn't there gives message 848.
    <Fact>
    Public Sub ImportPieces_MissingFile()
        Dim f = OuvrirPieces()
        Dim texte = ""
        Ui.Answer(Sub(c As FrmLireImportFichier)
                      ' A path in the exchange folder that no test writes to.
                      c.TxtFichier.Text = Path.Combine(Base.Dossier, "absent.txt")
                      c.CmdVA0.PerformClick()
                      ' After the message, the dialog is left with CmdVA1.
                      c.CmdVA1.PerformClick()
                  End Sub, Sub() f.TlbPieces_Button9.PerformClick(),
                  Sub(m)
                      texte = m.Controls.Find("TxtMessage", True)(0).Text
                      Ui.Click(m, "CmdOK")
                  End Sub)
        Assert.Equal(LireChaine(848), texte)
    End Sub

    ' S23 from the part sheet's stock tab: the location's quantity is corrected, the sheet shows the new total, the movement is signed.
    <Fact>
    Public Sub CorrectionStock_FromPartSheet()
        Magasin("M38", "A")
        Piece("P38", "Filtre", qte:=10, mag:="M38", adr:="A")
        Dim f = OuvrirPieces()
        ChercherPiece(f, "P38")
        ' Row 1 is the M38/A line in the sheet's stock tab.
        f.C1FGStocks.Row = 1
        Ui.Answer(Sub(c As FrmLectNumExplic)
                      c.TxtVNum.Text = "4"
                      c.TxtExplic.Text = "inventaire"
                      c.CmdVA0.PerformClick()
                  End Sub, Sub() f._TlbStocks_Button1.PerformClick())
        Assert.Equal(4D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "P38")))
        ' The movement is 4 - 10 = -6, picked out by its typemouv.
        Assert.Equal(-6D, CDec(Base.Valeur("select qte from mvts_pieces where id_piece=@p0 and typemouv=@p1", "P38", 9)))
        ' TxtPieces7 shows the part's new total after the correction.
        Assert.Equal("4", f.TxtPieces7.Text)
    End Sub

    ' S24 from the part sheet: with "default location" ticked, the transfer also moves the part's default store and location.
    <Fact>
    Public Sub Transfert_FromPartSheetSetsDefaultLocation()
        Magasin("M39", "A", "B")
        Piece("P39", "Chaine", qte:=10, mag:="M39", adr:="A")
        Dim f = OuvrirPieces()
        ChercherPiece(f, "P39")
        f.C1FGStocks.Row = 1
        Ui.Answer(Sub(c As FrmLectNum)
                      ' All 10 move, so location A is emptied.
                      c.TxtVNum.Text = "10"
                      c.CmdVA0.PerformClick()
                  End Sub, Sub() f._TlbStocks_Button3.PerformClick(),
                  Sub(d)
                      ' Ticking ChkEmplDef before the location is confirmed is what moves the
                      ' default location as well.
                      CType(d, FrmChoixAdrMag).ChkEmplDef.Checked = True
                      ChoisirAdresse(d, "M39", "B")
                  End Sub)
        ' The emptied row at A is removed rather than kept at 0.
        Assert.Equal(0L, Base.Valeur("select count(*) from stock where id_piece=@p0 and id_adr=@p1", "P39", "A"))
        Assert.Equal(10D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0 and id_adr=@p1", "P39", "B")))
        Assert.Equal("B", Base.Valeur("select defadr from pieces where id_piece=@p0", "P39"))
        ' The sheet's default-location box is refreshed to B.
        Assert.Equal("B", f.TxtPieces19.Text)
    End Sub

    ' "No family" in the family chooser lists only the parts without one, and the print asks for the parts with no family.
    <Fact>
    Public Sub Pieces_NoFamilyFilterAndPrint()
        ' N40 has neither group nor family, while F40 has both.
        Base.Valeur("insert into grf_pieces values (@p0,@p1)", "G40", "Groupe")
        Piece("N40", "Sans famille")
        Piece("F40", "Avec famille", "G40", "F40")
        Dim f = OuvrirPieces()
        Ui.Answer(Sub(c As FrmChoixDArbo)
                      ' RdbChoix2 is the chooser's third choice and needs no node selected.
                      c.RdbChoix2.Checked = True
                      c.CmdVA0.PerformClick()
                  End Sub, Sub() f.CmdGrFam0.PerformClick())
        Assert.NotEqual(-1, f.C1FGPieces.FindRow("N40", 1, 0, True, True, False))
        ' -1 from FindRow means F40 is not in the filtered list.
        Assert.Equal(-1, f.C1FGPieces.FindRow("F40", 1, 0, True, True, False))
        Dim avant = Impressions().Length
        f.TlbPieces_Button17.PerformClick()
        ' The print asks for parts whose family is null.
        Assert.Contains("ParamLong=isnull({pieces.id_fp})" & vbTab, Impressions()(avant))
    End Sub

    ' Parts entered where the part's total stock is negative: the movement makes up the shortfall and the entry price becomes the part's price.
    <Fact>
    Public Sub EntrerPieces_NegativeStockTakesEntryPrice()
        Magasin("M41", "A")
        ' Threshold 1 makes the part stock-managed with no stock row; its price is 2.
        Piece("P41", "Huile", mag:="M41", adr:="A", prix:=2, seuil:=1)
        ' The total is forced to -3 directly, with no stock row behind it.
        Base.Valeur("update pieces set qte_stock=@p0 where id_piece=@p1", -3, "P41")
        Dim f = MagasinSur("M41", "A")
        Ui.Answer(Sub(c As FrmEntrerPieces)
                      c.RdbFiltre1.PerformClick()
                      c.C1FGPieces.Row = c.C1FGPieces.FindRow("P41", 1, 0, True, True, False)
                      c.__TlbFonctions_1_Button1.PerformClick()
                      c.CmdVA0.PerformClick()
                  End Sub, Sub() f._TlbFonctions_Button7.PerformClick(),
                  Sub(c As FrmAjoutStock)
                      ' 5 are entered at a unit price of 4.
                      c.TxtPieces0.Text = "5"
                      c.TxtPieces1.Text = "4"
                      c.CmdVA0.PerformClick()
                  End Sub)
        ' The location gets 5, and the part total becomes 5 rather than -3 + 5 = 2.
        Assert.Equal(5D, CDec(Base.Valeur("select qte_stock from pieces where id_piece=@p0", "P41")))
        ' The price is 4, the entry price, with nothing of the old 2 averaged into it.
        Assert.Equal(4D, CDec(Base.Valeur("select prix from pieces where id_piece=@p0", "P41")))
        ' The movement makes up the shortfall: 5 - (-3) = 8.
        Assert.Equal(8D, CDec(Base.Valeur("select qte from mvts_pieces where id_piece=@p0", "P41")))
        Assert.Equal(5D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "P41")))
    End Sub

    ' S18 quick creation from the parts entry: with automatic barcodes, the new part takes the next number and the counter in configuration follows.
    <Fact>
    Public Sub CreaPieces_QuickCreateTakesNextBarcode()
        Magasin("M42", "A")
        ' util_cb 2 turns on automatic barcodes, and ack_mail starts at 41, one below the number
        ' the new part takes.
        Base.Valeur("update configuration set util_cb=@p0, ack_mail=@p1", 2, 41)
        Dim seconde As FrmPrincipale = Nothing
        Try
            ' The second login comes after the configuration change. The forms below are still
            ' opened from Principale, and this second main form is only hidden in Finally.
            seconde = Base.Connecter()
            Dim f = MagasinSur("M42", "A")
            Dim code = ""
            Dim liste = -1
            Ui.Answer(Sub(c As FrmEntrerPieces)
                          ' The creation form opens from this toolbar button and is answered by
                          ' the second handler while this one waits; the list is then filtered and
                          ' searched for the new code.
                          c.__TlbFonctions_2_Button1.PerformClick()
                          c.RdbFiltre1.PerformClick()
                          liste = c.C1FGPieces.FindRow("QC42", 1, 0, True, True, False)
                          c.CmdVA1.PerformClick()
                      End Sub, Sub() f._TlbFonctions_Button7.PerformClick(),
                      Sub(c As FrmCreaPieces)
                          ' Button1 starts a new part, and the barcode box already shows the next
                          ' number before anything is typed.
                          c._TlbPieces_Button1.PerformClick()
                          code = c.TxtPieces16.Text
                          c.TxtPieces0.Text = "qc42"
                          c.TxtPieces1.Text = "Vite fait"
                          c.CmdVA0.PerformClick()
                          ' Button9 leaves the creation form after saving.
                          c._TlbPieces_Button9.PerformClick()
                      End Sub)
            ' 41 + 1 = 42, padded to six digits.
            Assert.Equal("000042", code)
            Assert.Equal("000042", Base.Valeur("select cbarres from pieces where id_piece=@p0", "QC42"))
            ' The counter keeps the number just used.
            Assert.Equal(42D, CDec(Base.Valeur("select ack_mail from configuration")))
            Assert.NotEqual(-1, liste)
        Finally
            ' Automatic barcodes are turned back off even if an assert failed, because the
            ' database is shared with the other tests; the counter is left at 42.
            Base.Valeur("update configuration set util_cb=@p0", 0)
            If seconde IsNot Nothing Then seconde.Hide()
        End Try
    End Sub

    ' S30 with the equipment picked in the equipment search (the issue form stays usable after it): the BS goes to that equipment.
    <Fact>
    Public Sub SortieUnePiece_EquipmentFromSearch()
        Magasin("M43", "A")
        Piece("P43", "Clapet", qte:=3, mag:="M43", adr:="A")
        Dim f = MagasinSur("M43", "A")
        f.C1FGStocks.Row = 1
        Ui.Answer(Sub(c As FrmSortieUnePiece)
                      ' CmdFiltre opens the equipment search, which the second handler answers
                      ' with E43, the equipment the fixture created.
                      c.CmdFiltre.PerformClick()
                      ' No quantity is typed; the asserts show 1 issued.
                      c.CmdVA0.PerformClick()
                      ' The form is closed here only if saving has not already closed it.
                      If c.Visible Then c.Close()
                  End Sub, Sub() f._TlbFonctions_Button13.PerformClick(),
                  Sub(c As FrmRechElem)
                      c.C1FGEquip.Row = c.C1FGEquip.FindRow("E43", 1, 0, True, True, False)
                      c.CmdVA0.PerformClick()
                  End Sub)
        Assert.Equal(1D, CDec(Base.Valeur("select qs_bs from lignes_bs where id_elem=@p0 and id_piece=@p1", "E43", "P43")))
        ' 3 - 1 = 2 left at the location.
        Assert.Equal(2D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "P43")))
    End Sub

    ' A threshold proposal edited in its line editor is what gets saved (threshold and quantity to request follow it).
    <Fact>
    Public Sub CalculSeuil_EditedProposalSaved()
        Magasin("M44", "A")
        ' Threshold 5, one in stock, and no issues recorded.
        Piece("S44", "Durite", qte:=1, mag:="M44", adr:="A", seuil:=5)
        Dim f = OuvrirPieces()
        ChercherPiece(f, "S44")
        Dim propose = ""
        Ui.Answer(Sub(c As FrmCalCSeuil)
                      c.C1FGSeuil.Row = 1
                      ' Button1 opens the line editor for row 1, which the FrmEditionLigne handler
                      ' answers, so the proposal read next is the edited 3.
                      c._TlbFonctions_Button1.PerformClick()
                      propose = c.C1FGSeuil(1, 11)
                      c._TlbPlan_Button1.PerformClick()
                      ' Saving is followed by the two Ui.Reply handlers, which answer the messages
                      ' in order.
                      c._TlbPlan_Button5.PerformClick()
                  End Sub, Sub() f.TlbPieces_Button15.PerformClick(),
                  Sub(c As FrmEditionLigne)
                      c.TxtPiece7.Text = "3"
                      c.CmdVA0.PerformClick()
                  End Sub,
                  Ui.Reply("cmdVA"),
                  Ui.Reply("CmdOK"))
        Assert.Equal("3", propose)
        Assert.Equal(3D, CDec(Base.Valeur("select seuil from pieces where id_piece=@p0", "S44")))
        ' The quantity to request is 3 - 1 = 2.
        Assert.Equal(2D, CDec(Base.Valeur("select qt_da from pieces where id_piece=@p0", "S44")))
    End Sub

    ' S18: a new part is saved from the sheet, modified, copied under another code, then deleted.
    <Fact>
    Public Sub Piece_CreateModifyCopyDelete()
        Dim f = OuvrirPieces()
        f.TlbPieces_Button1.PerformClick()
        ' The code is typed in lower case with a trailing space; it is saved trimmed and
        ' upper-cased as VIS-M6.
        f.TxtPieces0.Text = "vis-m6 "
        f.TxtPieces1.Text = "Vis M6"
        f.TxtPieces6.Text = "1,5"
        f.CmdVA0.PerformClick()
        Assert.Equal("Vis M6", Base.Valeur("select des_piece from pieces where id_piece=@p0", "VIS-M6"))
        ' The save button being hidden means the sheet has left edit mode.
        Assert.False(f.CmdVA0.Visible)

        ' Button5 modifies the shown part in place.
        f.TlbPieces_Button5.PerformClick()
        f.TxtPieces1.Text = "Vis M6x20"
        f.CmdVA0.PerformClick()
        Assert.Equal("Vis M6x20", Base.Valeur("select des_piece from pieces where id_piece=@p0", "VIS-M6"))

        ' Button7 copies the shown part. Only the code is changed, and the copy keeps the modified
        ' description.
        f.TlbPieces_Button7.PerformClick()
        f.TxtPieces0.Text = "VIS-M6B"
        f.CmdVA0.PerformClick()
        Assert.Equal("Vis M6x20", Base.Valeur("select des_piece from pieces where id_piece=@p0", "VIS-M6B"))
        Assert.Equal("VIS-M6B", f.TxtPieces0.Text)

        ' Deleting asks for confirmation, answered with cmdVA. Only the copy is removed.
        Ui.Answer(Ui.Reply("cmdVA"), Sub() f.TlbPieces_Button11.PerformClick())
        Assert.Equal(0L, Base.Valeur("select count(*) from pieces where id_piece=@p0", "VIS-M6B"))
        Assert.Equal(1L, Base.Valeur("select count(*) from pieces where id_piece=@p0", "VIS-M6"))
    End Sub

    Private Function OuvrirMagasins() As FrmMagasins
        Principale.CmdPiec1.PerformClick()
        Application.DoEvents()
        ' Last() takes the most recently opened stores form if several are open, and throws if the
        ' click opened none.
        Return Application.OpenForms.OfType(Of FrmMagasins)().Last()
    End Function

    ' Lines the print stand-in recorded in the working folder since the test started.
    Private Function Impressions() As String()
        ' The file sits in the exchange folder, one line per print, with tab-separated Name=value
        ' fields as the asserts read them.
        Dim f = Path.Combine(Base.Dossier, "Impressions.txt")
        ' A missing file counts as no prints, so the first print of a run is found at index 0.
        Return If(File.Exists(f), File.ReadAllLines(f), New String() {})
    End Function

    ' S27: a store and a location are added, the location renamed, the store printed, then the location deleted.
    <Fact>
    Public Sub Magasins_AddStoreAndLocationPrintDelete()
        Dim f = OuvrirMagasins()
        ' Button1 adds a store; "mg1" is saved as MG1.
        f._TlbMagasins_Button1.PerformClick()
        f.TxtMag0.Text = "mg1"
        f.TxtMag1.Text = "Magasin central"
        f.CmdVA0.PerformClick()
        Assert.Equal("Magasin central", Base.Valeur("select lib_mag from magasins where id_mag=@p0", "MG1"))

        f.TRVMagasins.SelectedNode = f.TRVMagasins.Nodes("MG1")
        ' With the store selected, Button3 adds a location under it.
        f._TlbMagasins_Button3.PerformClick()
        f.TxtMag0.Text = "a01"
        f.TxtMag1.Text = "Etagere 1"
        f.CmdVA0.PerformClick()
        ' CmdVA1 after the save leaves the entry.
        f.CmdVA1.PerformClick()
        Assert.Equal("Etagere 1", Base.Valeur("select des_adr from ad_stockage where id_mag=@p0 and id_adr=@p1", "MG1", "A01"))

        ' The location's node key is store & location, MG1A01.
        f.TRVMagasins.SelectedNode = f.TRVMagasins.Nodes.Find("MG1A01", True)(0)
        ' Button5 edits the location, and only its description is changed.
        f._TlbMagasins_Button5.PerformClick()
        f.TxtMag1.Text = "Etagere haute"
        f.CmdVA0.PerformClick()
        Assert.Equal("Etagere haute", Base.Valeur("select des_adr from ad_stockage where id_mag=@p0 and id_adr=@p1", "MG1", "A01"))

        Dim avant = Impressions().Length
        f.TRVMagasins.SelectedNode = f.TRVMagasins.Nodes("MG1")
        ' Button11 prints the selected store, with the store filter in ParamCourt.
        f._TlbMagasins_Button11.PerformClick()
        Dim ligne = Impressions()(avant)
        Assert.Contains("IdFonction=8" & vbTab, ligne)
        Assert.Contains("ParamCourt=({magasins.id_mag}=""MG1"")" & vbTab, ligne)

        f.TRVMagasins.SelectedNode = f.TRVMagasins.Nodes.Find("MG1A01", True)(0)
        ' Deleting asks for confirmation; afterwards the store has no location left.
        Ui.Answer(Ui.Reply("cmdVA"), Sub() f._TlbMagasins_Button7.PerformClick())
        Assert.Equal(0L, Base.Valeur("select count(*) from ad_stockage where id_mag=@p0", "MG1"))
    End Sub

End Class
