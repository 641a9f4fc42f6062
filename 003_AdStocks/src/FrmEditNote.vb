' Records a dated audit with per-subject marks for the current third party (vgIdTiers).
' Prechargement fills the grid with one row per subject (id in column 0, name in column 1) and
' leaves columns 2 and 3 for the user's mark and comment. On validation, every mark must be
' numeric. The audit header is then written, followed by one notes_audit row per subject with its
' raw and adjusted mark. Finally the overall mark is computed, adjusted using the reglesnotes
' table and saved onto the header. RetourValide tells the caller whether anything was saved.
Imports C1.Win.C1FlexGrid
Friend Class FrmEditNote
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Range covering the editable mark and comment columns (2 and 3) of all data rows; it is
    ''' styled in Prechargement.
    ''' </summary>
    Dim rg As C1.Win.C1FlexGrid.CellRange
    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVa0.Click
        Dim i As Short
        Dim NotesNumeriques As Boolean = True
        Dim xnote, base, xnotemax, xpoidstotal As Decimal
        Dim rsnote As DataSet

        ' A blank cell also fails IsNumeric, so every subject needs a mark; otherwise message 11
        ' is shown and the form stays open.
        For i = 1 To C1FGNote.Rows.Count - 1
            If IsNumeric(C1FGNote.Item(i, 2)) = False Then NotesNumeriques = False
        Next i
        If NotesNumeriques Then
            If Obj_Res_AdStocks.Dialogue(805, 806, "", "", "", "") Then

                ' In edit mode, the previous audit is found by the date kept in TxtNote0.Tag, so
                ' it is removed even if the user changed the date.
                If vgActionNote = 1 Then
                    ExecuteSQL("delete from audits where id_tiers=" & FcStr(vgIdTiers) & " and dh_audit=" & FcDate(2, TxtNote0.Tag))
                End If

                ' The header is inserted with zero marks; the computed marks are written by the
                ' update at the end of this method.
                ExecuteSQL("insert into audits values(" & FcStr(vgIdTiers) & "," & FcDate(2, TxtNote0.Text) & "," & FcStr(TxtNote1.Text) & "," & FcStr(TxtNote2.Text) & ",0,0)")
                xnote = 0 : xpoidstotal = 0
                For i = 1 To C1FGNote.Rows.Count - 1
                    base = C1FGNote.Item(i, 2)
                    OuvrirDataSet("select * from matieres where id_matiere=" & FcStr(C1FGNote.Item(i, 0)), rsnote)
                    ' The subject's high-threshold rule uses field 3 as the threshold, field 4 as
                    ' the mode (0 add, 1 subtract, 2 replace) and field 5 as the amount. Example:
                    ' mark 18, threshold 15, mode 1, amount 2 gives base 16.
                    If IsDBNull(rsnote.Tables(0).Rows(0).Item(3)) = False Then
                        If base > rsnote.Tables(0).Rows(0).Item(3) Then
                            Select Case rsnote.Tables(0).Rows(0).Item(4)
                                Case 0 : base = base + rsnote.Tables(0).Rows(0).Item(5)
                                Case 1 : base = base - rsnote.Tables(0).Rows(0).Item(5)
                                Case 2 : base = rsnote.Tables(0).Rows(0).Item(5)
                            End Select
                        End If
                    End If
                    If IsDBNull(rsnote.Tables(0).Rows(0).Item(6)) = False Then
                        ' The low threshold is compared with the typed mark, not the already
                        ' adjusted base. Example: mark 4, threshold 5, mode 2, amount 0 gives base
                        ' 0.
                        If CDec(C1FGNote.Item(i, 2)) < rsnote.Tables(0).Rows(0).Item(6) Then
                            Select Case rsnote.Tables(0).Rows(0).Item(7)
                                Case 0 : base = base + rsnote.Tables(0).Rows(0).Item(8)
                                Case 1 : base = base - rsnote.Tables(0).Rows(0).Item(8)
                                Case 2 : base = rsnote.Tables(0).Rows(0).Item(8)
                            End Select
                        End If
                    End If
                    ' Field 2 is the subject's weight. It feeds both the weighted sum and the
                    ' total weight used for averaging.
                    xnote = xnote + base * rsnote.Tables(0).Rows(0).Item(2)
                    xpoidstotal = xpoidstotal + rsnote.Tables(0).Rows(0).Item(2)
                    ' An untouched comment cell holds Nothing; it is turned into an empty string
                    ' before being passed to FcStr.
                    If IsNothing(C1FGNote.Item(i, 3)) Then C1FGNote.Item(i, 3) = ""
                    ExecuteSQL("insert into notes_audit values(" & FcStr(vgIdTiers) & "," & FcDate(2, TxtNote0.Text) & "," & FcStr(C1FGNote.Item(i, 0)) & "," & FcNum(C1FGNote.Item(i, 2)) & "," & FcNum(base) & "," & FcStr(C1FGNote.Item(i, 3)) & "," & FcNum(rsnote.Tables(0).Rows(0).Item(2)) & ")")
                    rsnote.Dispose()
                Next i

                OuvrirDataSet("select * from reglesnotes", rsnote)
                ' Only the first rules row is read. A flag of 0 keeps the weighted sum; otherwise
                ' the sum is divided by the total weight. Example: 12 with weight 2 and 16 with
                ' weight 1 give 40 as a sum, or about 13.33 as an average.
                If rsnote.Tables(0).Rows(0).Item(1) = 0 Then
                    base = xnote
                Else
                    base = xnote / xpoidstotal
                End If
                ' Both threshold tests compare the unadjusted base. If both match, the low rule's
                ' result overwrites the high one.
                xnotemax = base
                If IsDBNull(rsnote.Tables(0).Rows(0).Item(2)) = False Then
                    If base > rsnote.Tables(0).Rows(0).Item(2) Then
                        Select Case rsnote.Tables(0).Rows(0).Item(3)
                            Case 0 : xnotemax = base + rsnote.Tables(0).Rows(0).Item(4)
                            Case 1 : xnotemax = base - rsnote.Tables(0).Rows(0).Item(4)
                            Case 2 : xnotemax = rsnote.Tables(0).Rows(0).Item(4)
                        End Select
                    End If
                End If
                If IsDBNull(rsnote.Tables(0).Rows(0).Item(5)) = False Then
                    If base < rsnote.Tables(0).Rows(0).Item(5) Then
                        Select Case rsnote.Tables(0).Rows(0).Item(6)
                            Case 0 : xnotemax = base + rsnote.Tables(0).Rows(0).Item(7)
                            Case 1 : xnotemax = base - rsnote.Tables(0).Rows(0).Item(7)
                            Case 2 : xnotemax = rsnote.Tables(0).Rows(0).Item(7)
                        End Select
                    End If
                End If
                ' The adjusted mark goes to note_audit and the raw mark to note_audit_brute.
                ExecuteSQL("update audits set note_audit=" & FcNum(xnotemax) & ",note_audit_brute=" & FcNum(base) & " where id_tiers=" & FcStr(vgIdTiers) & " and dh_audit=" & FcDate(2, TxtNote0.Text))
                rsnote.Dispose()
                RetourValide = True
            Else
                RetourValide = False
            End If
        Else
            Obj_Res_AdStocks.Message(11, "")
            Exit Sub
        End If
        Close()
    End Sub

    Public Sub Prechargement()
        Dim rsc As DataSet
        Dim i As Integer

        Text = LireChaine(822)
        LblNote0.Text = LireChaine(248) : LblNote1.Text = LireChaine(314) : LblNote2.Text = LireChaine(184)
        Obj_Res_AdStocks.InitBouton(CmdVa0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVa1, 3, 0, 0)
        If vgActionNote = 0 Then
            ' A new audit defaults to the current date and to the logged-in user's name as author.
            TxtNote0.Text = AfficheDate(1, Now) : TxtNote2.Text = vgNomUtil & " " & vgPrenomUtil
        End If
        C1FGNote.Cols(0).Caption = LireChaine(801)
        C1FGNote.Cols(1).Caption = LireChaine(29)
        C1FGNote.Cols(2).Caption = LireChaine(798)
        C1FGNote.Cols(3).Caption = LireChaine(31)
        Init_C1FG(C1FGNote, 2)
        C1FGNote.AllowEditing = True

        OuvrirDataSet("select id_matiere,des_mat from matieres", rsc)
        If rsc.Tables(0).Rows.Count > 0 Then
            For i = 0 To rsc.Tables(0).Rows.Count - 1
                ' The tab character splits the text into columns 0 and 1, leaving the mark and
                ' comment cells empty.
                C1FGNote.AddItem(AfficheStr(rsc.Tables(0).Rows(i).Item(0)) & Chr(9) & AfficheStr(rsc.Tables(0).Rows(i).Item(1)))
            Next i
            C1FGNote.AutoSizeCols()

            Dim style1 As C1.Win.C1FlexGrid.CellStyle
            style1 = C1FGNote.Styles.Add("EditionStyle")
            style1.ForeColor = Color.DarkRed
            style1.BackColor = Color.LightYellow
            ' Data rows start at 1 because row 0 holds the captions; this highlights only the
            ' cells the user fills in.
            rg = C1FGNote.GetCellRange(1, 2, (C1FGNote.Rows.Count - 1), 3)
            rg.Style = style1

        End If
        rsc.Dispose()
    End Sub

    Private Sub TxtNote0_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtNote0.TextChanged
        ChangeChampDate(TxtNote0)
    End Sub

    Private Sub TxtNote0_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtNote0.DoubleClick
        ' After the date helper handles the double-click, focus moves on to the next field.
        DoubleClicChampDH(TxtNote0)
        TxtNote1.Focus()
    End Sub

    Private Sub TxtNote0_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtNote0.Leave
        QuitteChampDH(TxtNote0)
    End Sub

    Private Sub CmdVa1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVa1.Click
        ' Cancelling saves nothing and reports failure to the caller.
        RetourValide = False
        Me.Close()
    End Sub
End Class
