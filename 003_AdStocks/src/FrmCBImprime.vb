' Lets the user pick a printer and enter a number for printing labels from the mod_cb model named
' by strModele, with a scaled preview of the label grid on the paper. Loading fills the printer
' list, and selecting a printer reads the model row, sets the orientation, calls PreparePapier and
' redraws the preview. The paint handler draws from label and margin values shared with the rest
' of the program. OK and Cancel set RetourValide and close through DialogResult.
Option Strict Off
Option Explicit On
Imports System.Drawing.Printing
Friend Class FrmCBImprime
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Goes straight into the mod_cb query, so it must be set before the form loads.
    ''' </summary>
    Public strModele As String

    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click

        ' Text that fails the numeric check becomes "0"; otherwise the CShort round trip
        ' normalises it, so "007" becomes "7".
        If Not TesterNumerique_TxtBox(TxtVNum) Then
            TxtVNum.Text = "0"
        Else
            TxtVNum.Text = CStr(CShort(TxtVNum.Text))
        End If

        RetourValide = True

        ' Ending the dialog through its result keeps the form alive so the caller can read TxtVNum and RetourValide.
        Me.DialogResult = DialogResult.OK

    End Sub

    Private Sub FrmCBImprime_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim I As Short
        ' Stays 0 when the current printer is not in the list, so the first installed printer is
        ' then selected.
        Dim PosImp As Short


        Me.Text = LireChaine(563)


        Call Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Call Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)

        LblPrinter.Text = LireChaine(569)

        LblVNum.Text = LireChaine(570)

        'UPGRADE_WARNING: Upper bound of collection InstalledPrinters has changed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A05EF892-A3D8-404E-AB1C-8EB98EB21D51"'
        For I = 0 To System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1
            CboPrinter.Items.Add(System.Drawing.Printing.PrinterSettings.InstalledPrinters.Item(I))

            ' Records the list position of the printer already set on Imprimante; if several names
            ' match, the last one is kept.
            If Imprimante.PrinterSettings.PrinterName = System.Drawing.Printing.PrinterSettings.InstalledPrinters.Item(I) Then
                PosImp = CShort(CboPrinter.Items.Count - 1)
            End If
        Next
        ' Setting the index raises CboPrinter_SelectedIndexChanged, which loads the model and
        ' sizes the preview.
        CboPrinter.SelectedIndex = PosImp
    End Sub

    Private Sub PictPapier_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictPapier.Paint
        Dim j As Short
        Dim ratio As Decimal, ratioH As Decimal
        Dim lx As Decimal, ly As Decimal, x As Decimal, y As Decimal

        Dim MonDessin As System.Drawing.Graphics

        MonDessin = e.Graphics

        ' In landscape, the paper's height runs along the picture's width, so the divisors swap.
        ' For example, in portrait a width of 176 over a paper width of 850 gives a ratio of about
        ' 0.207.
        If Imprimante.PrinterSettings.DefaultPageSettings.Landscape Then
            ratio = (PictPapier.Width) / Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Height
            ratioH = PictPapier.Height / Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Width
        Else
            ratio = (PictPapier.Width) / Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Width
            ratioH = PictPapier.Height / Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Height

        End If
        lx = LargeurEtiquette * ratio
        ly = HauteurEtiquette * ratioH
        y = MargeHauteChoisie * ratioH
        ' A local copy is counted down, so NbLignEtiq still holds the number of label rows.
        Dim NbLignes As Short = NbLignEtiq
        Do While Not NbLignes = 0
            x = MargeGaucheChoisie * ratio

            ' Each column moves right by the label width plus the column gap, and each row moves
            ' down by the label height plus the row gap, both scaled.
            For j = 1 To NbColEtiq
                MonDessin.DrawRectangle(System.Drawing.Pens.Green, CSng(x), CSng(y), CSng(lx), CSng(ly))
                x = x + ((LargeurEtiquette + EspaceInterColonnes) * ratio)
            Next
            y = y + ((HauteurEtiquette + EspaceInterLignes) * ratioH)

            NbLignes = NbLignes - 1
        Loop


        'marges

        MonDessin.DrawLine(System.Drawing.Pens.Red, CSng(MargeGaucheChoisie * ratio), 0, CSng(MargeGaucheChoisie * ratio), CSng(HauteurPapier))
        ' Red lines mark the chosen left and top margins, scaled like the labels.
        MonDessin.DrawLine(System.Drawing.Pens.Red, 0, CSng(MargeHauteChoisie * ratioH), CSng(LargeurPapier), CSng(MargeHauteChoisie * ratioH))
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        ' Cancelling clears RetourValide, so the caller sees no confirmed choice.
        RetourValide = False
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub CboPrinter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboPrinter.SelectedIndexChanged
        Dim RsParam As Data.DataSet

        Call OuvrirDataSet("select * from mod_cb where id_modcb=" & FcStr(strModele), RsParam)
        Imprimante.PrinterSettings.PrinterName = CboPrinter.Text
        ' From here, any error, such as no row for the model, jumps to NoModele and leaves OK
        ' disabled.
        On Error GoTo NoModele
        ' Column 4 sets the orientation: 0 means a portrait 176×248 preview, and any other value
        ' swaps the sizes.
        If RsParam.Tables(0).Rows(0).Item(4) = 0 Then
            Imprimante.PrinterSettings.DefaultPageSettings.Landscape = False
            PictPapier.Height = 248
            PictPapier.Width = 176
        Else
            Imprimante.PrinterSettings.DefaultPageSettings.Landscape = True
            PictPapier.Height = 176
            PictPapier.Width = 248
        End If

        ' When PreparePapier accepts the row, the preview is centred, the frame and the form
        ' height are fitted below it, and the number is reset.
        If PreparePapier(RsParam) Then
            Me.Text = LireChaine(565)
            PictPapier.Left = CInt((Me.Width - PictPapier.Width) / 2)
            FraImprime.Top = CInt(PictPapier.Top + PictPapier.Height + 12)
            Me.Height = CInt(FraImprime.Top + FraImprime.Height + 30)
            TxtVNum.Text = "0"
            CmdVA0.Enabled = True
        Else
            CmdVA0.Enabled = False
        End If
        RsParam.Dispose()
        ' Forces PictPapier_Paint to redraw with the new orientation and sizes.
        Call PictPapier.Refresh()
        Exit Sub
NoModele:
        CmdVA0.Enabled = False
        RsParam.Dispose()
    End Sub
End Class
