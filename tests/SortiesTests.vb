Imports System.IO
Imports AdStocks

''' <summary>
''' Shared fixture for the withdrawal tests. It inserts each scenario's rows straight into the
''' database, with a suffix on every identifier so that tests sharing the one database never
''' collide.
''' </summary>
Public Class BaseSorties
    Inherits BaseDeTest
    Public Sub New()
        MyBase.New("adstocks_tests_sorties")
    End Sub

    ''' <summary>An equipment E, a stock-managed part P (price 2, default location M/A) with qte in stock at M/A, and P in E's parts list.</summary>
    Public Sub Preparer(suffixe As String, qte As Decimal)
        Valeur("insert into elements(id_elem,des_elem,niv,utilisable) values(@p0,@p1,@p2,@p3)", "E" & suffixe, "Equipement " & suffixe, 0, 1)
        ' The store and location rows are shared by every suffix, so "on conflict do nothing" lets
        ' the second and later calls in one database pass without a duplicate-key error.
        Valeur("insert into magasins values(@p0,null,@p1) on conflict do nothing", "M", "")
        Valeur("insert into ad_stockage values(@p0,@p1,@p2) on conflict do nothing", "M", "A", "")
        Valeur("insert into pieces(id_piece,des_piece,prix,qte_stock,gest_stock,politique,seuil,qt_da,qt_pcde,qt_cde,defmag,defadr,aveclot) values(@p0,@p1,@p3,@p2,@p4,@p5,@p5,@p5,@p5,@p5,@p6,@p7,@p5)", "P" & suffixe, "Piece " & suffixe, qte, 2, 1, 0, "M", "A")
        ' Puts the whole of qte at M/A, so the location's stock and the part's qte_stock agree
        ' from the start. Issue and return tests check both totals.
        Valeur("insert into stock values(@p0,@p2,@p3,@p1)", "P" & suffixe, qte, "M", "A")
        ' Links P to E with the value 1, which is what lets FrmSortiePiecesBS offer P52 as row 1
        ' when a BS is made for E52.
        Valeur("insert into pieces_elem values(@p0,@p1,@p2,@p3)", "P" & suffixe, "E" & suffixe, 1, "")
    End Sub

    ''' <summary>Prepare, then an open BS "BS"+suffixe created today on E with line 1 asking qteBS of P, qsBS of them already issued.</summary>
    Public Sub PreparerBS(suffixe As String, stock As Decimal, qteBS As Decimal, qsBS As Decimal)
        ' Each BS scenario starts from the same equipment and part set-up, so stock is the
        ' quantity at M/A before anything moves.
        Preparer(suffixe, stock)
        ' @p2 is 1 when qsBS > 0 and 0 otherwise. A BS with parts already issued therefore starts
        ' in state 1, which ReturnAll_WithoutAnyLocationWarns expects it to keep. A BS with
        ' nothing issued starts in state 0.
        Valeur("insert into bs values(@p0,@p1,null,@p3,null,current_date,current_date,null,@p4,@p2,null,@p5,null,@p4,@p4,null)", "E" & suffixe, "BS" & suffixe, If(qsBS > 0, 1, 0), "Objet", 0, 1)
        ' The line is number 1 (@p7), and its cost is qsBS × 2, the part's price. For example,
        ' qsBS 4 gives cost 8, the same figure S55 expects after issuing 4. No adr_bs row is
        ' written, so tests that need the issued parts tied to a location insert one themselves.
        Valeur("insert into lignes_bs values(@p0,@p1,@p7,@p2,@p3,@p8,@p4,@p5,current_date,null,null,@p6,null)", "E" & suffixe, "BS" & suffixe, "P" & suffixe, qteBS, qsBS, If(qsBS > 0, 1, 0), qsBS * 2, 1, "Objet")
    End Sub
End Class

''' <summary>
''' UI tests of the withdrawal (BS) and request (DS) screens. Each test prepares rows, drives the
''' real forms by clicking their controls and answering their modals, then checks the database, the
''' grids and the print log.
''' </summary>
Public Class SortiesTests
    Implements IClassFixture(Of BaseSorties)

    Private ReadOnly Base As BaseSorties
    ''' <summary>
    ''' The working directory is captured when the test instance is built, and Fermer sets it back
    ''' so that any change made while the forms run does not carry into the next test.
    ''' </summary>
    Private ReadOnly DossierAvant As String = Directory.GetCurrentDirectory()

    Public Sub New(base As BaseSorties)
        Me.Base = base
    End Sub

    ''' <summary>Runs a step of a modal form on its queue, after a nested modal it opened has ended.</summary>
    Private Shared Sub Apres(f As Form, etape As Action)
        f.BeginInvoke(New MethodInvoker(Sub() etape()))
    End Sub

    ''' <summary>
    ''' Searches all nested containers and takes the first match. A wrong name makes the (0) index
    ''' throw and a wrong type makes the cast throw, so either mistake fails the test at once.
    ''' </summary>
    Private Shared Function Ctl(Of T As Control)(f As Form, nom As String) As T
        Return CType(f.Controls.Find(nom, True)(0), T)
    End Function

    ''' <summary>Clicks the named button of a modal, after checking it is the form expected.</summary>
    Private Shared Function Bouton(forme As String, nom As String) As Action(Of Form)
        Return Sub(f)
                   Assert.Equal(forme, f.Name)
                   Ctl(Of Button)(f, nom).PerformClick()
               End Sub
    End Function

    ''' <summary>Types a quantity in FrmLectNum and confirms.</summary>
    Private Shared Function Nombre(v As String) As Action(Of Form)
        Return Sub(f)
                   Assert.Equal("FrmLectNum", f.Name)
                   Ctl(Of TextBox)(f, "TxtVNum").Text = v
                   Ctl(Of Button)(f, "CmdVA0").PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Oui and Non are the yes and no buttons of the same confirmation form. Note that "cmdVA" and
    ''' "CmdAN" differ in case.
    ''' </summary>
    Private Shared ReadOnly Oui As Action(Of Form) = Bouton("FrmDialogueRes", "cmdVA")
    Private Shared ReadOnly Non As Action(Of Form) = Bouton("FrmDialogueRes", "CmdAN")

    ''' <summary>Answers a message box after checking its text is message n (followed by the detail the caller adds).</summary>
    Private Shared Function Msg(n As Short) As Action(Of Form)
        Return Sub(f)
                   Assert.StartsWith(LireChaine(n), Ctl(Of Control)(f, "TxtMessage").Text)
                   Ctl(Of Button)(f, "CmdOK").PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Kept so that Fermer can hide the main form after each test.
    ''' </summary>
    Private Principale As FrmPrincipale

    ''' <summary>Logs in and opens the BS list from the SORTIES menu.</summary>
    Private Function OuvrirBS() As FrmGestionBS
        vgIdElem = "" ' no equipment chosen earlier: the list opens on all BS
        Principale = Base.Connecter()
        ' CmdPrinci2 followed by CmdAcqui2 is the menu path to the BS list. The order matters,
        ' because the second button belongs to the menu the first one shows.
        Principale.CmdPrinci2.PerformClick()
        Principale.CmdAcqui2.PerformClick()
        ' Lets the form that was just opened finish loading before it is looked up in OpenForms.
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of FrmGestionBS)().Last()
    End Function

    ''' <summary>Selects the BS row of the list whose number is num (as a user clicks it).</summary>
    Private Shared Sub Choisir(g As FrmGestionBS, num As String)
        For r = 1 To g.C1FGBS.Rows.Count - 1
            If CStr(g.C1FGBS.Item(r, 4)) = num Then g.C1FGBS.Row = r : Exit Sub
        Next
        ' When the number is missing, the failure message lists every number in the grid. This
        ' helps when a filter such as the closed-state box hides the BS.
        Assert.Fail(num & " absent de la liste:" & String.Join(",", Enumerable.Range(1, g.C1FGBS.Rows.Count - 1).Select(Function(r) CStr(g.C1FGBS.Item(r, 4)))))
    End Sub

    ''' <summary>Ticks the BS rows whose numbers are given.</summary>
    Private Shared Sub Cocher(g As FrmGestionBS, ParamArray nums() As String)
        For r = 1 To g.C1FGBS.Rows.Count - 1
            If nums.Contains(CStr(g.C1FGBS.Item(r, 4))) Then g.C1FGBS.Item(r, 0) = True
        Next
    End Sub

    ''' <summary>
    ''' Called from every Finally block, so it must cope with a form that never opened (Nothing).
    ''' The main form is hidden rather than closed, and DoEvents lets the closing finish before the
    ''' directory is restored.
    ''' </summary>
    Private Sub Fermer(f As Form)
        If f IsNot Nothing Then f.Close()
        If Principale IsNot Nothing Then Principale.Hide()
        Application.DoEvents()
        Directory.SetCurrentDirectory(DossierAvant)
    End Sub

    ''' <summary>
    ''' Each print appends one line to Impressions.txt. Tests compare the line count before and
    ''' after, and read the last line, which starts with IdFonction=n followed by a tab. A missing
    ''' file counts as zero lines.
    ''' </summary>
    Private Function Impressions() As String()
        Dim fichier = Path.Combine(Base.Dossier, "Impressions.txt")
        Return If(File.Exists(fichier), File.ReadAllLines(fichier), New String() {})
    End Function

    ' S52: a new BS for an equipment, 3 of its part issued from the part's location, then printed.
    <Fact>
    Public Sub S52_NewBSIssuesAPartAndPrints()
        Base.Preparer("52", 10)
        ' The count is taken before acting, so leftover lines from earlier tests in the same
        ' folder do not matter.
        Dim avant = Impressions().Length
        Dim g = OuvrirBS()
        Try
            ' In Ui.Answer, the first handler answers the modal raised by the action passed
            ' second, and the handlers after that answer the modals that follow, in order. Here
            ' FrmCreaBS gets the equipment and object, then FrmSortiePiecesBS adds P52, and
            ' Nombre("3") and Oui answer the quantity and confirmation dialogs.
            Ui.Answer(Sub(f)
                          Assert.Equal("FrmCreaBS", f.Name)
                          Ctl(Of TextBox)(f, "TxtMoDop2").Text = "E52"
                          Ctl(Of TextBox)(f, "TxtMoDop3").Text = "Vidange"
                          Ctl(Of Button)(f, "CmdVa0").PerformClick()
                      End Sub, Sub() g.TlbOTs.Items(0).PerformClick(),
                      Sub(s As FrmSortiePiecesBS)
                          ' Row 1 of C1FGPGene is the equipment's only listed part, the one
                          ' Preparer linked to E52.
                          s.C1FGPGene.Row = 1
                          Assert.Equal("P52", s.C1FGPGene.Item(1, 0))
                          s.__TlbFonctions_1_Button1.PerformClick()
                          ' Two rows means the header plus the one BS line just added.
                          Assert.Equal(2, s.C1FGBS.Rows.Count)
                          ' Leaving the lines panel is posted rather than clicked inline, so that
                          ' it happens only after the add-part click and its dialogs have fully
                          ' returned.
                          Apres(s, Sub() s._TlbLignes_Button1.PerformClick())
                      End Sub,
                      Nombre("3"),
                      Oui)
            Dim bs = CStr(Base.Valeur("select num_bs from bs where id_elem=@p0", "E52"))
            ' The new number is "BS ", today's date as dd/MM/yy, a dash, then the configuration's
            ' dnum_bs counter. It is read back after creation, so the check assumes the counter
            ' then holds the value used for this BS.
            Assert.Equal("BS " & Format(Today, "dd/MM/yy") & "-" & CInt(Base.Valeur("select dnum_bs from configuration")), bs)
            Assert.Equal(1, CInt(Base.Valeur("select etat from bs where id_elem=@p0", "E52")))
            Assert.Equal("Vidange", Base.Valeur("select objet from bs where id_elem=@p0", "E52"))
            Assert.Equal(3D, CDec(Base.Valeur("select qs_bs from lignes_bs where id_elem=@p0 and id_piece=@p1", "E52", "P52")))
            ' Stock was 10 and 3 were issued, so 10 − 3 = 7. The location row and the part's
            ' overall qte_stock must both show 7.
            Assert.Equal(7D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "P52")))
            Assert.Equal(7D, CDec(Base.Valeur("select qte_stock from pieces where id_piece=@p0", "P52")))
            ' The movement is signed from the stock's side: an issue of 3 is recorded as −3
            ' against the BS number.
            Assert.Equal(-3D, CDec(Base.Valeur("select qte from mvts_pieces where id_piece=@p1 and numbs=@p0", bs, "P52")))
            ' The adr_bs row records which location the 3 came from. Return-to-stock relies on it
            ' to know where to put the parts back.
            Assert.Equal(3D, CDec(Base.Valeur("select qte_sort from adr_bs where id_elem=@p0", "E52")))
            Dim lignes = Impressions()
            Assert.Equal(avant + 1, lignes.Length)
            Assert.StartsWith("IdFonction=14" & vbTab, lignes.Last())
            ' ParamCourt is the print's record selection. It pins the report to this BS by both
            ' its number and its equipment.
            Assert.Contains("ParamCourt=({bs.num_bs}=""" & bs & """ and {bs.id_elem}=""E52"")", lignes.Last())
            ' After creation the list selects the new BS.
            Assert.Equal(bs, g.C1FGBS.Item(g.C1FGBS.Row, 4))
        Finally
            Fermer(g)
        End Try
    End Sub

    ' S55: on the lines panel of a BS, a stock-managed line is issued by location (FrmCreaAdrBS, then FrmEditionAdrBS).
    <Fact>
    Public Sub S55_IssueALineByLocation()
        ' Set-up: 10 in stock, a line asking 4 with nothing issued yet.
        Base.PreparerBS("55", 10, 4, 0)
        Dim g = OuvrirBS()
        Try
            Choisir(g, "BS55")
            ' Opens the lines panel of the selected BS, and row 1 of C1FGPieces is its single
            ' line.
            g.CmdLigne.PerformClick()
            g.C1FGPieces.Row = 1
            Ui.Answer(Sub(c As FrmCreaAdrBS)
                          ' The outstanding quantity shown is asked minus issued, 4 − 0 = 4.
                          Assert.Equal("4", c.TxtAdrBS5.Text)
                          ' This button opens FrmEditionAdrBS, which the third handler answers.
                          ' Only after it closes does the posted step check for the new location
                          ' row (header + 1 = 2 rows) and leave.
                          c._TlbFonctions_Button1.PerformClick()
                          Apres(c, Sub()
                                       Assert.Equal(2, c.C1FGAdrBS.Rows.Count)
                                       c.CmdVa1.PerformClick()
                                   End Sub)
                      End Sub, Sub() g._TlbFonctions_Button1.PerformClick(),
                      Sub(e As FrmEditionAdrBS)
                          ' The edition form opens with the M location selected, from the part's
                          ' default location M/A.
                          Assert.Equal("M", e.C1FGSortie.Item(e.C1FGSortie.Row, 1))
                          e.TxtLigne0.Text = "4"
                          e.CmdVa0.PerformClick()
                      End Sub)
            Assert.Equal(4D, CDec(Base.Valeur("select qs_bs from lignes_bs where num_bs=@p0", "BS55")))
            ' Cost is 4 issued × price 2 = 8, and stock goes from 10 to 10 − 4 = 6.
            Assert.Equal(8D, CDec(Base.Valeur("select cout from lignes_bs where num_bs=@p0", "BS55")))
            Assert.Equal(6D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "P55")))
            Assert.Equal(4D, CDec(Base.Valeur("select qte_sort from adr_bs where num_bs=@p0 and id_mag=@p1 and id_adr=@p2", "BS55", "M", "A")))
            ' The BS moves from 0 to state 1 once something is issued on it.
            Assert.Equal(1S, Base.Valeur("select etat from bs where num_bs=@p0", "BS55"))
            ' Column 4 of the lines grid shows the issued quantity, refreshed without reopening
            ' the panel.
            Assert.Equal(4D, CDec(g.C1FGPieces.Item(1, 4)))
        Finally
            Fermer(g)
        End Try
    End Sub

    ' S54: the two ticked BS are modified in turn (FrmCreaBS, then FrmSortiePiecesBS for each).
    <Fact>
    Public Sub S54_ModifyTheTickedBS()
        Base.PreparerBS("54a", 10, 1, 0)
        Base.PreparerBS("54b", 10, 1, 0)
        Dim g = OuvrirBS()
        Try
            ' Both BS are ticked rather than selected, because the modify button works through
            ' every ticked BS in turn.
            Cocher(g, "BS54a", "BS54b")
            ' Sets the object to "Modifie " followed by the BS number shown in TxtMoDop0, so each
            ' BS gets a distinct object that can be checked afterwards.
            Dim modifier As Action(Of Form) = Sub(c As FrmCreaBS)
                                                  c.TxtMoDop3.Text = "Modifie " & c.TxtMoDop0.Text
                                                  c.CmdVa0.PerformClick()
                                              End Sub
            Dim quitter As Action(Of Form) = Sub(f) CType(f, FrmSortiePiecesBS)._TlbLignes_Button1.PerformClick()
            ' The handlers alternate FrmCreaBS and FrmSortiePiecesBS, once per ticked BS, which is
            ' the order the screens open in.
            Ui.Answer(modifier, Sub() g.TlbOTs.Items(4).PerformClick(), quitter, modifier, quitter)
            Assert.Equal("Modifie BS54a", Base.Valeur("select objet from bs where num_bs=@p0", "BS54a"))
            Assert.Equal("Modifie BS54b", Base.Valeur("select objet from bs where num_bs=@p0", "BS54b"))
            Choisir(g, "BS54b")
            ' Column 6 of the list shows the object, so the list must have been refreshed after
            ' the modifications.
            Assert.Equal("Modifie BS54b", g.C1FGBS.Item(g.C1FGBS.Row, 6))
        Finally
            Fermer(g)
        End Try
    End Sub

    ' S58: of two ticked BS, the one with nothing issued is deleted after confirmation; the one with issued parts gives message 189 and stays.
    <Fact>
    Public Sub S58_DeleteTickedBS_OneWithIssuedPartsIsKept()
        ' BS58a has nothing issued and BS58b has 1 of 2 issued.
        Base.PreparerBS("58a", 10, 2, 0)
        Base.PreparerBS("58b", 10, 2, 1)
        Dim g = OuvrirBS()
        Try
            Cocher(g, "BS58a", "BS58b")
            ' The confirmation comes first and deletes BS58a. Message 189 then refuses BS58b
            ' because it has issued parts.
            Ui.Answer(Oui, Sub() g.TlbOTs.Items(10).PerformClick(), Msg(189))
            Assert.Equal(0L, Base.Valeur("select count(*) from bs where num_bs=@p0", "BS58a"))
            ' Deleting a BS removes its lines too, not just the header row.
            Assert.Equal(0L, Base.Valeur("select count(*) from lignes_bs where num_bs=@p0", "BS58a"))
            Assert.Equal(1L, Base.Valeur("select count(*) from bs where num_bs=@p0", "BS58b"))
            ' FindRow returns −1 when no row from 1 on holds the number in column 4, so the
            ' deleted BS has left the grid as well as the table.
            Assert.Equal(-1, g.C1FGBS.FindRow("BS58a", 1, 4, True))
        Finally
            Fermer(g)
        End Try
    End Sub

    ' S59: the current BS is closed (state 2, closing date from its lines, lines closed), then reactivated with the closed filter on.
    <Fact>
    Public Sub S59_CloseThenReactivateABS()
        ' Everything asked is issued (2 of 2), and the line's date is moved 3 days back so the
        ' closing date can be told apart from today.
        Base.PreparerBS("59", 10, 2, 2)
        Base.Valeur("update lignes_bs set ddate=current_date-@p0 where num_bs=@p1", 3, "BS59")
        Dim g = OuvrirBS()
        Try
            Choisir(g, "BS59")
            ' The same toolbar button closes an open BS and reactivates a closed one, each after a
            ' yes.
            Ui.Answer(Oui, Sub() g.TlbOTs.Items(12).PerformClick())
            Assert.Equal(2S, Base.Valeur("select etat from bs where num_bs=@p0", "BS59"))
            ' The closing date is taken from the lines' date, today − 3, and not from the day of
            ' closing.
            Assert.Equal(Today.AddDays(-3), Base.Valeur("select dfin_bs from bs where num_bs=@p0", "BS59"))
            Assert.Equal(2S, Base.Valeur("select etat from lignes_bs where num_bs=@p0", "BS59"))
            ' Closed BS are hidden until the closed-state box is ticked, so without this click
            ' Choisir could not find BS59 to reactivate it.
            Ui.ClickOn(g.ChkEtat2)
            Choisir(g, "BS59")
            Ui.Answer(Oui, Sub() g.TlbOTs.Items(12).PerformClick())
            Assert.Equal(1S, Base.Valeur("select etat from bs where num_bs=@p0", "BS59"))
            Assert.Equal(1S, Base.Valeur("select etat from lignes_bs where num_bs=@p0", "BS59"))
        Finally
            Fermer(g)
        End Try
    End Sub

    ' S56: everything outstanding on the current BS is issued from the part's default location.
    <Fact>
    Public Sub S56_IssueAllOutstanding()
        ' Asks 5 with 1 already issued, so 4 are outstanding.
        Base.PreparerBS("56", 10, 5, 1)
        Dim g = OuvrirBS()
        Try
            Choisir(g, "BS56")
            Ui.Answer(Oui, Sub() g.TlbOTs.Items(6).PerformClick())
            ' After issuing all, the line shows 5 issued, stock falls by only the outstanding 4
            ' (10 − 4 = 6), and one movement of −4 is written.
            Assert.Equal(5D, CDec(Base.Valeur("select qs_bs from lignes_bs where num_bs=@p0", "BS56")))
            Assert.Equal(6D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "P56")))
            Assert.Equal(-4D, CDec(Base.Valeur("select qte from mvts_pieces where numbs=@p0", "BS56")))
            ' Column 3 shows the BS state as text, string 159.
            Assert.Equal(LireChaine(159), g.C1FGBS.Item(g.C1FGBS.Row, 3))
        Finally
            Fermer(g)
        End Try
    End Sub

    ' S57: all the parts issued on the current BS go back to the location they came from; the BS returns to state 0.
    <Fact>
    Public Sub S57_ReturnAllToStock()
        Base.PreparerBS("57", 6, 4, 4)
        Base.Valeur("insert into adr_bs values(@p0,@p1,@p2,@p3,@p4,@p5,current_date,@p6)", "E57", "BS57", 1, "M", "A", 4, 2)
        Dim g = OuvrirBS()
        Try
            Choisir(g, "BS57")
            ' Return all puts each issued quantity back at the location its adr_bs row names: 6 +
            ' 4 = 10.
            Ui.Answer(Oui, Sub() g.TlbOTs.Items(8).PerformClick())
            Assert.Equal(0D, CDec(Base.Valeur("select qs_bs from lignes_bs where num_bs=@p0", "BS57")))
            Assert.Equal(10D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "P57")))
            Assert.Equal(10D, CDec(Base.Valeur("select qte_stock from pieces where id_piece=@p0", "P57")))
            ' The adr_bs rows are removed once their parts are back, and the BS drops to state 0
            ' with nothing issued.
            Assert.Equal(0L, Base.Valeur("select count(*) from adr_bs where num_bs=@p0", "BS57"))
            Assert.Equal(0S, Base.Valeur("select etat from bs where num_bs=@p0", "BS57"))
            ' The return is a movement of type 11 with a positive quantity, 4, the mirror of a
            ' type 10 issue.
            Assert.Equal(4D, CDec(Base.Valeur("select qte from mvts_pieces where numbs=@p0 and typemouv=@p1", "BS57", 11)))
        Finally
            Fermer(g)
        End Try
    End Sub

    ''' <summary>A request (DS) num on E+suffixe in state etat, due in 7 days, asking qte of P+suffixe.</summary>
    Private Sub PreparerDS(suffixe As String, num As String, etat As Short, qte As Decimal)
        Base.Valeur("insert into ds values(@p0,@p1,null,@p3,null,current_date,current_date+@p4,null,null,@p5,null,@p2,null)", "E" & suffixe, num, etat, "Objet DS", 7, 2)
        Base.Valeur("insert into lignes_ds values(@p0,@p1,@p4,@p2,@p3,@p5,@p6,null,null)", "E" & suffixe, num, "P" & suffixe, qte, 1, "Ligne DS", 0)
    End Sub

    ' S51: a request is copied with its lines under a new number, printed, then deleted.
    <Fact>
    Public Sub S51_CopyPrintAndDeleteARequest()
        ' Request DS51 on E51 is created in state 1, asking 3 of P51.
        Base.Preparer("51", 10)
        PreparerDS("51", "DS51", 1, 3)
        Dim avant = Impressions().Length
        vgIdElem = ""
        ' CmdPrinci2 followed by CmdAcqui1 opens the request screen instead of the BS list.
        Principale = Base.Connecter()
        Principale.CmdPrinci2.PerformClick()
        Principale.CmdAcqui1.PerformClick()
        Dim d = Application.OpenForms.OfType(Of FrmDS)().Last()
        Try
            ' Column 1 of C1FGDS holds the request number. The grid click is what loads the
            ' request's details, such as its equipment.
            d.C1FGDS.Row = d.C1FGDS.FindRow("DS51", 1, 1, True)
            Ui.ClickOn(d.C1FGDS)
            Assert.Equal("E51", d.TxtMoDop2.Text)
            ' Starts a copy, then the new number is typed. It is given in lower case, and the
            ' asserts expect it stored and shown in upper case, "DS51 COPIE".
            d.TlbMoDop.Items(4).PerformClick()
            d.TxtMoDop0.Text = "ds51 copie"
            d.CmdVA0.PerformClick()
            Assert.Equal("Objet DS", Base.Valeur("select objet from ds where num_ds=@p0 and id_elem=@p1", "DS51 COPIE", "E51"))
            ' The copy carries the original's object and its line, with quantity 3.
            Assert.Equal(3D, CDec(Base.Valeur("select qte_ds from lignes_ds where num_ds=@p0 and id_piece=@p1", "DS51 COPIE", "P51")))
            Assert.Equal("DS51 COPIE", d.TxtMoDop0.Text)
            ' Two rows means the header plus the copied line.
            Assert.Equal(2, d.C1FGPieces.Rows.Count)
            ' The print is report 15, and ParamCourt selects the copy by equipment and number.
            d.TlbMoDop.Items(8).PerformClick()
            Assert.Equal(avant + 1, Impressions().Length)
            Assert.StartsWith("IdFonction=15" & vbTab, Impressions().Last())
            Assert.Contains("ParamCourt=({ds.id_elem}=""E51"" AND {ds.num_ds}=""DS51 COPIE"")", Impressions().Last())
            ' Deleting after a yes removes the copy's header and lines but leaves the original
            ' DS51.
            Ui.Answer(Oui, Sub() d.TlbMoDop.Items(6).PerformClick())
            Assert.Equal(0L, Base.Valeur("select count(*) from ds where num_ds=@p0", "DS51 COPIE"))
            Assert.Equal(0L, Base.Valeur("select count(*) from lignes_ds where num_ds=@p0", "DS51 COPIE"))
            Assert.Equal(1L, Base.Valeur("select count(*) from ds where num_ds=@p0", "DS51"))
        Finally
            Fermer(d)
        End Try
    End Sub

    ' S53: a BS built from a ticked request: its lines are copied times the coefficient and the request is marked launched.
    <Fact>
    Public Sub S53_NewBSFromATickedRequest()
        ' Request DS53 is created open (state 1), asking 3 of P53.
        Base.Preparer("53", 10)
        PreparerDS("53", "DS53", 1, 3)
        Dim g = OuvrirBS()
        Try
            ' The toolbar action opens FrmRechDS first. Clicking column 0 of the DS53 row, found
            ' in column 2, ticks it, and the assert checks the tick took before validating.
            Ui.Answer(Sub(r As FrmRechDS)
                          r.C1FGDS.Row = r.C1FGDS.FindRow("DS53", 1, 2, True)
                          r.C1FGDS.Col = 0
                          Ui.ClickOn(r.C1FGDS)
                          Assert.True(CBool(r.C1FGDS.Item(r.C1FGDS.Row, 0)))
                          r.CmdVA0.PerformClick()
                      End Sub, Sub() g.TlbOTs.Items(2).PerformClick(),
                      Sub(c As FrmCreaBS)
                          ' FrmCreaBS is prefilled from the ticked request's equipment and object.
                          Assert.Equal("E53", c.TxtMoDop2.Text)
                          Assert.Equal("Objet DS", c.TxtMoDop3.Text)
                          c.CmdVa0.PerformClick()
                      End Sub,
                      Nombre("2"),
                      Sub(f) CType(f, FrmSortiePiecesBS)._TlbLignes_Button1.PerformClick(),
                      Non)
            ' The list is disabled while its dialogs are open, so being enabled again shows the
            ' chain of modals ended.
            Assert.True(g.Enabled) ' usable again once the dialogs it opened are gone
            Assert.Equal("DS53", Base.Valeur("select numds from bs where id_elem=@p0", "E53"))
            ' The BS keeps the request's number, and col11 is set to 2.
            Assert.Equal(2S, Base.Valeur("select col11 from bs where id_elem=@p0", "E53"))
            Assert.Equal(6D, CDec(Base.Valeur("select qte_bs from lignes_bs where id_elem=@p0 and id_piece=@p1", "E53", "P53")))
            ' The request is marked launched, state 2, with today as its launch date.
            Assert.Equal(2S, Base.Valeur("select etat from ds where num_ds=@p0", "DS53"))
            Assert.Equal(Today, Base.Valeur("select dlanc from ds where num_ds=@p0", "DS53"))
        Finally
            Fermer(g)
        End Try
    End Sub

    ' S62: the journal of the two ticked BS is printed with the screen's filters (open and accepted states, dates).
    <Fact>
    Public Sub S62_PrintTheJournalOfTickedBS()
        Base.PreparerBS("62a", 10, 1, 0)
        Base.PreparerBS("62b", 10, 1, 0)
        Dim avant = Impressions().Length
        Dim g = OuvrirBS()
        Try
            Cocher(g, "BS62a", "BS62b")
            g.TlbOTs.Items(16).PerformClick()
            Dim l = Impressions()
            Assert.Equal(avant + 1, l.Length)
            Assert.StartsWith("IdFonction=14" & vbTab, l.Last())
            ' ParamCourt joins one clause per ticked BS with Or, each pinned by number and
            ' equipment. The trailing tab ends the field.
            Assert.Contains("ParamCourt=({bs.num_bs}=""BS62a"" and {bs.id_elem}=""E62a"") Or ({bs.num_bs}=""BS62b"" and {bs.id_elem}=""E62b"") " & vbTab, l.Last())
            ' ParamLong repeats the screen's filters: states 0 and 1, and creation dates between
            ' TxtDate0 and TxtDate1, both written as yyyy,MM,dd.
            Assert.Contains("ParamLong=({bs.etat}=0 or {bs.etat}=1) and ({bs.dcrea_bs} in date (" & Format(CDate(g.TxtDate0.Text), "yyyy,MM,dd") & ") to date (" & Format(CDate(g.TxtDate1.Text), "yyyy,MM,dd") & "))" & vbTab, l.Last())
        Finally
            Fermer(g)
        End Try
    End Sub

    ' S50: the needs planning up to a date gathers the request and the BS still to issue, shows the part, and prints report 13.
    <Fact>
    Public Sub S50_PlanningUpToADate()
        ' The BS is due in 7 days and the request is also due in 7, both inside the 14-day horizon
        ' picked below.
        Base.PreparerBS("50", 10, 2, 0)
        Base.Valeur("update bs set dldem=current_date+@p0 where num_bs=@p1", 7, "BS50")
        PreparerDS("50", "DS50", 1, 3)
        Dim avant = Impressions().Length
        Principale = Base.Connecter()
        Principale.CmdPrinci2.PerformClick()
        ' CmdAcqui0 under the same menu opens the planning screen.
        Principale.CmdAcqui0.PerformClick()
        Dim p = Application.OpenForms.OfType(Of FrmPlanning)().Last()
        Try
            Ui.Answer(Sub(d As FrmLectDate)
                          ' The limit date is entered 14 days ahead, in the form's own date
                          ' format.
                          d.TxtVDate.Text = AfficheDate(0, Today.AddDays(14))
                          d.CmdVA0.PerformClick()
                      End Sub, Sub() p.TlbPlan.Items(0).PerformClick())
            Assert.True(p.Enabled)
            ' Each need is negative: 3 for the request (type 0) and, for the BS (type 1), asked
            ' minus issued, 2 − 0 = 2.
            Assert.Equal(-3D, CDec(Base.Valeur("select qte_mvt from besoins where id_piece=@p0 and type_bes=@p1 and num_doc=@p2", "P50", 0, "DS50")))
            Assert.Equal(-2D, CDec(Base.Valeur("select qte_mvt from besoins where id_piece=@p0 and type_bes=@p1 and num_doc=@p2", "P50", 1, "BS50")))
            Dim limite = CDate(p.TxtDate1.Text)
            ' The entered limit is extended to a Sunday. A date 14 days ahead therefore ends up
            ' between 14 and 20 days ahead, both ends included.
            Assert.Equal(DayOfWeek.Sunday, limite.DayOfWeek)
            Assert.InRange(limite, Today.AddDays(14), Today.AddDays(20))
            ' Column 0 of the needs grid holds the part. The part's row must be selected before
            ' report 13 is printed.
            Dim r = p.C1FGBesoins.FindRow("P50", 1, 0, True)
            Assert.True(r > 0)
            p.C1FGBesoins.Row = r
            p.TlbPlan.Items(4).PerformClick()
            Assert.Equal(avant + 1, Impressions().Length)
            Assert.StartsWith("IdFonction=13" & vbTab, Impressions().Last())
            ' The report's range runs from today to the Sunday limit shown on the screen.
            Assert.Contains("ParamLong=({besoins.dbes} in date (" & Format(Today, "yyyy,MM,dd") & ") to date (" & Format(limite, "yyyy,MM,dd") & "))" & vbTab, Impressions().Last())
        Finally
            Fermer(p)
        End Try
    End Sub

    ''' <summary>Opens the pending withdrawals (FrmImpPieces) from the BS list's toolbar; reponses answer the modals opening meanwhile.</summary>
    Private Function OuvrirSorties(g As FrmGestionBS, ParamArray reponses() As Action(Of Form)) As FrmImpPieces
        Ui.Answer(reponses.FirstOrDefault(), Sub() g.TlbOTs.Items(14).PerformClick(), reponses.Skip(1).ToArray())
        Return Application.OpenForms.OfType(Of FrmImpPieces)().Last()
    End Function

    ' S60: a pending withdrawal, ticked, is posted to its BS: a new BS line issued from its location, and the withdrawal is gone.
    <Fact>
    Public Sub S60_PostATickedWithdrawalToItsBS()
        Base.PreparerBS("60", 10, 1, 0)
        Dim quand = Now.AddHours(-1)
        ' Removes the ticks below one second, e.g. 10:15:42.7 becomes 10:15:42, so the timestamp
        ' written carries whole seconds only.
        quand = quand.AddTicks(-(quand.Ticks Mod TimeSpan.TicksPerSecond))
        ' A pending withdrawal of 2 of P60 from M/A for BS60. The values order differs from the
        ' argument order, since the timestamp is @p1.
        Base.Valeur("insert into pieces_sorties values(@p1,@p0,@p2,@p3,null,@p4,@p5,@p6,@p7)", quand, "P60", "Retrait", 2, "E60", "M", "A", "BS60")
        Dim g = OuvrirBS()
        Dim s As FrmImpPieces = Nothing
        Try
            s = OuvrirSorties(g)
            ' Column 1 holds the part. Clicking column 0 of that row ticks it, which posting
            ' requires (see message 768 below).
            s.C1FGPieces.Row = s.C1FGPieces.FindRow("P60", 1, 1, True)
            s.C1FGPieces.Col = 0
            Ui.ClickOn(s.C1FGPieces)
            Ui.Answer(Oui, Sub() s.TlbPlan.Items(8).PerformClick())
            Assert.Equal(2D, CDec(Base.Valeur("select qs_bs from lignes_bs where num_bs=@p0 and nl_bs=@p1 and id_piece=@p2", "BS60", 2, "P60")))
            Assert.Equal(8D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "P60")))
            Assert.Equal(0L, Base.Valeur("select count(*) from pieces_sorties where id_piece=@p0", "P60"))
            ' The withdrawal leaves both the table and the grid.
            Assert.Equal(-1, s.C1FGPieces.FindRow("P60", 1, 1, True))
        Finally
            Fermer(s)
            Fermer(g)
        End Try
    End Sub

    ' S61: a scanner file is read into the pending withdrawals (part by barcode, equipment by its second id, none when the id is unknown), then kept as AdStocks_CB_<date>.sav.
    <Fact>
    Public Sub S61_ImportAScannerFile()
        ' Two parts with barcodes CB61 and CB61X. Only E61 gets a second id, S61.
        Base.Preparer("61", 10)
        Base.Preparer("61X", 10)
        Base.Valeur("update pieces set cbarres=@p0 where id_piece=@p1", "CB61", "P61")
        Base.Valeur("update pieces set cbarres=@p0 where id_piece=@p1", "CB61X", "P61X")
        Base.Valeur("update elements set id_second=@p0 where id_elem=@p1", "S61", "E61")
        ' The table is emptied so the list opens empty (message 216) and the only rows afterwards
        ' are the imported ones.
        Base.Valeur("delete from pieces_sorties")
        Dim fichier = Path.Combine(Base.Dossier, "AdS_SortiesPieces61.txt")
        ' After a header line, each record is an operator line (id, equipment's second id, date,
        ' time) followed by a barcode line with its quantity. The second record names an id that
        ' matches no equipment.
        File.WriteAllLines(fichier, {"Export AdStocks", "PC_INT61" & vbTab & "S61" & vbTab & Today.ToShortDateString() & vbTab & "10:30:00", "CB61" & vbTab & "2",
                                      "PC_INT61" & vbTab & "INCONNU" & vbTab & Today.ToShortDateString() & vbTab & "11:00:00", "CB61X" & vbTab & "1"})
        ' Earlier .sav copies are removed so that Assert.Single counts only this import's copy.
        For Each f In Directory.GetFiles(Base.Dossier, "AdStocks_CB_*.sav")
            File.Delete(f)
        Next
        Dim g = OuvrirBS()
        Dim s As FrmImpPieces = Nothing
        Try
            s = OuvrirSorties(g, Msg(216))
            Ui.Answer(Sub(i As FrmISCB_AdStocks)
                          i.TxtFichier.Text = fichier
                          i.CmdVA0.PerformClick()
                          ' Posted so that it runs once validation has returned. The form is
                          ' closed only if the import left it open.
                          Apres(i, Sub() If i.Visible Then i.Close())
                      End Sub, Sub() s.TlbPlan.Items(0).PerformClick(),
                      Msg(847))
            Assert.Equal(2D, CDec(Base.Valeur("select qte from pieces_sorties where id_piece=@p0", "P61")))
            ' The operator field PC_INT61 is stored as INT61.
            Assert.Equal("INT61", Base.Valeur("select id_interv from pieces_sorties where id_piece=@p0", "P61"))
            Assert.Equal("E61", Base.Valeur("select element from pieces_sorties where id_piece=@p0", "P61"))
            ' An unknown second id leaves the element empty rather than rejecting the record.
            Assert.Null(Base.Valeur("select element from pieces_sorties where id_piece=@p0", "P61X"))
            ' Today's date plus the 10:30:00 of the record, that is 10.5 hours after midnight.
            Assert.Equal(Today.AddHours(10.5), Base.Valeur("select dh_sortie from pieces_sorties where id_piece=@p0", "P61"))
            ' The scanner file is gone and exactly one dated .sav copy is present.
            Assert.False(File.Exists(fichier))
            Assert.Single(Directory.GetFiles(Base.Dossier, "AdStocks_CB_*.sav"))
            Assert.True(s.C1FGPieces.FindRow("P61", 1, 1, True) > 0)
        Finally
            Fermer(s)
            Fermer(g)
        End Try
    End Sub

    ' S52: an equipment that is not usable is refused (message 402) and, the entry cancelled, no BS is written.
    <Fact>
    Public Sub NewBS_UnusableEquipmentIsRefused()
        Base.Preparer("X", 10)
        ' utilisable is set to 0 after Preparer, which created EX usable.
        Base.Valeur("update elements set utilisable=@p0 where id_elem=@p1", 0, "EX")
        Dim g = OuvrirBS()
        Try
            Ui.Answer(Sub(c As FrmCreaBS)
                          c.TxtMoDop2.Text = "EX"
                          c.CmdVa0.PerformClick()
                          ' Message 402 is answered by the next handler. The posted step then
                          ' cancels the entry so that FrmCreaBS closes without writing.
                          Apres(c, Sub() c.CmdVa1.PerformClick())
                      End Sub, Sub() g.TlbOTs.Items(0).PerformClick(),
                      Msg(402))
            Assert.Equal(0L, Base.Valeur("select count(*) from bs where id_elem=@p0", "EX"))
        Finally
            Fermer(g)
        End Try
    End Sub

    ' S54, S56, S58: a closed BS can be neither issued, modified nor deleted (message 181 each time).
    <Fact>
    Public Sub ClosedBS_IssueModifyAndDeleteGiveMessage181()
        ' Nothing is issued on BSC, and its state is then forced to 2, closed.
        Base.PreparerBS("C", 10, 2, 0)
        Base.Valeur("update bs set etat=@p0 where num_bs=@p1", 2, "BSC")
        Dim g = OuvrirBS()
        Try
            ' The closed-state box must be ticked or BSC would not be listed.
            Ui.ClickOn(g.ChkEtat2)
            Choisir(g, "BSC")
            Ui.Answer(Msg(181), Sub() g.TlbOTs.Items(6).PerformClick())
            Ui.Answer(Msg(181), Sub() g.TlbOTs.Items(4).PerformClick())
            ' BSC is selected again before the delete, so the deletion targets it whatever the
            ' modify attempt left selected.
            Choisir(g, "BSC")
            Ui.Answer(Msg(181), Sub() g.TlbOTs.Items(10).PerformClick())
            Assert.Equal(2S, Base.Valeur("select etat from bs where num_bs=@p0", "BSC"))
            ' Nothing moved: still closed and nothing issued.
            Assert.Equal(0D, CDec(Base.Valeur("select qs_bs from lignes_bs where num_bs=@p0", "BSC")))
        Finally
            Fermer(g)
        End Try
    End Sub

    ' S56: with less in stock than outstanding, what is there is issued, the stock row goes, and message 529 warns.
    <Fact>
    Public Sub IssueAll_ShortStockIssuesWhatIsThereAndWarns()
        ' Only 3 in stock against 5 outstanding.
        Base.PreparerBS("B", 3, 5, 0)
        Dim g = OuvrirBS()
        Try
            Choisir(g, "BSB")
            ' After the yes, what is there (3) is issued and message 529 warns of the shortfall.
            Ui.Answer(Oui, Sub() g.TlbOTs.Items(6).PerformClick(), Msg(529))
            Assert.Equal(3D, CDec(Base.Valeur("select qs_bs from lignes_bs where num_bs=@p0", "BSB")))
            ' A location whose stock reaches 0 loses its stock row entirely, and the part's total
            ' drops to 0.
            Assert.Equal(0L, Base.Valeur("select count(*) from stock where id_piece=@p0", "PB"))
            Assert.Equal(0D, CDec(Base.Valeur("select qte_stock from pieces where id_piece=@p0", "PB")))
        Finally
            Fermer(g)
        End Try
    End Sub

    ' S57: a stock-managed part issued with no location recorded and no default location cannot go back (message 528); the BS keeps its state.
    <Fact>
    Public Sub ReturnAll_WithoutAnyLocationWarns()
        ' Unlike S57, no adr_bs row is inserted, so the 2 issued have no recorded location.
        Base.PreparerBS("G", 10, 2, 2)
        ' With the default location also removed, there is nowhere to return the parts to.
        Base.Valeur("update pieces set defmag=null, defadr=null where id_piece=@p0", "PG")
        Dim g = OuvrirBS()
        Try
            Choisir(g, "BSG")
            Ui.Answer(Oui, Sub() g.TlbOTs.Items(8).PerformClick(), Msg(528))
            Assert.Equal(2D, CDec(Base.Valeur("select qs_bs from lignes_bs where num_bs=@p0", "BSG")))
            Assert.Equal(1S, Base.Valeur("select etat from bs where num_bs=@p0", "BSG"))
            ' The return is refused as a whole: the issued quantity, the BS state and the stock
            ' are all unchanged.
            Assert.Equal(10D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "PG")))
        Finally
            Fermer(g)
        End Try
    End Sub

    ' S60, S61: with no pending withdrawal the list says so (216); posting with nothing ticked gives 768; a missing scanner file gives 848 and nothing is read.
    <Fact>
    Public Sub Withdrawals_EmptyListNothingTickedAndMissingFile()
        Base.Valeur("delete from pieces_sorties")
        Dim g = OuvrirBS()
        Dim s As FrmImpPieces = Nothing
        Try
            ' Message 216 answers the empty list reported as the screen opens.
            s = OuvrirSorties(g, Msg(216))
            ' Posting with nothing ticked stops at message 768.
            Ui.Answer(Msg(768), Sub() s.TlbPlan.Items(8).PerformClick())
            Ui.Answer(Sub(i As FrmISCB_AdStocks)
                          i.TxtFichier.Text = Path.Combine(Base.Dossier, "absent.txt")
                          i.CmdVA0.PerformClick()
                          ' After the missing-file message, the posted step cancels the import
                          ' form.
                          Apres(i, Sub() i.CmdVA1.PerformClick())
                      End Sub, Sub() s.TlbPlan.Items(0).PerformClick(),
                      Msg(848))
            Assert.Equal(0L, Base.Valeur("select count(*) from pieces_sorties"))
            ' One row is the header only.
            Assert.Equal(1, s.C1FGPieces.Rows.Count)
        Finally
            Fermer(s)
            Fermer(g)
        End Try
    End Sub

    ' S52/S54: asking more than the location holds records the line with nothing issued (message 604); the stock is untouched.
    <Fact>
    Public Sub IssuePart_MoreThanTheLocationHoldsIsRecordedUnissued()
        Base.PreparerBS("D", 10, 1, 0)
        Dim g = OuvrirBS()
        Try
            Choisir(g, "BSD")
            ' The modify button opens FrmCreaBS first, which is validated as is, then
            ' FrmSortiePiecesBS, where PD is added again as a new line.
            Ui.Answer(Sub(f) CType(f, FrmCreaBS).CmdVa0.PerformClick(), Sub() g.TlbOTs.Items(4).PerformClick(),
                      Sub(s As FrmSortiePiecesBS)
                          s.C1FGPGene.Row = s.C1FGPGene.FindRow("PD", 1, 0, True)
                          s.__TlbFonctions_1_Button1.PerformClick()
                          Apres(s, Sub() s._TlbLignes_Button1.PerformClick())
                      End Sub,
                      Nombre("15"),
                      Msg(604))
            ' Asking 15 against the 10 at M/A gives message 604. The line is still written as
            ' number 2, asking 15 with 0 issued, in state 0, and the stock stays at 10.
            Assert.Equal(15D, CDec(Base.Valeur("select qte_bs from lignes_bs where num_bs=@p0 and nl_bs=@p1", "BSD", 2)))
            Assert.Equal(0D, CDec(Base.Valeur("select qs_bs from lignes_bs where num_bs=@p0 and nl_bs=@p1", "BSD", 2)))
            Assert.Equal(0S, Base.Valeur("select etat from lignes_bs where num_bs=@p0 and nl_bs=@p1", "BSD", 2))
            Assert.Equal(10D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "PD")))
        Finally
            Fermer(g)
        End Try
    End Sub

    ' S55: issuing more than the chosen location holds is refused (message 238); nothing moves.
    <Fact>
    Public Sub LocationIssue_MoreThanStockIsRefused()
        ' Asks 20 with only 10 in stock.
        Base.PreparerBS("E", 10, 20, 0)
        Dim g = OuvrirBS()
        Try
            Choisir(g, "BSE")
            g.CmdLigne.PerformClick()
            g.C1FGPieces.Row = 1
            Ui.Answer(Sub(c As FrmCreaAdrBS)
                          c._TlbFonctions_Button1.PerformClick()
                          Apres(c, Sub() c.CmdVa1.PerformClick())
                      End Sub, Sub() g._TlbFonctions_Button1.PerformClick(),
                      Sub(e As FrmEditionAdrBS)
                          e.TxtLigne0.Text = "20"
                          e.CmdVa0.PerformClick()
                          ' After message 238 the posted step cancels the edition, and the step
                          ' posted on FrmCreaAdrBS then leaves it. The refusal writes no adr_bs
                          ' row.
                          Apres(e, Sub() e.CmdVa1.PerformClick())
                      End Sub,
                      Msg(238))
            Assert.Equal(0D, CDec(Base.Valeur("select qs_bs from lignes_bs where num_bs=@p0", "BSE")))
            Assert.Equal(10D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "PE")))
            Assert.Equal(0L, Base.Valeur("select count(*) from adr_bs where num_bs=@p0", "BSE"))
        Finally
            Fermer(g)
        End Try
    End Sub

    ' S55: deleting a location row of a line returns its parts there; the line, back to nothing issued, returns to state 0 and so does the BS.
    <Fact>
    Public Sub LocationReturn_PutsThePartsBackAndReopensTheLine()
        Base.PreparerBS("R", 6, 4, 4)
        Base.Valeur("insert into adr_bs values(@p0,@p1,@p2,@p3,@p4,@p5,current_date,@p6)", "ER", "BSR", 1, "M", "A", 4, 2)
        Dim g = OuvrirBS()
        Try
            Choisir(g, "BSR")
            g.CmdLigne.PerformClick()
            g.C1FGPieces.Row = 1
            Ui.Answer(Sub(c As FrmCreaAdrBS)
                          c.C1FGAdrBS.Row = 1
                          ' Deletes the selected location row, which Oui then confirms. Afterwards
                          ' only the header row is left (1).
                          c._TlbFonctions_Button5.PerformClick()
                          Apres(c, Sub()
                                       Assert.Equal(1, c.C1FGAdrBS.Rows.Count)
                                       c.CmdVa1.PerformClick()
                                   End Sub)
                      End Sub, Sub() g._TlbFonctions_Button1.PerformClick(),
                      Oui)
            Assert.Equal(0D, CDec(Base.Valeur("select qs_bs from lignes_bs where num_bs=@p0", "BSR")))
            ' The returned 4 go back to M/A (6 + 4 = 10). With nothing issued, the line's cost
            ' falls to 0 and both the line and the BS go back to state 0.
            Assert.Equal(0D, CDec(Base.Valeur("select cout from lignes_bs where num_bs=@p0", "BSR")))
            Assert.Equal(0S, Base.Valeur("select etat from lignes_bs where num_bs=@p0", "BSR"))
            Assert.Equal(0S, Base.Valeur("select etat from bs where num_bs=@p0", "BSR"))
            Assert.Equal(10D, CDec(Base.Valeur("select qte_stockee from stock where id_piece=@p0", "PR")))
            Assert.Equal(0L, Base.Valeur("select count(*) from adr_bs where num_bs=@p0", "BSR"))
        Finally
            Fermer(g)
        End Try
    End Sub

    ' S51: a copy given the number of an existing request is refused (message 26), nothing is written, and the entry stays open until cancelled.
    <Fact>
    Public Sub RequestCopy_ExistingNumberIsRefused()
        Base.Preparer("K", 10)
        PreparerDS("K", "DSK", 1, 3)
        ' DSK2 already exists with one line of quantity 1.
        PreparerDS("K", "DSK2", 1, 1)
        vgIdElem = ""
        Principale = Base.Connecter()
        Principale.CmdPrinci2.PerformClick()
        Principale.CmdAcqui1.PerformClick()
        Dim d = Application.OpenForms.OfType(Of FrmDS)().Last()
        Try
            d.C1FGDS.Row = d.C1FGDS.FindRow("DSK", 1, 1, True)
            Ui.ClickOn(d.C1FGDS)
            d.TlbMoDop.Items(4).PerformClick()
            d.TxtMoDop0.Text = "DSK2"
            ' Copying DSK under the existing number DSK2 is refused with message 26.
            Ui.Answer(Msg(26), Sub() d.CmdVA0.PerformClick())
            Assert.True(d.CmdVA0.Visible)
            ' DSK2 still has its single line, so nothing from DSK was added to it.
            Assert.Equal(1L, Base.Valeur("select count(*) from lignes_ds where num_ds=@p0", "DSK2"))
            ' The entry stays open (CmdVA0 visible) until CmdVA1 cancels it, which also re-enables
            ' the toolbar.
            d.CmdVA1.PerformClick()
            Assert.False(d.CmdVA0.Visible)
            Assert.True(d.TlbMoDop.Enabled)
        Finally
            Fermer(d)
        End Try
    End Sub

    ' S59: closing a BS launched from a request closes the request too (state 3).
    <Fact>
    Public Sub CloseBSFromARequest_ClosesTheRequest()
        Base.PreparerBS("Q", 10, 1, 1)
        PreparerDS("Q", "DSQ", 2, 1)
        ' The BS is tied to the launched request (state 2) the same way S53's creation left it:
        ' numds and col11 = 2.
        Base.Valeur("update bs set numds=@p0, col11=@p1 where num_bs=@p2", "DSQ", 2, "BSQ")
        Dim g = OuvrirBS()
        Try
            Choisir(g, "BSQ")
            Ui.Answer(Oui, Sub() g.TlbOTs.Items(12).PerformClick())
            Assert.Equal(2S, Base.Valeur("select etat from bs where num_bs=@p0", "BSQ"))
            ' Closing the BS moves the linked request to state 3.
            Assert.Equal(3S, Base.Valeur("select etat from ds where num_ds=@p0", "DSQ"))
            ' With the closed-state box off, the closed BS leaves the list.
            Assert.Equal(-1, g.C1FGBS.FindRow("BSQ", 1, 4, True))
        Finally
            Fermer(g)
        End Try
    End Sub

    ' S55: for a part without stock management the new total issued is typed: more issues the difference at the part's price, less returns it at the line's unit cost.
    <Fact>
    Public Sub LineWithoutStockManagement_TotalTypedIssuesOrReturnsTheDifference()
        ' Zero stock and stock management off, so quantities are typed as totals and no location
        ' is involved.
        Base.PreparerBS("N", 0, 5, 0)
        Base.Valeur("update pieces set gest_stock=@p0 where id_piece=@p1", 0, "PN")
        Dim g = OuvrirBS()
        Try
            Choisir(g, "BSN")
            g.CmdLigne.PerformClick()
            g.C1FGPieces.Row = 1
            ' For such a part, the lines button asks directly for the new issued total instead of
            ' opening the location forms.
            Ui.Answer(Nombre("3"), Sub() g._TlbFonctions_Button1.PerformClick())
            Assert.Equal(3D, CDec(Base.Valeur("select qs_bs from lignes_bs where num_bs=@p0", "BSN")))
            ' Going from 0 to 3 issues the difference, 3, at price 2: cost 6 and a type 10
            ' movement of −3.
            Assert.Equal(6D, CDec(Base.Valeur("select cout from lignes_bs where num_bs=@p0", "BSN")))
            Assert.Equal(-3D, CDec(Base.Valeur("select qte from mvts_pieces where numbs=@p0 and typemouv=@p1", "BSN", 10)))
            ' The row is selected again before the second entry.
            g.C1FGPieces.Row = 1
            Ui.Answer(Nombre("1"), Sub() g._TlbFonctions_Button1.PerformClick())
            Assert.Equal(1D, CDec(Base.Valeur("select qs_bs from lignes_bs where num_bs=@p0", "BSN")))
            Assert.Equal(2D, CDec(Base.Valeur("select cout from lignes_bs where num_bs=@p0", "BSN")))
            ' Going from 3 to 1 returns 2 at the line's unit cost 6 / 3 = 2. The cost drops to 6 −
            ' 4 = 2, and the return is a type 11 movement of +2.
            Assert.Equal(2D, CDec(Base.Valeur("select qte from mvts_pieces where numbs=@p0 and typemouv=@p1", "BSN", 11)))
            Assert.Equal(1D, CDec(g.C1FGPieces.Item(1, 4)))
            Assert.True(g.Enabled)
        Finally
            Fermer(g)
        End Try
    End Sub

    ' D6 through the BS list: the range picked on a double-click of the start date filters the list on the creation date,
    ' and the list takes input again.
    <Fact>
    Public Sub D6_PickedDateRangeFiltersTheList()
        Base.PreparerBS("D6A", 1, 1, 0)
        Base.PreparerBS("D6B", 1, 1, 0)
        ' BSD6A is moved to a creation date 10 days back, while BSD6B keeps today.
        Base.Valeur("update bs set dcrea_bs = @p0 where num_bs = @p1", Today.AddDays(-10), "BSD6A")
        Dim g = OuvrirBS()
        Try
            ' Focus is given to the start date box first, as a user's click would do.
            g.TxtDate0.Focus()
            Ui.Answer(Sub(s)
                          ' The picker form is found by control name, since its type is not used
                          ' here. The start date is set to 5 days back and validated with cmdVA.
                          CType(s.Controls.Find("DateTimePicker1", True)(0), DateTimePicker).Value = Today.AddDays(-5)
                          Ui.Click(s, "cmdVA")
                      End Sub, Sub() Ui.DoubleClickOn(g.TxtDate0))
            ' The numbers in column 4 are read from every data row. BSD6B, created today, must be
            ' listed, and BSD6A, created 10 days ago, must be filtered out.
            Dim nums = Enumerable.Range(1, g.C1FGBS.Rows.Count - 1).Select(Function(r) CStr(g.C1FGBS.Item(r, 4))).ToList()
            Assert.Contains("BSD6B", nums)
            Assert.DoesNotContain("BSD6A", nums)
            Assert.True(g.Enabled)
        Finally
            Fermer(g)
        End Try
    End Sub

End Class
