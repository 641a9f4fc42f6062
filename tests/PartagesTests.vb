Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports AdStocks

''' <summary>The database of the shared jobs (S68-S74): one part in stock.</summary>
Public Class BasePartages
    Inherits BaseDeTest

    Public Sub New()
        MyBase.New("adstocks_tests_partages")
        Valeur("insert into magasins values ('M1', null, 'Magasin central')")
        Valeur("insert into ad_stockage values ('M1', 'A1', 'Allee 1')")
        Valeur("insert into pieces values ('P-100', null, null, null, null, null, 'Roulement 6204', '1234567890128', null, null, null, '6204-2RS', 12.5, 4, 0, 1, 0, 0, 0, 0, 0, 0, now(), null, 'M1', 'A1', 0, 0, 1, 1, null, 0, 0)")
        Valeur("insert into stock values ('P-100', 'M1', 'A1', 4)")
    End Sub
End Class

Public Class PartagesTests
    Implements IClassFixture(Of BasePartages)

    Private ReadOnly Base As BasePartages
    Private ReadOnly DossierAvant As String = Directory.GetCurrentDirectory()

    Public Sub New(base As BasePartages)
        Me.Base = base
    End Sub

    ''' <summary>A right mouse button pressed on a grid row, as a user opens the grid's menu.</summary>
    Private Shared Sub ClicDroit(grille As Control)
        Dim m = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        m.Invoke(grille, {New MouseEventArgs(MouseButtons.Right, 1, 10, 30, 0)})
    End Sub

    ''' <summary>The pages a print document draws, each on a white 850x1100 sheet (letter at 100 dots an
    ''' inch, 1 inch margins), as a preview renders them (Mono's own preview wants an installed printer).</summary>
    Friend Shared Function Rendu(doc As PrintDocument) As List(Of Bitmap)
        Dim bf = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        GetType(PrintDocument).GetMethod("OnBeginPrint", bf).Invoke(doc, {New PrintEventArgs()})
        Dim pages As New List(Of Bitmap)
        Dim suite As Boolean
        Do
            Dim b As New Bitmap(850, 1100)
            Using g = Graphics.FromImage(b)
                g.Clear(Color.White)
                Dim e As New PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), Nothing)
                GetType(PrintDocument).GetMethod("OnPrintPage", bf).Invoke(doc, {e})
                suite = e.HasMorePages
            End Using
            pages.Add(b)
        Loop While suite And pages.Count < 50
        GetType(PrintDocument).GetMethod("OnEndPrint", bf).Invoke(doc, {New PrintEventArgs()})
        Return pages
    End Function

    ''' <summary>How many dark dots a zone of a page holds.</summary>
    Friend Shared Function Encre(page As Bitmap, zone As Rectangle) As Integer
        For x = zone.Left To zone.Right - 1
            For y = zone.Top To zone.Bottom - 1
                If page.GetPixel(x, y).GetBrightness() < 0.5 Then Encre += 1
            Next
        Next
    End Function

    ''' <summary>Logs in and opens the parts form from the STOCKS ACHATS menu.</summary>
    Private Function OuvrirPieces(ByRef p As FrmPrincipale) As FrmPieces
        p = Base.Connecter()
        p.CmdPrinci1.PerformClick()
        p.CmdPiec0.PerformClick()
        Application.DoEvents()
        Return vgFrmPieces
    End Function

    Private Sub Fermer(p As FrmPrincipale, ParamArray formes() As Form)
        For Each f In formes
            If f IsNot Nothing Then f.Close()
        Next
        p.Hide()
        Application.DoEvents()
        Directory.SetCurrentDirectory(DossierAvant)
    End Sub

    ' S73: the parts grid's right-click menu copies the chosen part's row to the clipboard.
    <Fact>
    Public Sub CopieGrille_LigneDeLaPieceDansLePressePapiers()
        Dim p As FrmPrincipale = Nothing
        Dim f = OuvrirPieces(p)
        Try
            Clipboard.Clear()
            ClicDroit(f.C1FGPieces)
            Assert.Same(vgMenuPiece, f.ContextMenuStrip)
            f.ContextMenuStrip.Items(f.ContextMenuStrip.Items.IndexOf(p.MnuPiecesF3)).PerformClick()
            Assert.StartsWith("P-100" & vbTab & "Roulement 6204", Clipboard.GetText())
        Finally
            Fermer(p, f)
        End Try
    End Sub

    ' S74: the parts grid's right-click menu prints the grid through a preview titled with the form's title.
    <Fact>
    Public Sub ImpressionGrille_ApercuDeLaGrille()
        Dim p As FrmPrincipale = Nothing
        Dim f = OuvrirPieces(p)
        Try
            Dim titre = "", pages As List(Of Bitmap) = Nothing
            ClicDroit(f.C1FGPieces)
            Ui.Answer(Sub(m)
                          Dim d = CType(m, PrintPreviewDialog)
                          titre = d.Text
                          pages = Rendu(d.Document)
                          d.Close()
                      End Sub, Sub() f.ContextMenuStrip.Items(f.ContextMenuStrip.Items.IndexOf(p.MnuPiecesF4)).PerformClick())
            Assert.Equal(f.Text, titre)
            Assert.Equal(1, pages.Count)
            Assert.InRange(Encre(pages(0), New Rectangle(100, 100, 650, 100)), 50, 5000)
        Finally
            Fermer(p, f)
        End Try
    End Sub

End Class
