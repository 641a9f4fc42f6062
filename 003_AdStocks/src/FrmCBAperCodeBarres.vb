' Previews a barcode label model: on load it reads the mod_cb row selected by strModele,
' configures ctlCB from that row and LireChaine strings, draws it and fits the form around it.
' Callers must set strModele and iNatureDesCB before the form loads.
Option Strict Off
Option Explicit On

Friend Class FrmCBAperCodeBarres
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zero takes the visibility flags from the model row; any other value uses the fixed set
    ''' below.
    ''' </summary>
    Public iNatureDesCB As Integer  ' 0 = Avec parametres operateurs
    Public strModele As String

    Private Sub FrmCBAperCodeBarres_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim RechDonnees As DataSet

        ' Columns are read by position, so the mod_cb column order must not change; if no row
        ' matches, the control stays unconfigured.
        OuvrirDataSet("select * from mod_cb where id_modcb=" & FcStr(strModele), RechDonnees)
        If RechDonnees.Tables(0).Rows.Count > 0 Then
            Me.Text = LireChaine(566)

            ctlCB.Codification = RechDonnees.Tables(0).Rows(0).Item(2)
            ctlCB.ChaineACodifier = "AdStocks"

            ctlCB.LargeurEtiquette = RechDonnees.Tables(0).Rows(0).Item(7)
            ctlCB.HauteurEtiquette = RechDonnees.Tables(0).Rows(0).Item(8)
            ctlCB.HauteurBarre = RechDonnees.Tables(0).Rows(0).Item(13)

            ctlCB.Identifiant = LireChaine(28)
            ctlCB.Designation = LireChaine(29)

            If iNatureDesCB = 0 Then
                ctlCB.Adresse = LireChaine(309) & " - " & LireChaine(91)
                ctlCB.ChampLibre = LireChaine(122)
                ctlCB.ReferenceFab = LireChaine(35)

                ctlCB.VoirBarres = RechDonnees.Tables(0).Rows(0).Item(14)
                ctlCB.VoirTxtCodifie = RechDonnees.Tables(0).Rows(0).Item(15)
                ctlCB.VoirIdentifiant = RechDonnees.Tables(0).Rows(0).Item(16)
                ctlCB.VoirDesignation = RechDonnees.Tables(0).Rows(0).Item(17)
                ctlCB.VoirRefFabriquant = RechDonnees.Tables(0).Rows(0).Item(18)
                ctlCB.VoirAdresse = RechDonnees.Tables(0).Rows(0).Item(19)
                ctlCB.VoirChampLibre = RechDonnees.Tables(0).Rows(0).Item(20)
            Else
                ' Fixed layout used for every nonzero iNatureDesCB.
                ctlCB.VoirBarres = 2
                ctlCB.VoirTxtCodifie = 0
                ctlCB.VoirIdentifiant = 1
                ctlCB.VoirDesignation = 3
                ctlCB.VoirRefFabriquant = 0
                ctlCB.VoirAdresse = 0
                ctlCB.VoirChampLibre = 0
            End If

            ' Must follow all property assignments so drawing uses them.
            ctlCB.Dessiner()

            ' The form's size comes from the control's size after drawing.
            Me.Height = ctlCB.Height + 26
            Me.Width = ctlCB.Width + 2
        End If
        RechDonnees.Dispose()
    End Sub

End Class
