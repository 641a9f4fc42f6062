''' <summary>
''' Dialog that loads the stored price of the part identified by vgIdPiece into the second box and
''' accepts two numeric entries. It closes with OK only after both entries pass validation, and with
''' Cancel otherwise.
''' </summary>
Friend Class FrmAjoutStock
    Inherits System.Windows.Forms.Form

    Private Sub FrmAjoutStock_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim Table As DataSet
        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0) : Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)

        Me.Text = LireChaine(291) 'Modification d'une pièce
        LblPieces0.Text = LireChaine(204) 'Nom de la pièce
        LblPieces1.Text = LireChaine(114) 'Prix de la pièce

        ' Expects the query to return at least one row, since Rows(0) is read directly.
        OuvrirDataSet("select prix from pieces where id_piece=" & FcStr(vgIdPiece), Table)
        TxtPieces1.Text = AfficheNum(7, Table.Tables(0).Rows(0).Item(0))
        Table.Dispose() : Table = Nothing

    End Sub
    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        Dim Val_Retour1 As Boolean
        Dim Val_Retour2 As Boolean

        ' Negated, so True means the box failed the numeric test; checking first keeps CDec below
        ' from throwing on text.
        Val_Retour1 = Not (TesterNumerique_TxtBox(TxtPieces0))
        Val_Retour2 = Not (TesterNumerique_TxtBox(TxtPieces1))

        If Val_Retour1 Or Val_Retour2 Then
            Beep() : Exit Sub
        End If
        ' First value must be above zero, second may be zero: 5 and 0 pass, 0 and 12 beep.
        If CDec(TxtPieces0.Text) <= 0 Or CDec(TxtPieces1.Text) < 0 Then Beep() : Exit Sub

        ' DialogResult keeps the form and its values for the caller; RetourValide marks the entry as
        ' confirmed.
        RetourValide = True : Me.DialogResult = DialogResult.OK
    End Sub


    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        ' Clearing RetourValide tells the caller to ignore the entries.
        RetourValide = False : Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
