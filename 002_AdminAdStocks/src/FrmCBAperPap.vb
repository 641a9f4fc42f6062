' Previews a label sheet layout from one mod_cb row, chosen by the focused item of the main form's
' barcode list. Load sizes the form and picture box for portrait or landscape, then PreparePapier
' copies the row's sizes into the shared form fields and checks that the labels fit. The Paint
' handler reads those same fields to draw every label as a green rectangle, with red lines at the
' chosen margins. All lengths are scaled by the same factor 3.937008, so the proportions drawn do
' not depend on it.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class FrmCBAperPap
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only Load sets this, to 0, and Paint draws only while it is 0.
    ''' </summary>
    Dim compteur As Short
    Dim HauteurPapier As Single
    Dim LargeurPapier As Single
    Dim HauteurEtiquette As Single
    Dim LargeurEtiquette As Single
    Dim MargeHauteChoisie As Single
    Dim MargeGaucheChoisie As Single
    Dim NbColEtiq As Short
    Dim NbLignEtiq As Short
    Dim EspaceInterColonnes As Single
    Dim EspaceInterLignes As Single


    Private Sub FrmCBAperPap_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The Handles clause on PictPapier_Paint already subscribes it, so each Paint runs it
        ' twice after this line; both runs draw the same shapes.
        AddHandler PictPapier.Paint, AddressOf PictPapier_Paint

        compteur = 0
        Dim objRecordset As DataSet
        OuvrirDataSet("select * from mod_cb where id_modcb=" & FcStr(vgFrmPrincipale.LstvCB.FocusedItem.Text), objRecordset)

        ' With no matching row, the form keeps its designer size and title, and the fields stay at
        ' zero.
        If objRecordset.Tables(0).Rows.Count > 0 Then
            PictPapier.Top = 2
            PictPapier.Left = 2
            ' Column 4 holds the orientation, where zero means portrait. The 496 by 351 box keeps
            ' roughly the 297:210 ratio of an A4 sheet.
            If objRecordset.Tables(0).Rows(0).Item(4) = 0 Then
                Me.Height = 525
                Me.Width = 362
                PictPapier.Height = 496
                PictPapier.Width = 351
            Else
                Me.Height = 380
                Me.Width = 506
                PictPapier.Height = 351
                PictPapier.Width = 496
            End If
            ' The title is set only when the layout passed the fit check.
            If PreparePapier(objRecordset) Then Me.Text = vgFrmPrincipale.TxtCB0.Text
        End If
        objRecordset.Dispose()
    End Sub
    Private Function PreparePapier(ByRef objRecordset As DataSet) As Boolean

        Dim LargLong, LargCourt As Single

        ' Recherche du format de papier à utiliser (paysage / portrait ?)

        Select Case objRecordset.Tables(0).Rows(0).Item(3)
            Case 0 'A5
                LargLong = 210 : LargCourt = 148
            Case 1 'A4
                LargLong = 297 : LargCourt = 210
            Case 2 'A3
                LargLong = 420 : LargCourt = 297
            Case Else
                LargLong = 297 : LargCourt = 210
        End Select
        ' In landscape the long side becomes the width.
        If objRecordset.Tables(0).Rows(0).Item(4) <> 0 Then 'Paysage
            LargeurPapier = LargLong * 3.937008
            HauteurPapier = LargCourt * 3.937008
        Else 'Portrait
            HauteurPapier = LargLong * 3.937008
            LargeurPapier = LargCourt * 3.937008
        End If

        MargeHauteChoisie = objRecordset.Tables(0).Rows(0).Item(9) * 3.937008
        MargeGaucheChoisie = objRecordset.Tables(0).Rows(0).Item(10) * 3.937008
        NbColEtiq = objRecordset.Tables(0).Rows(0).Item(6)
        NbLignEtiq = objRecordset.Tables(0).Rows(0).Item(5)
        EspaceInterColonnes = objRecordset.Tables(0).Rows(0).Item(11) * 3.937008
        EspaceInterLignes = objRecordset.Tables(0).Rows(0).Item(12) * 3.937008
        HauteurEtiquette = objRecordset.Tables(0).Rows(0).Item(8) * 3.937008
        LargeurEtiquette = objRecordset.Tables(0).Rows(0).Item(7) * 3.937008
        'Vérification des valeurs, quand elles sont définis en formats standards

        If objRecordset.Tables(0).Rows(0).Item(3) <= 2 Then
            If LargeurPapier < MargeGaucheChoisie + (NbColEtiq * LargeurEtiquette) + ((NbColEtiq - 1) * EspaceInterColonnes) Then
                Message(167)
                Exit Function
            End If
            If HauteurPapier < MargeHauteChoisie + (NbLignEtiq * HauteurEtiquette) + ((NbLignEtiq - 1) * EspaceInterLignes) Then
                Message(166)
                Exit Function
            End If

        End If
        PreparePapier = True
    End Function

    Private Sub PictPapier_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictPapier.Paint
        Dim i As Short
        Dim deltaxbis, deltaybis As Single
        Dim facteurcorrecteurx, facteurcorrecteury As Single
        Dim WLEtiq, HLEtiq As Single
        Dim objGraphics As Graphics
        objGraphics = e.Graphics

        If compteur = 0 Then 'le contour est redessiné à chaque affichage
            Dim j As Short = NbLignEtiq 'copie locale du nombre de lignes
            ' These factors map scaled paper units to picture-box pixels. For A4 portrait, 351 /
            ' (210 × 3.937008) is about 0.4246.
            facteurcorrecteurx = PictPapier.Width / LargeurPapier
            facteurcorrecteury = PictPapier.Height / HauteurPapier
            WLEtiq = LargeurEtiquette * facteurcorrecteurx
            HLEtiq = HauteurEtiquette * facteurcorrecteury
            deltaybis = MargeHauteChoisie * facteurcorrecteury
            ' Counts down a local copy, so NbLignEtiq is kept for later passes.
            Do While j
                deltaxbis = MargeGaucheChoisie * facteurcorrecteurx
                For i = 1 To NbColEtiq
                    objGraphics.DrawRectangle(Pens.Green, deltaxbis, deltaybis, WLEtiq, HLEtiq)
                    ' Each step moves right by one label width plus one column gap. The same step
                    ' pattern is used for rows.
                    deltaxbis = deltaxbis + ((LargeurEtiquette + EspaceInterColonnes) * facteurcorrecteurx)
                Next
                deltaybis = deltaybis + ((HauteurEtiquette + EspaceInterLignes) * facteurcorrecteury)
                j = j - 1
            Loop
            ' The two red lines mark the chosen left and top margins.
            objGraphics.DrawLine(Pens.Red, MargeGaucheChoisie * facteurcorrecteurx, 0, MargeGaucheChoisie * facteurcorrecteurx, HauteurPapier)
            objGraphics.DrawLine(Pens.Red, 0, MargeHauteChoisie * facteurcorrecteury, LargeurPapier, MargeHauteChoisie * facteurcorrecteury)
        End If
    End Sub
End Class
