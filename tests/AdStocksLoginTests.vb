Imports System.IO
Imports AdStocks

Public Class AdStocksLoginTests
    Implements IClassFixture(Of BaseDeTest)

    Private ReadOnly Base As BaseDeTest
    Private ReadOnly DossierAvant As String = Directory.GetCurrentDirectory()

    Public Sub New(base As BaseDeTest)
        Me.Base = base
    End Sub

    ''' <summary>Opens the login frame as the program does at start (it reads AdStocks.ini from the working folder).</summary>
    Private Function OuvrirConnexion(nom As String, motDePasse As String) As FrmPrincipale
        Directory.SetCurrentDirectory(Base.Dossier)
        Dim f As New FrmPrincipale
        f.Show()
        Application.DoEvents()
        f.TxtMdP0.Text = nom
        f.TxtMdP1.Text = motDePasse
        Return f
    End Function

    ' Closing FrmPrincipale ends the program (its FormClosed runs End): the tests only hide it.
    Private Sub Cacher(f As FrmPrincipale)
        f.Hide()
        Application.DoEvents()
        Directory.SetCurrentDirectory(DossierAvant)
    End Sub

    ' S1: the shipped user logs in, and each of the five main buttons shows its menu frame alone.
    <Fact>
    Public Sub Login_ShippedUserReachesTheFiveMenuFrames()
        Dim f = OuvrirConnexion("ads", "ADS")
        Try
            f.CmdVA0.PerformClick()
            Assert.False(f.FraMdp.Visible)
            Assert.True(f.FraBoutons.Visible)
            Assert.Equal("ADS", vgNomUtil)
            Dim cadres = {f.FraMenu0, f.FraMenu1, f.FraMenu2, f.FraMenu3, f.FraMenu4}
            Dim boutons = {f.CmdPrinci0, f.CmdPrinci1, f.CmdPrinci2, f.CmdPrinci3, f.CmdPrinci4}
            For i = 0 To 4
                boutons(i).PerformClick()
                For j = 0 To 4
                    Assert.Equal(i = j, cadres(j).Visible)
                Next
            Next
        Finally
            Cacher(f)
        End Try
    End Sub

    ' S1: a wrong password gives message 11 and leaves the login frame up.
    <Fact>
    Public Sub Login_WrongPasswordShowsMessageAndStaysOnLoginFrame()
        Dim f = OuvrirConnexion("ADS", "faux")
        Try
            Dim texte = ""
            Ui.Answer(Sub(m)
                          texte = m.Controls.Find("TxtMessage", True)(0).Text
                          Ui.Click(m, "CmdOK")
                      End Sub, Sub() f.CmdVA0.PerformClick())
            Assert.Equal(LireChaine(11), texte)
            Assert.True(f.FraMdp.Visible)
            Assert.False(f.FraBoutons.Visible)
        Finally
            Cacher(f)
        End Try
    End Sub

End Class
