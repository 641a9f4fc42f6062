Imports System.IO
Imports AdStocks

''' <summary>The parts and stores jobs (S18-S31) run against a database of their own.</summary>
Public Class BasePieces
    Inherits BaseDeTest
    Public Sub New()
        MyBase.New("adstocks_tests_pieces")
    End Sub
End Class

Public Class PiecesTests
    Implements IClassFixture(Of BasePieces), IDisposable

    Private ReadOnly Base As BasePieces
    Private ReadOnly DossierAvant As String = Directory.GetCurrentDirectory()
    Private ReadOnly Principale As FrmPrincipale

    Public Sub New(base As BasePieces)
        Me.Base = base
        Principale = base.Connecter()
        Principale.CmdPrinci1.PerformClick()
    End Sub

    ' Closing FrmPrincipale ends the program: hide it, close the forms the test opened.
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot Principale Then f.Close()
        Next
        Principale.Hide()
        Application.DoEvents()
        Directory.SetCurrentDirectory(DossierAvant)
    End Sub

    Private Function OuvrirPieces() As FrmPieces
        Principale.CmdPiec0.PerformClick()
        Application.DoEvents()
        Return vgFrmPieces
    End Function

    ' Answers the next modal message and returns its text.
    Private Function Message(action As Action) As String
        Dim texte = ""
        Ui.Answer(Sub(m)
                      texte = m.Controls.Find("TxtMessage", True)(0).Text
                      Ui.Click(m, "CmdOK")
                  End Sub, action)
        Return texte
    End Function

    ' S18: a new part is saved from the sheet, modified, copied under another code, then deleted.
    <Fact>
    Public Sub Piece_CreateModifyCopyDelete()
        Dim f = OuvrirPieces()
        f.TlbPieces_Button1.PerformClick()
        f.TxtPieces0.Text = "vis-m6 "
        f.TxtPieces1.Text = "Vis M6"
        f.TxtPieces6.Text = "1,5"
        f.CmdVA0.PerformClick()
        Assert.Equal("Vis M6", Base.Valeur("select des_piece from pieces where id_piece='VIS-M6'"))
        Assert.False(f.CmdVA0.Visible)

        f.TlbPieces_Button5.PerformClick()
        f.TxtPieces1.Text = "Vis M6x20"
        f.CmdVA0.PerformClick()
        Assert.Equal("Vis M6x20", Base.Valeur("select des_piece from pieces where id_piece='VIS-M6'"))

        f.TlbPieces_Button7.PerformClick()
        f.TxtPieces0.Text = "VIS-M6B"
        f.CmdVA0.PerformClick()
        Assert.Equal("Vis M6x20", Base.Valeur("select des_piece from pieces where id_piece='VIS-M6B'"))
        Assert.Equal("VIS-M6B", f.TxtPieces0.Text)

        Ui.Answer(Sub(d) Ui.Click(d, "cmdVA"), Sub() f.TlbPieces_Button11.PerformClick())
        Assert.Equal(0L, Base.Valeur("select count(*) from pieces where id_piece='VIS-M6B'"))
        Assert.Equal(1L, Base.Valeur("select count(*) from pieces where id_piece='VIS-M6'"))
    End Sub

End Class
