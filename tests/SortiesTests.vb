Imports System.IO
Imports AdStocks

Public Class BaseSorties
    Inherits BaseDeTest
    Public Sub New()
        MyBase.New("adstocks_tests_sorties")
    End Sub

    ''' <summary>An equipment E, a stock-managed part P (price 2, default location M/A) with qte in stock at M/A, and P in E's parts list.</summary>
    Public Sub Preparer(suffixe As String, qte As Decimal)
        Valeur("insert into elements(id_elem,des_elem,niv,utilisable) values(@p0,@p1,0,1)", "E" & suffixe, "Equipement " & suffixe)
        Valeur("insert into magasins values(@p0,null,'') on conflict do nothing", "M")
        Valeur("insert into ad_stockage values(@p0,@p1,'') on conflict do nothing", "M", "A")
        Valeur("insert into pieces(id_piece,des_piece,prix,qte_stock,gest_stock,politique,seuil,qt_da,qt_pcde,qt_cde,defmag,defadr,aveclot) values(@p0,@p1,2,@p2,1,0,0,0,0,0,'M','A',0)", "P" & suffixe, "Piece " & suffixe, qte)
        Valeur("insert into stock values(@p0,'M','A',@p1)", "P" & suffixe, qte)
        Valeur("insert into pieces_elem values(@p0,@p1,1,'')", "P" & suffixe, "E" & suffixe)
    End Sub
End Class

Public Class SortiesTests
    Implements IClassFixture(Of BaseSorties)

    Private ReadOnly Base As BaseSorties
    Private ReadOnly DossierAvant As String = Directory.GetCurrentDirectory()

    Public Sub New(base As BaseSorties)
        Me.Base = base
    End Sub

    ''' <summary>Runs action while a timer answers each modal form as it opens, in order, with the next of reponses; a modal beyond them is closed and named in the failure.</summary>
    Private Shared Sub Modaux(action As Action, ParamArray reponses() As Action(Of Form))
        Dim vus As New HashSet(Of Form), n = 0, enTrop = "", debut = Now
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso f.Visible AndAlso Not vus.Contains(f) Then
                                       vus.Add(f)
                                       Dim r = If(n < reponses.Length, reponses(n), Nothing)
                                       n += 1
                                       ' Answered from the form's own queue, outside the tick, so a modal it opens is answered in turn.
                                       f.BeginInvoke(New MethodInvoker(Sub()
                                                                           Try
                                                                               If r Is Nothing Then Throw New Exception("en trop")
                                                                               r(f)
                                                                           Catch e As Exception
                                                                               enTrop &= f.Name & ":" & f.Controls.Find("TxtMessage", True).Select(Function(c) c.Text).FirstOrDefault() & " " & e.Message & " | "
                                                                               f.Close()
                                                                           End Try
                                                                       End Sub))
                                       Exit For
                                   End If
                               Next
                               If (Now - debut).TotalSeconds > 20 Then
                                   For Each f In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                                       enTrop &= "bloque:" & f.Name & " | "
                                       f.Close()
                                   Next
                               End If
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Assert.Equal("", enTrop)
        Assert.Equal(reponses.Length, n)
    End Sub

    ''' <summary>Runs a step of a modal form after a nested modal it opened has ended. Mono leaves such a form disabled
    ''' (its own buttons then ignore clicks, and Close does not end its ShowDialog), so it is enabled again first.</summary>
    Private Shared Sub Apres(f As Form, etape As Action)
        f.BeginInvoke(New MethodInvoker(Sub()
                                            f.Enabled = True
                                            etape()
                                        End Sub))
    End Sub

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

    Private Shared ReadOnly Oui As Action(Of Form) = Bouton("FrmDialogueRes", "cmdVA")
    Private Shared ReadOnly Non As Action(Of Form) = Bouton("FrmDialogueRes", "CmdAN")

    ''' <summary>Answers a message box after checking its text is message n.</summary>
    Private Shared Function Msg(n As Short) As Action(Of Form)
        Return Sub(f)
                   Assert.Equal(LireChaine(n), Ctl(Of Control)(f, "TxtMessage").Text)
                   Ctl(Of Button)(f, "CmdOK").PerformClick()
               End Sub
    End Function

    Private Principale As FrmPrincipale

    ''' <summary>Logs in and opens the BS list from the SORTIES menu.</summary>
    Private Function OuvrirBS() As FrmGestionBS
        Principale = Base.Connecter()
        Principale.CmdPrinci2.PerformClick()
        Principale.CmdAcqui2.PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of FrmGestionBS)().Last()
    End Function

    Private Sub Fermer(f As Form)
        If f IsNot Nothing Then f.Close()
        If Principale IsNot Nothing Then Principale.Hide()
        Application.DoEvents()
        Directory.SetCurrentDirectory(DossierAvant)
    End Sub

    Private Function Impressions() As String()
        Dim fichier = Path.Combine(Base.Dossier, "Impressions.txt")
        Return If(File.Exists(fichier), File.ReadAllLines(fichier), New String() {})
    End Function

    ' S52: a new BS for an equipment, 3 of its part issued from the part's location, then printed.
    <Fact>
    Public Sub S52_NewBSIssuesAPartAndPrints()
        Base.Preparer("52", 10)
        Dim avant = Impressions().Length
        Dim g = OuvrirBS()
        Try
            Modaux(Sub() g.TlbOTs.Items(0).PerformClick(),
                   Sub(f)
                       Assert.Equal("FrmCreaBS", f.Name)
                       Ctl(Of TextBox)(f, "TxtMoDop2").Text = "E52"
                       Ctl(Of TextBox)(f, "TxtMoDop3").Text = "Vidange"
                       Ctl(Of Button)(f, "CmdVa0").PerformClick()
                   End Sub,
                   Sub(f)
                       Dim s = CType(f, FrmSortiePiecesBS)
                       s.C1FGPGene.Row = 1
                       Assert.Equal("P52", s.C1FGPGene.Item(1, 0))
                       s.__TlbFonctions_1_Button1.PerformClick()
                       Assert.Equal(2, s.C1FGBS.Rows.Count)
                       Apres(s, Sub() s._TlbLignes_Button1.PerformClick())
                   End Sub,
                   Nombre("3"),
                   Oui)
            Dim bs = CStr(Base.Valeur("select num_bs from bs where id_elem='E52'"))
            Assert.Equal(1, CInt(Base.Valeur("select etat from bs where id_elem='E52'")))
            Assert.Equal("Vidange", Base.Valeur("select objet from bs where id_elem='E52'"))
            Assert.Equal(3D, Base.Valeur("select qs_bs from lignes_bs where id_elem='E52' and id_piece='P52'"))
            Assert.Equal(7D, Base.Valeur("select qte_stockee from stock where id_piece='P52'"))
            Assert.Equal(7D, Base.Valeur("select qte_stock from pieces where id_piece='P52'"))
            Assert.Equal(-3D, Base.Valeur("select qte from mvts_pieces where id_piece='P52' and numbs=@p0", bs))
            Assert.Equal(3D, Base.Valeur("select qte_sort from adr_bs where id_elem='E52'"))
            Dim lignes = Impressions()
            Assert.Equal(avant + 1, lignes.Length)
            Assert.StartsWith("IdFonction=14" & vbTab, lignes.Last())
            Assert.Contains("ParamCourt=({bs.num_bs}=""" & bs & """ and {bs.id_elem}=""E52"")", lignes.Last())
            Assert.Equal(bs, g.C1FGBS.Item(g.C1FGBS.Row, 4))
        Finally
            Fermer(g)
        End Try
    End Sub

End Class
