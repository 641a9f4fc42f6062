' Shows a third party's audit history and rating score, and lets the user add, edit, delete and
' print audits. Prechargement sets the captions and shows the stored score; on load, LectureAudits
' fills the audit list, newest first, and AfficheDonnee shows the focused audit's per-subject
' notes in the grid. After any change, RecalculNoteTiers rebuilds the score from every audit and
' saves it to tiers. The list is then reloaded. All queries are keyed on the shared vgIdTiers.
Imports C1.Win.C1FlexGrid
Imports DortaDor

Friend Class FrmNotation
    Inherits System.Windows.Forms.Form
    Public Sub Prechargement()
        Dim rs As DataSet

        ' Title is the caption text followed by the third party's id, so the window shows whose
        ' audits are listed.
        Me.Text = LireChaine(800) & " " & vgIdTiers

        LblNote.Text = LireChaine(797)

        Call Obj_Res_AdStocks.InitToolStrip(Me.TlbNotation, 5, New Short() {0, 2, 4, 6, 8},
                           New Short() {30, 22, 23, 26, 27}, New Short() {75, 17, 18, 21, 22})

        LstvNotation.Columns(0).Text = LireChaine(248)
        LstvNotation.Columns(1).Text = LireChaine(314)
        LstvNotation.Columns(2).Text = LireChaine(798)
        LstvNotation.Columns(3).Text = LireChaine(184)

        'Initialisation du C1FG
        C1FGNotes.Cols(0).Caption = LireChaine(801)
        C1FGNotes.Cols(1).Caption = LireChaine(798)
        C1FGNotes.Cols(2).Caption = LireChaine(802)
        C1FGNotes.Cols(3).Caption = LireChaine(790)
        C1FGNotes.Cols(4).Caption = LireChaine(31)
        Call Init_C1FG(C1FGNotes, 2)

        'ouvre le recordset des tiers
        Call OuvrirDataSet("select points_tiers from tiers where id_tiers=" & FcStr(vgIdTiers), rs)
        TxtNote.Text = AfficheNum(4, rs.Tables(0).Rows(0)(0))
        rs.Dispose()
    End Sub
    Private Sub LectureAudits()
        Dim rs1 As DataSet
        Call OuvrirDataSet("select dh_audit,objet,note_audit,emetteur from audits where id_tiers=" & FcStr(vgIdTiers) & " order by dh_audit desc", rs1)
        ' The type codes map one per column, so the audit date (column 0) becomes the item text
        ' that AfficheDonnee and the toolbar handler later read back as the audit key.
        Call RemplirLstV(LstvNotation, rs1, 4, New Short() {0, 1, 2, 3}, New Char() {"H", "T", "N", "T"})
        rs1.Dispose()
        If LstvNotation.Items.Count > 0 Then
            ' Focusing the newest audit lets AfficheDonnee, which reads FocusedItem, load its
            ' notes straight away.
            LstvNotation.FocusedItem = LstvNotation.Items.Item(0)
            AfficheDonnee()
        Else
            ' With no audits, cutting the grid to a single row drops the data rows and keeps only
            ' the header.
            C1FGNotes.Rows.Count = 1
        End If
    End Sub
    Private Sub AfficheDonnee()
        Dim rs1 As DataSet
        ' The audit is found by third party plus the focused item's date text, so the date shown
        ' in the list must convert back to the stored timestamp.
        Call OuvrirDataSet("select * from notes_audit where id_tiers=" & FcStr(vgIdTiers) & " and dh_audit=" & FcDate(2, LstvNotation.FocusedItem.Text) & " order by id_matiere", rs1)
        Call RemplirC1FG_DS(C1FGNotes, rs1, 1, 0, 5, New Short() {2, 3, 4, 6, 5}, New Char() {"T", "N", "N", "N", "T"}, True)
        rs1.Dispose()
    End Sub
    Private Sub RecalculNoteTiers()
        Dim rs As DataSet
        Dim rs1 As DataSet
        Dim iInd As Integer
        Dim NoteTiers As Decimal

        Call OuvrirDataSet("select dh_audit,note_audit from audits where id_tiers=" & FcStr(vgIdTiers) & " order by dh_audit asc", rs1)

        ' No audits left, for example after the last one is deleted: the score falls back to the
        ' initial value.
        If rs1.Tables(0).Rows.Count = 0 Then
            Call ExecuteSQL("update tiers set points_tiers=" & FcNum(vgNoteInit) & " where id_tiers=" & FcStr(vgIdTiers))
            TxtNote.Text = vgNoteInit
        Else
            ' The first row of reglesnotes picks the scoring mode. Example with vgNoteInit 10 and
            ' notes 2 and 3: mode 0 gives 10+2+3=15, mode 1 gives (2+3)/2=2.5, any other mode
            ' gives 10-2-3=5.
            Call OuvrirDataSet("select g_audit_tiers from reglesnotes", rs)

            If rs.Tables(0).Rows(0)(0) = 0 Then
                NoteTiers = vgNoteInit
                For iInd = 0 To rs1.Tables(0).Rows.Count - 1
                    NoteTiers = NoteTiers + rs1.Tables(0).Rows(iInd)(1)
                Next iInd
            ElseIf rs.Tables(0).Rows(0)(0) = 1 Then
                ' NoteTiers starts at 0 here, so the initial value plays no part in the average.
                ' The row count is above zero because of the earlier check.
                For iInd = 0 To rs1.Tables(0).Rows.Count - 1
                    NoteTiers = NoteTiers + rs1.Tables(0).Rows(iInd)(1)
                Next iInd
                NoteTiers = NoteTiers / rs1.Tables(0).Rows.Count
            Else
                NoteTiers = vgNoteInit
                For iInd = 0 To rs1.Tables(0).Rows.Count - 1
                    NoteTiers = NoteTiers - rs1.Tables(0).Rows(iInd)(1)
                Next iInd
            End If

            Call ExecuteSQL("update tiers set points_tiers=" & FcNum(NoteTiers) & " where id_tiers=" & FcStr(vgIdTiers))
            rs.Dispose()

            TxtNote.Text = NoteTiers
        End If
        rs1.Dispose()
    End Sub
    '
    Private Sub tlbnotation_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbNotation_Button1.Click, _TlbNotation_Button2.Click,
                _TlbNotation_Button3.Click, _TlbNotation_Button4.Click, _TlbNotation_Button5.Click, _TlbNotation_Button6.Click, _TlbNotation_Button7.Click, _TlbNotation_Button8.Click, _TlbNotation_Button9.Click
        Dim Lg_ind As Short
        Dim Col_ind As Short
        Dim objNote As FrmEditNote

        Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, ToolStripItem)
        ' Buttons are identified by position in the toolbar: 0 add, 2 edit, 4 delete, 6 print, 8
        ' close.
        Select Case Button.Owner.Items.IndexOf(Button)
            Case 0, 2
                If Button.Owner.Items.IndexOf(Button) = 2 And LstvNotation.Items.Count = 0 Then
                    Call Beep()
                Else
                    objNote = New FrmEditNote
                    Call objNote.Prechargement()
                    If Button.Owner.Items.IndexOf(Button) = 2 Then 'modification
                        objNote.TxtNote0.Text = LstvNotation.FocusedItem.Text
                        ' Tag keeps the audit date as it was loaded, separate from the editable
                        ' text.
                        objNote.TxtNote0.Tag = LstvNotation.FocusedItem.Text
                        objNote.TxtNote1.Text = LstvNotation.FocusedItem.SubItems(1).Text
                        objNote.TxtNote2.Text = LstvNotation.FocusedItem.SubItems(3).Text
                        ' For each note row, the edit grid is scanned from row 1 for the subject
                        ' in column 0. The note and the value in column 4 are copied into that
                        ' row's columns 2 and 3.
                        For Lg_ind = 1 To C1FGNotes.Rows.Count - 1
                            Col_ind = 1
                            Do While C1FGNotes.Item(Lg_ind, 0) <> objNote.C1FGNote.Item(Col_ind, 0)
                                Col_ind = Col_ind + 1
                            Loop
                            objNote.C1FGNote.Item(Col_ind, 2) = C1FGNotes.Item(Lg_ind, 1)
                            objNote.C1FGNote.Item(Col_ind, 3) = C1FGNotes.Item(Lg_ind, 4)
                        Next Lg_ind
                        ' vgActionNote tells the edit form whether it is editing (1) or creating
                        ' (0).
                        vgActionNote = 1
                    Else
                        vgActionNote = 0
                    End If
                    Call objNote.ShowDialog()
                    objNote.Dispose()
                    ' The score and the list are refreshed only when the edit form reports a valid
                    ' return.
                    If RetourValide Then
                        Call RecalculNoteTiers()
                        Call LectureAudits()
                    End If
                End If
            Case 4
                If LstvNotation.Items.Count > 0 Then
                    If Obj_Res_AdStocks.Dialogue(23, 803) Then
                        ' From here on, any failure in the delete, recalculation or reload jumps
                        ' to Err and shows message 73.
                        On Error GoTo Err
                        Call ExecuteSQL("delete from audits where id_tiers=" & FcStr(vgIdTiers) & " and dh_audit=" & FcDate(2, LstvNotation.FocusedItem.Text))
                        Call RecalculNoteTiers()
                        Call LectureAudits()
                    End If
                Else
                    Call Beep()
                End If
            Case 6
                If vgUtilImprime = 1 And LstvNotation.Items.Count > 0 Then

                    ObjImpression.IdFonction = 5
                    ' The short filter limits printing to this third party and the focused audit's
                    ' day, with the date written as yyyy,MM,dd inside date(). The long filter
                    ' limits it by third party only.
                    ObjImpression.ParamCourt = "({audits.id_tiers}=""" & vgIdTiers & """ AND {audits.dh_audit}=date(""" &
                        Format(CDate(LstvNotation.FocusedItem.Text), "yyyy,MM,dd") & """))"
                    ObjImpression.ParamLong = "({tiers.id_tiers}=""" & vgIdTiers & """)"
                    ObjImpression.Titre = LireChaine(804)

                    Call ObjImpression.Imprime

                End If
            Case 8
                Call Me.Close()

        End Select
        ' Exit Sub keeps normal runs from falling into the error handler.
        Exit Sub
Err:
        Call Obj_Res_AdStocks.Message(73)
    End Sub

    Private Sub LstvNotation_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LstvNotation.ColumnClick
        Dim oCompare As ListViewItemComparer

        oCompare = New ListViewItemComparer(e.Column)
        ' The order flips on every click, whichever column is clicked, so switching columns also
        ' reverses the direction.
        If iColMemoTri = 0 Then iColMemoTri = 1 Else iColMemoTri = 0

        oCompare.OrdreTri = iColMemoTri

        ' Assigning a new comparer makes the list sort again right away.
        sender.ListViewItemSorter = oCompare
    End Sub

    Private Sub LstvNotation_ItemSelectionChanged(sender As Object, e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles LstvNotation.ItemSelectionChanged
        ' Notes are reloaded only for the item becoming selected, not for the one losing
        ' selection.
        If e.IsSelected Then
            Call AfficheDonnee()
        End If
    End Sub

    Private Sub FrmNotation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load only fills the list and grid; captions and the stored score come from
        ' Prechargement.
        Call LectureAudits()
    End Sub
End Class
