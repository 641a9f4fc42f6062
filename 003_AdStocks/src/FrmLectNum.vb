' Numeric entry dialog: OK sets RetourValide and closes only when TesterNumerique_TxtBox accepts
' the text and, if ValObligPositive is set, the value is not negative; otherwise it beeps and
' stays open. Cancel clears RetourValide and closes.
Option Strict Off
Option Explicit On
Friend Class FrmLectNum
	Inherits System.Windows.Forms.Form
	
    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        Dim Result As Boolean

        Result = TesterNumerique_TxtBox(TxtVNum)
        If Result = True Then
            ' Val reads the leading number, so with ValObligPositive True an entry of -3 beeps
            ' while 0 passes.
            If Val(TxtVNum.Text) < 0 And ValObligPositive = True Then
                Beep()
                Exit Sub
            End If
            RetourValide = True
        Else
            Beep()
            Exit Sub
        End If
        Me.Close()
    End Sub

    Private Sub FrmLectNum_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'Charge les libellés de al feuille dans la langue choisie
        Me.Text = LireChaine(283)
        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
    End Sub

    Private Sub TxtVNum_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtVNum.Enter
        ' Selecting the whole text on entry lets the first keystroke replace the previous value.
        TxtVNum.SelectionStart = 0
        TxtVNum.SelectionLength = Len(TxtVNum.Text)
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        RetourValide = False
        Me.Close()
    End Sub
End Class
