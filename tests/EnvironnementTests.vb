Imports System.IO
Imports System.Reflection
Imports AdStocks

Public Class BaseEnvironnement
    Inherits BaseDeTest
    Public Sub New()
        ' The string passed to BaseDeTest is the only setting this subclass adds. xUnit builds one
        ' instance for the whole class, so rows seeded by one test stay in place for the next
        ' ones. That is why each scenario below uses its own ids, such as S6A, R6A or D6A.
        MyBase.New("adstocks_tests_envi")
    End Sub
End Class

''' <summary>ENVIRONNEMENT jobs (S3-S17): the forms behind CmdEnvi0-3, driven as a user would.</summary>
Public Class EnvironnementTests
    Implements IClassFixture(Of BaseEnvironnement)

    Private ReadOnly Base As BaseEnvironnement
    ''' <summary>
    ''' Captured when xUnit builds the test object, before any form has run. Fermer uses it to
    ''' restore the working directory, because the print checks read Impressions.txt by a relative
    ''' path.
    ''' </summary>
    Private ReadOnly DossierAvant As String = Directory.GetCurrentDirectory()
    Private ReadOnly Principale As FrmPrincipale

    Public Sub New(base As BaseEnvironnement)
        Me.Base = base
        ' xUnit creates a new EnvironnementTests for every fact, so each test connects again and
        ' gets its own main form, on which it clicks the menu buttons.
        Principale = base.Connecter()
        ' Clicked once, before any test reaches a CmdEnvi button. The tests that open the parts or
        ' orders forms click CmdPrinci1 first instead.
        Principale.CmdPrinci0.PerformClick()
    End Sub

    ''' <summary>
    ''' Common teardown for every test. Called with no argument by the tests that only use
    ''' Parametre, and any Nothing entry is skipped.
    ''' </summary>
    Private Sub Fermer(ParamArray formes() As Form)
        For Each fo In formes
            If fo IsNot Nothing Then fo.Close()
        Next
        ' The main form from the constructor is hidden, not closed.
        Principale.Hide()
        ' Lets the pending close and hide messages run before the next test builds its own forms.
        Application.DoEvents()
        ' Runs last, after the forms are gone, so any folder change made by the program during the
        ' test is undone before the next test.
        Directory.SetCurrentDirectory(DossierAvant)
    End Sub

    ''' <summary>The open form of type T (the last one opened).</summary>
    Private Shared Function Ouverte(Of T As Form)() As T
        ' Stays Nothing when no form of type T is open.
        ' S16_SupplierWithoutQualityFollowUpCannotBeRated relies on that to prove no rating form
        ' appeared.
        Dim r As T = Nothing
        For Each fo As Form In Application.OpenForms
            ' Does not stop at the first match, so the last form of type T in OpenForms order
            ' wins.
            If TypeOf fo Is T Then r = CType(fo, T)
        Next
        Return r
    End Function

    ''' <summary>Opens FrmParametres from the menu and double-clicks its entry key; dialog(form) works the editor it opens modally.</summary>
    Private Sub Parametre(Of T As Form)(cle As String, dialog As Action(Of T))
        ' cle is the ListView item key; the keys used in this file are P2, P5, P6, P8 and P27.
        Principale.CmdEnvi0.PerformClick()
        Dim p = Ouverte(Of FrmParametres)()
        Try
            Dim item = p.LstvParam.Items(cle)
            ' Focusing the item marks which entry the double-click below acts on.
            item.Focused = True
            Ui.Answer(Sub(f)
                          ' The editor is closed in Finally so that a failing assertion inside
                          ' dialog does not leave a modal form open over the next test.
                          Try
                              dialog(CType(f, T))
                          Finally
                              f.Close()
                          End Try
                      End Sub, Sub() Ui.DoubleClickOn(p.LstvParam))
        Finally
            ' Closes FrmParametres even when the editor or its assertions fail.
            p.Close()
        End Try
    End Sub

    ' S3: a new workshop typed in FrmDElem (list P2) is saved with its code trimmed and upper-cased.
    <Fact>
    Public Sub S3_NewWorkshopIsSaved()
        Try
            ' On TlbDElem, item 0 starts a new entry, item 2 modifies the selected one and item 4
            ' deletes it, as these tests use them.
            Parametre(Of FrmDElem)("P2", Sub(d)
                                             d.TlbDElem.Items(0).PerformClick()
                                             ' The code is typed with spaces and in lower case to
                                             ' check both trimming and upper-casing. The list and
                                             ' the ccbs row must both show AT1.
                                             d.TxtDElem1.Text = " at1 "
                                             d.TxtDElem2.Text = "Atelier un"
                                             d.CmdVA0.PerformClick()
                                             Assert.Equal("AT1", d.LstDElem.SelectedItem)
                                         End Sub)
            ' Read only after Parametre has closed the editor and FrmParametres, so the row is
            ' checked as the program left it.
            Assert.Equal("Atelier un", Base.Valeur("select des_ccbs from ccbs where id_ccbs = @p0", "AT1"))
        Finally
            Fermer()
        End Try
    End Sub

    ''' <summary>Opens FrmTiers from the menu.</summary>
    Private Function Tiers() As FrmTiers
        Principale.CmdEnvi3.PerformClick()
        ' Lets the form opened by the click register in Application.OpenForms before Ouverte looks
        ' for it.
        Application.DoEvents()
        Return Ouverte(Of FrmTiers)()
    End Function

    ''' <summary>Creates supplier code/name through FrmTiers's new button.</summary>
    Private Shared Sub NouveauTiers(t As FrmTiers, code As String, nom As String)
        ' TlbTiers item 0 starts a new supplier. In this file item 2 modifies, item 4 deletes and
        ' item 8 prints.
        t.TlbTiers.Items(0).PerformClick()
        t.TxtTiers0.Text = code
        t.TxtTiers1.Text = nom
        ' ChkNature0 is the box ticked for a plain supplier. ChkNature1, used in
        ' S10_ManufacturerCodeFollowsOrLeavesItsParts, marks a manufacturer.
        t.ChkNature0.Checked = True
        t.CmdVA0.PerformClick()
    End Sub

    ' S10: a supplier created in FrmTiers is saved (code upper-cased) and its sheet prints as report 4 filtered on it.
    <Fact>
    Public Sub S10_NewSupplierIsSavedAndItsSheetPrints()
        Dim t = Tiers()
        Try
            ' A lower-case code checks upper-casing twice: in the tiers row, and back in TxtTiers0
            ' after saving.
            NouveauTiers(t, "four10", "Fournisseur dix")
            Assert.Equal("Fournisseur dix", Base.Valeur("select nom_tiers from tiers where id_tiers = @p0", "FOUR10"))
            Assert.Equal("FOUR10", t.TxtTiers0.Text)
            ' Removed first so that Last() reads the line written by this print and not by an
            ' earlier test. File.Delete does not throw when the file is absent.
            File.Delete("Impressions.txt")
            t.TlbTiers.Items(8).PerformClick()
            Dim ligne = File.ReadAllLines("Impressions.txt").Last()
            ' The tab after the number keeps, for example, IdFonction=40 from passing as report 4.
            Assert.StartsWith("IdFonction=4" & vbTab, ligne)
            Assert.Contains("ParamCourt=({tiers.id_tiers} = ""FOUR10"")", ligne)
        Finally
            Fermer(t)
        End Try
    End Sub


    ''' <summary>Clicks the grid row whose column col holds valeur.</summary>
    Private Shared Sub ChoisirLigne(g As C1.Win.C1FlexGrid.C1FlexGrid, valeur As String, Optional col As Integer = 0)
        ' Row 0 is the header in every grid this file reads. Data rows start at 1, which is why
        ' Rows.Count - 1 is used elsewhere as the number of data rows.
        For r = 1 To g.Rows.Count - 1
            ' Exact, case-sensitive match on the text of column col. Only the first matching row
            ' is clicked.
            If CStr(g.Item(r, col)) = valeur Then
                ' The row is set before the click so that the click acts on the chosen record.
                g.Row = r
                Ui.ClickOn(g)
                Return
            End If
        Next
        ' A seeded row missing from the grid fails here, naming the value, instead of at a later
        ' and less clear assertion.
        Throw New Exception(valeur & " not in the grid")
    End Sub

    ''' <summary>An equipment row as FrmDestinations writes it (level niv, path pn1..).</summary>
    Private Sub Equipement(id As String, niv As Integer, ParamArray pn() As String)
        ' Six slots for pn1 to pn6. Slots past the path given stay DBNull. For example,
        ' Equipement("S7D", 3, "S7A", "S7B", "S7D") fills pn1 to pn3 and leaves pn4 to pn6 null.
        Dim p(5) As Object
        For i = 0 To 5
            p(i) = If(i < pn.Length, CObj(pn(i)), DBNull.Value)
        Next
        ' @p0 fills both id_elem and des_elem, so the designation equals the id. niv comes from
        ' @p7, and utilisable is 1.
        Base.Valeur("insert into elements (id_elem, pn1, pn2, pn3, pn4, pn5, pn6, des_elem, niv, utilisable) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p0, @p7, @p8)", id, p(0), p(1), p(2), p(3), p(4), p(5), niv, 1)
    End Sub

    Private Function Destinations() As FrmDestinations
        Principale.CmdEnvi2.PerformClick()
        ' Lets FrmDestinations register in OpenForms before Ouverte searches it.
        Application.DoEvents()
        Return Ouverte(Of FrmDestinations)()
    End Function

    ' S6: a child added under the chosen equipment gets the next level and its parent's path; its sheet prints as report 3 over its branch.
    <Fact>
    Public Sub S6_ChildEquipmentIsAddedAndItsSheetPrints()
        ' A root at level 1 whose path is only itself.
        Equipement("S6A", 1, "S6A")
        Dim d = Destinations()
        Try
            ' The selected row becomes the parent of the child added next.
            ChoisirLigne(d.C1FGDesti, "S6A")
            ' On TlbMenuElements, these tests use item 0 for a new equipment, 2 for a child, 4 for
            ' a rename, 6 for a delete, 8 for a move and 14 for a print.
            d.TlbMenuElements.Items(2).PerformClick()
            d.TxtChEquip0.Text = "s6b"
            d.TxtChEquip1.Text = "Pompe"
            d.CmdVA0.PerformClick()
            ' The fields are joined with the @p1 separator and must give S6A|S6B|2|Pompe. The "pn3
            ' is null" condition proves the path stops at level 2, so a child saved one level too
            ' deep would find no row.
            Assert.Equal("S6A|S6B|2|Pompe", Base.Valeur("select pn1 || @p1 || pn2 || @p1 || niv || @p1 || des_elem from elements where id_elem = @p0 and pn3 is null", "S6B", "|"))
            ' The form shows the upper-cased id after saving, as with suppliers.
            Assert.Equal("S6B", d.TxtChEquip0.Text)
            File.Delete("Impressions.txt")
            ' Prints the sheet of the child just saved, which is still the current equipment.
            d.TlbMenuElements.Items(14).PerformClick()
            Dim ligne = File.ReadAllLines("Impressions.txt").Last()
            Assert.StartsWith("IdFonction=3" & vbTab, ligne)
            Assert.Contains("ParamCourt=({elements.id_elem}=""S6B"")", ligne)
        Finally
            Fermer(d)
        End Try
    End Sub


    ' S4: in the part families tree (P6) a new group, then a family under it with its budget account, are saved.
    <Fact>
    Public Sub S4_PartFamilyTreeGetsGroupAndFamily()
        Try
            Parametre(Of FrmDArboElem)("P6", Sub(a)
                                                 a.TlbDElem.Items(0).PerformClick()
                                                 ' Saved as GRF4. The tree then holds that group
                                                 ' under the key K1GRF4.
                                                 a.TxtDElem0.Text = "grf4"
                                                 a.TxtDElem1.Text = "Roulements"
                                                 a.CmdVA0.PerformClick()
                                                 ' Nodes.Find with True searches every level of the
                                                 ' tree. Selecting the new group before item 2 puts
                                                 ' the family under it.
                                                 a.TRVDArbo.SelectedNode = a.TRVDArbo.Nodes.Find("K1GRF4", True)(0)
                                                 a.TlbDElem.Items(2).PerformClick()
                                                 a.TxtDElem0.Text = "fam4"
                                                 a.TxtDElem1.Text = "A billes"
                                                 ' The budget account goes into TxtDElem2 and, as the
                                                 ' assertion below shows, is stored as id_cptimp.
                                                 a.TxtDElem2.Text = "CPT4"
                                                 a.CmdVA0.PerformClick()
                                             End Sub)
            Assert.Equal("Roulements", Base.Valeur("select des_grfp from grf_pieces where id_grfp = @p0", "GRF4"))
            ' The family is looked up under both upper-cased ids, GRF4 and FAM4.
            Assert.Equal("A billes|CPT4", Base.Valeur("select lib_fp || @p2 || id_cptimp from fpieces where id_grfp = @p0 and id_fp = @p1", "GRF4", "FAM4", "|"))
        Finally
            Fermer()
        End Try
    End Sub

    ' S5: a technician added in FrmIntervenants is saved; choosing him lists his withdrawals of the last 12 months only.
    <Fact>
    Public Sub S5_TechnicianIsAddedAndShowsHisRecentWithdrawals()
        ' Two withdrawals for T5 are seeded before the technician exists. The first is 1 month
        ' old, 2 units, "récent"; the second is 13 months old, 3 units, "ancien". Only the first
        ' falls inside a 12-month window.
        Base.Valeur("insert into mvts_pieces (id_piece, objet, date_ev, qte, id_interv) values (@p0, @p1, now() - @p2::interval, @p3, @p4), (@p0, @p5, now() - @p6::interval, @p7, @p4)", "P5", "récent", "1 month", 2, "T5", "ancien", "13 months", 3)
        Principale.CmdEnvi1.PerformClick()
        Dim i = Ouverte(Of FrmIntervenants)()
        Try
            i.TlbInterv.Items(0).PerformClick()
            ' Trimmed and upper-cased to T5, which matches the id_interv of the seeded movements.
            i.TxtInterv0.Text = " t5 "
            i.TxtInterv1.Text = "Martin"
            i.CmdVA0.PerformClick()
            ' present is expected to be 1 for a newly created technician.
            Assert.Equal("Martin|1", Base.Valeur("select nom_int || @p1 || present from intervenants where id_int = @p0", "T5", "|"))
            ChoisirLigne(i.C1FGInterv, "T5")
            ' Two rows means the header plus the recent withdrawal: the 13-month-old one is left
            ' out.
            Assert.Equal(2, i.C1FGSorties.Rows.Count)
            ' Column 3 of the withdrawals grid shows the objet text.
            Assert.Equal("récent", i.C1FGSorties.Item(1, 3))
        Finally
            Fermer(i)
        End Try
    End Sub


    ' S11: a contact typed in FrmEditionLigne (type 16) from the supplier's contacts toolbar is saved for that supplier and listed.
    <Fact>
    Public Sub S11_SupplierContactIsAdded()
        Dim t = Tiers()
        Try
            NouveauTiers(t, "FOUR11", "Fournisseur onze")
            Ui.Answer(Sub(e As FrmEditionLigne)
                          ' On this FrmEditionLigne, TxtTaches44 holds the last name, TxtTaches45
                          ' the first name and TxtTaches50 the e-mail, as the query below reads
                          ' them back.
                          e.TxtTaches44.Text = "Durand"
                          e.TxtTaches45.Text = "Paul"
                          e.TxtTaches50.Text = "paul@example.org"
                          e.CmdVA0.PerformClick()
                      End Sub, Sub() t.TlbContacts.Items(0).PerformClick())
            Assert.Equal("Paul|paul@example.org", Base.Valeur("select prenom_ct || @p2 || email from contacts where id_tiers = @p0 and nom_ct = @p1", "FOUR11", "Durand", "|"))
            ' The new contact is expected in the last row, column 0.
            Assert.Equal("Durand", t.C1FGContacts.Item(t.C1FGContacts.Rows.Count - 1, 0))
        Finally
            Fermer(t)
        End Try
    End Sub

    ' S12: a trade moved to the chosen list of FrmMetiersTiers is assigned to the supplier.
    <Fact>
    Public Sub S12_TradeIsAssignedToSupplier()
        ' Two trades are seeded but only MT12B is moved. A count of 1 then proves MT12A was not
        ' assigned.
        Base.Valeur("insert into metiers_tiers values (@p0, @p1), (@p2, @p3)", "MT12A", "Usinage", "MT12B", "Soudure")
        Dim t = Tiers()
        Try
            NouveauTiers(t, "FOUR12", "Fournisseur douze")
            Ui.Answer(Sub(m As FrmMetiersTiers)
                          For Each it As ListViewItem In m.LstvMetiers.Items
                              ' Focusing MT12B marks the item that CmdSelect0 moves into the
                              ' chosen list.
                              If it.Text = "MT12B" Then it.Focused = True
                          Next
                          m.CmdSelect0.PerformClick()
                          m.CmdVA0.PerformClick()
                      End Sub, Sub() t.TlbFct0_Button1.PerformClick())
            ' count(*) comes back as a Long, hence 1L.
            Assert.Equal(1L, Base.Valeur("select count(*) from metiers_de where id_tiers = @p0", "FOUR12"))
            Assert.Equal("MT12B", Base.Valeur("select id_mt from metiers_de where id_tiers = @p0", "FOUR12"))
        Finally
            Fermer(t)
        End Try
    End Sub


    ''' <summary>A part row as the catalogue import creates one (barcode = id).</summary>
    Private Sub Piece(id As String, des As String)
        ' A positional insert, so it follows the column order of pieces. @p0 fills the id and one
        ' later column; @p1 is the designation; @p2 (0) and @p3 (1) fill the other non-null
        ' columns; one column takes current_date.
        Base.Valeur("insert into pieces values (@p0, null, null, null, null, null, @p1, @p0, null, null, null, null, @p2, @p2, @p2, @p3, @p2, @p2, @p3, @p2, @p2, @p2, current_date, null, null, null, @p2, @p2, @p3, @p3, null, @p2, @p2)", id, des, 0, 1)
    End Sub

    ' S13: a part picked into the supplier's catalogue (FrmChoixGrille type 14) is saved with the price typed in the grid.
    <Fact>
    Public Sub S13_PartIsAddedToSupplierCatalogue()
        Piece("P13", "Joint")
        Dim t = Tiers()
        Try
            NouveauTiers(t, "FOUR13", "Fournisseur treize")
            Ui.Answer(Sub(g As FrmChoixGrille)
                          ' The part is picked in the general grid. The add button then appends it
                          ' to C1FGPieces, so the new line is the last row.
                          ChoisirLigne(g.C1FGPGene, "P13")
                          g.__TlbFonctions_1_Button1.PerformClick()
                          ' Column 2 of the catalogue grid holds the price. The typed text "12.5"
                          ' is expected back as the decimal 12.5.
                          g.C1FGPieces.Item(g.C1FGPieces.Rows.Count - 1, 2) = "12.5"
                          g.CmdVA0.PerformClick()
                      End Sub, Sub() t.TlbFct1_Button1.PerformClick())
            Assert.Equal(12.5D, Base.Valeur("select prix_cat from catalogues where id_tiers = @p0 and id_piece = @p1", "FOUR13", "P13"))
        Finally
            Fermer(t)
        End Try
    End Sub


    ' S9: a part picked into an equipment's parts list (FrmChoixGrille type 12) is saved with its quantity and shown on the equipment.
    <Fact>
    Public Sub S9_PartIsAddedToEquipmentPartsList()
        Piece("P9", "Courroie")
        Equipement("S9A", 1, "S9A")
        Dim d = Destinations()
        Try
            ChoisirLigne(d.C1FGDesti, "S9A")
            Ui.Answer(Sub(g As FrmChoixGrille)
                          ' The same picker as in S13, opened from FrmDestinations. Here column 0
                          ' of the new last row takes the quantity.
                          ChoisirLigne(g.C1FGPGene, "P9")
                          g.__TlbFonctions_1_Button1.PerformClick()
                          g.C1FGPieces.Item(g.C1FGPieces.Rows.Count - 1, 0) = "3"
                          g.CmdVA0.PerformClick()
                      End Sub, Sub() d.__TlbFonctions_1_Button1.PerformClick())
            ' The quantity "3" typed in the grid is read back as the decimal 3.
            Assert.Equal(3D, Base.Valeur("select qte from pieces_elem where id_elem = @p0 and id_piece = @p1", "S9A", "P9"))
            ' Row 1 is the first data row, and the only part attached to S9A.
            Assert.Equal("P9", d.C1FGPieces.Item(1, 0))
        Finally
            Fermer(d)
        End Try
    End Sub


    ' S16: with a rating criterion (P27, coefficient 2) a quality audit of a supplier scored 15 is saved at 30, and the supplier's score becomes the initial 10 plus 30.
    <Fact>
    Public Sub S16_SupplierAuditIsRatedAndScoreUpdated()
        Parametre(Of FrmDElem)("P27", Sub(d)
                                          d.TlbDElem.Items(0).PerformClick()
                                          ' Code qual, saved as QUAL, with coefficient 2 in
                                          ' TxtDElem44. That coefficient doubles the score typed
                                          ' in the audit.
                                          d.TxtDElem40.Text = "qual"
                                          d.TxtDElem41.Text = "Qualité"
                                          d.TxtDElem44.Text = "2"
                                          d.CmdVA0.PerformClick()
                                      End Sub)
        Dim t = Tiers()
        Try
            t.TlbTiers.Items(0).PerformClick()
            t.TxtTiers0.Text = "FOUR16"
            t.TxtTiers1.Text = "Fournisseur seize"
            ' Quality follow-up must be on. Without it, rating gives message 799, as
            ' S16_SupplierWithoutQualityFollowUpCannotBeRated checks.
            t.ChkQualite.Checked = True
            t.CmdVA0.PerformClick()
            Dim note = ""
            Ui.Answer(Sub(n As FrmNotation)
                          Try
                              Ui.Answer(Sub(e As FrmEditNote)
                                            ' Searches column 0 from row 1 for the QUAL criterion;
                                            ' its score goes in column 2.
                                            Dim r = e.C1FGNote.FindRow("QUAL", 1, 0, True, True, False)
                                            e.C1FGNote.Item(r, 2) = "15"
                                            Ui.Answer(Ui.Reply("cmdVA"), Sub() e.CmdVa0.PerformClick())
                                        End Sub, Sub() n.TlbNotation.Items(0).PerformClick())
                              ' Read while FrmNotation is still open, before the Finally closes
                              ' it.
                              note = n.TxtNote.Text
                          Finally
                              n.Close()
                          End Try
                      End Sub, Sub() t.TlbFct2_Button1.PerformClick())
            ' Trace: score 15 × coefficient 2 = 30 for the audit, and the supplier's 10 + 30 = 40,
            ' shown in TxtNote and stored as points_tiers.
            Assert.Equal("40", note)
            Assert.Equal(30D, Base.Valeur("select note_audit from audits where id_tiers = @p0", "FOUR16"))
            Assert.Equal(40D, Base.Valeur("select points_tiers from tiers where id_tiers = @p0", "FOUR16"))
        Finally
            Fermer(t)
        End Try
    End Sub


    ' S17: a right-click on an order in FrmCommandes and the order menu's first item show the supplier's sheet with its catalogue and contacts.
    <Fact>
    Public Sub S17_SupplierSheetShowsFromOrderMenu()
        ' Seeds a supplier, a part, a catalogue line, a contact and an order. Each grid of the
        ' information sheet then has exactly one data row to read.
        Base.Valeur("insert into tiers (id_tiers, nom_tiers, ville, suiviq, fourni, fabri, transport, points_tiers) values (@p0, @p1, @p2, @p3, @p4, @p3, @p3, @p5)", "FOUR17", "Fournisseur dix-sept", "Lyon", 0, 1, 10)
        Piece("P17", "Filtre")
        Base.Valeur("insert into catalogues (id_tiers, id_piece, prix_cat, ref_tiers) values (@p0, @p1, @p2, @p3)", "FOUR17", "P17", 7.5D, "REF17")
        Base.Valeur("insert into contacts (id_tiers, nom_ct, prenom_ct) values (@p0, @p1, @p2)", "FOUR17", "Leroy", "Anne")
        ' The order is dated current_date - 1 and due at current_date + 9. etat_cde and priorite
        ' both reuse @p2, which is 1.
        Base.Valeur("insert into commandes (n_cde, id_tiers, dcde, dlivrdem, etat_cde, priorite) values (@p0, @p1, current_date - @p2, current_date + @p3, @p2, @p2)", "C17", "FOUR17", 1, 9)
        Principale.CmdPrinci1.PerformClick()
        Principale.CmdPiec2.PerformClick()
        Application.DoEvents()
        Dim c = Ouverte(Of FrmCommandes)()
        Try
            ' Column 1 of the orders grid holds the order number.
            ChoisirLigne(c.C1FGCdes, "C17", 1)
            ' OnMouseDown is protected on Control, so it is invoked by reflection with the right
            ' button at (5, 5). The grid's mouse-down handlers then run as for a real right-click,
            ' which PerformClick cannot produce.
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c.C1FGCdes, {New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)})
            Dim nom = "", ville = "", piece = "", contact = ""
            Ui.Answer(Sub(i As frmInformationTiers)
                          nom = i.TxtTiers1.Text
                          ville = i.TxtTiers4.Text
                          ' Row 1 is the first data row of each grid: the seeded part and contact.
                          piece = CStr(i.C1FGCat.Item(1, 0))
                          contact = CStr(i.C1FGContacts.Item(1, 0))
                          ' Item 0 of the sheet's toolbar.
                          i.TlbTiers.Items(0).PerformClick()
                      End Sub, Sub() CType(c.ContextMenuStrip.Items(0), ToolStripMenuItem).PerformClick())
            Assert.Equal("Fournisseur dix-sept|Lyon|P17|Leroy", String.Join("|", nom, ville, piece, contact))
        Finally
            Fermer(c)
        End Try
    End Sub


    ' S7: moving a branch under another equipment (FrmRechElem as the picker) rewrites the level and path of the branch and of its children.
    <Fact>
    Public Sub S7_EquipmentBranchIsMoved()
        Equipement("S7A", 1, "S7A")
        ' The branch to move is S7B (level 2), with its child S7D (level 3). S7C is a separate
        ' root that becomes the new parent.
        Equipement("S7B", 2, "S7A", "S7B")
        Equipement("S7D", 3, "S7A", "S7B", "S7D")
        Equipement("S7C", 1, "S7C")
        Dim d = Destinations()
        Try
            ' The selected row is the equipment being moved.
            ChoisirLigne(d.C1FGDesti, "S7B")
            Ui.Answer(Sub(r As FrmRechElem)
                          ChoisirLigne(r.C1FGEquip, "S7C")
                          r.CmdVA0.PerformClick()
                      End Sub, Sub() d.TlbMenuElements.Items(8).PerformClick())
            ' S7B stays at level 2 but now under S7C. coalesce turns the null pn3 into "" because
            ' in PostgreSQL a null in || makes the whole result null.
            Assert.Equal("2|S7C|S7B|", Base.Valeur("select niv || @p1 || pn1 || @p1 || pn2 || @p1 || coalesce(pn3, @p2) from elements where id_elem = @p0", "S7B", "|", ""))
            ' The child follows its parent: level 3, path S7C, S7B, S7D.
            Assert.Equal("3|S7C|S7B|S7D", Base.Valeur("select niv || @p1 || pn1 || @p1 || pn2 || @p1 || pn3 from elements where id_elem = @p0", "S7D", "|"))
        Finally
            Fermer(d)
        End Try
    End Sub


    ' S8: a document attached to an equipment through FrmLienFichier is saved and listed; opening it hands the file to the system (here an executable file, which Mono runs itself).
    <Fact>
    Public Sub S8_DocumentIsAttachedAndOpened()
        Equipement("S8A", 1, "S8A")
        Dim doc = Path.Combine(Base.Dossier, "notice8.sh")
        Dim trace = Path.Combine(Base.Dossier, "ouvert8.txt")
        File.Delete(trace)
        ' The first line of the script names the shell that runs it, and vbLf ends its lines. It
        ' writes the trace file, whose path is embedded in its text.
        File.WriteAllText(doc, "#!/bin/sh" & vbLf & "echo ouvert > " & trace & vbLf)
        ' chmod runs and is waited for, so the file is executable before it is attached and
        ' opened.
        Process.Start("chmod", "+x " & doc).WaitForExit()
        Dim d = Destinations()
        Try
            ChoisirLigne(d.C1FGDesti, "S8A")
            Ui.Answer(Sub(l As FrmLienFichier)
                          l.TxtFI0.Text = "Notice"
                          l.TxtFI1.Text = doc
                          l.CmdVA0.PerformClick()
                      End Sub, Sub() d.TlbMaj.Items(0).PerformClick())
            Assert.Equal(doc, Base.Valeur("select nom_fichier from fi_elem where id_elem = @p0 and tf_elem = @p1", "S8A", "Notice"))
            ' Checks that FrmDestinations is enabled again once FrmLienFichier has closed.
            Assert.True(d.Enabled)
            Assert.Equal("Notice", d.LstvFichiers.Items(0).Text)
            ' Focusing the listed document selects the file that TlbMaj item 6 opens.
            d.LstvFichiers.Items(0).Focused = True
            d.TlbMaj.Items(6).PerformClick()
            Dim t0 = Now
            ' The script runs in another process. The test polls every 50 ms, gives up after 5
            ' seconds, and stops as soon as the trace appears.
            Do Until File.Exists(trace) OrElse (Now - t0).TotalSeconds > 5
                Threading.Thread.Sleep(50)
            Loop
            Assert.True(File.Exists(trace))
        Finally
            Fermer(d)
        End Try
    End Sub


    ''' <summary>A one-message SMTP listener on 127.0.0.1: returns its port; the task gives what the client sent.</summary>
    Private Shared Function EcouteSmtp(ByRef recu As Task(Of String)) As Integer
        ' The program keeps the SMTP port in a Short: the listener takes a free port below 32768.
        Dim l As Net.Sockets.TcpListener = Nothing
        ' The first port tried is 20000 + (Id Mod 10000), because Mod binds tighter than +. For
        ' example, an Id of 123456 gives 23456. Ports that are busy throw SocketException and the
        ' next one is tried.
        For port = 20000 + Process.GetCurrentProcess().Id Mod 10000 To 32767
            Try
                l = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, port)
                l.Start()
                Exit For
            Catch ex As Net.Sockets.SocketException
            End Try
        Next
        ' The task goes out through ByRef because the return value is taken by the port. It runs
        ' on a pool thread and serves exactly one client.
        recu = Task.Run(Function()
                            Dim texte As New Text.StringBuilder
                            Try
                                ' Using disposes the writer, reader, stream and client in reverse
                                ' order, ending the session.
                                Using c = l.AcceptTcpClient(), s = c.GetStream(), r As New StreamReader(s), w As New StreamWriter(s)
                                    ' AutoFlush sends each reply at once. Otherwise the client
                                    ' would keep waiting for the 220 greeting or for the next
                                    ' reply.
                                    w.AutoFlush = True
                                    w.Write("220 localhost" & vbCrLf)
                                    ' True between a DATA command and the lone "." line. Body
                                    ' lines in between get no reply; only the dot gets 250.
                                    Dim donnees = False
                                    Do
                                        Dim ligne = r.ReadLine()
                                        ' Nothing from ReadLine means the client closed the
                                        ' connection.
                                        If ligne Is Nothing Then Exit Do
                                        ' Every line is recorded, commands and body alike, so the
                                        ' test can look for the RCPT TO line and the attachment
                                        ' name.
                                        texte.AppendLine(ligne)
                                        If donnees Then
                                            If ligne = "." Then donnees = False : w.Write("250 OK" & vbCrLf)
                                        ElseIf ligne.StartsWith("DATA", StringComparison.OrdinalIgnoreCase) Then
                                            donnees = True : w.Write("354 go" & vbCrLf)
                                        ElseIf ligne.StartsWith("QUIT", StringComparison.OrdinalIgnoreCase) Then
                                            w.Write("221 bye" & vbCrLf) : Exit Do
                                        Else
                                            w.Write("250 OK" & vbCrLf)
                                        End If
                                    Loop
                                End Using
                            Finally
                                ' Stopping in Finally frees the port even when the client drops or
                                ' a write fails.
                                l.Stop()
                            End Try
                            Return texte.ToString()
                        End Function)
        ' Read after Start, so it is the port actually bound.
        Return CType(l.LocalEndpoint, Net.IPEndPoint).Port
    End Function

    ' S14: a supplier's catalogue exported by FrmGenereCatXML is written as XML in the working folder and e-mailed by SMTP (conf_email method 0) to the supplier's address.
    <Fact>
    Public Sub S14_CatalogueIsExportedToXmlAndMailed()
        Dim recu As Task(Of String) = Nothing
        Dim port = EcouteSmtp(recu)
        ' The listener's port and loopback address are written into conf_email before the export
        ' sends anything.
        Base.Valeur("update conf_email set server_smtp = @p1, numportsmtp = @p0", port, "127.0.0.1")
        Base.Valeur("update utilisateurs set email = @p0 where nom = @p1", "ads@example.org", "ADS")
        Dim p2 = Base.Connecter()
        p2.Hide()
        Base.Valeur("insert into tiers (id_tiers, nom_tiers, email, suiviq, fourni, fabri, transport, points_tiers) values (@p0, @p1, @p2, @p3, @p4, @p3, @p3, @p5)", "FOUR14", "Fournisseur quatorze", "four14@example.org", 0, 1, 10)
        Piece("P14", "Vanne")
        ' REF14 is the reference expected in the XML written by the export.
        Base.Valeur("insert into catalogues (id_tiers, id_piece, prix_cat, ref_tiers) values (@p0, @p1, @p2, @p3)", "FOUR14", "P14", 21, "REF14")
        Dim t = Tiers()
        Try
            ' FOUR14 becomes the current supplier whose catalogue is exported.
            ChoisirLigne(t.C1FGTiers, "FOUR14")
            Dim textes As New List(Of String)
            Ui.Answer(Sub(g As FrmGenereCatXML)
                          g.chkMail.Checked = True
                          ' The assertion below expects textes to hold exactly one message,
                          ' LireChaine(865).
                          Ui.Answer(Ui.Reply("CmdOK", textes), Sub() g.CmdVA0.PerformClick())
                          ' The export form may already be closed after validating, so it is
                          ' closed here only when still visible.
                          If g.Visible Then g.Close()
                      End Sub, Sub() t.TlbFct1_Button2.PerformClick())
            Assert.Equal({LireChaine(865)}, textes)
            ' The XML file is named after the supplier id and written in Base.Dossier.
            Dim xml = File.ReadAllText(Path.Combine(Base.Dossier, "FOUR14.xml"))
            Assert.Contains("<ref_tiers>REF14</ref_tiers>", xml)
            Assert.Contains("<emailemetteur>ads@example.org</emailemetteur>", xml)
            ' Waits at most 5 seconds, so a mail that never arrives fails the test instead of
            ' hanging it.
            Assert.True(recu.Wait(5000))
            Assert.Contains("RCPT TO:<four14@example.org>", recu.Result)
            Assert.Contains("FOUR14.xml", recu.Result)
        Finally
            Fermer(t)
        End Try
    End Sub


    ''' <summary>Points the mouse at the cell (row, col) of the grid and clicks it, as a user does.</summary>
    Private Shared Sub CliquerCellule(g As C1.Win.C1FlexGrid.C1FlexGrid, row As Integer, col As Integer)
        ' Finds a protected mouse handler of Control by name, for use through reflection.
        Dim souris = Function(nom As String) GetType(Control).GetMethod(nom, BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Scans the grid in steps of 3 px vertically and 5 px horizontally. Each move updates
        ' MouseRow and MouseCol, and the first point inside the target cell gets a left down and
        ' up there.
        For y = 1 To g.Height - 1 Step 3
            For x = 1 To g.Width - 1 Step 5
                souris("OnMouseMove").Invoke(g, {New MouseEventArgs(MouseButtons.None, 0, x, y, 0)})
                If g.MouseRow = row AndAlso g.MouseCol = col Then
                    souris("OnMouseDown").Invoke(g, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
                    souris("OnMouseUp").Invoke(g, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
                    Return
                End If
            Next
        Next
        ' No scanned point landed in the cell, for example because it is out of view.
        Throw New Exception("cell not found")
    End Sub

    ' S15: a supplier XML catalogue read through FrmLienFichier and fmrImportCatXML: the line ticked by a double-click in column 0 is imported under its upper-cased code, creating the missing part.
    <Fact>
    Public Sub S15_XmlCatalogueIsImported()
        Base.Valeur("insert into tiers (id_tiers, nom_tiers, suiviq, fourni, fabri, transport, points_tiers) values (@p0, @p1, @p2, @p3, @p2, @p2, @p4)", "FOUR15", "Fournisseur quinze", 0, 1, 10)
        ' Two lines are written. The first has a lower-case id, p15, and all fields filled; the
        ' second, P15B, is never ticked.
        File.WriteAllText(Path.Combine(Base.Dossier, "FOUR15.xml"), "<Catalogue><Ligne><ref_tiers>REF15</ref_tiers><id_piece>p15</id_piece><des_piece>Ressort</des_piece><prix_cat>4.25</prix_cat><v_remise>0</v_remise><v_tva>20</v_tva><delai>8</delai></Ligne>" &
                          "<Ligne><ref_tiers>REF15B</ref_tiers><id_piece>P15B</id_piece><des_piece>Non coché</des_piece><prix_cat>1</prix_cat></Ligne></Catalogue>")
        Dim t = Tiers()
        Try
            ChoisirLigne(t.C1FGTiers, "FOUR15")
            Dim catalogue = 0
            ' The FrmLienFichier handler validates without typing anything, then the import form
            ' is worked.
            Ui.Answer(Sub(l As FrmLienFichier) l.CmdVA0.PerformClick(), Sub() t.TlbFct1_Button3.PerformClick(),
                      Sub(i As fmrImportCatXML)
                          ' Creation on lets the import create P15, which does not exist as a part
                          ' yet.
                          i.chkCrea.Checked = True
                          ' The mouse is first placed on cell (1, 0), so the double-click that
                          ' follows ticks the first line only.
                          CliquerCellule(i.C1FGImport, 1, 0)
                          Ui.DoubleClickOn(i.C1FGImport)
                          i.TlbAjout_Button1.PerformClick()
                          ' Data rows of the catalogue grid after the import, header excluded.
                          catalogue = i.C1FGCat.Rows.Count - 1
                          i.TlbButton1.PerformClick()
                      End Sub)
            Assert.Equal(1, catalogue)
            ' string_agg over all of FOUR15's catalogue rows gives "P15" alone. This proves a
            ' single line was imported, under the upper-cased id.
            Assert.Equal("P15", Base.Valeur("select string_agg(id_piece, @p1) from catalogues where id_tiers = @p0", "FOUR15", ","))
            ' Price 4.25 and delay 8 come straight from the first XML line.
            Assert.Equal("REF15|4.25|8", Base.Valeur("select ref_tiers || @p2 || prix_cat || @p2 || delai from catalogues where id_tiers = @p0 and id_piece = @p1", "FOUR15", "P15", "|"))
            Assert.Equal("Ressort", Base.Valeur("select des_piece from pieces where id_piece = @p0", "P15"))
            ' The unticked line's part is not created.
            Assert.Null(Base.Valeur("select id_piece from pieces where id_piece = @p0", "P15B"))
            ' FrmTiers must be enabled again after the import form closes.
            Assert.True(t.Enabled)
        Finally
            Fermer(t)
        End Try
    End Sub



    ' S3 rules (currencies): a renamed currency is carried over to the catalogue lines priced in it; the program's own currency cannot be deleted (message 73); deleting another currency deletes its catalogue lines.
    <Fact>
    Public Sub S3_CurrencyRenameAndDeleteRules()
        Base.Valeur("insert into devises values (@p0, @p1)", "USD", 1.1D)
        Base.Valeur("insert into catalogues (id_tiers, id_piece, prix_cat, devise) values (@p0, @p1, @p2, @p3)", "FOURD", "PD", 3, "USD")
        Dim refus As New List(Of String)
        Parametre(Of FrmDElem)("P5", Sub(d)
                                         ' USD is selected, item 2 switches to modify, and the new
                                         ' code usx goes in TxtDElem5.
                                         d.LstDElem.SelectedItem = "USD"
                                         d.TlbDElem.Items(2).PerformClick()
                                         d.TxtDElem5.Text = "usx"
                                         d.CmdVA0.PerformClick()
                                         ' The program's own currency is selected next for the
                                         ' deletion attempt.
                                         d.LstDElem.SelectedItem = vgDevise
                                         Ui.Answer(Ui.Reply("cmdVA"), Sub() d.TlbDElem.Items(4).PerformClick(), Ui.Reply("CmdOK", refus))
                                     End Sub)
        ' Exactly one message is expected: message 73, the refusal.
        Assert.Equal({LireChaine(73)}, refus)
        Assert.NotNull(Base.Valeur("select id_devise from devises where id_devise = @p0", vgDevise))
        ' The catalogue line priced in USD now carries USX.
        Assert.Equal("USX", Base.Valeur("select devise from catalogues where id_tiers = @p0", "FOURD"))
        Parametre(Of FrmDElem)("P5", Sub(d)
                                         d.LstDElem.SelectedItem = "USX"
                                         ' The second pass deletes USX itself; its catalogue line
                                         ' for FOURD must go with it.
                                         Ui.Answer(Ui.Reply("cmdVA"), Sub() d.TlbDElem.Items(4).PerformClick())
                                     End Sub)
        Assert.Null(Base.Valeur("select id_devise from devises where id_devise = @p0", "USX"))
        Assert.Null(Base.Valeur("select id_piece from catalogues where id_tiers = @p0", "FOURD"))
        Fermer()
    End Sub

    ' S3 rules (frequencies): a frequency typed in months is stored with its length in days (x30); deleting it clears it from the parts that used it.
    <Fact>
    Public Sub S3_FrequencyInMonthsAndItsDeletion()
        Parametre(Of FrmDElem)("P8", Sub(d)
                                         d.TlbDElem.Items(0).PerformClick()
                                         d.TxtDElem9.Text = "trimestre"
                                         ' Value 3, with RdbFreq2 choosing months. The code
                                         ' trimestre is saved as TRIMESTRE.
                                         d.TxtDElem10.Text = "3"
                                         d.RdbFreq2.Checked = True
                                         d.CmdVA0.PerformClick()
                                     End Sub)
        ' Trace: valf 3, type_vf 2 (months), valj 3 × 30 = 90 days.
        Assert.Equal("3|2|90", Base.Valeur("select valf || @p0 || type_vf || @p0 || valj from frequences where id_freq = @p1", "|", "TRIMESTRE"))
        Piece("PF", "Graisse")
        ' The part is linked to the frequency before it is deleted.
        Base.Valeur("update pieces set id_freq = @p0 where id_piece = @p1", "TRIMESTRE", "PF")
        Parametre(Of FrmDElem)("P8", Sub(d)
                                         d.LstDElem.SelectedItem = "TRIMESTRE"
                                         Ui.Answer(Ui.Reply("cmdVA"), Sub() d.TlbDElem.Items(4).PerformClick())
                                     End Sub)
        Assert.Null(Base.Valeur("select id_freq from frequences where id_freq = @p0", "TRIMESTRE"))
        Assert.Null(Base.Valeur("select id_freq from pieces where id_piece = @p0", "PF"))
        Fermer()
    End Sub

    ' S3 error path (rating criteria): a bonus threshold with points that are not a number gives message 26 and saves nothing.
    <Fact>
    Public Sub S3_RatingCriterionWithNonNumericBonusIsRefused()
        Dim textes As New List(Of String)
        Parametre(Of FrmDElem)("P27", Sub(d)
                                          d.TlbDElem.Items(0).PerformClick()
                                          d.TxtDElem40.Text = "delai"
                                          ' A threshold of 12 in TxtDElem16 is valid; "dix" in
                                          ' TxtDElem17 is the points value that is not a number.
                                          d.TxtDElem16.Text = "12"
                                          d.TxtDElem17.Text = "dix"
                                          Ui.Answer(Ui.Reply("CmdOK", textes), Sub() d.CmdVA0.PerformClick())
                                      End Sub)
        Assert.Equal({LireChaine(26)}, textes)
        ' Rating criteria are stored in matieres; DELAI is the id the criterion would have had.
        Assert.Null(Base.Valeur("select id_matiere from matieres where id_matiere = @p0", "DELAI"))
        Fermer()
    End Sub

    ' S6 rules: renaming an equipment carries the new id into its children's paths and its movements; deleting it deletes its whole branch.
    <Fact>
    Public Sub S6_RenameCascadesAndDeleteTakesTheBranch()
        Equipement("R6A", 1, "R6A")
        Equipement("R6B", 2, "R6A", "R6B")
        ' The movement is recorded on R6A, so the rename has to carry over to it.
        Base.Valeur("insert into mvts_pieces (id_piece, date_ev, qte, element) values (@p0, now(), @p1, @p2)", "P6", 1, "R6A")
        Dim d = Destinations()
        Try
            ChoisirLigne(d.C1FGDesti, "R6A")
            ' Item 4 renames the selected equipment; the lower-case r6z is expected back as R6Z.
            d.TlbMenuElements.Items(4).PerformClick()
            d.TxtChEquip0.Text = "r6z"
            d.CmdVA0.PerformClick()
            ' The child R6B keeps its level 2 but its pn1 now reads R6Z.
            Assert.Equal("R6Z|R6B|2", Base.Valeur("select pn1 || @p0 || pn2 || @p0 || niv from elements where id_elem = @p1", "|", "R6B"))
            Assert.Equal("R6Z", Base.Valeur("select element from mvts_pieces where id_piece = @p0", "P6"))
            ' The grid now lists the equipment under its new id, so it is selected again under R6Z
            ' before deleting.
            ChoisirLigne(d.C1FGDesti, "R6Z")
            Ui.Answer(Ui.Reply("cmdVA"), Sub() d.TlbMenuElements.Items(6).PerformClick())
            ' A count of 0 over the old id, the new id and the child proves the whole branch is
            ' gone.
            Assert.Equal(0L, Base.Valeur("select count(*) from elements where id_elem in (@p0, @p1, @p2)", "R6A", "R6Z", "R6B"))
        Finally
            Fermer(d)
        End Try
    End Sub

    ' S6 error path: a new equipment whose secondary code another equipment already has gives message 855 (then 26) and is not saved.
    <Fact>
    Public Sub S6_DuplicateSecondaryCodeIsRefused()
        Equipement("D6A", 1, "D6A")
        ' SEC6 is the secondary code the new equipment will try to reuse.
        Base.Valeur("update elements set id_second = @p0 where id_elem = @p1", "SEC6", "D6A")
        Dim d = Destinations()
        Try
            ChoisirLigne(d.C1FGDesti, "D6A")
            d.TlbMenuElements.Items(0).PerformClick()
            d.TxtChEquip0.Text = "D6B"
            d.TxtChEquip9.Text = "SEC6"
            Dim textes As New List(Of String)
            ' Two messages are expected in order: 855 for the duplicate code, then 26.
            Ui.Answer(Ui.Reply("CmdOK", textes), Sub() d.CmdVA0.PerformClick(), Ui.Reply("CmdOK", textes))
            Assert.Equal({LireChaine(855), LireChaine(26)}, textes)
            Assert.Null(Base.Valeur("select id_elem from elements where id_elem = @p0", "D6B"))
        Finally
            Fermer(d)
        End Try
    End Sub

    ' S7 error path: moving an equipment under one of its own descendants gives message 609 and leaves the tree as it was.
    <Fact>
    Public Sub S7_MoveUnderOwnDescendantIsRefused()
        Equipement("M7A", 1, "M7A")
        Equipement("M7B", 2, "M7A", "M7B")
        Dim d = Destinations()
        Try
            ' M7A is the equipment to move; M7B, its own child, is offered as the new parent.
            ChoisirLigne(d.C1FGDesti, "M7A")
            Dim textes As New List(Of String)
            Ui.Answer(Sub(r As FrmRechElem)
                          ChoisirLigne(r.C1FGEquip, "M7B")
                          r.CmdVA0.PerformClick()
                      End Sub, Sub() d.TlbMenuElements.Items(8).PerformClick(), Ui.Reply("CmdOK", textes))
            Assert.Equal({LireChaine(609)}, textes)
            ' Unchanged: level 1, and pn2 still null, shown as "".
            Assert.Equal("1|M7A|", Base.Valeur("select niv || @p0 || pn1 || @p0 || coalesce(pn2, @p1) from elements where id_elem = @p2", "|", "", "M7A"))
        Finally
            Fermer(d)
        End Try
    End Sub


    ' S10 rules: a renamed manufacturer's parts follow its new code; once it is no longer a manufacturer they lose it; deleting a supplier clears it from its parts too.
    <Fact>
    Public Sub S10_ManufacturerCodeFollowsOrLeavesItsParts()
        Piece("PM10", "Moteur")
        Dim t = Tiers()
        Try
            t.TlbTiers.Items(0).PerformClick()
            t.TxtTiers0.Text = "FAB10"
            ' ChkNature1 marks the new third party as a manufacturer.
            t.ChkNature1.Checked = True
            t.CmdVA0.PerformClick()
            ' The part is linked to FAB10 directly in the database once the manufacturer exists.
            Base.Valeur("update pieces set nom_fab = @p0 where id_piece = @p1", "FAB10", "PM10")
            t.TlbTiers.Items(2).PerformClick()
            ' Renamed through item 2 (modify). The lower-case fab11 is stored as FAB11.
            t.TxtTiers0.Text = "fab11"
            t.CmdVA0.PerformClick()
            Assert.Equal("FAB11", Base.Valeur("select nom_fab from pieces where id_piece = @p0", "PM10"))
            ' No FAB10 row remains, so the rename replaced the id rather than copying it.
            Assert.Null(Base.Valeur("select id_tiers from tiers where id_tiers = @p0", "FAB10"))
            t.TlbTiers.Items(2).PerformClick()
            ' Removing the manufacturer nature is what must clear nom_fab on the part.
            t.ChkNature1.Checked = False
            t.CmdVA0.PerformClick()
            Assert.Null(Base.Valeur("select nom_fab from pieces where id_piece = @p0", "PM10"))
            ' The part is linked again so that the deletion below has something to clear.
            Base.Valeur("update pieces set nom_fab = @p0 where id_piece = @p1", "FAB11", "PM10")
            Ui.Answer(Ui.Reply("cmdVA"), Sub() t.TlbTiers.Items(4).PerformClick())
            Assert.Null(Base.Valeur("select id_tiers from tiers where id_tiers = @p0", "FAB11"))
            Assert.Null(Base.Valeur("select nom_fab from pieces where id_piece = @p0", "PM10"))
        Finally
            Fermer(t)
        End Try
    End Sub

    ' S16 error path: rating a supplier not followed for quality gives message 799 and opens no rating form.
    <Fact>
    Public Sub S16_SupplierWithoutQualityFollowUpCannotBeRated()
        Dim t = Tiers()
        Try
            t.TlbTiers.Items(0).PerformClick()
            t.TxtTiers0.Text = "FOUR16B"
            ' Quality follow-up is left off on purpose: this is the condition that gives message
            ' 799.
            t.ChkQualite.Checked = False
            t.CmdVA0.PerformClick()
            Dim textes As New List(Of String)
            Ui.Answer(Ui.Reply("CmdOK", textes), Sub() t.TlbFct2_Button1.PerformClick())
            Assert.Equal({LireChaine(799)}, textes)
            ' Nothing from Ouverte proves the rating form was never opened.
            Assert.Null(Ouverte(Of FrmNotation)())
        Finally
            Fermer(t)
        End Try
    End Sub

    ' S5 rule: renaming a technician carries the new code over to his part withdrawals and his withdrawals history.
    <Fact>
    Public Sub S5_TechnicianRenameCarriesOverToWithdrawals()
        ' A positional insert into intervenants: id T5A, name Dupont, 1 in the fifth column, nulls
        ' elsewhere.
        Base.Valeur("insert into intervenants values (@p0, @p1, null, null, @p2, null, null, null)", "T5A", "Dupont", 1)
        Base.Valeur("insert into pieces_sorties (id_piece, dh_sortie, qte, id_interv) values (@p0, now(), @p1, @p2)", "P5A", 1, "T5A")
        Base.Valeur("insert into mvts_pieces (id_piece, objet, date_ev, qte, id_interv) values (@p0, @p1, now(), @p2, @p3)", "P5A", "sortie", 1, "T5A")
        Principale.CmdEnvi1.PerformClick()
        Dim i = Ouverte(Of FrmIntervenants)()
        Try
            ChoisirLigne(i.C1FGInterv, "T5A")
            ' TlbInterv item 2 modifies the selected technician; item 0, used in S5, creates one.
            i.TlbInterv.Items(2).PerformClick()
            i.TxtInterv0.Text = "t5b"
            i.CmdVA0.PerformClick()
            Assert.Equal("Dupont", Base.Valeur("select nom_int from intervenants where id_int = @p0", "T5B"))
            ' Both tables that hold the technician's id must show T5B.
            Assert.Equal("T5B", Base.Valeur("select id_interv from pieces_sorties where id_piece = @p0", "P5A"))
            Assert.Equal("T5B", Base.Valeur("select id_interv from mvts_pieces where id_piece = @p0", "P5A"))
        Finally
            Fermer(i)
        End Try
    End Sub

    ' S13 rule: a part already in the supplier's catalogue grid is not added a second time.
    <Fact>
    Public Sub S13_SamePartIsNotAddedTwiceToCatalogue()
        Piece("P13B", "Bague")
        Dim t = Tiers()
        Try
            NouveauTiers(t, "FOUR13B", "Fournisseur treize bis")
            Ui.Answer(Sub(g As FrmChoixGrille)
                          ChoisirLigne(g.C1FGPGene, "P13B")
                          g.__TlbFonctions_1_Button1.PerformClick()
                          ' The same part is added twice; the saved catalogue must still hold a
                          ' single line for it.
                          g.__TlbFonctions_1_Button1.PerformClick()
                          g.CmdVA0.PerformClick()
                      End Sub, Sub() t.TlbFct1_Button1.PerformClick())
            Assert.Equal(1L, Base.Valeur("select count(*) from catalogues where id_tiers = @p0", "FOUR13B"))
        Finally
            Fermer(t)
        End Try
    End Sub

    ' S15 error path: a ticked line for a part that does not exist, with part creation off, is not imported and stays in the grid.
    <Fact>
    Public Sub S15_UnknownPartIsNotImportedWithoutCreation()
        Base.Valeur("insert into tiers (id_tiers, nom_tiers, suiviq, fourni, fabri, transport, points_tiers) values (@p0, @p1, @p2, @p3, @p2, @p2, @p4)", "FOUR15B", "Quinze bis", 0, 1, 10)
        ' A single line for a part that does not exist. chkCrea is not touched, so creation stays
        ' off.
        File.WriteAllText(Path.Combine(Base.Dossier, "FOUR15B.xml"), "<Catalogue><Ligne><id_piece>P15X</id_piece><des_piece>Inconnue</des_piece><prix_cat>2</prix_cat><v_remise>0</v_remise><v_tva>20</v_tva><delai>1</delai></Ligne></Catalogue>")
        Dim t = Tiers()
        Try
            ChoisirLigne(t.C1FGTiers, "FOUR15B")
            Dim reste = 0
            Ui.Answer(Sub(l As FrmLienFichier) l.CmdVA0.PerformClick(), Sub() t.TlbFct1_Button3.PerformClick(),
                      Sub(i As fmrImportCatXML)
                          CliquerCellule(i.C1FGImport, 1, 0)
                          Ui.DoubleClickOn(i.C1FGImport)
                          i.TlbAjout_Button1.PerformClick()
                          ' Data rows left in the import grid after the import attempt; the line
                          ' that was not imported stays.
                          reste = i.C1FGImport.Rows.Count - 1
                          i.TlbButton1.PerformClick()
                      End Sub)
            Assert.Equal(1, reste)
            Assert.Null(Base.Valeur("select id_piece from catalogues where id_tiers = @p0", "FOUR15B"))
            Assert.Null(Base.Valeur("select id_piece from pieces where id_piece = @p0", "P15X"))
        Finally
            Fermer(t)
        End Try
    End Sub


    ''' <summary>Opens the parts form from the menu and shows part id.</summary>
    Private Function Pieces(id As String) As FrmPieces
        Principale.CmdPrinci1.PerformClick()
        Principale.CmdPiec0.PerformClick()
        Application.DoEvents()
        Dim p = Ouverte(Of FrmPieces)()
        ChoisirLigne(p.C1FGPieces, id)
        ' Confirms the click loaded the part in the form before the caller uses it.
        Assert.Equal(id, p.TxtPieces0.Text)
        Return p
    End Function

    ' S9 (where-used): from the parts form, an equipment picked in FrmChoixGrille type 6 is saved as using the part.
    <Fact>
    Public Sub S9_EquipmentIsAddedToWhereUsedOfPart()
        Piece("P9W", "Palier")
        Equipement("S9W", 1, "S9W")
        Dim p = Pieces("P9W")
        Try
            Ui.Answer(Sub(g As FrmChoixGrille)
                          ' The equipment is picked in C1FGEquip. Its new line in C1FGPiEquip is
                          ' row 1, where column 1 takes the quantity.
                          ChoisirLigne(g.C1FGEquip, "S9W")
                          g.__TlbFonctions_1_Button1.PerformClick()
                          g.C1FGPiEquip.Item(1, 1) = "2"
                          g.CmdVA0.PerformClick()
                      End Sub, Sub() p.TlbFct2_Button1.PerformClick())
            Assert.Equal(2D, Base.Valeur("select qte from pieces_elem where id_piece = @p0 and id_elem = @p1", "P9W", "S9W"))
        Finally
            Fermer(p)
        End Try
    End Sub

    ' S13 (suppliers of a part): from the parts form, a supplier picked in FrmChoixGrille type 5 is saved in the catalogue with the program's currency.
    <Fact>
    Public Sub S13_SupplierIsAddedToPartSuppliers()
        Piece("P13S", "Douille")
        Base.Valeur("insert into tiers (id_tiers, nom_tiers, suiviq, fourni, fabri, transport, points_tiers) values (@p0, @p1, @p2, @p3, @p2, @p2, @p4)", "FOUR13S", "Treize S", 0, 1, 10)
        Dim p = Pieces("P13S")
        Try
            Ui.Answer(Sub(g As FrmChoixGrille)
                          ChoisirLigne(g.C1FGFourni, "FOUR13S")
                          g.__TlbFonctions_1_Button1.PerformClick()
                          ' The new supplier line is row 1 of C1FGFoConnus, and column 1 takes the
                          ' price. No currency is typed; vgDevise is expected.
                          g.C1FGFoConnus.Item(1, 1) = "6.5"
                          g.CmdVA0.PerformClick()
                      End Sub, Sub() p.TlbFct1_Button1.PerformClick())
            Assert.Equal("6.5|" & vgDevise, Base.Valeur("select prix_cat || @p0 || devise from catalogues where id_piece = @p1 and id_tiers = @p2", "|", "P13S", "FOUR13S"))
        Finally
            Fermer(p)
        End Try
    End Sub


    ' S16 (print and delete): an audit prints as report 5 for its supplier and date; deleting it brings the supplier's score back to the initial 10.
    <Fact>
    Public Sub S16_AuditPrintsAndItsDeletionResetsTheScore()
        ' Followed for quality (suiviq 1). The points 25 equal the initial 10 plus the seeded
        ' audit's 15.
        Base.Valeur("insert into tiers (id_tiers, nom_tiers, suiviq, fourni, fabri, transport, points_tiers) values (@p0, @p1, @p2, @p2, @p3, @p3, @p4)", "FOUR16P", "Seize P", 1, 0, 25)
        ' The note 15 fills both of the last two columns through @p4.
        Base.Valeur("insert into audits values (@p0, @p1, @p2, @p3, @p4, @p4)", "FOUR16P", #3/4/2026 10:30:00#, "Visite", "ADS", 15)
        ' Set before FrmTiers opens, as in S16_ModifiedAuditReplacesItsScores, the other test that
        ' works a seeded audit.
        vgBoolNotationUtilisee = True
        Dim t = Tiers()
        Try
            ChoisirLigne(t.C1FGTiers, "FOUR16P")
            File.Delete("Impressions.txt")
            Ui.Answer(Sub(n As FrmNotation)
                          ' TlbNotation item 6 prints the current audit and item 4 deletes it.
                          ' Item 2, used elsewhere, modifies it and item 0 creates one.
                          n.TlbNotation.Items(6).PerformClick()
                          Ui.Answer(Ui.Reply("cmdVA"), Sub() n.TlbNotation.Items(4).PerformClick())
                          n.Close()
                      End Sub, Sub() t.TlbFct2_Button1.PerformClick())
            Dim ligne = File.ReadAllLines("Impressions.txt").Last()
            Assert.StartsWith("IdFonction=5" & vbTab, ligne)
            ' The audit's time of day is dropped: the filter matches the supplier and the audit's
            ' day only.
            Assert.Contains("ParamCourt=({audits.id_tiers}=""FOUR16P"" AND {audits.dh_audit}=date(""2026,03,04""))", ligne)
            Assert.Null(Base.Valeur("select objet from audits where id_tiers = @p0", "FOUR16P"))
            ' Trace: 25 - 15 = 10 once the audit is deleted.
            Assert.Equal(10D, Base.Valeur("select points_tiers from tiers where id_tiers = @p0", "FOUR16P"))
        Finally
            Fermer(t)
        End Try
    End Sub


    ' S4 rule: deleting a part family from the tree clears it from the parts that were in it.
    <Fact>
    Public Sub S4_DeletedPartFamilyIsClearedFromParts()
        Base.Valeur("insert into grf_pieces values (@p0, @p1)", "GRD", "Groupe D")
        ' Family FD1 of group GRD, with a null last column.
        Base.Valeur("insert into fpieces values (@p0, @p1, @p2, null)", "GRD", "FD1", "Famille D1")
        Piece("PD4", "Joint D")
        Base.Valeur("update pieces set id_grfp = @p0, id_fp = @p1 where id_piece = @p2", "GRD", "FD1", "PD4")
        Parametre(Of FrmDArboElem)("P6", Sub(a)
                                             ' The family node's key is K2, then K1 and the group
                                             ' id, then the family id.
                                             a.TRVDArbo.SelectedNode = a.TRVDArbo.Nodes.Find("K2K1GRDFD1", True)(0)
                                             Ui.Answer(Ui.Reply("cmdVA"), Sub() a.TlbDElem.Items(6).PerformClick())
                                         End Sub)
        Assert.Null(Base.Valeur("select id_fp from fpieces where id_grfp = @p0", "GRD"))
        Assert.Equal("GRD", Base.Valeur("select id_grfp from grf_pieces where id_grfp = @p0", "GRD"))
        ' Both of the part's columns are null and coalesce to "", leaving only the two separators.
        Assert.Equal("||", Base.Valeur("select coalesce(id_grfp, @p0) || @p1 || coalesce(id_fp, @p0) || @p1 from pieces where id_piece = @p2", "", "|", "PD4"))
        Fermer()
    End Sub


    ' S11 rules: a contact renamed in FrmEditionLigne is updated under its old name; a deleted contact leaves the supplier and its grid.
    <Fact>
    Public Sub S11_ContactIsRenamedThenDeleted()
        Base.Valeur("insert into tiers (id_tiers, nom_tiers, suiviq, fourni, fabri, transport, points_tiers) values (@p0, @p1, @p2, @p3, @p2, @p2, @p4)", "FOUR11B", "Onze bis", 0, 1, 10)
        Base.Valeur("insert into contacts (id_tiers, nom_ct, prenom_ct) values (@p0, @p1, @p2)", "FOUR11B", "Martin", "Luc")
        Dim t = Tiers()
        Try
            ChoisirLigne(t.C1FGTiers, "FOUR11B")
            ' The contact row is selected before item 2 opens it for editing.
            ChoisirLigne(t.C1FGContacts, "Martin")
            Ui.Answer(Sub(e As FrmEditionLigne)
                          e.TxtTaches44.Text = "Moreau"
                          e.CmdVA0.PerformClick()
                      End Sub, Sub() t.TlbContacts.Items(2).PerformClick())
            ' The first name Luc is kept under the new name Moreau.
            Assert.Equal("Luc", Base.Valeur("select prenom_ct from contacts where id_tiers = @p0 and nom_ct = @p1", "FOUR11B", "Moreau"))
            ' Still one contact, so the rename updated the row instead of adding one.
            Assert.Equal(1L, Base.Valeur("select count(*) from contacts where id_tiers = @p0", "FOUR11B"))
            Ui.Answer(Ui.Reply("cmdVA"), Sub() t.TlbContacts.Items(4).PerformClick())
            Assert.Equal(0L, Base.Valeur("select count(*) from contacts where id_tiers = @p0", "FOUR11B"))
            ' Only the header row is left in the contacts grid.
            Assert.Equal(1, t.C1FGContacts.Rows.Count)
        Finally
            Fermer(t)
        End Try
    End Sub


    ' S12 rule: a trade moved back out of the chosen list is taken off the supplier (the list replaces its trades).
    <Fact>
    Public Sub S12_TradeRemovedFromSupplier()
        Base.Valeur("insert into metiers_tiers values (@p0, @p1)", "MT12C", "Peinture")
        Base.Valeur("insert into tiers (id_tiers, nom_tiers, suiviq, fourni, fabri, transport, points_tiers) values (@p0, @p1, @p2, @p3, @p2, @p2, @p4)", "FOUR12B", "Douze bis", 0, 1, 10)
        Base.Valeur("insert into metiers_de values (@p0, @p1)", "FOUR12B", "MT12C")
        Dim t = Tiers()
        Try
            ChoisirLigne(t.C1FGTiers, "FOUR12B")
            Ui.Answer(Sub(m As FrmMetiersTiers)
                          ' Item 0 of the chosen list is MT12C, the supplier's only trade;
                          ' CmdSelect1 moves it back out.
                          m.LstvChoisi.Items(0).Focused = True
                          m.CmdSelect1.PerformClick()
                          m.CmdVA0.PerformClick()
                      End Sub, Sub() t.TlbFct0_Button1.PerformClick())
            ' Validating an empty chosen list leaves the supplier with no trade at all.
            Assert.Equal(0L, Base.Valeur("select count(*) from metiers_de where id_tiers = @p0", "FOUR12B"))
        Finally
            Fermer(t)
        End Try
    End Sub


    ' S10 (search): FrmChercheTiers filtered on part of the town lists only the matching supplier, and choosing it shows it in FrmTiers.
    <Fact>
    Public Sub S10_SupplierIsFoundByTown()
        ' Only FOURGR's town contains "renob"; FOURLI must be filtered out.
        Base.Valeur("insert into tiers (id_tiers, nom_tiers, ville, suiviq, fourni, fabri, transport, points_tiers) values (@p0, @p1, @p2, @p3, @p4, @p3, @p3, @p5), (@p6, @p7, @p8, @p3, @p4, @p3, @p3, @p5)", "FOURGR", "Alpes", "Grenoble", 0, 1, 10, "FOURLI", "Nord", "Lille")
        Dim t = Tiers()
        Try
            Dim trouves As New List(Of String)
            Ui.Answer(Sub(c As FrmChercheTiers)
                          c.TxtChamp.Text = "renob"
                          c.RdbSup0.Checked = True
                          c.RdbFiltre3.Checked = True
                          Ui.ClickOn(c.RdbFiltre3)
                          For r = 1 To c.C1FGTiers.Rows.Count - 1
                              trouves.Add(CStr(c.C1FGTiers.Item(r, 0)))
                          Next
                          ' Row 1 is the only data row left by the filter: FOURGR.
                          c.C1FGTiers.Row = 1
                          c.CmdVA0.PerformClick()
                      End Sub, Sub() t.CmdChTiers.PerformClick())
            Assert.Equal({"FOURGR"}, trouves)
            Assert.Equal("FOURGR", t.TxtTiers0.Text)
            Assert.Equal("Alpes", t.TxtTiers1.Text)
            ' FrmTiers is enabled again after the search form closes.
            Assert.True(t.Enabled)
        Finally
            Fermer(t)
        End Try
    End Sub

    ' S10 (trade filter): the dropped filter holds every trade under its heading, and a click on the last trade's row
    ' lists only that trade's suppliers.
    <Fact>
    Public Sub S10_TradeFilterRowIsPickedByClick()
        For Each mt In {"MTZ1", "MTZ2"}
            Base.Valeur("insert into metiers_tiers values (@p0, @p1)", mt, "Metier " & mt)
        Next
        Base.Valeur("insert into tiers (id_tiers, nom_tiers, suiviq, fourni, fabri, transport, points_tiers) values (@p0, @p1, @p2, @p3, @p2, @p2, @p4)", "FOURZ", "Metier Z", 0, 1, 10)
        ' FOURZ holds only MTZ2, the trade whose row is clicked below.
        Base.Valeur("insert into metiers_de values (@p0, @p1)", "FOURZ", "MTZ2")
        Dim t = Tiers()
        Try
            Dim c = t.C1Cbo_Metiers
            ' Focus and the drop-down are each followed by DoEvents so that the list is open and
            ' laid out before it is measured.
            c.Focus()
            Application.DoEvents()
            c.DroppedDown = True
            Application.DoEvents()
            Dim n = c.ListCount
            ' Compared with every trade in the shared database, sorted by id. This includes trades
            ' seeded by other tests, such as MT12A.
            Assert.Equal(Base.Valeur("select string_agg(id_mt, @p0 order by id_mt) from metiers_tiers", ","),
                         String.Join(",", Enumerable.Range(3, n - 3).Select(Function(i) c.GetItemText(i, 0))))
            ' listbox_ctrl is the private field of ComboBox holding its drop-down list. It is read
            ' by reflection so that the click goes to the list itself.
            Dim liste = CType(GetType(ComboBox).GetField("listbox_ctrl", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(c), Control)
            ' Trace: y is the middle of the last row, the sum of the heights of rows 0 to n - 2
            ' plus half the last. With 10 rows of 15 px, that is 9 × 15 + 7 = 142.
            Dim y = Enumerable.Range(0, n - 1).Sum(Function(i) c.GetItemHeight(i)) + c.GetItemHeight(n - 1) \ 2
            ' The row must lie within the list's visible height, or the click would miss it. The
            ' message shows both values on failure.
            Assert.True(y < liste.ClientSize.Height, "last row at " & y & ", list " & liste.ClientSize.Height & " high")
            Dim clic As New MouseEventArgs(MouseButtons.Left, 1, 20, y, 0)
            ' Down then up on the list at (20, y), as one left click.
            For Each m In {"OnMouseDown", "OnMouseUp"}
                liste.GetType().GetMethod(m, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(liste, {clic})
            Next
            Application.DoEvents()
            Assert.Equal("MTZ2", c.Text)
            ' After the click, the suppliers grid lists FOURZ alone.
            Assert.Equal({"FOURZ"}, Enumerable.Range(1, t.C1FGTiers.Rows.Count - 1).Select(Function(r) CStr(t.C1FGTiers.Item(r, 0))))
        Finally
            Fermer(t)
        End Try
    End Sub

    ' S16 (modify, delete): the audit's criterion MODIF can't be deleted while scored (message 73); the audit modified from
    ' FrmNotation gets its scores replaced and its note recomputed (coefficient 1: score 6 becomes 4, the supplier's score
    ' the initial 10 plus 4), and the window stays open; deleted, its scores go with it.
    <Fact>
    Public Sub S16_ModifiedAuditReplacesItsScores()
        ' The timestamp keys both the audit and its score row.
        Dim audit = New Date(2026, 3, 5, 9, 15, 0)
        ' Coefficient 1, so the audit note equals the score typed.
        Base.Valeur("insert into matieres (id_matiere, des_mat, v_coef) values (@p0, @p1, @p2)", "MODIF", "Modification", 1)
        ' Quality-followed, with points 16: the initial 10 plus the seeded audit's 6.
        Base.Valeur("insert into tiers (id_tiers, nom_tiers, suiviq, fourni, fabri, transport, points_tiers) values (@p0, @p1, @p2, @p2, @p3, @p3, @p4)", "FOUR16M", "Seize M", 1, 0, 16)
        Base.Valeur("insert into audits values (@p0, @p1, @p2, @p3, @p4, @p4)", "FOUR16M", audit, "Visite", "ADS", 6)
        ' A score of 6 on MODIF for this audit makes the criterion in use.
        Base.Valeur("insert into notes_audit values (@p0, @p1, @p2, @p3, @p3, @p4, @p5)", "FOUR16M", audit, "MODIF", 6, "", 1)
        Dim refus As New List(Of String)
        Parametre(Of FrmDElem)("P27", Sub(d)
                                          d.LstDElem.SelectedItem = "MODIF"
                                          ' Tries to delete MODIF while it is scored; refus is
                                          ' expected to receive message 73.
                                          Ui.Answer(Ui.Reply("cmdVA"), Sub() d.TlbDElem.Items(4).PerformClick(), Ui.Reply("CmdOK", refus))
                                      End Sub)
        Assert.Equal({LireChaine(73)}, refus)
        vgBoolNotationUtilisee = True
        Dim t = Tiers()
        Try
            ChoisirLigne(t.C1FGTiers, "FOUR16M")
            Dim etat = ""
            Ui.Answer(Sub(n As FrmNotation)
                          Try
                              Ui.Answer(Sub(e As FrmEditNote)
                                            ' Other criteria of this base are scored 0.
                                            For r = 1 To e.C1FGNote.Rows.Count - 1
                                                ' Every other criterion gets 0, so the audit note is
                                                ' 4 × 1 = 4.
                                                e.C1FGNote.Item(r, 2) = If(CStr(e.C1FGNote.Item(r, 0)) = "MODIF", "4", "0")
                                            Next
                                            Ui.Answer(Ui.Reply("cmdVA"), Sub() e.CmdVa0.PerformClick())
                                        End Sub, Sub() n.TlbNotation.Items(2).PerformClick())
                              ' Expected True|14|1|4|4: still visible, TxtNote 16 - 6 + 4 = 14,
                              ' one audit listed, note_audit 4, and the single MODIF score 4 (the
                              ' old 6 is replaced, not kept beside it).
                              etat = n.Visible & "|" & n.TxtNote.Text & "|" & n.LstvNotation.Items.Count & "|" &
                                  Base.Valeur("select note_audit || @p2 || string_agg(note_saisie::text, @p3) from audits join notes_audit using (id_tiers, dh_audit) where id_tiers = @p0 and id_matiere = @p1 group by note_audit", "FOUR16M", "MODIF", "|", ",")
                              ' The audit is deleted through item 4 while the form is open.
                              Ui.Answer(Ui.Reply("cmdVA"), Sub() n.TlbNotation.Items(4).PerformClick())
                          Finally
                              n.Close()
                          End Try
                      End Sub, Sub() t.TlbFct2_Button1.PerformClick())
            Assert.Equal("True|14|1|4|4", etat)
            ' The audit's scores are gone with it.
            Assert.Equal(0L, Base.Valeur("select count(*) from notes_audit where id_tiers = @p0", "FOUR16M"))
        Finally
            Fermer(t)
            ' The criterion would show in the other audits' edit grids.
            Base.Valeur("delete from matieres where id_matiere = @p0", "MODIF")
        End Try
    End Sub

End Class
