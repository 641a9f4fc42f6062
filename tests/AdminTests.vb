Imports System.IO
Imports Adm = Admin_AdStocks

''' <summary>A test database made by db/start.sh and a working folder whose AdStocks.ini points at it, as Admin is started.</summary>
Public Class AdminDb
    Implements IDisposable

    Public Const Nom As String = "adstocks_admin_tests"
    Public ReadOnly Dossier As String = Path.Combine(Path.GetTempPath(), Nom)
    Private ReadOnly ancienDossier As String = Directory.GetCurrentDirectory()

    Public Sub New()
        Dim racine As String = Path.GetDirectoryName(GetType(AdminDb).Assembly.Location)
        Do Until File.Exists(Path.Combine(racine, "db", "start.sh"))
            racine = Path.GetDirectoryName(racine.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Dim p As Process = Process.Start(New ProcessStartInfo("bash", "db/start.sh " & Nom) With {.WorkingDirectory = racine, .UseShellExecute = False})
        p.WaitForExit()
        Assert.Equal(0, p.ExitCode)
        ' Connections pooled by an earlier test class against the database just dropped are dead.
        Npgsql.NpgsqlConnection.ClearAllPools()
        ' The repository's INI with this database in place of the shipped one.
        Directory.CreateDirectory(Dossier)
        Dim ini As String = File.ReadAllText(Path.Combine(racine, "AdStocks.ini"))
        ini = Text.RegularExpressions.Regex.Replace(ini, "(?m)^(NOMBDD *=).*$", "$1 " & Nom)
        ini = Text.RegularExpressions.Regex.Replace(ini, "(?m)^(SERVEURBDD *=[^/]*/).*$", "${1}" & Nom)
        File.WriteAllText(Path.Combine(Dossier, "AdStocks.ini"), ini)
        Directory.SetCurrentDirectory(Dossier)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.SetCurrentDirectory(ancienDossier)
    End Sub

End Class

Public Class AdminTests
    Implements IClassFixture(Of AdminDb)

    ' A1: the pre-filled administrator (ADS/ADS) + OK hides the login and opens the admin window on its database frame.
    <Fact>
    Public Sub Login_Administrateur_OuvreFrmAdmin()
        Adm.vgFrmPrincipale = Nothing
        Dim mdp As New Adm.frmMdP
        mdp.Show()
        Assert.Equal("ADS", mdp.TxtMdP1.Text)
        mdp.CmdVA0.PerformClick()
        Dim admin As Adm.FrmAdmin_AdStocks = Adm.vgFrmPrincipale
        Try
            Assert.NotNull(admin)
            Assert.True(admin.Visible)
            Assert.False(mdp.Visible)
            Assert.True(admin.FraMenu0.Visible)
            Assert.False(admin.FraMenu2.Visible)
            Assert.Equal(AdminDb.Nom, admin.TxtBdd0.Text)
            Assert.Equal(Adm.LireChaine(11), admin.lblbdd0.Text)
        Finally
            If admin IsNot Nothing Then admin.Close()
            mdp.Close()
        End Try
    End Sub

    ' A1: a wrong password gives message 28 and stays on the login.
    <Fact>
    Public Sub Login_MauvaisMotDePasse_Message28()
        Adm.vgFrmPrincipale = Nothing
        Dim mdp As New Adm.frmMdP
        mdp.Show()
        mdp.TxtMdP1.Text = "FAUX"
        Dim texte As String = Nothing
        Ui.Answer(Sub(f)
                      texte = f.Controls.Find("lblTexte", True)(0).Text
                      Ui.Click(f, "CmdOK")
                  End Sub, Sub() mdp.CmdVA0.PerformClick())
        Try
            Assert.Equal(Adm.LireChaine(28), texte)
            Assert.Null(Adm.vgFrmPrincipale)
            Assert.True(mdp.Visible)
        Finally
            mdp.Close()
        End Try
    End Sub

End Class
