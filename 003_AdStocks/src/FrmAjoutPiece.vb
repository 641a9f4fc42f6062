' Modal dialog for choosing a part by typing its code or running a search dialog, then entering a
' positive quantity. OK writes the code to the shared vgIdPiece and sets RetourValide true, and
' Cancel sets it false. Both buttons end the dialog through DialogResult, so the caller reads
' these globals afterwards.
Option Strict Off
Option Explicit On

Friend Class FrmAjoutPiece
	Inherits System.Windows.Forms.Form
	
	Private Sub CmdRech_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdRech.Click
		Dim FrmCherch As FrmCherchePiece
		
		FrmCherch = New FrmCherchePiece
		FrmCherch.ShowDialog()
		' RetourValide, vgIdPiece and vgDesignPiece are globals read here once the search dialog
		' has closed.
		If RetourValide Then
			TxtPieces0.Text = vgIdPiece
			TxtPieces1.Text = vgDesignPiece
			CmdVA0.Enabled = True
			TxtPieces2.Focus()
		End If
		FrmCherch.Close()
		FrmCherch.Dispose()
	End Sub
    Private Sub FrmAjoutPiece_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Call Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Call Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
        Me.Text = LireChaine(291)
        LblPieces0.Text = strTabVocab(15)
        LblPieces1.Text = LireChaine(29)
        LblPieces2.Text = LireChaine(204)
        ChkEmpl.Text = LireChaine(817)

    End Sub
	
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		
		' Or does not short-circuit, so both tests always run.
		If TesterNumerique_TxtBox(TxtPieces2) = False Or (TxtPieces0.Text = "") Then
			Beep()
			Exit Sub
		End If
		' A zero or negative quantity, such as "0" or "-3", is also refused.
		If CDec(TxtPieces2.Text) <= 0 Then
			Beep()
			Exit Sub
		End If
		vgIdPiece = TxtPieces0.Text
		RetourValide = True
		' DialogResult, not Close, so the caller can still read this form and the result flag before
		' disposing it.
		Me.DialogResult = DialogResult.OK
	End Sub
	
	Private Sub TxtPieces0_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtPieces0.Leave
		
		' The code is normalised before lookup, so " ab12 " becomes "AB12".
		TxtPieces0.Text = Trim(UCase(TxtPieces0.Text))
		
		If TxtPieces0.Text <> "" Then
			TxtPieces1.Text = LireDesignPiece(TxtPieces0.Text)
			' An empty designation means the code was not found, so OK stays disabled.
			If TxtPieces1.Text <> "" Then
				CmdVA0.Enabled = True
			Else
				CmdVA0.Enabled = False
				Call Obj_Res_AdStocks.Message(294, "")
			End If
		Else
			TxtPieces1.Text = ""
			CmdVA0.Enabled = False
		End If
	End Sub
	
    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        RetourValide = False
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
