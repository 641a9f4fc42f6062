Imports System.Drawing
Imports Npgsql
Imports Adm = Admin_AdStocks

''' <summary>Admin jobs A2–A13 driven from the admin window's own controls, checked in the database.</summary>
Public Class AdminJobsTests
    Implements IClassFixture(Of AdminDb), IDisposable

    Private ReadOnly mdp As Adm.frmMdP
    Private ReadOnly admin As Adm.FrmAdmin_AdStocks
    ' Texts of the messages and questions answered.
    Private ReadOnly Textes As New List(Of String)

    ' Each test starts behind the login: the pre-filled administrator (ADS/ADS) and OK, as the user does.
    Public Sub New(db As AdminDb)
        ' As in a freshly started program, the shared yes/no dialogue hasn't been shown yet.
        Adm.My.MyProject.Forms.FrmDialogue = Nothing
        Adm.vgFrmPrincipale = Nothing
        mdp = New Adm.frmMdP
        mdp.Show()
        ' A failed login would show a message: closed by Ui.Answer, and the test fails.
        Ui.Answer(Nothing, Sub() mdp.CmdVA0.PerformClick())
        admin = Adm.vgFrmPrincipale
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If admin IsNot Nothing Then admin.Close()
        mdp.Close()
    End Sub

#Region "Helpers"

    Private Function Cnx() As NpgsqlConnection
        ' The server the login read from AdStocks.ini: host:port/base.
        Dim hote() As String = Adm.NomServeur.Split("/"c)(0).Split(":"c)
        Dim c As New NpgsqlConnection("Host=" & hote(0) & ";Port=" & hote(1) & ";Database=" & AdminDb.Nom &
                                      ";Username=" & Adm.NomUser & ";Password=" & Adm.PasswordUser)
        c.Open()
        Return c
    End Function

    ''' <summary>Runs sql with @p0, @p1... bound to args; returns the first column of the first row (or Nothing).</summary>
    Private Function Sql(requete As String, ParamArray args() As Object) As Object
        Using c As NpgsqlConnection = Cnx(), cmd As New NpgsqlCommand(requete, c)
            For i As Integer = 0 To args.Length - 1
                cmd.Parameters.AddWithValue("p" & i, If(args(i), DBNull.Value))
            Next
            Dim r As Object = cmd.ExecuteScalar()
            Return If(TypeOf r Is DBNull, Nothing, r)
        End Using
    End Function

    Private Function Nombre(requete As String, ParamArray args() As Object) As Long
        Return CLng(Sql(requete, args))
    End Function

    Private Sub Menu(i As Integer)
        admin.TlbPrincipale.Items(i).PerformClick()
    End Sub

    ''' <summary>Picks a user in the list as a click does: focus and selection.</summary>
    Private Sub ChoisirUtil(nom As String, prenom As String)
        For Each it As ListViewItem In admin.LstvUtil.Items
            If it.Text = nom AndAlso it.SubItems(1).Text = prenom Then
                it.Focused = True
                it.Selected = True
                Return
            End If
        Next
        Assert.Fail("user " & nom & " " & prenom & " not listed")
    End Sub

    Private Sub AjouterUtil(id As String, nom As String, prenom As String, mdpUtil As String, droits As String)
        Sql("insert into utilisateurs values(@p0,@p1,@p2,@p3,@p5,@p5,@p4,@p5,@p6,@p7,@p8,@p9,@p5,@p10,@p9)", id, nom, prenom, mdpUtil, droits, 0, "0102", "0607", "x@y.z", 1, 2500)
    End Sub

    Private Function Jour(d As Date) As String
        Return d.ToString(Adm.FormatDateEcr)
    End Function

#End Region

#Region "A2, A3: quit, connection settings"

    ' A2: Cancel on the login closes it without opening the admin window.
    <Fact>
    Public Sub Quitter_AnnulerLogin_FermeSansAdmin()
        Adm.vgFrmPrincipale = Nothing
        Dim login As New Adm.frmMdP
        login.Show()
        login.CmdVA1.PerformClick()
        Assert.True(login.IsDisposed)
        Assert.Null(Adm.vgFrmPrincipale)
    End Sub

    ' A3: the database frame shows the INI's settings; Validate only says so (message 205), Cancel puts typed text back.
    <Fact>
    Public Sub Connexion_AfficheLesReglagesDeLIni()
        Menu(2)
        Menu(0)
        Assert.True(admin.FraMenu0.Visible)
        Assert.Equal(AdminDb.Nom, admin.TxtBdd0.Text)
        Assert.EndsWith("/" & AdminDb.Nom, admin.TxtBdd1.Text)
        Assert.Equal(Adm.NomUser, admin.TxtBdd2.Text)
        Assert.False(admin.CmdBdd.Visible)
        admin.TxtBdd2.Text = "autre"
        Ui.Answer(Ui.Reply("CmdOK", Textes), Sub() admin.CmdVA0.PerformClick())
        Assert.Equal({Adm.LireChaine(205)}, Textes)
        admin.CmdVA1.PerformClick()
        Assert.Equal(Adm.NomUser, admin.TxtBdd2.Text)
    End Sub

#End Region

#Region "A4, A5: purges"

    ' A4: stock history before the date goes (movements, part requests, closed exit slips), in one transaction with the new limit.
    <Fact>
    Public Sub PurgeHistorique_SupprimeAvantLaDate()
        Sql("update configuration set limsuprhisto=@p0", #1/1/2001#)
        Sql("insert into mvts_pieces (id_piece,date_ev) values (@p2,@p0),(@p2,@p1)", #3/1/2001#, #3/1/2003#, "A4")
        Sql("insert into dempieces (id_piece,d_besoin,qt_cde,qte_recue) values (@p2,@p0,@p3,@p3),(@p2,@p1,@p3,@p3)", #3/1/2001#, #3/1/2003#, "A4", 0)
        Sql("insert into bs (id_elem,num_bs,dldem,etat) values (@p2,@p3,@p0,@p4),(@p2,@p5,@p0,@p6),(@p2,@p7,@p1,@p4)", #3/1/2001#, #3/1/2003#, "A4", "1", 2, "2", 1, "3")
        Sql("insert into lignes_bs (id_elem,num_bs,nl_bs,qs_bs,etat,cout) values (@p0,@p1,@p2,@p3,@p4,@p3),(@p0,@p5,@p2,@p3,@p4,@p3)", "A4", "1", 1, 0, 2, "3")
        Sql("insert into adr_bs (id_elem,num_bs,nl_bs,id_mag,id_adr) values (@p0,@p1,@p2,@p3,@p3)", "A4", "1", 1, "M")
        Menu(2)
        Assert.Equal(Jour(#1/1/2001#), admin.TxtPurge0.Text)
        admin.ChkPurge0.Checked = True
        admin.TxtPurge2.Text = Jour(#1/1/2002#)
        Ui.Answer(Ui.Reply("CmdOuiNon0", Textes), Sub() admin.CmdVA0.PerformClick(), Ui.Reply("CmdOK", Textes))
        Assert.Equal({Adm.LireChaine(107), Adm.LireChaine(110)}, Textes)
        ' The window is usable again once both boxes are closed.
        Assert.True(admin.Enabled)
        Assert.Equal(1, Nombre("select count(*) from mvts_pieces where id_piece=@p0", "A4"))
        Assert.Equal(#3/1/2003#, Sql("select date_ev from mvts_pieces where id_piece=@p0", "A4"))
        Assert.Equal(#3/1/2003#, Sql("select d_besoin from dempieces where id_piece=@p0", "A4"))
        Assert.Equal("2,3", Sql("select string_agg(num_bs,@p0 order by num_bs) from bs where id_elem=@p1", ",", "A4"))
        ' The purged slip's lines and issue places went with it.
        Assert.Equal("3", Sql("select string_agg(num_bs,@p0) from lignes_bs where id_elem=@p1", ",", "A4"))
        Assert.Equal(0, Nombre("select count(*) from adr_bs where id_elem=@p0", "A4"))
        Assert.Equal(#1/1/2002#, Sql("select limsuprhisto from configuration"))
        Assert.Equal(Jour(#1/1/2002#), admin.TxtPurge0.Text)
        Assert.False(admin.ChkPurge0.Checked)
    End Sub

    ' A5: closed orders, budgets and audits before the date go, with the new limit.
    <Fact>
    Public Sub PurgeCommandes_SupprimeAvantLaDate()
        Sql("update configuration set limsuprcde=@p0", #1/1/2001#)
        Sql("insert into commandes (n_cde,dcde,etat_cde) values (@p2,@p0,@p3),(@p4,@p0,@p5),(@p6,@p1,@p7)", #3/1/2001#, #3/1/2003#, "A5-1", 5, "A5-2", 4, "A5-3", 6)
        Sql("insert into budgets_cdes (id_cptimp,date_inf,date_sup) values (@p2,@p0,@p0),(@p2,@p0,@p1)", #3/1/2001#, #3/1/2003#, "A5")
        Sql("insert into audits (id_tiers,dh_audit) values (@p2,@p0),(@p2,@p1)", #3/1/2001#, #3/1/2003#, "A5")
        Sql("insert into lignes (n_cde,id_ligne,type_ligne) values (@p0,@p2,@p3),(@p1,@p2,@p3)", "A5-1", "A5-2", 1, 0)
        Sql("insert into matieres (id_matiere) values (@p0)", "A5")
        Sql("insert into notes_audit (id_tiers,dh_audit,id_matiere) values (@p0,@p1,@p0),(@p0,@p2,@p0)", "A5", #3/1/2001#, #3/1/2003#)
        Menu(2)
        Assert.Equal(Jour(#1/1/2001#), admin.TxtPurge1.Text)
        admin.ChkPurge1.Checked = True
        admin.TxtPurge3.Text = Jour(#1/1/2002#)
        Ui.Answer(Ui.Reply("CmdOuiNon0", Textes), Sub() admin.CmdVA0.PerformClick(), Ui.Reply("CmdOK", Textes))
        Assert.Equal({Adm.LireChaine(109), Adm.LireChaine(111)}, Textes)
        Assert.Equal("A5-2,A5-3", Sql("select string_agg(n_cde,@p0 order by n_cde) from commandes where n_cde like @p1", ",", "A5%"))
        Assert.Equal(#3/1/2003#, Sql("select date_sup from budgets_cdes where id_cptimp=@p0", "A5"))
        Assert.Equal(#3/1/2003#, Sql("select dh_audit from audits where id_tiers=@p0", "A5"))
        ' The purged order's lines and audit's scores went with them.
        Assert.Equal("A5-2", Sql("select string_agg(n_cde,@p0) from lignes where n_cde like @p1", ",", "A5%"))
        Assert.Equal(#3/1/2003#, Sql("select dh_audit from notes_audit where id_tiers=@p0", "A5"))
        Assert.Equal(#1/1/2002#, Sql("select limsuprcde from configuration"))
    End Sub

    ' A purge runs only with its box ticked and a date later than the current limit; answering No changes nothing.
    <Fact>
    Public Sub Purge_SeulementCocheeApresLaLimiteEtConfirmee()
        Sql("update configuration set limsuprhisto=@p0, limsuprcde=@p0", #1/1/2010#)
        Sql("insert into mvts_pieces (id_piece,date_ev) values (@p1,@p0)", #3/1/2009#, "R4")
        Sql("insert into audits (id_tiers,dh_audit) values (@p1,@p0)", #3/1/2009#, "R5")
        Menu(2)
        ' Box unticked, later date: no dialogue, nothing deleted.
        admin.TxtPurge2.Text = Jour(#1/1/2011#)
        ' Box ticked, date not later than the limit.
        admin.ChkPurge1.Checked = True
        admin.TxtPurge3.Text = Jour(#1/1/2010#)
        Ui.Answer(Nothing, Sub() admin.CmdVA0.PerformClick())
        ' Box ticked, later date, but No to the confirmation.
        admin.ChkPurge0.Checked = True
        admin.ChkPurge1.Checked = False
        Ui.Answer(Ui.Reply("CmdOuiNon1", Textes), Sub() admin.CmdVA0.PerformClick())
        Assert.Equal({Adm.LireChaine(107)}, Textes)
        Assert.Equal(1, Nombre("select count(*) from mvts_pieces where id_piece=@p0", "R4"))
        Assert.Equal(1, Nombre("select count(*) from audits where id_tiers=@p0", "R5"))
        Assert.Equal(#1/1/2010#, Sql("select limsuprhisto from configuration"))
        Assert.Equal(#1/1/2010#, Sql("select limsuprcde from configuration"))
        ' Cancel clears the entries and the boxes.
        admin.CmdVA1.PerformClick()
        Assert.Equal("", admin.TxtPurge2.Text)
        Assert.False(admin.ChkPurge0.Checked)
    End Sub

    ' The deletes and the new limit are one transaction: when one statement fails, the earlier deletes come back.
    <Fact>
    Public Sub Purge_EchecAnnuleToutLaTransaction()
        Sql("update configuration set limsuprhisto=@p0", #1/1/2012#)
        Sql("insert into mvts_pieces (id_piece,date_ev) values (@p1,@p0)", #3/1/2012#, "T4")
        Sql("insert into bs (id_elem,num_bs,dldem,etat) values (@p1,@p2,@p0,@p3)", #3/1/2012#, "T4", "1", 2)
        Sql("create function t4_refus() returns trigger language plpgsql as $$ begin raise exception using message = tg_name; end $$")
        Sql("create trigger t4_refus before delete on bs for each row execute function t4_refus()")
        Try
            Menu(2)
            admin.ChkPurge0.Checked = True
            admin.TxtPurge2.Text = Jour(#1/1/2013#)
            Ui.Answer(Ui.Reply("CmdOuiNon0", Textes), Sub() admin.CmdVA0.PerformClick(), Ui.Reply("CmdOK", Textes))
            Assert.Equal(2, Textes.Count)
            Assert.Contains("t4_refus", Textes(1))
        Finally
            Sql("drop trigger t4_refus on bs")
            Sql("drop function t4_refus()")
        End Try
        Assert.Equal(1, Nombre("select count(*) from mvts_pieces where id_piece=@p0", "T4"))
        Assert.Equal(#1/1/2012#, Sql("select limsuprhisto from configuration"))
        Assert.Equal(Jour(#1/1/2012#), admin.TxtPurge0.Text)
    End Sub

#End Region

#Region "A6: e-mail method"

    ' A6: the external command method (2) with its phrases is written to conf_email.
    <Fact>
    Public Sub MethodeMessage_LigneDeCommande()
        Sql("update conf_email set typeenvoi=@p1, server_smtp=@p0", "127.0.0.1", 0)
        Menu(4)
        Assert.True(admin.RdbMethMess0.Checked)
        Assert.Equal("127.0.0.1", admin.TxtEmail0.Text)
        admin.RdbMethMess2.PerformClick()
        Assert.True(admin.FraMethMess1.Visible)
        Assert.True(admin.TxtEmail4.Visible)
        admin.TxtEmail4.Text = "mailer"
        admin.TxtEmail5.Text = "-to"
        admin.TxtEmail6.Text = "-cc"
        admin.TxtEmail7.Text = "-s"
        admin.TxtEmail8.Text = "-b"
        admin.TxtEmail9.Text = "-a"
        admin.TxtEmail10.Text = "-x"
        admin.TxtEmail11.Text = ";"
        admin.CmdVA0.PerformClick()
        Assert.Equal("2|mailer|-to|-cc|-s|-b|-a|-x|;", Sql("select concat_ws(@p0,typeenvoi,phrase_cde,phrase_desti,phrase_cc,phrase_sujet,phrase_corps,phrase_pj,phrase_fin,sep_desti) from conf_email", "|"))
    End Sub

    ' SMTP with authentication keeps server, port, user and password; a non-numeric port is stored as 25; Cancel reloads.
    <Fact>
    Public Sub MethodeMessage_SmtpAuthentifie()
        Menu(4)
        admin.RdbMethMess0.PerformClick()
        Assert.True(admin.FraMethMess0.Visible)
        admin.TxtEmail0.Text = "smtp.test"
        admin.TxtEmail3.Text = "port"
        admin.ChkAuth.Checked = True
        admin.TxtEmail1.Text = "moi"
        admin.TxtEmail2.Text = "secret"
        admin.CmdVA0.PerformClick()
        Assert.Equal("0|smtp.test|25|1|moi|secret", Sql("select concat_ws(@p0,typeenvoi,server_smtp,numportsmtp,auth,user_smtp,passw_smtp) from conf_email", "|"))
        admin.TxtEmail0.Text = "autre"
        admin.CmdVA1.PerformClick()
        Assert.Equal("smtp.test", admin.TxtEmail0.Text)
        Assert.True(admin.ChkAuth.Checked)
    End Sub

    ' Methods 1 (mail program) and 3 (Outlook) share the phrase frame; 1 stores an empty command, 3 Outlook's, and 3 hides both frames.
    <Fact>
    Public Sub MethodeMessage_LogicielEtOutlook()
        Menu(4)
        admin.RdbMethMess1.PerformClick()
        Assert.True(admin.FraMethMess1.Visible)
        Assert.False(admin.TxtEmail4.Visible)
        admin.TxtEmail5.Text = "mailto:"
        admin.CmdVA0.PerformClick()
        Assert.Equal("1||mailto:", Sql("select concat_ws(@p0,typeenvoi,phrase_cde,phrase_desti) from conf_email", "|"))
        admin.RdbMethMess3.PerformClick()
        Assert.False(admin.FraMethMess0.Visible)
        Assert.False(admin.FraMethMess1.Visible)
        admin.CmdVA0.PerformClick()
        Assert.Equal("3|Outlook.Application", Sql("select concat_ws(@p0,typeenvoi,phrase_cde) from conf_email", "|"))
    End Sub

#End Region

#Region "A7–A10: users"

    ' A7: picking a user shows its fields and its rights as colours (0 red, 1 green, 2 blue).
    <Fact>
    Public Sub Utilisateurs_Consulter()
        AjouterUtil("PWA7NOM", "A7NOM", "Luc", "PW", "012" & New String("0"c, 57))
        Menu(5)
        Assert.True(admin.FraMenu4.Visible)
        ChoisirUtil("A7NOM", "Luc")
        Assert.Equal("A7NOM", admin.TxtUtil0.Text)
        Assert.Equal("Luc", admin.TxtUtil1.Text)
        Assert.Equal("PW", admin.TxtUtil2.Text)
        Assert.Equal("0102", admin.TxtUtil3.Text)
        Assert.Equal("x@y.z", admin.TxtUtil5.Text)
        Assert.True(admin.ChkIdUtil0.Checked)
        Assert.False(admin.ChkIdUtil3.Checked)
        Assert.Equal("2500", admin.TxtUtil6.Text)
        Assert.Equal(Color.Red, admin.LblDroitsM1_0.ForeColor)
        Assert.Equal(Color.Green, admin.LblDroitsM1_1.ForeColor)
        Assert.Equal(Color.Blue, admin.LblDroitsM1_2.ForeColor)
        ' Rights can't be changed while only consulting.
        Ui.ClickOn(admin.LblDroitsM1_0)
        Assert.Equal(Color.Red, admin.LblDroitsM1_0.ForeColor)
    End Sub

    ' A8: a new user with options and rights is inserted with id password+name and its 60-character rights string.
    <Fact>
    Public Sub Utilisateurs_Creer()
        Menu(5)
        admin.TlbUtil.Items(0).PerformClick()
        Assert.True(admin.FraUtil.Enabled)
        admin.TxtUtil0.Text = "a8nom"
        admin.TxtUtil1.Text = "Anne"
        admin.TxtUtil2.Text = "pw8"
        admin.TxtUtil5.Text = "anne@ici"
        admin.OptBLangue1.Checked = True
        admin.ChkIdUtil1.Checked = True
        admin.ChkIdUtil2.Checked = True
        admin.TxtUtil6.Text = "1500"
        ' Green -> red on one right, green -> red -> blue on another, and the whole menu-5 group to red.
        Ui.ClickOn(admin.LblDroitsM1_1)
        Ui.ClickOn(admin.LblDroitsM2_0)
        Ui.ClickOn(admin.LblDroitsM2_0)
        Ui.ClickOn(admin.LblTitreDroit4)
        admin.CmdVA0.PerformClick()
        Assert.Equal("PW8A8NOM|A8NOM|Anne|PW8|1|0|0|anne@ici|0|1|1500|1",
                     Sql("select concat_ws(@p0,id_util,nom,prenom,mdp,langage,col5,dr_admin,email,logi,imprime,ca_sign,col14) from utilisateurs where nom=@p1", "|", "A8NOM"))
        Assert.Equal("1011000000" & "2111100000" & "1110000000" & "1100000000" & "0000000000" & "0000000000",
                     Sql("select droits from utilisateurs where nom=@p0", "A8NOM"))
        Assert.False(admin.FraUtil.Enabled)
        Assert.True(admin.TlbPrincipale.Enabled)
    End Sub

    ' A9: modifying a user rewrites its row; a new password gives a new id_util.
    <Fact>
    Public Sub Utilisateurs_Modifier()
        AjouterUtil("PWA9NOM", "A9NOM", "Paul", "PW", New String("1"c, 60))
        Menu(5)
        ChoisirUtil("A9NOM", "Paul")
        admin.TlbUtil.Items(2).PerformClick()
        admin.TxtUtil2.Text = "neuf"
        admin.TxtUtil3.Text = "0999"
        admin.ChkIdUtil3.Checked = True
        admin.ChkIdUtil2.Checked = False
        Ui.ClickOn(admin.LblDroitsM3_2)
        admin.CmdVA0.PerformClick()
        Assert.Equal(0, Nombre("select count(*) from utilisateurs where id_util=@p0", "PWA9NOM"))
        Assert.Equal("NEUFA9NOM|NEUF|0999|1|-1",
                     Sql("select concat_ws(@p0,id_util,mdp,numtel,dr_admin,ca_sign) from utilisateurs where nom=@p1", "|", "A9NOM"))
        Assert.Equal("1111000000" & "1111100000" & "1100000000", Left(CStr(Sql("select droits from utilisateurs where nom=@p0", "A9NOM")), 30))
    End Sub

    ' A10: deleting a user, after Yes, removes that row only (a namesake with another first name stays).
    <Fact>
    Public Sub Utilisateurs_Supprimer()
        AjouterUtil("PWA10", "A10NOM", "Eve", "PW", New String("1"c, 60))
        AjouterUtil("QWA10", "A10NOM", "Ida", "QW", New String("1"c, 60))
        Menu(5)
        Dim avant As Long = Nombre("select count(*) from utilisateurs")
        ChoisirUtil("A10NOM", "Eve")
        Ui.Answer(Ui.Reply("CmdOuiNon0", Textes), Sub() admin.TlbUtil.Items(4).PerformClick())
        Assert.Equal({Adm.LireChaine(83)}, Textes)
        Assert.True(admin.Enabled)
        Assert.Equal(0, Nombre("select count(*) from utilisateurs where id_util=@p0", "PWA10"))
        Assert.Equal("Ida", Sql("select prenom from utilisateurs where nom=@p0", "A10NOM"))
        Assert.Equal(avant - 1, Nombre("select count(*) from utilisateurs"))
        Assert.Equal(avant - 1, admin.LstvUtil.Items.Count)
        ' An account with no first name goes alone: its namesake with a first name stays.
        AjouterUtil("RWA10", "A10NOM", "", "RW", New String("1"c, 60))
        Menu(5)
        ChoisirUtil("A10NOM", "")
        Ui.Answer(Ui.Reply("CmdOuiNon0", Textes), Sub() admin.TlbUtil.Items(4).PerformClick())
        Assert.Equal(0, Nombre("select count(*) from utilisateurs where id_util=@p0", "RWA10"))
        Assert.Equal("Ida", Sql("select prenom from utilisateurs where nom=@p0", "A10NOM"))
    End Sub

    ' A signing limit is an amount: it is stored as typed, above 32767 and with decimals.
    <Fact>
    Public Sub Utilisateurs_MontantDeSignatureGardeSaValeur()
        Menu(5)
        admin.TlbUtil.Items(0).PerformClick()
        admin.TxtUtil0.Text = "SIGNE"
        admin.TxtUtil1.Text = "Max"
        admin.TxtUtil2.Text = "PW"
        admin.ChkIdUtil2.Checked = True
        admin.TxtUtil6.Text = (45000.5).ToString()
        admin.CmdVA0.PerformClick()
        Assert.Equal(45000.5D, Sql("select ca_sign from utilisateurs where nom=@p0", "SIGNE"))
        ' Changed to an amount of more than seven digits, it is kept to the cent.
        ChoisirUtil("SIGNE", "Max")
        admin.TlbUtil.Items(2).PerformClick()
        admin.TxtUtil6.Text = (123456.78).ToString()
        admin.CmdVA0.PerformClick()
        Assert.Equal(123456.78D, Sql("select ca_sign from utilisateurs where nom=@p0", "SIGNE"))
    End Sub

    ' The user rules: missing name/first name/password gives 84, a taken name + first name gives 85 (create and modify),
    ' a taken password + name gives 86,
    ' No to the delete keeps the row, and the last user can't be deleted (81).
    <Fact>
    Public Sub Utilisateurs_Regles()
        AjouterUtil("PWR1NOM", "R1NOM", "Zoe", "PW", New String("1"c, 60))
        AjouterUtil("PWR2", "R2NOM", "Zoe", "PW", New String("1"c, 60))
        Menu(5)
        Dim avant As Long = Nombre("select count(*) from utilisateurs")
        admin.TlbUtil.Items(0).PerformClick()
        admin.TxtUtil0.Text = "r1nom"
        admin.TxtUtil1.Text = "Zoe"
        Ui.Answer(Ui.Reply("CmdOK", Textes), Sub() admin.CmdVA0.PerformClick())
        Assert.Equal({Adm.LireChaine(84)}, Textes)
        admin.TxtUtil2.Text = "autre"
        Textes.Clear()
        Ui.Answer(Ui.Reply("CmdOK", Textes), Sub() admin.CmdVA0.PerformClick())
        Assert.Equal({Adm.LireChaine(85)}, Textes)
        Assert.Equal(avant, Nombre("select count(*) from utilisateurs"))
        ' Same name and password with another first name: same id_util (86).
        admin.TxtUtil1.Text = "Yan"
        admin.TxtUtil2.Text = "pw"
        Textes.Clear()
        Ui.Answer(Ui.Reply("CmdOK", Textes), Sub() admin.CmdVA0.PerformClick())
        Assert.Equal({Adm.LireChaine(86)}, Textes)
        Assert.Equal(avant, Nombre("select count(*) from utilisateurs"))
        admin.CmdVA1.PerformClick()
        ChoisirUtil("R2NOM", "Zoe")
        admin.TlbUtil.Items(2).PerformClick()
        admin.TxtUtil0.Text = "R1NOM"
        Textes.Clear()
        Ui.Answer(Ui.Reply("CmdOK", Textes), Sub() admin.CmdVA0.PerformClick())
        Assert.Equal({Adm.LireChaine(85)}, Textes)
        admin.CmdVA1.PerformClick()
        Assert.Equal("R2NOM", Sql("select nom from utilisateurs where id_util=@p0", "PWR2"))
        ChoisirUtil("R2NOM", "Zoe")
        Ui.Answer(Ui.Reply("CmdOuiNon1", Textes), Sub() admin.TlbUtil.Items(4).PerformClick())
        Assert.Equal(avant, Nombre("select count(*) from utilisateurs"))
        ' Down to one user: deleting is refused.
        Sql("delete from utilisateurs where id_util<>@p0", "ADSADS")
        Menu(5)
        Textes.Clear()
        Ui.Answer(Ui.Reply("CmdOK", Textes), Sub() admin.TlbUtil.Items(4).PerformClick())
        Assert.Equal({Adm.LireChaine(81)}, Textes)
        Assert.Equal(1, Nombre("select count(*) from utilisateurs"))
    End Sub

#End Region

#Region "A11–A13: parameters"

    ' A11: the 18 vocabulary terms are written back in box order by the one Validate.
    <Fact>
    Public Sub Parametres_Vocabulaire()
        Menu(6)
        Assert.True(admin.FraMenu5.Visible)
        Assert.Equal("Equipement", admin.TxtVocab0.Text)
        admin.TxtVocab0.Text = "Machine"
        admin.TxtVocab17.Text = "Retours"
        admin.CmdVA0.PerformClick()
        Assert.Equal("Machine|Zone|Retours", Sql("select concat_ws(@p0,nom_elem,nom_zone,nom_cc_bs) from vocab", "|"))
    End Sub

    ' A12: the general options go to configuration (and the signature to conf_email when it is used).
    <Fact>
    Public Sub Parametres_Options()
        Menu(6)
        admin.TxtParam12.Text = "Commande"
        admin.TxtParam1.Text = "Cordialement"
        admin.ChkParam2.Checked = True
        admin.TxtParam13.Text = "Le magasin"
        admin.ChkParam0.Checked = True
        admin.TxtParam2.Text = "9"
        admin.TxtParam8.Text = "echange"
        admin.ChkParam4.Checked = True
        admin.ChkParam5.Checked = True
        admin.TxtParam9.Text = "x"
        admin.CmdVA0.PerformClick()
        Assert.Equal("Commande|Cordialement|1|1|0|3|echange|2|1|1",
                     Sql("select concat_ws(@p0,tit_em_cde,sign_mail,util_sign,rspplages,ireserv1,gest_acha,modele_pj,util_cb,util_bl,gest_rech) from configuration", "|"))
        Assert.Equal("Le magasin", Sql("select email_sign from conf_email"))
    End Sub

    ' A13: the supplier-rating rules; a bonus with a non-numeric note is stored as none.
    <Fact>
    Public Sub Parametres_ReglesNotes()
        Menu(6)
        Assert.Equal("10", admin.TxtParam3.Text)
        admin.TxtParam3.Text = "12"
        admin.CboParam0.SelectedIndex = 1
        admin.TxtParam4.Text = "15"
        admin.CboParam1.SelectedIndex = 0
        admin.TxtParam5.Text = "2"
        admin.TxtParam6.Text = "?"
        admin.CboParam2.SelectedIndex = 1
        admin.TxtParam7.Text = "3"
        admin.CboParam3.SelectedIndex = 2
        admin.CmdVA0.PerformClick()
        Assert.Equal("12|1|15|0|2|||||2",
                     Sql("select concat_ws(@p0,note_inti,gestion_note_glob,note_bonus,loi_bonus,point_bonus,coalesce(note_malus::text,@p1),coalesce(loi_malus::text,@p1),coalesce(point_malus::text,@p1),@p1,g_audit_tiers) from reglesnotes", "|", ""))
    End Sub

#End Region

End Class
