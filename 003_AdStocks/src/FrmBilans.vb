' Collects a report request (date range, level, report kind and an equipment filter) and opens the
' report form when the inputs pass checks. The date boxes keep the last value seen on entry in
' vDateMin and vDateMax, so an invalid entry can be restored on leaving. Shared globals carry
' results between forms: the search dialog fills TypeSelEquip and the id variables, and
' RetourValide is read both after that dialog and after preloading the report.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class FrmBilans
	Inherits System.Windows.Forms.Form
	
	Private vDateMin, vDateMax As Date
	
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		' The start date must be strictly before the end date; equal or reversed dates only beep.
		If CDate(TxtDate1.Text) > CDate(TxtDate0.Text) Then
			If TesterNumerique_TxtBox(TxtNiv) = False Then
				TxtNiv.Text = "1"
			End If
			' Int truncates, so "7.9" gives 7 and is kept, while "8" falls back to level 1.
			If Int(CDec(TxtNiv.Text)) > 7 Then
				TxtNiv.Text = "1"
			End If
			AfficheBilans()
		Else
			Beep()
		End If
	End Sub
	
	Private Sub AfficheBilans()

		Dim newBilans As New FrmAfficheBilans
		newBilans.Prechargement()
        ' When RetourValide is false after preloading, the report form is closed and disposed, and
        ' message 755 is shown instead.
        If RetourValide = True Then newBilans.Show() Else newBilans.Close() : newBilans.Dispose() : Obj_Res_AdStocks.Message(755, "")

	End Sub
	
	
	Private Sub FrmBilans_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
        Me.Text = LireChaine(753)

        LblDate0.Text = LireChaine(252)
        LblDate1.Text = LireChaine(253)

        ' The default range runs from six months before today to today.
        TxtDate0.Text = AfficheDate(0, DateAdd(DateInterval.Month, -6, Today))
        TxtDate1.Text = AfficheDate(0, Today)

        RdbBilans0.Text = LireChaine(739)
        RdbBilans1.Text = LireChaine(741) & " " & strTabVocab(6)
        RdbBilans2.Text = LireChaine(741) & " " & strTabVocab(4)
        RdbBilans3.Text = LireChaine(741) & " " & strTabVocab(17)

        ChkMois.Text = LireChaine(744)

        Obj_Res_AdStocks.InitBouton(CmdVA0, 2)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3)

        TypeSelEquip = 4 'La Famille
        TxtFiltre.Text = "*"

        RdbBilans0.Checked = True
        ' Calling the handler directly makes the level box visibility match the initially checked
        ' report kind.
        RdbBilans0_Click(RdbBilans0, System.EventArgs.Empty)

	End Sub
	
	Private Sub CmdFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFiltre.Click
		
		' These globals are set before the dialog opens, so the search uses them.
		SelGrEquip = 3
		vgInutilisableOK = True
		vgFrmRechElem.ShowDialog()
		
		If RetourValide = True Then
            ' Kinds 0 and 1 both take vgIdElem, and kind 4 resets the filter to every item.
            Select Case TypeSelEquip
                Case 0 'L'Elément
                    TxtFiltre.Text = vgIdElem
                Case 1 'La SousFonction
                    TxtFiltre.Text = vgIdElem
                Case 2 'Le Groupe
                    TxtFiltre.Text = vgIdGroupeEquip
                Case 3 'La Fonction
                    TxtFiltre.Text = vgIdFamilleEquip
                Case 4 'La Famille
                    TxtFiltre.Text = "*"
            End Select
        End If
		
    End Sub

    Private Sub TxtDate0_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDate0.Leave

        If Not IsDate(TxtDate0.Text) Then
            Beep()
            TxtDate0.Text = vDateMin
        End If

    End Sub

    Private Sub TxtDate_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _
	TxtDate1.TextChanged, TxtDate0.TextChanged
        ChangeChampDate(eventSender)
    End Sub

    Private Sub TxtDate_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _
	TxtDate1.DoubleClick, TxtDate0.DoubleClick
        DoubleClicPlageDate(TxtDate0, TxtDate1)
    End Sub

    Private Sub TxtDate_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate1.Enter, TxtDate0.Enter

        ' These values are saved on entry so the Leave handlers can put back the last value when
        ' the text is not a date.
        vDateMin = TxtDate0.Text
        vDateMax = TxtDate1.Text

    End Sub

    Private Sub TxtDate1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDate1.Leave

        If Not IsDate(TxtDate1.Text) Then
            Beep()
            TxtDate1.Text = vDateMax
        End If

    End Sub

    Private Sub RdbBilans0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbBilans0.Click
        ' Only this report kind shows the level box; the other handlers here hide it.
        If sender.Checked Then TxtNiv.Visible = True
    End Sub

    Private Sub RdbBilans1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbBilans1.Click
        TxtNiv.Visible = False
    End Sub

    Private Sub RdbBilans2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbBilans2.Click
        TxtNiv.Visible = False
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        Me.Close()
    End Sub
End Class
