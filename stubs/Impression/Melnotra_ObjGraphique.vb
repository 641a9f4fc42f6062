' Stand-in for the chart object of the outside print library, which cannot be had. It holds the
' titles and the series the callers set, and Affiche opens a plain non-modal window: the top and
' bottom titles, a painted bar chart (one bar per series and point, value axis titled TitreDesY,
' point axis titled TitreDesX, legend of the series) and a table of the values.
' Cells: SetTitre(series, 0, name) names a series, SetTitre(0, point, label) labels a point,
' SetValeur(series, point, value) sets a value (series and points counted from 1).
' TypeDuGraphe, VoirEn2D and Langue only hold their values.
Namespace Melnotra_ObjGraphique64

    Public Class Melnotra_ObjGraphique

        Public Property NbCol As Short
        Public Property NbRow As Short
        Public Property TypeDuGraphe As Short
        Public Property VoirEn2D As Boolean
        Public Property Langue As Short
        Public Property TitreDeFenetre As String = ""
        Public Property TitreDuHaut As String = ""
        Public Property TitreDuBas As String = ""
        Public Property TitreDesX As String = ""
        Public Property TitreDesY As String = ""

        ' Cellules(series, point): (s, 0) series names, (0, p) point labels, (s, p) values.
        Friend Cellules(0, 0) As Object

        Public Sub SetTitre(ByVal col As Short, ByVal row As Short, ByVal titre As Object)
            Place(col, row)
            Cellules(col, row) = titre
        End Sub

        Public Sub SetValeur(ByVal col As Short, ByVal row As Short, ByVal valeur As Object)
            Place(col, row)
            Cellules(col, row) = valeur
        End Sub

        Public Sub Affiche()
            Dim f As New FenetreGraphique(Me)
            f.Show()
        End Sub

        ' Grows the cell table to hold (col, row) and at least NbCol x NbRow.
        Private Sub Place(ByVal col As Integer, ByVal row As Integer)
            Dim nc As Integer = Math.Max(Math.Max(col, NbCol), Cellules.GetUpperBound(0))
            Dim nr As Integer = Math.Max(Math.Max(row, NbRow), Cellules.GetUpperBound(1))
            If nc = Cellules.GetUpperBound(0) And nr = Cellules.GetUpperBound(1) Then Exit Sub
            Dim t(nc, nr) As Object
            For c As Integer = 0 To Cellules.GetUpperBound(0)
                For r As Integer = 0 To Cellules.GetUpperBound(1)
                    t(c, r) = Cellules(c, r)
                Next
            Next
            Cellules = t
        End Sub

        Friend Function Texte(ByVal col As Integer, ByVal row As Integer) As String
            If col > Cellules.GetUpperBound(0) Or row > Cellules.GetUpperBound(1) Then Return ""
            If Cellules(col, row) Is Nothing OrElse IsDBNull(Cellules(col, row)) Then Return ""
            Return CStr(Cellules(col, row))
        End Function

        Friend Function Valeur(ByVal col As Integer, ByVal row As Integer) As Double
            Dim t As String = Texte(col, row)
            If IsNumeric(t) Then Return CDbl(t)
            Return 0
        End Function

    End Class

    ' The chart window.
    Friend Class FenetreGraphique
        Inherits Form

        Private ReadOnly G As Melnotra_ObjGraphique

        Public Sub New(ByVal graphe As Melnotra_ObjGraphique)
            G = graphe
            Text = G.TitreDeFenetre
            Size = New Size(720, 520)
            StartPosition = FormStartPosition.CenterScreen

            Dim haut As New Label With {.Text = G.TitreDuHaut, .Dock = DockStyle.Top, .Height = 26, _
                .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font(Font, FontStyle.Bold)}
            Dim bas As New Label With {.Text = G.TitreDuBas, .Dock = DockStyle.Bottom, .Height = 24, _
                .TextAlign = ContentAlignment.MiddleCenter}
            Dim table As New ListView With {.Dock = DockStyle.Bottom, .Height = 130, .View = View.Details, _
                .FullRowSelect = True, .GridLines = True}
            table.Columns.Add("", 120)
            For s As Integer = 1 To G.NbCol
                table.Columns.Add(G.Texte(s, 0), 90, HorizontalAlignment.Right)
            Next
            For p As Integer = 1 To G.NbRow
                Dim ligne As New ListViewItem(G.Texte(0, p))
                For s As Integer = 1 To G.NbCol
                    ligne.SubItems.Add(G.Texte(s, p))
                Next
                table.Items.Add(ligne)
            Next
            Dim zone As New ZoneGraphique(G) With {.Dock = DockStyle.Fill}
            Controls.Add(zone)
            Controls.Add(table)
            Controls.Add(bas)
            Controls.Add(haut)
        End Sub

    End Class

    ' Painted bar chart.
    Friend Class ZoneGraphique
        Inherits Panel

        Private Shared ReadOnly Couleurs() As Color = {Color.SteelBlue, Color.IndianRed, Color.SeaGreen, _
            Color.Goldenrod, Color.MediumPurple, Color.DarkOrange, Color.Teal, Color.SlateGray}
        Private ReadOnly G As Melnotra_ObjGraphique

        Public Sub New(ByVal graphe As Melnotra_ObjGraphique)
            G = graphe
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.White
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim gr As Graphics = e.Graphics
            Dim police As Font = Font
            Dim mini As Double = 0, maxi As Double = 0
            For s As Integer = 1 To G.NbCol
                For p As Integer = 1 To G.NbRow
                    mini = Math.Min(mini, G.Valeur(s, p))
                    maxi = Math.Max(maxi, G.Valeur(s, p))
                Next
            Next
            If maxi = mini Then maxi = mini + 1

            ' Plot area: room on the left for the value axis, on the right for the legend.
            Dim cadre As New Rectangle(70, 24, Math.Max(10, Width - 70 - 150), Math.Max(10, Height - 24 - 44))
            gr.DrawString(G.TitreDesY, police, Brushes.Black, 4, 4)
            gr.DrawString(G.TitreDesX, police, Brushes.Black, cadre.Left + cadre.Width \ 2, cadre.Bottom + 22)
            Dim zero As Single = CSng(cadre.Bottom - (0 - mini) / (maxi - mini) * cadre.Height)
            gr.DrawLine(Pens.Black, cadre.Left, cadre.Top, cadre.Left, cadre.Bottom)
            gr.DrawLine(Pens.Black, cadre.Left, zero, cadre.Right, zero)
            gr.DrawString(maxi.ToString("G6"), police, Brushes.Black, 4, cadre.Top - 6)
            gr.DrawString(mini.ToString("G6"), police, Brushes.Black, 4, cadre.Bottom - 6)

            If G.NbRow > 0 And G.NbCol > 0 Then
                Dim largeurPoint As Single = CSng(cadre.Width / G.NbRow)
                Dim largeurBarre As Single = largeurPoint * 0.8F / G.NbCol
                For p As Integer = 1 To G.NbRow
                    Dim x0 As Single = cadre.Left + (p - 1) * largeurPoint + largeurPoint * 0.1F
                    For s As Integer = 1 To G.NbCol
                        Dim y As Single = CSng(cadre.Bottom - (G.Valeur(s, p) - mini) / (maxi - mini) * cadre.Height)
                        Dim x As Single = x0 + (s - 1) * largeurBarre
                        Using b As New SolidBrush(Couleurs((s - 1) Mod Couleurs.Length))
                            gr.FillRectangle(b, x, Math.Min(y, zero), Math.Max(1.0F, largeurBarre - 1), Math.Abs(zero - y))
                        End Using
                    Next
                    gr.DrawString(G.Texte(0, p), police, Brushes.Black, x0, cadre.Bottom + 4)
                Next
            End If

            ' Legend.
            For s As Integer = 1 To G.NbCol
                Dim y As Integer = cadre.Top + (s - 1) * 18
                Using b As New SolidBrush(Couleurs((s - 1) Mod Couleurs.Length))
                    gr.FillRectangle(b, cadre.Right + 12, y, 12, 12)
                End Using
                gr.DrawString(G.Texte(s, 0), police, Brushes.Black, cadre.Right + 28, y - 1)
            Next
        End Sub

    End Class

End Namespace
