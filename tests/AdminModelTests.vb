Imports System.IO
Imports System.Drawing
Imports Admin_AdStocks
Imports Npgsql

''' <summary>Admin jobs A14-A22: barcode label models (FraMenu6, mod_cb) and print templates (FraMenu7, modeles_imp).</summary>
Public Class AdminModelTests
    Implements IClassFixture(Of AdminDb), IDisposable

    Private Shared cnx As String
    Private ReadOnly mdp As frmMdP
    Private ReadOnly frm As FrmAdmin_AdStocks

    ' Behind the login: the pre-filled administrator (ADS/ADS) and OK on the fixture's database, as the user does.
    Public Sub New(db As AdminDb)
        ' As in a freshly started program, the shared yes/no dialogue hasn't been shown yet.
        Admin_AdStocks.My.MyProject.Forms.FrmDialogue = Nothing
        vgFrmPrincipale = Nothing
        mdp = New frmMdP
        mdp.Show()
        ' A failed login would show a message: closed by Ui.Answer, and the test fails.
        Ui.Answer(Nothing, Sub() mdp.CmdVA0.PerformClick())
        frm = vgFrmPrincipale
        Assert.NotNull(frm)
        Dim hote = NomServeur.Split("/"c)(0).Split(":"c)
        cnx = "Host=" & hote(0) & ";Port=" & hote(1) & ";Database=" & AdminDb.Nom & ";Username=" & NomUser & ";Password=" & PasswordUser
        Sql("delete from mod_cb")
        Sql("delete from modeles_imp")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If frm IsNot Nothing Then frm.Close()
        mdp.Close()
    End Sub

    Private Shared Sub Sql(ordre As String, ParamArray valeurs As Object())
        Using c As New NpgsqlConnection(cnx)
            c.Open()
            Using cmd As New NpgsqlCommand(ordre, c)
                For i = 0 To valeurs.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, valeurs(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Rows of a query (values as parameters @p0, @p1...), each as an array of its values (numbers as Decimal/Short, as PostgreSQL returns them).</summary>
    Private Shared Function Lignes(ordre As String, ParamArray valeurs As Object()) As List(Of Object())
        Dim res As New List(Of Object())
        Using c As New NpgsqlConnection(cnx)
            c.Open()
            Using cmd As New NpgsqlCommand(ordre, c)
                For i = 0 To valeurs.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, valeurs(i))
                Next
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        Dim v(r.FieldCount - 1) As Object
                        r.GetValues(v)
                        res.Add(v)
                    End While
                End Using
            End Using
        End Using
        Return res
    End Function

    ' A model row in mod_cb's column order: id, rg_mod, codif, t_pap, o_pap, nblignes, nbcol, larg_etiq, ht_etiq,
    ' marge_sup, marge_gau, esp_hz, esp_vert, ht_barres, then the seven positions (bars, coded text, id, designation,
    ' reference, address, free field).
    Private Shared Sub Modele(id As String, codif As Short, tPap As Short, oPap As Short, lignes As Short, cols As Short,
                              larg As Decimal, ht As Decimal, Optional positions As Short() = Nothing)
        If positions Is Nothing Then positions = {2, 1, 3, 0, 0, 0, 0}
        Sql("insert into mod_cb values(@p0,@p15,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p16,@p17,@p18,@p19,@p20,@p8,@p9,@p10,@p11,@p12,@p13,@p14)",
            id, codif, tPap, oPap, lignes, cols, larg, ht, positions(0), positions(1), positions(2), positions(3), positions(4), positions(5), positions(6), 1, 10, 5, 2, 3, 15)
    End Sub

    Private Sub OuvrirModelesCB()
        frm.TlbPrincipale.Items(8).PerformClick()
        Assert.True(frm.FraMenu6.Visible)
    End Sub

    ''' <summary>Picks a list item as a click does: focus and selection.</summary>
    Private Sub Choisir(liste As ListView, i As Integer)
        liste.Items(i).Focused = True
        liste.Items(i).Selected = True
    End Sub

    ' ===================== A14-A17: barcode label models =====================

    ' A14: the list holds the models in id order; the first one's fields are shown, picking another shows its own.
    <Fact>
    Public Sub A14_ConsultModels_ListAndFieldsFromMod_cb()
        Modele("ETIQ B", 1, 2, 1, 4, 2, 70, 30.5D)
        Modele("ETIQ A", 0, 1, 0, 8, 3, 63.5D, 33.9D, {1, 0, 2, 3, 0, 0, 4})
        OuvrirModelesCB()
        Assert.Equal({"ETIQ A", "ETIQ B"}, frm.LstvCB.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.Equal("ETIQ A", frm.TxtCB0.Text)
        Assert.Equal({"8", "3", "10", "5", "33.9", "63.5", "3", "2", "15"}, {frm.TxtCB2.Text, frm.TxtCB3.Text, frm.TxtCB4.Text, frm.TxtCB5.Text,
                     frm.TxtCB6.Text, frm.TxtCB7.Text, frm.TxtCB8.Text, frm.TxtCB9.Text, frm.TxtCB10.Text})
        Assert.True(frm.RdbCodif0.Checked)
        Assert.True(frm.RdbOrient0.Checked)
        Assert.Equal(1, frm.CboPapier.SelectedIndex)
        Assert.Equal({True, False, True, True, False, False, True}, {frm.ChkVoir0.Checked, frm.ChkVoir1.Checked, frm.ChkVoir2.Checked,
                     frm.ChkVoir3.Checked, frm.ChkVoir4.Checked, frm.ChkVoir5.Checked, frm.ChkVoir6.Checked})
        Assert.Equal({"1", "", "2", "3", "", "", "4"}, {frm.TxtPosition0.Text, frm.TxtPosition1.Text, frm.TxtPosition2.Text,
                     frm.TxtPosition3.Text, frm.TxtPosition4.Text, frm.TxtPosition5.Text, frm.TxtPosition6.Text})
        Choisir(frm.LstvCB, 1)
        Assert.Equal("ETIQ B", frm.TxtCB0.Text)
        Assert.Equal("30.5", frm.TxtCB6.Text)
        Assert.True(frm.RdbCodif1.Checked)
        Assert.True(frm.RdbOrient1.Checked)
        Assert.Equal(2, frm.CboPapier.SelectedIndex)
        Assert.True(frm._TlbCB_Button3.Enabled And frm._TlbCB_Button5.Enabled And frm._TlbCB_Button7.Enabled)
    End Sub

    ''' <summary>Fills the model form as a user types it: the eleven boxes, paper, orientation, symbology and positions (0 unticks).</summary>
    Private Sub Saisir(valeurs As String(), papier As Integer, paysage As Boolean, code39 As Boolean, positions As Integer())
        Dim boites = {frm.TxtCB0, frm.TxtCB1, frm.TxtCB2, frm.TxtCB3, frm.TxtCB4, frm.TxtCB5, frm.TxtCB6, frm.TxtCB7, frm.TxtCB8, frm.TxtCB9, frm.TxtCB10}
        For i = 0 To 10
            boites(i).Text = valeurs(i)
        Next
        frm.CboPapier.SelectedIndex = papier
        If paysage Then frm.RdbOrient1.Checked = True Else frm.RdbOrient0.Checked = True
        If code39 Then frm.RdbCodif0.Checked = True Else frm.RdbCodif1.Checked = True
        Dim coches = {frm.ChkVoir0, frm.ChkVoir1, frm.ChkVoir2, frm.ChkVoir3, frm.ChkVoir4, frm.ChkVoir5, frm.ChkVoir6}
        Dim rangs = {frm.TxtPosition0, frm.TxtPosition1, frm.TxtPosition2, frm.TxtPosition3, frm.TxtPosition4, frm.TxtPosition5, frm.TxtPosition6}
        For i = 0 To 6
            coches(i).Checked = positions(i) > 0
            rangs(i).Text = If(positions(i) > 0, CStr(positions(i)), "")
        Next
    End Sub

    ' A15: Create empties the form; Validate writes the 21 columns (id trimmed and upper-cased) and lists the new model.
    <Fact>
    Public Sub A15_CreateModel_InsertsRowInMod_cb()
        OuvrirModelesCB()
        Assert.False(frm._TlbCB_Button3.Enabled)
        frm._TlbCB_Button1.PerformClick()
        Assert.True(frm.FraCB0.Enabled And frm.FraCB1.Enabled And frm.CmdVA0.Visible)
        Assert.Equal("", frm.TxtCB0.Text)
        Saisir({" etiq neuve ", "2", "7", "3", "12.5", "6", "35", "70", "1.5", "2.5", "18"}, 0, True, True, {3, 1, 2, 0, 4, 0, 0})
        frm.CmdVA0.PerformClick()
        Dim l = Lignes("select * from mod_cb")
        Assert.Single(l)
        Assert.Equal(New Object() {"ETIQ NEUVE", 2S, 0S, 0S, 1S, 7S, 3S, 70D, 35D, 12.5D, 6D, 2.5D, 1.5D, 18D, 3S, 1S, 2S, 0S, 4S, 0S, 0S}, l(0))
        Assert.Equal("ETIQ NEUVE", frm.LstvCB.Items(0).Text)
        Assert.False(frm.FraCB0.Enabled Or frm.CmdVA0.Visible)
        Assert.True(frm.TlbPrincipale.Enabled And frm.TlbCB.Visible)
    End Sub

    ' A16: Modify keeps the old id to update the row, so the id itself can be renamed with the other fields.
    <Fact>
    Public Sub A16_ModifyModel_UpdatesRowUnderItsOldId()
        Modele("ETIQ A", 1, 1, 0, 8, 3, 63.5D, 33.9D)
        OuvrirModelesCB()
        frm._TlbCB_Button3.PerformClick()
        Assert.True(frm.FraCB0.Enabled)
        frm.TxtCB0.Text = "etiq z"
        frm.TxtCB7.Text = "99"
        frm.RdbCodif0.Checked = True
        frm.CboPapier.SelectedIndex = 3
        frm.ChkVoir1.Checked = False
        frm.CmdVA0.PerformClick()
        Dim l = Lignes("select id_modcb, larg_etiq, codif, t_pap, v_cbarres, ht_etiq from mod_cb")
        Assert.Single(l)
        Assert.Equal(New Object() {"ETIQ Z", 99D, 0S, 3S, 0S, 33.9D}, l(0))
        Assert.Equal("ETIQ Z", frm.LstvCB.Items(0).Text)
    End Sub

    ' A17: Delete asks first; yes removes the focused model and shows the first one left.
    <Fact>
    Public Sub A17_DeleteModel_RemovesFocusedRowAfterYes()
        Modele("ETIQ A", 1, 1, 0, 8, 3, 63.5D, 33.9D)
        Modele("ETIQ B", 1, 1, 0, 8, 3, 63.5D, 33.9D)
        OuvrirModelesCB()
        Choisir(frm.LstvCB, 1)
        Ui.Answer(Ui.Reply("CmdOuiNon0"), Sub() frm._TlbCB_Button5.PerformClick())
        Assert.Equal({"ETIQ A"}, Lignes("select id_modcb from mod_cb").Select(Function(r) r(0)))
        Assert.Equal(1, frm.LstvCB.Items.Count)
        Assert.Equal("ETIQ A", frm.TxtCB0.Text)
    End Sub

    ''' <summary>Counts the black runs along the row of bmp that has the most of them (the bars' row).</summary>
    Private Shared Function Barres(bmp As Bitmap) As Integer
        Dim meilleur = 0
        For y = 0 To bmp.Height - 1
            Dim runs = 0, noir = False
            For x = 0 To bmp.Width - 1
                Dim c = bmp.GetPixel(x, y)
                Dim n = c.R < 100 And c.G < 100 And c.B < 100
                If n And Not noir Then runs += 1
                noir = n
            Next
            meilleur = Math.Max(meilleur, runs)
        Next
        Return meilleur
    End Function

    ''' <summary>What the screen shows of ctl once its window has painted.</summary>
    Private Shared Function Ecran(ctl As Control) As Bitmap
        For k = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Next
        Dim bmp As New Bitmap(ctl.Width, ctl.Height)
        Using g = Graphics.FromImage(bmp)
            g.CopyFromScreen(ctl.PointToScreen(Point.Empty), Point.Empty, ctl.Size)
        End Using
        Return bmp
    End Function

    ''' <summary>How many pixels of bmp are colour c.</summary>
    Private Shared Function Points(bmp As Bitmap, c As Color) As Integer
        Dim n = 0
        For x = 0 To bmp.Width - 1
            For y = 0 To bmp.Height - 1
                If bmp.GetPixel(x, y).ToArgb() = c.ToArgb() Then n += 1
            Next
        Next
        Return n
    End Function

    ' A18: the preview shows the on-screen model as a label with its bars drawn, then the sheet with the saved model.
    <Fact>
    Public Sub A18_Preview_DrawsLabelBarsThenSheet()
        Modele("ETIQ A", 1, 1, 0, 7, 3, 63.5D, 33.9D)
        OuvrirModelesCB()
        Dim bmp As Bitmap = Nothing, titre = "", titrePap = "", taille As Size, feuille As Bitmap = Nothing
        Ui.Answer(Sub(f As Form)
                      Dim ctl = CType(f, FrmCBAperCodeBarres).CtlCB
                      titre = f.Text
                      bmp = Ecran(ctl)
                      f.Close()
                  End Sub, Sub() frm._TlbCB_Button7.PerformClick(),
                 Sub(f As Form)
                     titrePap = f.Text
                     Dim pap = f.Controls.Find("PictPapier", True)(0)
                     taille = pap.Size
                     feuille = Ecran(pap)
                     f.Close()
                 End Sub)
        Assert.Equal("ETIQ A", titre)
        ' "ADStocks" in Code 128B: start, 8 characters, check and stop, 3 bars each plus the stop's fourth.
        Assert.Equal(34, Barres(bmp))
        Assert.Equal("ETIQ A", titrePap)
        Assert.Equal(New Size(351, 496), taille)
        ' The sheet: green label outlines and the red margin lines.
        Assert.True(Points(feuille, Color.Green) > 1000)
        Assert.True(Points(feuille, Color.Red) > 300)
    End Sub

    ' ===================== A19-A22: print templates =====================

    Private Sub OuvrirModelesImp()
        frm.TlbPrincipale.Items(9).PerformClick()
        Assert.True(frm.FraMenu7.Visible)
    End Sub

    ''' <summary>Every control inside c.</summary>
    Private Shared Function Tous(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(e) {e}.Concat(Tous(e)))
    End Function

    Private Function Noeud(nom As String) As TreeNode
        Return frm.TrvModImp.Nodes.Find(nom, True)(0)
    End Function

    ' A19: the fixed tree of 5 menus and 16 categories; each template hangs under the category of |num_mod|,
    ' and picking it shows its name, file and option (negative num_mod).
    <Fact>
    Public Sub A19_ConsultTemplates_TreeAndFieldsFromModeles_imp()
        Sql("insert into modeles_imp values(@p0,@p1,@p2),(@p3,@p4,@p5)", "Bon A", "bon_a.rpt", 3, "Relance", "relance.rpt", -22)
        OuvrirModelesImp()
        Assert.Equal(5, frm.TrvModImp.Nodes.Count)
        Assert.Equal(16, frm.TrvModImp.Nodes.Cast(Of TreeNode).Sum(Function(n) n.Nodes.Count))
        Assert.Same(frm.TrvModImp.Nodes(0), frm.TrvModImp.SelectedNode)
        Assert.False(frm._TlbModeles_Button1.Enabled)
        Assert.Equal("M1F1", Noeud("Bon A").Parent.Name)
        Assert.Equal("M5F1", Noeud("Relance").Parent.Name)
        frm.TrvModImp.SelectedNode = Noeud("Relance")
        Assert.Equal({"Relance", "relance.rpt"}, {frm.TxtModImp0.Text, frm.TxtModImp1.Text})
        Assert.True(frm.RdbModImp1.Checked)
        Assert.True(frm._TlbModeles_Button1.Enabled And frm._TlbModeles_Button3.Enabled And frm._TlbModeles_Button5.Enabled)
        frm.TrvModImp.SelectedNode = Noeud("Bon A")
        Assert.Equal({"Bon A", "bon_a.rpt"}, {frm.TxtModImp0.Text, frm.TxtModImp1.Text})
        Assert.True(frm.RdbModImp0.Checked)
    End Sub

    ' A20: on a category, Create empties the fields; Validate inserts the template with the category's number
    ' (negated for the second option) and hangs it under the category.
    <Fact>
    Public Sub A20_AddTemplate_InsertsRowUnderSelectedCategory()
        OuvrirModelesImp()
        frm.TrvModImp.SelectedNode = Noeud("M2F4")
        Assert.True(frm._TlbModeles_Button1.Enabled)
        Assert.False(frm._TlbModeles_Button3.Enabled)
        frm._TlbModeles_Button1.PerformClick()
        Assert.True(frm.FraModImp.Enabled And frm.CmdVA0.Visible)
        frm.TxtModImp0.Text = " Devis long "
        ' The file is picked with the "..." button: its open dialog, file name typed, Open.
        Dim fichier = Path.Combine(Path.GetTempPath(), "devis.rpt")
        File.WriteAllText(fichier, "")
        Ui.Answer(Sub(f As Form)
                      Dim nom = Tous(f).OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) And c.DropDownStyle = ComboBoxStyle.DropDown)
                      nom.Text = fichier
                      Tous(f).OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                  End Sub, Sub() frm.CmdModImp.PerformClick())
        Assert.Equal(fichier, frm.TxtModImp1.Text)
        frm.RdbModImp1.Checked = True
        frm.CmdVA0.PerformClick()
        Assert.Equal(New Object() {"Devis long", fichier, -9D}, Lignes("select * from modeles_imp").Single())
        Assert.Equal("M2F4", Noeud("Devis long").Parent.Name)
        Assert.False(frm.FraModImp.Enabled Or frm.CmdVA0.Visible)
        Assert.True(frm.TrvModImp.Enabled And frm.TlbModeles.Visible)
    End Sub

    ' A21: Modify updates the row found by its old name (name, file and option) and renames the node.
    <Fact>
    Public Sub A21_ModifyTemplate_UpdatesRowUnderItsOldName()
        Sql("insert into modeles_imp values(@p0,@p1,@p2)", "Bon A", "bon_a.rpt", 3)
        OuvrirModelesImp()
        frm.TrvModImp.SelectedNode = Noeud("Bon A")
        frm._TlbModeles_Button3.PerformClick()
        frm.TxtModImp0.Text = "Bon B"
        frm.TxtModImp1.Text = "bon_b.rpt"
        frm.RdbModImp1.Checked = True
        frm.CmdVA0.PerformClick()
        Assert.Equal(New Object() {"Bon B", "bon_b.rpt", -3D}, Lignes("select * from modeles_imp").Single())
        Assert.Equal("Bon B", frm.TrvModImp.SelectedNode.Text)
        Assert.Equal("M1F1", Noeud("Bon B").Parent.Name)
    End Sub

    ' A22: Delete on a template asks first; yes removes the row and the node, and selects its category.
    <Fact>
    Public Sub A22_DeleteTemplate_RemovesRowAndNodeAfterYes()
        Sql("insert into modeles_imp values(@p0,@p1,@p2),(@p3,@p4,@p2)", "Bon A", "bon_a.rpt", 3, "Bon C", "bon_c.rpt")
        OuvrirModelesImp()
        frm.TrvModImp.SelectedNode = Noeud("Bon A")
        Ui.Answer(Ui.Reply("CmdOuiNon0"), Sub() frm._TlbModeles_Button5.PerformClick())
        Assert.Equal({"Bon C"}, Lignes("select modele from modeles_imp").Select(Function(r) r(0)))
        Assert.Empty(frm.TrvModImp.Nodes.Find("Bon A", True))
        Assert.Equal("M1F1", frm.TrvModImp.SelectedNode.Name)
        Assert.Equal("", frm.TxtModImp0.Text)
    End Sub

    ' ===================== rules: label models =====================

    ' Validate checks every box and each ticked position is a number (Message 163) before writing anything.
    <Fact>
    Public Sub CreateModel_NonNumericBoxOrTickedEmptyPosition_Message163_NothingWritten()
        OuvrirModelesCB()
        frm._TlbCB_Button1.PerformClick()
        Saisir({"ETIQ", "1", "7", "trois", "10", "5", "35", "70", "2", "3", "15"}, 1, False, False, {2, 1, 0, 0, 0, 0, 0})
        Dim textes As New List(Of String)
        Ui.Answer(Ui.Reply("CmdOK", textes), Sub() frm.CmdVA0.PerformClick())
        frm.TxtCB3.Text = "3"
        frm.ChkVoir4.Checked = True
        Ui.Answer(Ui.Reply("CmdOK", textes), Sub() frm.CmdVA0.PerformClick())
        Assert.Equal({LireChaine(163), LireChaine(163)}, textes)
        Assert.Empty(Lignes("select * from mod_cb"))
        Assert.True(frm.CmdVA0.Visible And frm.FraCB0.Enabled)
    End Sub

    ' A model id already used: the database refuses the insert, the error is shown and the form stays in edit;
    ' Cancel then shows the saved model again (a paper code above 2 as the last entry).
    <Fact>
    Public Sub CreateModel_ExistingId_ErrorShown_CancelShowsSavedModel()
        Modele("ETIQ A", 1, 5, 0, 7, 3, 63.5D, 33.9D)
        OuvrirModelesCB()
        Assert.Equal(3, frm.CboPapier.SelectedIndex)
        frm._TlbCB_Button1.PerformClick()
        Saisir({" etiq a ", "1", "2", "2", "10", "5", "35", "70", "2", "3", "15"}, 0, False, False, {2, 1, 0, 0, 0, 0, 0})
        Dim titre = ""
        Ui.Answer(Sub(f As Form)
                      titre = f.Text
                      Ui.Click(f, "CmdOK")
                  End Sub, Sub() frm.CmdVA0.PerformClick())
        Assert.Equal(LireChaine(3), titre)
        Assert.Equal(New Object() {7S, 63.5D}, Lignes("select nblignes, larg_etiq from mod_cb").Single())
        Assert.True(frm.CmdVA0.Visible)
        frm.CmdVA1.PerformClick()
        Assert.False(frm.CmdVA0.Visible Or frm.FraCB0.Enabled)
        Assert.Equal({"ETIQ A", "7", "63.5"}, {frm.TxtCB0.Text, frm.TxtCB2.Text, frm.TxtCB7.Text})
        Assert.Equal(3, frm.CboPapier.SelectedIndex)
    End Sub

    ' No keeps the model; deleting the last one empties the form and leaves only Create usable.
    <Fact>
    Public Sub DeleteModel_NoKeepsIt_LastOneGoneLeavesOnlyCreate()
        Modele("ETIQ A", 1, 1, 0, 7, 3, 63.5D, 33.9D)
        OuvrirModelesCB()
        Ui.Answer(Ui.Reply("CmdOuiNon1"), Sub() frm._TlbCB_Button5.PerformClick())
        Assert.Single(Lignes("select * from mod_cb"))
        Ui.Answer(Ui.Reply("CmdOuiNon0"), Sub() frm._TlbCB_Button5.PerformClick())
        Assert.Empty(Lignes("select * from mod_cb"))
        Assert.Equal(0, frm.LstvCB.Items.Count)
        Assert.Equal({"", ""}, {frm.TxtCB0.Text, frm.TxtCB7.Text})
        Assert.Equal(1, frm.CboPapier.SelectedIndex)
        Assert.True(frm._TlbCB_Button1.Enabled)
        Assert.False(frm._TlbCB_Button3.Enabled Or frm._TlbCB_Button5.Enabled Or frm._TlbCB_Button7.Enabled)
    End Sub

    ''' <summary>Previews the focused model, answering nbMessages messages on the way (their texts go to messages): returns
    ''' the label as the screen shows it, and the sheet window's title and picture size.</summary>
    Private Function Apercu(nbMessages As Integer, messages As List(Of String), ByRef titrePap As String, ByRef taille As Size) As Bitmap
        Dim etiq As Bitmap = Nothing, t = "", z As Size
        Dim reponses As New List(Of Action(Of Form)) From {
            Sub(f As Form)
                etiq = Ecran(CType(f, FrmCBAperCodeBarres).CtlCB)
                f.Close()
            End Sub}
        messages.Clear()
        For i = 1 To nbMessages
            reponses.Add(Ui.Reply("CmdOK", messages))
        Next
        reponses.Add(Sub(f As Form)
                         t = f.Text
                         z = f.Controls.Find("PictPapier", True)(0).Size
                         f.Close()
                     End Sub)
        Ui.Answer(reponses(0), Sub() frm._TlbCB_Button7.PerformClick(), reponses.Skip(1).ToArray())
        titrePap = t
        taille = z
        Return etiq
    End Function

    ''' <summary>The longest vertical run of dark pixels in bmp (a bar is as tall as its model says).</summary>
    Private Shared Function TraitVertical(bmp As Bitmap) As Integer
        Dim meilleur = 0
        For x = 0 To bmp.Width - 1
            Dim n = 0
            For y = 0 To bmp.Height - 1
                Dim c = bmp.GetPixel(x, y)
                n = If(c.R < 100 And c.G < 100 And c.B < 100, n + 1, 0)
                meilleur = Math.Max(meilleur, n)
            Next
        Next
        Return meilleur
    End Function

    ' The sheet checks the labels against A5/A4/A3 in the model's orientation (width: Message 167, height: 166,
    ' title left unset); a custom paper size is not checked.
    <Fact>
    Public Sub PreviewSheet_LabelsPastPaperWidthOrHeight_MessageShown_CustomPaperNotChecked()
        Modele("LARGE", 1, 1, 0, 2, 4, 63.5D, 33.9D)
        Modele("HAUTE", 1, 1, 1, 7, 3, 63.5D, 33.9D)
        Modele("PERSO", 1, 3, 0, 20, 9, 63.5D, 33.9D)
        OuvrirModelesCB()
        Dim titre = "", taille As Size, messages As New List(Of String)
        Choisir(frm.LstvCB, 1)
        Apercu(1, messages, titre, taille)
        Assert.Equal({LireChaine(167)}, messages)
        Assert.NotEqual("LARGE", titre)
        Assert.Equal(New Size(351, 496), taille)
        Choisir(frm.LstvCB, 0)
        Apercu(1, messages, titre, taille)
        Assert.Equal({LireChaine(166)}, messages)
        Assert.NotEqual("HAUTE", titre)
        Assert.Equal(New Size(496, 351), taille)
        Choisir(frm.LstvCB, 2)
        Apercu(0, messages, titre, taille)
        Assert.Empty(messages)
        Assert.Equal("PERSO", titre)
    End Sub

    ' The label follows the model: Code 39 gives five bars a character (start and stop included); with the
    ' bars unticked only the texts are drawn, each once.
    <Fact>
    Public Sub PreviewLabel_Code39BarsOrNoBars_AsTheModelSays()
        Modele("C39", 0, 1, 0, 7, 2, 80D, 33.9D)
        Modele("SANS", 1, 1, 0, 7, 3, 63.5D, 33.9D, {0, 1, 2, 0, 0, 0, 0})
        OuvrirModelesCB()
        Dim titre = "", taille As Size, messages As New List(Of String)
        Dim etiq = Apercu(0, messages, titre, taille)
        Assert.Equal(50, Barres(etiq))
        Assert.True(TraitVertical(etiq) >= 50)
        Choisir(frm.LstvCB, 1)
        etiq = Apercu(0, messages, titre, taille)
        Assert.True(TraitVertical(etiq) < 20)
        Assert.True(Barres(etiq) > 0)
        Assert.Equal(2, LignesEncrees(etiq))
    End Sub

    ''' <summary>How many bands of rows holding dark pixels bmp has: one a line of text.</summary>
    Private Shared Function LignesEncrees(bmp As Bitmap) As Integer
        Dim n = 0, avant = False
        For y = 0 To bmp.Height - 1
            Dim encre = False
            For x = 0 To bmp.Width - 1
                Dim c = bmp.GetPixel(x, y)
                If c.R < 100 And c.G < 100 And c.B < 100 Then encre = True
            Next
            If encre And Not avant Then n += 1
            avant = encre
        Next
        Return n
    End Function

    ' ===================== rules: print templates =====================

    ' A name or a file left empty (blanks count as empty) gives Message 84 and writes nothing.
    <Fact>
    Public Sub SaveTemplate_EmptyNameOrFile_Message84_NothingWritten()
        OuvrirModelesImp()
        frm.TrvModImp.SelectedNode = Noeud("M3F1")
        frm._TlbModeles_Button1.PerformClick()
        Dim textes As New List(Of String)
        frm.TxtModImp0.Text = "   "
        frm.TxtModImp1.Text = "a.rpt"
        Ui.Answer(Ui.Reply("CmdOK", textes), Sub() frm.CmdVA0.PerformClick())
        frm.TxtModImp0.Text = "Inventaire"
        frm.TxtModImp1.Text = ""
        Ui.Answer(Ui.Reply("CmdOK", textes), Sub() frm.CmdVA0.PerformClick())
        Assert.Equal({LireChaine(84), LireChaine(84)}, textes)
        Assert.Empty(Lignes("select * from modeles_imp"))
        Assert.True(frm.FraModImp.Enabled And frm.CmdVA0.Visible)
    End Sub

    ' Created from a template node, the new one goes under that template's category; a name already used is
    ' refused (Message 101) on create and on rename, while keeping one's own name needs no check.
    <Fact>
    Public Sub SaveTemplate_ExistingNameRefused_OwnNameKept_CreatedBesideSelectedTemplate()
        Sql("insert into modeles_imp values(@p0,@p1,@p2),(@p3,@p4,@p5)", "Bon A", "bon_a.rpt", 13, "Bon C", "bon_c.rpt", -13)
        OuvrirModelesImp()
        frm.TrvModImp.SelectedNode = Noeud("Bon A")
        frm._TlbModeles_Button1.PerformClick()
        Dim textes As New List(Of String)
        frm.TxtModImp0.Text = "Bon C"
        frm.TxtModImp1.Text = "x.rpt"
        Ui.Answer(Ui.Reply("CmdOK", textes), Sub() frm.CmdVA0.PerformClick())
        frm.TxtModImp0.Text = "Bon D"
        frm.CmdVA0.PerformClick()
        Assert.Equal(New Object() {"Bon D", "x.rpt", 13D}, Lignes("select * from modeles_imp where modele=@p0", "Bon D").Single())
        Assert.Equal("M3F1", Noeud("Bon D").Parent.Name)

        frm.TrvModImp.SelectedNode = Noeud("Bon D")
        frm._TlbModeles_Button3.PerformClick()
        frm.TxtModImp0.Text = "Bon A"
        Ui.Answer(Ui.Reply("CmdOK", textes), Sub() frm.CmdVA0.PerformClick())
        frm.TxtModImp0.Text = "Bon D"
        frm.TxtModImp1.Text = "y.rpt"
        frm.CmdVA0.PerformClick()
        Assert.Equal({LireChaine(101), LireChaine(101)}, textes)
        Assert.Equal({"Bon A|bon_a.rpt", "Bon C|bon_c.rpt", "Bon D|y.rpt"},
                     Lignes("select modele, fichier from modeles_imp order by modele").Select(Function(r) r(0) & "|" & r(1)))
    End Sub

    ' No keeps the template; Cancel during a modify shows the saved values again and writes nothing.
    <Fact>
    Public Sub DeleteNoOrCancelModify_TemplateKept()
        Sql("insert into modeles_imp values(@p0,@p1,@p2)", "Bon A", "bon_a.rpt", 21)
        OuvrirModelesImp()
        frm.TrvModImp.SelectedNode = Noeud("Bon A")
        Ui.Answer(Ui.Reply("CmdOuiNon1"), Sub() frm._TlbModeles_Button5.PerformClick())
        frm._TlbModeles_Button3.PerformClick()
        frm.TxtModImp0.Text = "Autre"
        frm.RdbModImp1.Checked = True
        frm.CmdVA1.PerformClick()
        Assert.Equal(New Object() {"Bon A", "bon_a.rpt", 21D}, Lignes("select * from modeles_imp").Single())
        Assert.Equal("Bon A", frm.TxtModImp0.Text)
        Assert.True(frm.RdbModImp0.Checked)
        Assert.False(frm.FraModImp.Enabled Or frm.CmdVA0.Visible)
        Assert.NotEmpty(frm.TrvModImp.Nodes.Find("Bon A", True))
    End Sub

End Class
