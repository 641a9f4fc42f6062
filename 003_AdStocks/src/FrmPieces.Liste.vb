' Drives the browse side of the parts list window: cancelling an edit, choosing a group and family
' filter, searching on a typed value, and tracking which grid column and sort order are active.
' The handlers share form-level and global state. NumDElem and SelectGroupe are set before a
' dialog opens, and RetourValide is read after it closes. shIndiceRecherche and iOrdreTri are
' updated before AfficheDonnee is called. A filter choice is written into TxtFam0 and TxtFam1, and
' LecturePieces then reloads the list. The selected grid row feeds the shared context menu and the
' position tooltip.
Partial Friend Class FrmPieces
    Inherits System.Windows.Forms.Form

#Region "Fenetre Données"
    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        ' With rows, the display is refreshed and the grid enabled; with none, the screen is
        ' cleared and the grid disabled, so the Select call at the end never targets an empty
        ' grid.
        If oDataSetPieces.Tables(0).Rows.Count <> 0 Then
            AfficheDonnee()
            Me.C1FGPieces.Enabled = True
        Else
            EffaceEcran()
            Me.C1FGPieces.Enabled = False
        End If
        ' Returns the form to browse mode: validate and cancel buttons hidden, edit frames locked,
        ' toolbar and filter buttons re-enabled, and NumActionEnCours reset to -1.
        CmdVA0.Visible = False
        CmdVA1.Visible = False

        Frapieces0.Enabled = False
        Frapieces1.Enabled = False
        TlbPieces.Enabled = True
        CmdGrFam0.Enabled = True
        CmdGrFam1.Enabled = True

        TxtPieces7.Enabled = False
        NumActionEnCours = -1
        If Me.C1FGPieces.Enabled = True Then
            Me.C1FGPieces.Select()

        End If
    End Sub

    Private Sub CboDP0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDP0.SelectedIndexChanged
        ' Entry 1 opens the FrmDElem dialog with NumDElem 7, then the tiers list (fabri=1) is
        ' reloaded. Setting SelectedIndex back to 0 raises this event again, but index 0 does
        ' nothing, so there is no loop.
        If CboDP0.SelectedIndex = 1 Then
            NumDElem = 7
            Dim NewFrm As New FrmDElem
            NewFrm.ShowDialog()
            NewFrm.Dispose()
            RemplirCbo("tiers", "id_tiers", "where fabri=1", Me.CboDP0, True, False, True)
            CboDP0.SelectedIndex = 0
        End If
    End Sub


    Private Sub CboDP1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDP1.SelectedIndexChanged
        ' Same pattern as CboDP0, with NumDElem 8 and the frequences table.
        If CboDP1.SelectedIndex = 1 Then
            NumDElem = 8
            Dim NewFrm As New FrmDElem
            NewFrm.ShowDialog()
            NewFrm.Dispose()
            RemplirCbo("frequences", "id_freq", "", Me.CboDP1, True, False, True)
            CboDP1.SelectedIndex = 0
        End If
    End Sub


    Private Sub CboDP2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDP2.SelectedIndexChanged
        ' Same pattern again, with NumDElem 9 and the u_stocks table.
        If CboDP2.SelectedIndex = 1 Then
            NumDElem = 9
            Dim NewFrm As New FrmDElem
            NewFrm.ShowDialog()
            NewFrm.Dispose()
            RemplirCbo("u_stocks", "id_unit", "", Me.CboDP2, True, False, True)
            CboDP2.SelectedIndex = 0
        End If
    End Sub


    Private Sub CmdGrFam0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdGrFam0.Click
        Dim x As FrmChoixDArbo
        NumDElem = 6
        x = New FrmChoixDArbo
        x.ShowDialog()
        ' RetourValide is a global read after the dialog closes. Choice 0 copies vgIdGroupe and
        ' vgIdFamille, choice 1 puts "*" in both boxes, and any other choice empties them. The
        ' search text is cleared so the reload applies only the new filter.
        If RetourValide Then
            TxtPieceCh.Text = ""
            If x.RdbChoix0.Checked = True Then
                TxtFam0.Text = vgIdGroupe
                TxtFam1.Text = vgIdFamille
            ElseIf x.RdbChoix1.Checked = True Then
                TxtFam0.Text = "*"
                TxtFam1.Text = "*"
            Else
                TxtFam0.Text = ""
                TxtFam1.Text = ""
            End If
        End If
        x.Close()
        x.Dispose()
        ' The reload runs after Dispose because it depends only on RetourValide and the text
        ' boxes, not on the dialog.
        If RetourValide Then LecturePieces("")
    End Sub

    Private Sub CmdGrFam1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdGrFam1.Click
        Dim x As FrmDArboElem
        NumDElem = 6
        ' SelectGroupe is set before FrmDArboElem opens. Its two labels are read before Close and
        ' Dispose.
        SelectGroupe = True
        x = New FrmDArboElem
        x.ShowDialog()
        If RetourValide Then
            TxtPieceCh.Text = ""
            TxtFam0.Text = x.LblChoix0.Text
            TxtFam1.Text = x.LblChoix1.Text
        End If
        x.Close()
        x.Dispose()
        If RetourValide Then LecturePieces("")
    End Sub

    Private Sub TxtPieces5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPieces5.Leave
        TxtPieces5.Text = UCase(TxtPieces5.Text)
    End Sub

    Private Sub TxtPieceCh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPieceCh.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' Enter is swallowed: KeyChar becomes Chr(0) and Handled is True. Focus moves to the grid,
        ' so leaving the box runs the search in TxtPieceCh_Validated.
        If KeyAscii = 13 Then  'touche entrée
            KeyAscii = 0
            Me.C1FGPieces.Select()
        End If
        e.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtPieceCh_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPieceCh.Validated
        If Trim(TxtPieceCh.Text) <> "" Then
            Dim shValRet As Short
            ' Result -1 beeps. Result 1 shows the single piece vgIdPiece, and 2 reloads the list
            ' positioned on it. Other values do nothing. Empty text reloads the unfiltered list.
            shValRet = Fsh_AffichePieceCherchee(shIndiceRecherche, True, TxtFam0, TxtFam1, TxtPieceCh)
            Select Case shValRet
                Case -1 'pas trouvé
                    Call Beep()
                Case 1
                    AfficheElement(vgIdPiece)
                Case 2
                    LecturePieces(vgIdPiece)
            End Select
        Else
            LecturePieces("")
        End If
    End Sub

    Private Sub C1FGPieces_AfterSort(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles C1FGPieces.AfterSort
        ' Column 0 gives 0 (ascending) or 1 (descending); any other column gives 2 or 3. For
        ' example, sorting column 2 descending stores 3.
        If e.Col = 0 Then
            If e.Order = C1.Win.C1FlexGrid.SortFlags.Ascending Then
                iOrdreTri = 0
            Else
                iOrdreTri = 1
            End If
        Else
            If e.Order = C1.Win.C1FlexGrid.SortFlags.Ascending Then
                iOrdreTri = 2
            Else
                iOrdreTri = 3
            End If
        End If
        AfficheDonnee()
    End Sub

    Private Sub C1FGPieces_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGPieces.Click
        ' Columns 1 to 3 set shIndiceRecherche to the column number; any other column gives 0.
        ' KeyUp repeats this block, so change both together.
        Select Case Me.C1FGPieces.Col
            Case 1
                LblPiece.Text = LireChaine(486) & LireChaine(29)
                shIndiceRecherche = 1
            Case 2
                LblPiece.Text = LireChaine(486) & LireChaine(121)
                shIndiceRecherche = 2
            Case 3
                LblPiece.Text = LireChaine(486) & LireChaine(35)
                shIndiceRecherche = 3
            Case Else
                LblPiece.Text = LireChaine(486) & strTabVocab(15)
                shIndiceRecherche = 0
        End Select
        AfficheDonnee()
    End Sub

    Private Sub C1FGPieces_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGPieces.DoubleClick
        ' Row 0 is the header, so double-clicking it does nothing.
        If Me.C1FGPieces.Row > 0 Then TlbPieces_Button5.PerformClick()
    End Sub

    Private Sub C1FGPieces_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C1FGPieces.KeyUp
        ' Mirrors C1FGPieces_Click so that moving by keyboard updates the search column too.
        Select Case Me.C1FGPieces.Col
            Case 1
                LblPiece.Text = LireChaine(486) & LireChaine(29)
                shIndiceRecherche = 1
            Case 2
                LblPiece.Text = LireChaine(486) & LireChaine(121)
                shIndiceRecherche = 2
            Case 3
                LblPiece.Text = LireChaine(486) & LireChaine(35)
                shIndiceRecherche = 3
            Case Else
                LblPiece.Text = LireChaine(486) & strTabVocab(15)
                shIndiceRecherche = 0
        End Select
        AfficheDonnee()
    End Sub

    Private Sub C1FGPieces_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPieces.MouseDown
        ' A right-click on a data row publishes the column 0 id, the grid and the title to globals
        ' used by vgMenuPiece. Otherwise the tooltip shows row against Rows.Count - 1, the header
        ' excluded. For example, row 3 of 11 rows shows " 3 /  10", since Str pads positive
        ' numbers.
        If e.Button = Windows.Forms.MouseButtons.Right And Me.C1FGPieces.Row > 0 Then
            vgIdPiece_Info = CStr(Me.C1FGPieces(Me.C1FGPieces.Row, 0))
            vgC1FGPrGrid = Me.C1FGPieces
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        Else
            Me.objToolTip.SetToolTip(Me.C1FGPieces, Str(Me.C1FGPieces.Row) & " / " & Str(Me.C1FGPieces.Rows.Count - 1))
        End If
    End Sub

#End Region
End Class
