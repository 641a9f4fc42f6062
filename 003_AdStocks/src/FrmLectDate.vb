Option Strict Off
Option Explicit On
Friend Class FrmLectDate
	Inherits System.Windows.Forms.Form
	
	
    Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click
        ' An invalid date leaves the form open with a beep, so RetourValide is only set True once
        ' the text parses as a date.
        If IsDate(TxtVDate.Text) = False Then
            Beep()
            Exit Sub
        End If
        RetourValide = True
        ' Closing ends the modal wait while leaving the form and its text box in place for the
        ' caller to read.
        Me.Close()
	End Sub
	
    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        RetourValide = False
        Me.Close()
    End Sub

    Private Sub TxtVDate_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtVDate.DoubleClick
        DoubleClicChampDate(TxtVDate)
    End Sub

    Private Sub TxtVDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtVDate.TextChanged
        ChangeChampDate(TxtVDate)
    End Sub

    Private Sub FrmLectDate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Charge les libellés de al feuille dans la langue choisie
        Me.Text = LireChaine(372)
        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
    End Sub
End Class
