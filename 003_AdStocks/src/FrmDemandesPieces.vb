' Lists part requests from dempieces joined to pieces in a flex grid, sorted by need date and
' filtered by group/family and optionally by the current user as sender. The load handler sets
' labels, toolbar and grid columns, then fills the grid. The family and grid-choice dialogs
' exchange data through shared globals (NumDElem, vgTypeChoixG, RetourValide, vgIdGroupe,
' vgIdFamille), which are set before ShowDialog and read afterwards. Toolbar actions edit or
' delete the selected request, which is identified by the part id in column 2 and the need date in
' column 0. Each change is written to the database first and then applied to the grid without a
' reload.
Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Friend Class FrmDemandesPieces
	Inherits System.Windows.Forms.Form
	
	Private Sub CmdGrFam_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdGrFam.Click
		
		NumDElem = 6
		Dim Evt As New FrmChoixDArbo
		
		Evt.ShowDialog()
		' The result is read only when RetourValide is set. The first radio button gives specific
		' ids. The second gives "*", which AfficheDemandes treats as no filter. Otherwise both
		' boxes are emptied, which selects requests with a null group.
		If RetourValide Then
			If Evt.RdbChoix0.Checked Then
				TxtFam0.Text = vgIdGroupe
				TxtFam1.Text = vgIdFamille
			Else
				If Evt.RdbChoix1.Checked Then
					TxtFam0.Text = "*"
					TxtFam1.Text = "*"
				Else
					TxtFam0.Text = ""
					TxtFam1.Text = ""
				End If
			End If
		End If
		
		Evt.Close()
		Evt.Dispose()
		
		' The grid is refreshed only after a validated choice and after the dialog has been
		' disposed.
		If RetourValide Then AfficheDemandes()
		
		Exit Sub
		
	End Sub
	
	Private Sub FrmDemandesPieces_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
        Me.Text = LireChaine(761)
        Me.ChKDem.Text = LireChaine(762)

        With Obj_Res_AdStocks
            Call .InitToolStrip(TlbDemande, 4, New Short() {0, 2, 4, 6}, New Short() {30, 22, 23, 27}, New Short() {75, 17, 18, 22})
        End With
		
		' If the character at position App1 of DroitsTLBPieces is not "1", toolbar items 0 to 5
		' are hidden. Only the item at index 6, which closes the form, stays visible.
		If Mid(DroitsTLBPieces, App1, 1) <> "1" Then
			Dim I As Short
			For I = 0 To 5
				TlbDemande.Items.Item(I).Visible = False
			Next I
		End If
		
        ' Columns 0 and 11 share caption 248, and column 7 takes its caption from strTabVocab
        ' instead of LireChaine.
        C1FGPieces.Cols(0).Caption = LireChaine(248)
        C1FGPieces.Cols(1).Caption = LireChaine(183)
        C1FGPieces.Cols(2).Caption = LireChaine(219)
        C1FGPieces.Cols(3).Caption = LireChaine(29)
        C1FGPieces.Cols(4).Caption = LireChaine(204)
        C1FGPieces.Cols(5).Caption = LireChaine(314)
        C1FGPieces.Cols(6).Caption = LireChaine(407)
        C1FGPieces.Cols(7).Caption = strTabVocab(0)
        C1FGPieces.Cols(8).Caption = LireChaine(325)
        C1FGPieces.Cols(9).Caption = LireChaine(326)
        C1FGPieces.Cols(10).Caption = LireChaine(264)
        C1FGPieces.Cols(11).Caption = LireChaine(248)
		
        Call Init_C1FG(C1FGPieces, 1)
		
		' "*" makes the first load show requests from every group.
		TxtFam0.Text = "*"
		AfficheDemandes()
		
		Exit Sub
		
	End Sub
	
	Private Sub AfficheDemandes()
		
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        Dim lig As Short
        Dim StrCrit As String
        Dim Rs As DataSet
        Dim StrSQL As String
        Dim Rg As C1.Win.C1FlexGrid.CellRange
        Dim Style As C1.Win.C1FlexGrid.CellStyle

        ' Each criterion starts with "and" so it can follow the join condition in the query. For
        ' example, TxtFam0 "12" with TxtFam1 "*" filters on id_grfp only, while a concrete TxtFam1
        ' also adds id_fp.
        If TxtFam0.Text = vbNullString Then
            StrCrit = "and id_grfp is null"
        Else
            If TxtFam0.Text = "*" Then
                StrCrit = vbNullString
            Else
                If TxtFam1.Text = "*" Then
                    StrCrit = "and id_grfp=" & FcStr(TxtFam0.Text)
                Else
                    StrCrit = "and id_grfp=" & FcStr(TxtFam0.Text) & " and id_fp=" & FcStr(TxtFam1.Text)
                End If
            End If
        End If

        ' This filter can be appended to any earlier criterion, including an empty one. The sender
        ' is matched as the user's last name, a space, then the first name.
        If ChKDem.CheckState = System.Windows.Forms.CheckState.Checked Then StrCrit = StrCrit & " and emetteur=" & FcStr(vgNomUtil & " " & vgPrenomUtil)

        StrSQL = "select dempieces.*,pieces.des_piece from dempieces,pieces where pieces.id_piece=dempieces.id_piece " & StrCrit & " order by d_besoin"
        OuvrirDataSet(StrSQL, Rs)

        ' The short array maps dataset fields into the 12 grid columns, and the char array gives
        ' one code per column. Rs is released as soon as the grid is filled.
        RemplirC1FG_DS(C1FGPieces, Rs, 1, 0, 12, New Short() {1, 4, 0, 11, 2, 3, 5, 6, 9, 10, 8, 7}, New Char() {"H", "T", "T", "T", "N", "T", "T", "T", "N", "N", "T", "D"}, True)
        Rs.Dispose()

        If C1FGPieces.Rows.Count > 1 Then

            ' The same first custom style is fetched and reconfigured on every refresh, so all
            ' highlighted ranges share one style object.
            Style = C1FGPieces.Styles(C1.Win.C1FlexGrid.CellStyleEnum.FirstCustomStyle)
            Style.Name = "PersoStyle"
            Style.ForeColor = System.Drawing.Color.Red
            Style.BackColor = System.Drawing.Color.LightYellow

            ' Row 0 is the header. When column 4 (the requested quantity) exceeds column 8,
            ' columns 1 to 8 of that row are highlighted. For example, 5 against 3 is highlighted,
            ' and 3 against 3 is not.
            For lig = 1 To C1FGPieces.Rows.Count - 1 Step 1
                If CDec(C1FGPieces.Item(lig, 4)) > CDec(C1FGPieces.Item(lig, 8)) Then
                    Rg = C1FGPieces.GetCellRange(lig, 1, lig, 8)
                    Rg.Style = Style
                End If
            Next lig

            ' Selecting the first data row gives the edit and delete actions a target right after
            ' a refresh.
            C1FGPieces.Row = 1

        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub
	
	
	Private Sub FrmDemandesPieces_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		' Any error raised while resizing is ignored, so it never reaches the user.
		On Error Resume Next
        C1FGPieces.Width = Me.ClientSize.Width - C1FGPieces.Left
        C1FGPieces.Height = Me.ClientSize.Height - C1FGPieces.Top - 2
	End Sub
	
	Private Sub TlbDemande_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TlbDemande_Button4.Click, TlbDemande_Button3.Click, TlbDemande_Button2.Click, TlbDemande_Button1.Click
		
        Dim Evt As System.Windows.Forms.ToolStripItem = eventSender
		Dim StrSql As String
		Dim resultat As Boolean
		
        ' The action is chosen by the item's position in the toolstrip, and odd positions have no
        ' case.
        Select Case Evt.Owner.Items.IndexOf(Evt)

            Case 0 'Choix grille
                vgTypeChoixG = 7
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                Dim FrmEv As New FrmChoixGrille
                FrmEv.ShowDialog()
                FrmEv.Dispose()
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                If RetourValide Then AfficheDemandes()

            Case 2 'Modification pièce demande
                ' Row 0 is the header, so a request must be selected before it can be edited.
                If C1FGPieces.Row > 0 Then
                    vgTypeChoixG = 17
                    Dim FrmEv As New FrmEditionLigne
                    FrmEv.PreChargement()
                    ' The dialog is pre-filled from the row: part id (col 2), qte (col 4), objet
                    ' (col 5), priorite (col 1) and element (col 7).
                    FrmEv.TxtTaches51.Text = C1FGPieces.Item(C1FGPieces.Row, 2)
                    FrmEv.TxtTaches52.Text = C1FGPieces.Item(C1FGPieces.Row, 4)
                    FrmEv.TxtTaches53.Text = C1FGPieces.Item(C1FGPieces.Row, 5)
                    FrmEv.TxtTaches54.Text = C1FGPieces.Item(C1FGPieces.Row, 1)
                    FrmEv.TxtTaches55.Text = C1FGPieces.Item(C1FGPieces.Row, 7)
                    FrmEv.ShowDialog()
                    If RetourValide Then
                        Try
                            ' The row is keyed by id_piece plus d_besoin from column 0. The grid
                            ' cells are updated only after ExecuteSQL returns. On an exception the
                            ' code beeps and leaves the grid unchanged.
                            StrSql = "update dempieces set qte=" & FcNum(FrmEv.TxtTaches52.Text) & ",objet=" & FcStr(FrmEv.TxtTaches53.Text) & ",priorite=" & FcNum(FrmEv.TxtTaches54.Text) & ",element=" & FcStr(FrmEv.TxtTaches55.Text) & " where id_piece=" & FcStr(C1FGPieces.Item(C1FGPieces.Row, 2)) & " and d_besoin=" & FcDate(2, C1FGPieces.Item(C1FGPieces.Row, 0))
                            ExecuteSQL(StrSql)
                            C1FGPieces.Item(C1FGPieces.Row, 4) = FrmEv.TxtTaches52.Text
                            C1FGPieces.Item(C1FGPieces.Row, 5) = FrmEv.TxtTaches53.Text
                            C1FGPieces.Item(C1FGPieces.Row, 1) = FrmEv.TxtTaches54.Text
                            C1FGPieces.Item(C1FGPieces.Row, 7) = FrmEv.TxtTaches55.Text
                        Catch
                            Beep()
                        End Try
                    End If
                    FrmEv.Close()
                    FrmEv.Dispose()
                End If

            Case 4 'Suppression pièce DEMANDE
                If C1FGPieces.Row > 0 Then
                    ' The row is deleted only after the user confirms, first from the table and
                    ' then from the grid.
                    resultat = Obj_Res_AdStocks.Dialogue(23, 763, "", "", "", "")
                    If resultat Then
                        StrSql = "delete from dempieces where id_piece=" & FcStr(C1FGPieces.Item(C1FGPieces.Row, 2)) & " and d_besoin=" & FcDate(2, C1FGPieces.Item(C1FGPieces.Row, 0))
                        ExecuteSQL(StrSql)
                        C1FGPieces.RemoveItem(C1FGPieces.Row)
                    End If
                Else
                    Beep()
                End If

            Case 6
                Me.Close()

        End Select

    End Sub

    Private Sub ChKDem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChKDem.Click

        AfficheDemandes()

    End Sub

    Private Sub C1FGPieces_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGPieces.DoubleClick
        If C1FGPieces.Row > 0 Then
            ' A double-click reuses the toolbar handler, so editing follows one code path.
            TlbDemande_Button2.PerformClick()
        End If

    End Sub

    Private Sub C1FGPieces_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPieces.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGPieces.Row > 0 Then
            ' A right-click records the selected part id, the grid and the form title in globals,
            ' then attaches the shared part context menu. The stored row is the current selection,
            ' which may not be the row under the cursor.
            vgIdPiece_Info = C1FGPieces.Item(C1FGPieces.Row, 2)
            vgC1FGPrGrid = C1FGPieces
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub
End Class
