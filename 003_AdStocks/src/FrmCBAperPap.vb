Friend Class FrmCBAperPap
    Inherits System.Windows.Forms.Form

    Public strModele As String
    Private compteur As Short

    Public Sub Prechargement()

        AddHandler PictPapier.Paint, AddressOf PictPapier_Paint

        compteur = 0
        Dim TableCB As DataSet = Nothing
        OuvrirDataSet("select * from mod_cb where id_modcb=" & FcStr(strModele), TableCB)


        PictPapier.Top = 2
        PictPapier.Left = 2

        ' Column 4 of the first row holds the orientation, and 0 means portrait. The query must
        ' return at least one row.
        If (TableCB.Tables(0).Rows(0).Item(4) = 0) Then
            Imprimante.PrinterSettings.DefaultPageSettings.Landscape = False
            Me.Height = 525
            Me.Width = 362

            PictPapier.Height = 496
            PictPapier.Width = 351
        Else
            Imprimante.PrinterSettings.DefaultPageSettings.Landscape = True

            Me.Height = 380
            Me.Width = 506
            PictPapier.Height = 351
            PictPapier.Width = 496
        End If


        Dim ok As Boolean
        ok = PreparePapier(TableCB)
        If ok Then Me.Text = strModele

        ' The table is disposed only after PreparePapier has read it.
        TableCB.Dispose()

    End Sub

    '-------------------------------------------------------------------------------
    Private Sub PictPapier_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictPapier.Paint
        Dim RatioLargeur, x, y, LargEtq, HautEtq, RatioHauteur As Decimal
        Dim i As Short
        Dim g = e.Graphics

        ' il s'agit de dessinner le modèle sur le Picturebox
        ' donc on prend en comtpe le 2 propriétés physiques (page papier et etiquette)
        ' de la page papier  et de l'etiquette "convertis en pixels sans oublier de calculer avec la règle de 3
        ' le ratio de reduction du papier réeel au papier à l'ecran
        ' A - calcule le ratio de réduction 'RatioPg'
            ' dans le cas du portrait RatioLargeur correspond à PW2 dans le cas du landscape, c'est à dire PH1 hauteur physique du papier
            '
            If (Imprimante.PrinterSettings.DefaultPageSettings.Landscape) Then

                ' PaperSize keeps portrait dimensions whatever the orientation, so in landscape
                ' the box width is divided by the paper height. Example for A4 portrait (827 x
                ' 1169 hundredths of an inch): 351 / 827 ≈ 0.424.
                RatioLargeur = PictPapier.Width / Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Height
                RatioHauteur = PictPapier.Height / Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Width
            Else
                RatioLargeur = PictPapier.Width / Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Width
                RatioHauteur = PictPapier.Height / Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Height
            End If
            ' reduire largeur x/Ratiopg ,   hauteur y/RatioPg

            LargEtq = LargeurEtiquette * RatioLargeur
            HautEtq = HauteurEtiquette * RatioHauteur
            y = MargeHauteChoisie * RatioHauteur

            Dim NbLignes = NbLignEtiq
            While NbLignes <> 0
                ' réduire la marge (cbx, cby)
                x = MargeGaucheChoisie * RatioLargeur
                i = 1
                ' "déplacer"  la Xin, Yin treillis A réduction marge haut et gauche
                While i <= NbColEtiq
                    'passage en ref rectangle
                    'déplacer en Y de treillis A + metter en ligne cb suivante
                    'déplacer en X de treillis A + mettre en col cb suivante
                    g.DrawRectangle(System.Drawing.Pens.Green, x, y, LargEtq, HautEtq)
                    ' Each step moves one label width plus the column gap, both scaled.
                    x = x + (LargeurEtiquette + EspaceInterColonnes) * RatioLargeur
                    i = i + 1
                End While
                y = y + (HauteurEtiquette + EspaceInterLignes) * RatioHauteur
                ' A local copy is counted down here, so NbLignEtiq still holds the number of label rows.
                NbLignes = NbLignes - 1
            End While
            ' on dessine

            g.DrawLine(System.Drawing.Pens.Red, MargeGaucheChoisie * RatioLargeur, 0, MargeGaucheChoisie * RatioLargeur, HauteurPapier)
            g.DrawLine(System.Drawing.Pens.Red, 0, MargeHauteChoisie * RatioHauteur, LargeurPapier, MargeHauteChoisie * RatioHauteur)

    End Sub
End Class
