' Dialog that reads one numeric value from TxtVNum. OK accepts the text only when
' TesterNumerique_TxtBox passes and, if ValObligPositive is set, the value is not negative; it
' then sets RetourValide and closes with OK. Cancel clears RetourValide and closes.
Option Strict Off
Option Explicit On
Friend Class FrmLectNumExplic
    Inherits System.Windows.Forms.Form

    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click

        If TesterNumerique_TxtBox(TxtVNum) Then
            ' Example: "-3" passes the numeric test but is rejected here when ValObligPositive is
            ' True, and accepted when it is False.
            If Val(TxtVNum.Text) < 0 And ValObligPositive Then
                Beep()
                Exit Sub
            End If
            ' Valeur valide
            RetourValide = True
        Else
            'Valeur non valide
            Beep()
            Exit Sub
        End If

        ' Each invalid path exits before this line, so the dialog stays open for correction.
        Me.DialogResult = DialogResult.OK

    End Sub

    Private Sub FrmLectNumExplic_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Text = LireChaine(283)
        LblExplic.Text = LireChaine(186)

        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)

    End Sub

    Private Sub TxtVNum_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtVNum.Enter

        ' Selecting the whole text on entry lets typing replace the previous value.
        TxtVNum.SelectionStart = 0
        TxtVNum.SelectionLength = Len(TxtVNum.Text)

    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click

        ' Abandon de la saisie, valeur non valide
        RetourValide = False
        Me.DialogResult = DialogResult.Cancel

    End Sub

End Class
