Imports System.IO
Imports Adm = Admin_AdStocks

''' <summary>The test base of AdStocksSession.vb for Admin, whose working folder stays current while its tests run, as Admin is started.</summary>
Public Class AdminDb
    Inherits BaseDeTest
    Implements IDisposable

    Public Const Nom As String = "adstocks_admin_tests"
    Private ReadOnly ancienDossier As String = Directory.GetCurrentDirectory()

    Public Sub New()
        MyBase.New(Nom)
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
