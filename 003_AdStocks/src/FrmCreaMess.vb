Option Strict Off
Option Explicit On
''' <summary>
''' Lets the user pick recipient users and send each of them the same message. On load, one list is
''' filled with every user's last and first name from the users table. The two select buttons, or a
''' double-click on a row, move the focused row from one list to the other. Validation inserts one
''' messages row per chosen recipient inside a single transaction, sets RetourValide to True and
''' closes; cancel sets it to False.
''' </summary>
Friend Class FrmCreaMess
	Inherits System.Windows.Forms.Form
'------------------------------------------------------------------------------------------------------------
'
' Ecran de création d'un express message
'
'------------------------------------------------------------------------------------------------------------
Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
Dim iNbUtilDest As Short

    ' TxtMess0 is put into the insert unquoted as the last value. If no recipient is chosen or the
    ' check fails, message 26 is shown and nothing is written. Both operands of And are evaluated.
    If LstvChoisi.Items.Count > 0 And TesterNumerique_TxtBox(TxtMess0) Then

        vgTransaction = vgConnexion.BeginTransaction

        Try

            'Créer le nouveau message

            iNbUtilDest = 0
            ' The index runs from 0 to Count-1, so three chosen rows give three inserts.
            Do While iNbUtilDest <> LstvChoisi.Items.Count

                ' The recipient value is the row text (last name), a space, then sub-item 1 (first
                ' name). The sender value is the current user's names. The fifth value is a fixed
                ' 0.
                ExecuteSQL("insert into messages values(" & FcDate(2, Now) & "," & FcStr(TxtMess1.Text) & "," & FcStr(vgNomUtil & " " & vgPrenomUtil) & "," & FcStr(LstvChoisi.Items.Item(iNbUtilDest).Text & " " & LstvChoisi.Items.Item(iNbUtilDest).SubItems(1).Text) & ",0," & TxtMess0.Text & ")")

                iNbUtilDest = iNbUtilDest + 1

            Loop

            vgTransaction.Commit()

        Catch

            ' A failing insert undoes the rows already inserted in this loop, and the form stays
            ' open.
            vgTransaction.Rollback()
            Obj_Res_AdStocks.Message(411, "")
            Exit Sub

        End Try

    Else

        Obj_Res_AdStocks.Message(26, "")

        Exit Sub

    End If

    RetourValide = True

	Close()
	
End Sub


Private Sub FrmCreaMess_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
Dim rs As DataSet

    Text = LireChaine(410)

    Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
    Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)

    LblMess0.Text = LireChaine(183)
    LblMess1.Text = LireChaine(2)

    LstvUtil.Columns.Item(0).Text = LireChaine(88)
    LstvUtil.Columns.Item(1).Text = LireChaine(142)

    LstvChoisi.Columns.Item(0).Text = LireChaine(88)
    LstvChoisi.Columns.Item(1).Text = LireChaine(142)

    ' Columns 0 and 1 given to RemplirLstV are nom and prenom, in that order.
    OuvrirDataSet("select nom,prenom from utilisateurs order by nom", rs)

    RemplirLstV(LstvUtil, rs, 2, New Short() {0, 1}, New Char() {"T"c, "T"c})

    rs.Dispose()

    ' Starts at 1, so the numeric check passes unless the user edits the field.
    TxtMess0.Text = "1"

End Sub

Private Sub LstvChoisi_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstvChoisi.DoubleClick
    
    ' A double-click does the same as the matching select button.
    CmdSelect1_Click(CmdSelect1, New System.EventArgs())
   
End Sub

Private Sub LstvUtil_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstvUtil.DoubleClick

    CmdSelect0_Click(CmdSelect0, New System.EventArgs())

End Sub

Private Sub CmdSelect0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSelect0.Click
Dim it As ListViewItem

    If LstvUtil.Items.Count > 0 AndAlso Not LstvUtil.FocusedItem Is Nothing Then

        it = LstvChoisi.Items.Add(LstvUtil.FocusedItem.Text)

        ' After Items.Add the item holds only its main text, so Count is 1 and the Else branch
        ' adds the first-name column.
        If it.SubItems.Count > 1 Then

            it.SubItems(1).Text = LstvUtil.FocusedItem.SubItems(1).Text

        Else

            it.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, LstvUtil.FocusedItem.SubItems(1).Text))

        End If

        ' Removing the row from its source list keeps each user in exactly one list, so a user
        ' cannot be chosen twice.
        LstvUtil.Items.RemoveAt(LstvUtil.FocusedItem.Index)

    End If

End Sub

Private Sub CmdSelect1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSelect1.Click
Dim it As ListViewItem

    If LstvChoisi.Items.Count > 0 AndAlso Not LstvChoisi.FocusedItem Is Nothing Then

        it = LstvUtil.Items.Add(LstvChoisi.FocusedItem.Text)

        If it.SubItems.Count > 1 Then

            it.SubItems(1).Text = LstvChoisi.FocusedItem.SubItems(1).Text

        Else

            it.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, LstvChoisi.FocusedItem.SubItems(1).Text))

        End If

        LstvChoisi.Items.RemoveAt(LstvChoisi.FocusedItem.Index)

    End If

End Sub
Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click

    RetourValide = False
    Close()

End Sub
End Class
