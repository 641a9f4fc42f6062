' Dialog for choosing a file path in one of two modes. Prechargement sets captions and stores the
' mode, which CmdFI later reads to pick the browse filter; without that call the mode stays 0.
' Mode 0 uses the LireChaine(61) filter, and any other mode uses an XML filter and disables
' TxtFI0. OK sets RetourValide True and Cancel sets it False.
Option Strict Off
Option Explicit On
Friend Class FrmLienFichier
	Inherits System.Windows.Forms.Form

	Private iNatureFichier As Short

	Private Sub CmdFI_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFI.Click
		
		' Recherche du fichier image à charger
		ComDFIOpen.FileName = TxtFI1.Text
        ComDFIOpen.Title = LireChaine(60)
        If iNatureFichier = 0 Then
            ComDFIOpen.Filter = LireChaine(61)
        Else
            ComDFIOpen.Filter = "XML (*.xml)|*.xml"
        End If

        ComDFIOpen.FilterIndex = 1
        On Error GoTo L0
		' Cancelling leaves FileName at the value copied from TxtFI1, so the next line leaves the
		' text box unchanged.
		ComDFIOpen.ShowDialog()
		TxtFI1.Text = ComDFIOpen.FileName
        ' The open dialog may change the process current directory, so it is reset to
        ' RepertoireApplication after browsing.
        System.IO.Directory.SetCurrentDirectory(RepertoireApplication)
        Exit Sub
' On any error above, the directory is still restored and TxtFI1 keeps its last assigned value.
L0: 
        System.IO.Directory.SetCurrentDirectory(RepertoireApplication)

    End Sub
	
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		
		RetourValide = True
		Me.DialogResult = DialogResult.OK
		
	End Sub
	
	Public Sub Prechargement(ByVal iNature As Short)


        If iNature = 0 Then
            Me.Text = LireChaine(47)
            LblFi0.Text = LireChaine(62)
            LblFi1.Text = LireChaine(63)
        Else
            Me.Text = LireChaine(866)
            LblFi0.Text = LireChaine(665)
            LblFi1.Text = LireChaine(862)
            TxtFI0.Enabled = False
            ' A MaxLength of 0 lifts the text box's length limit in this mode.
            TxtFI1.MaxLength = 0
        End If
        iNatureFichier = iNature

    End Sub

    Private Sub FrmLienFichier_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)

    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        RetourValide = False
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
