''' <summary>
''' Shows a preview of a barcode label built from the settings currently entered in the main form.
''' On load it copies the title, sizes, coding choice and each element's position from
''' vgFrmPrincipale, adds strings from LireChaine, draws the control, and then sizes the window
''' around it. The values are read only at load, so later edits on the main form do not appear until
''' the preview is loaded again.
''' </summary>
Friend Class FrmCBAperCodeBarres
    Inherits Form

    Private Sub FrmCBAperCodeBarres_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        Text = vgFrmPrincipale.TxtCB0.Text
        ' The encoded string is always the fixed sample ADStocks.
        CtlCB.ChaineACodifier = "ADStocks"
        CtlCB.LargeurEtiquette = vgFrmPrincipale.TxtCB7.Text
        CtlCB.HauteurEtiquette = vgFrmPrincipale.TxtCB6.Text
        CtlCB.HauteurBarre = vgFrmPrincipale.TxtCB10.Text
        CtlCB.Identifiant = LireChaine(138)
        CtlCB.Adresse = LireChaine(115)
        CtlCB.ChampLibre = LireChaine(165)
        CtlCB.Designation = LireChaine(168)
        CtlCB.ReferenceFab = LireChaine(169)
        ' Codification is 0 when RdbCodif0 is checked, otherwise 1.
        If vgFrmPrincipale.RdbCodif0.Checked Then
            CtlCB.Codification = 0
        Else
            CtlCB.Codification = 1
        End If
        ' Each of the seven elements gets 0 when its box is unticked, otherwise the position typed
        ' in the matching TxtPosition box.
        If vgFrmPrincipale.ChkVoir0.Checked = False Then
            CtlCB.VoirBarres = 0
        Else
            CtlCB.VoirBarres = vgFrmPrincipale.TxtPosition0.Text
        End If
        If vgFrmPrincipale.ChkVoir1.Checked = False Then
            CtlCB.VoirTxtCodifie = 0
        Else
            CtlCB.VoirTxtCodifie = vgFrmPrincipale.TxtPosition1.Text
        End If
        If vgFrmPrincipale.ChkVoir2.Checked = False Then
            CtlCB.VoirIdentifiant = 0
        Else
            CtlCB.VoirIdentifiant = vgFrmPrincipale.TxtPosition2.Text
        End If
        If vgFrmPrincipale.ChkVoir3.Checked = False Then
            CtlCB.VoirDesignation = 0
        Else
            CtlCB.VoirDesignation = vgFrmPrincipale.TxtPosition3.Text
        End If
        If vgFrmPrincipale.ChkVoir4.Checked = False Then
            CtlCB.VoirRefFabriquant = 0
        Else
            CtlCB.VoirRefFabriquant = vgFrmPrincipale.TxtPosition4.Text
        End If
        If vgFrmPrincipale.ChkVoir5.Checked = False Then
            CtlCB.VoirAdresse = 0
        Else
            CtlCB.VoirAdresse = vgFrmPrincipale.TxtPosition5.Text
        End If
        If vgFrmPrincipale.ChkVoir6.Checked = False Then
            CtlCB.VoirChampLibre = 0
        Else
            CtlCB.VoirChampLibre = vgFrmPrincipale.TxtPosition6.Text
        End If
        ' Drawing must follow every property assignment above, and the window size is read from
        ' the control only after drawing; the window is made 26 higher and 2 wider than the
        ' control.
        CtlCB.Dessiner()
        Height = CtlCB.Height + 26
        Width = CtlCB.Width + 2
    End Sub

End Class
