Imports System.IO
Imports System.Reflection
Imports AdStocks

Public Class BaseEnvironnement
    Inherits BaseDeTest
    Public Sub New()
        MyBase.New("adstocks_tests_envi")
    End Sub
End Class

''' <summary>ENVIRONNEMENT jobs (S3-S17): the forms behind CmdEnvi0-3, driven as a user would.</summary>
Public Class EnvironnementTests
    Implements IClassFixture(Of BaseEnvironnement)

    Private ReadOnly Base As BaseEnvironnement
    Private ReadOnly DossierAvant As String = Directory.GetCurrentDirectory()
    Private ReadOnly Principale As FrmPrincipale

    Public Sub New(base As BaseEnvironnement)
        Me.Base = base
        Principale = base.Connecter()
        Principale.CmdPrinci0.PerformClick()
    End Sub

    Private Sub Fermer(ParamArray formes() As Form)
        For Each fo In formes
            If fo IsNot Nothing Then fo.Close()
        Next
        Principale.Hide()
        Application.DoEvents()
        Directory.SetCurrentDirectory(DossierAvant)
    End Sub

    ''' <summary>The open form of type T (the last one opened).</summary>
    Private Shared Function Ouverte(Of T As Form)() As T
        Dim r As T = Nothing
        For Each fo As Form In Application.OpenForms
            If TypeOf fo Is T Then r = CType(fo, T)
        Next
        Return r
    End Function

    ''' <summary>Runs action while a timer answers the modal form of type T that it opens.</summary>
    Private Shared Sub Repondre(Of T As Form)(answer As Action(Of T), action As Action)
        Repondre(GetType(T).Name, Sub(f) answer(CType(f, T)), action)
    End Sub

    ''' <summary>Runs action while a timer answers the form of class nom that it opens.</summary>
    Private Shared Sub Repondre(nom As String, answer As Action(Of Form), action As Action)
        Dim vu As New List(Of Form)
        For Each fo As Form In Application.OpenForms
            vu.Add(fo)
        Next
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                For Each fo As Form In Application.OpenForms
                                    If fo.GetType().Name = nom AndAlso fo.Visible AndAlso Not vu.Contains(fo) Then
                                        tm.Stop()
                                        answer(fo)
                                        Exit For
                                    End If
                                Next
                            End Sub
        tm.Start()
        Try
            action()
        Finally
            tm.Stop()
            tm.Dispose()
        End Try
    End Sub

    ''' <summary>Runs action and returns the text of the message box it shows (closed with its OK button).</summary>
    Private Shared Function MessageDe(action As Action) As String
        Dim texte As String = Nothing
        Repondre("FrmMessageRes", Sub(m)
                                      texte = m.Controls.Find("TxtMessage", True)(0).Text
                                      Ui.Click(m, "CmdOK")
                                  End Sub, action)
        Return texte
    End Function

    ''' <summary>Runs action answering its yes/no dialogue with yes.</summary>
    Private Shared Sub Oui(action As Action)
        Repondre("FrmDialogueRes", Sub(d) Ui.Click(d, "cmdVA"), action)
    End Sub

    ''' <summary>A user's double-click on a control.</summary>
    Private Shared Sub DoubleCliquer(c As Control)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Opens FrmParametres from the menu and double-clicks its entry key; dialog(form) works the editor it opens modally.</summary>
    Private Sub Parametre(Of T As Form)(cle As String, dialog As Action(Of T))
        Principale.CmdEnvi0.PerformClick()
        Dim p = Ouverte(Of FrmParametres)()
        Try
            Dim item = p.LstvParam.Items(cle)
            item.Focused = True
            Repondre(Of T)(Sub(f)
                               Try
                                   dialog(f)
                               Finally
                                   f.Close()
                               End Try
                           End Sub, Sub() DoubleCliquer(p.LstvParam))
        Finally
            p.Close()
        End Try
    End Sub

    ' S3: a new workshop typed in FrmDElem (list P2) is saved with its code trimmed and upper-cased.
    <Fact>
    Public Sub S3_NewWorkshopIsSaved()
        Try
            Parametre(Of FrmDElem)("P2", Sub(d)
                                             d.TlbDElem.Items(0).PerformClick()
                                             d.TxtDElem1.Text = " at1 "
                                             d.TxtDElem2.Text = "Atelier un"
                                             d.CmdVA0.PerformClick()
                                             Assert.Equal("AT1", d.LstDElem.SelectedItem)
                                         End Sub)
            Assert.Equal("Atelier un", Base.Valeur("select des_ccbs from ccbs where id_ccbs = @p0", "AT1"))
        Finally
            Fermer()
        End Try
    End Sub

    ''' <summary>Opens FrmTiers from the menu.</summary>
    Private Function Tiers() As FrmTiers
        Principale.CmdEnvi3.PerformClick()
        Application.DoEvents()
        Return Ouverte(Of FrmTiers)()
    End Function

    ''' <summary>Creates supplier code/name through FrmTiers's new button.</summary>
    Private Shared Sub NouveauTiers(t As FrmTiers, code As String, nom As String)
        t.TlbTiers.Items(0).PerformClick()
        t.TxtTiers0.Text = code
        t.TxtTiers1.Text = nom
        t.ChkNature0.Checked = True
        t.CmdVA0.PerformClick()
    End Sub

    ' S10: a supplier created in FrmTiers is saved (code upper-cased) and its sheet prints as report 4 filtered on it.
    <Fact>
    Public Sub S10_NewSupplierIsSavedAndItsSheetPrints()
        Dim t = Tiers()
        Try
            NouveauTiers(t, "four10", "Fournisseur dix")
            Assert.Equal("Fournisseur dix", Base.Valeur("select nom_tiers from tiers where id_tiers = @p0", "FOUR10"))
            Assert.Equal("FOUR10", t.TxtTiers0.Text)
            File.Delete("Impressions.txt")
            t.TlbTiers.Items(8).PerformClick()
            Dim ligne = File.ReadAllLines("Impressions.txt").Last()
            Assert.StartsWith("IdFonction=4" & vbTab, ligne)
            Assert.Contains("ParamCourt=({tiers.id_tiers} = ""FOUR10"")", ligne)
        Finally
            Fermer(t)
        End Try
    End Sub

End Class
