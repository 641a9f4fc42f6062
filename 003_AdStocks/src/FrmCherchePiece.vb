' Shows a search form for parts that rebuilds its result grid whenever a filter changes. The
' filters are family and group, manufacturer, equipment, supplier, and a text field with a match
' mode. RemplirC1FGPieces turns the filter controls into a SQL where clause and reloads
' C1FGPieces. The family and equipment pickers are modal dialogs that exchange values through
' shared globals such as RetourValide. Confirming writes the chosen id and designation to
' vgIdPiece and vgDesignPiece, then closes the form through DialogResult.
Option Strict Off
Option Explicit On

Imports C1.Win.C1List
Friend Class FrmCherchePiece
	Inherits System.Windows.Forms.Form
	'-----------------------------------------------------------------------------------------------
	'fct		:form de recherche d'une pièce dans la base des pièces
	'-----------------------------------------------------------------------------------------------

	Private Sub CmdEquip_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEquip.Click
		' The shared flags are set before the modal search opens. After it closes, RetourValide,
		' TypeSelEquip, vgIdElem and vgLibElem are read back.
		SelGrEquip = 1
		vgInutilisableOK = True
		vgFrmRechElem.ShowDialog()
		If RetourValide Then
			' Any TypeSelEquip other than 0 stores "*", which RemplirC1FGPieces treats as no
			' equipment filter.
			If TypeSelEquip = 0 Then
				TxtEquip0.Text = vgIdElem
				TxtEquip1.Text = vgLibElem
			Else
				TxtEquip0.Text = "*"
				TxtEquip1.Text = "*"
			End If
			RemplirC1FGPieces()
		End If
	End Sub

	Private Sub CmdFam_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFam.Click
		NumDElem = 6
		Dim ChoixDArbo As New FrmChoixDArbo
		ChoixDArbo.ShowDialog()

		If RetourValide Then


			' There are three outcomes. Ids give a group or family filter, "*" gives no filter,
			' and empty strings give the "id_grfp is null" filter.
			If ChoixDArbo.RdbChoix0.Checked Then
				TxtFam0.Text = vgIdGroupe
				TxtFam1.Text = vgIdFamille
			Else
				If ChoixDArbo.RdbChoix1.Checked Then
					TxtFam0.Text = "*"
					TxtFam1.Text = "*"
				Else
					TxtFam0.Text = ""
					TxtFam1.Text = ""
				End If
			End If
		End If
		' The radio buttons are read before Close and Dispose, because the dialog's state is gone
		' afterwards.
		ChoixDArbo.Close()
		ChoixDArbo.Dispose()

		' RetourValide is checked again after disposal, so the grid reloads only when the tree
		' dialog returned a valid choice.
		If RetourValide Then
			RemplirC1FGPieces()
		End If

	End Sub

	Private Sub FrmCherchePiece_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
		Text = LireChaine(295)
		FraFam.Text = strTabVocab(9) & " / " & strTabVocab(8)
		LblFiltre1.Text = LireChaine(36)
		LblFiltre2.Text = LireChaine(104)
		FraEquip.Text = strTabVocab(0)
		LblFiltre4.Text = LireChaine(296)

		RdbFiltre0.Text = strTabVocab(15)
		RdbFiltre1.Text = LireChaine(29)
		RdbFiltre2.Text = LireChaine(35)
		RdbFiltre3.Text = LireChaine(300)
		RdbFiltre4.Text = strTabVocab(16)

		RdbSup0.Text = LireChaine(297)
		RdbSup1.Text = LireChaine(298)
		RdbSup2.Text = LireChaine(299)

		' The caption order matches the column maps in RemplirC1FGPieces: 0 id, 1 designation, 2
		' cbarres, 3 ref_fab, 4 ref_tiers (catalogue mode only), 5 id_secpiece, 6 f_image.
		C1FGPieces.Cols(0).Caption = strTabVocab(15)
		C1FGPieces.Cols(1).Caption = LireChaine(29)
		C1FGPieces.Cols(2).Caption = LireChaine(121)
		C1FGPieces.Cols(3).Caption = LireChaine(35)
		C1FGPieces.Cols(4).Caption = LireChaine(300)
		C1FGPieces.Cols(5).Caption = strTabVocab(16)
		C1FGPieces.Cols(6).Caption = LireChaine(44)
		Init_C1FG(C1FGPieces, 1)

		' Setting "*" on both pairs means the first load applies no family or equipment filter.
		TxtFam0.Text = "*"
		TxtFam1.Text = "*"
		TxtEquip0.Text = "*"
		TxtEquip1.Text = "*"

        ' RemplirC1FGPieces filters only when SelectedIndex is above 0, so index 0 of each combo
        ' acts as no selection.
        RemplirC1Combo(C1Cbo_Fab, LireChaine(36), "tiers", 2, LireChaine(28) & ";" & LireChaine(88), "id_tiers,nom_tiers", "where fabri = 1", "id_tiers", False, True, False, False)
        RemplirC1Combo(C1Cbo_Fourni, LireChaine(104), "tiers", 2, LireChaine(28) & ";" & LireChaine(88), "id_tiers,nom_tiers", "where fourni = 1", "id_tiers", False, True, False, False)

		' The first fill runs only after the combos and the "*" defaults exist, because the filter
		' builder reads all of them.
		RemplirC1FGPieces()

		Left = 0
		Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width

	End Sub

	Private Sub FrmCherchePiece_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
		'erreur lors du passage en mode icône
		'-----------------------------------
		On Error Resume Next

		' The grid fills the client area above the buttons, leaving a 10 px margin. Example:
		' client height 600, grid top 120 and button height 30 give a grid height of 440, with the
		' buttons at 565.
		C1FGPieces.Height = ClientSize.Height - C1FGPieces.Top - CmdVA0.Height - 10
		C1FGPieces.Width = ClientSize.Width - C1FGPieces.Left
		CmdVA0.Top = C1FGPieces.Top + C1FGPieces.Height + 5
		CmdVA1.Top = CmdVA0.Top

		' This uses the form's Width, not ClientSize. Example: Width 1280 puts CmdVA0 at 590 and
		' CmdVA1 at 690.
		CmdVA0.Left = CInt(Width / 2 - 50)
		CmdVA1.Left = CmdVA0.Left + 100

	End Sub

	''' <summary>
	''' Filtre gathers the where clause, joining each condition with "where " or " and " depending
	''' on whether it is still empty. FiltreChamp holds the text condition, which is placed
	''' differently in each of the two query shapes.
	''' </summary>
	Private Sub RemplirC1FGPieces()
		Dim Filtre As String
		Dim FiltreChamp As String
		Dim DS As DataSet

		Cursor = System.Windows.Forms.Cursors.WaitCursor

		Filtre = ""
		FiltreChamp = ""

		'FAMILLE
		If TxtFam0.Text <> "*" Then
			' Example: group G with family F filters on both, and family "*" filters on the group
			' only. An empty group falls through to the null test.
			If TxtFam1.Text <> "*" AndAlso TxtFam0.Text <> "" Then
				Filtre = "where id_grfp=" & FcStr(TxtFam0.Text) & " and id_fp=" & FcStr(TxtFam1.Text)
			Else
				If TxtFam0.Text <> "" Then
					Filtre = "where id_grfp=" & FcStr(TxtFam0.Text)
				Else
					Filtre = "where id_grfp is null"
				End If
			End If
		End If

		'FABRICANT
		If C1Cbo_Fab.SelectedIndex > 0 Then
			If Filtre = "" Then
				Filtre = "where "
			Else
				Filtre &= " and "
			End If
			' nom_fab is compared with the combo's displayed text.
			Filtre &= " nom_fab=" & FcStr(C1Cbo_Fab.Text)
		End If

		'ÉQUIPEMENT
		If TxtEquip0.Text <> "*" Then
			If Filtre = "" Then
				Filtre = "where "
			Else
				Filtre &= " and "
			End If
			' The subquery keeps only parts linked to the chosen element in pieces_elem.
			Filtre &= " pieces.id_piece in (select id_piece from pieces_elem where id_elem=" & FcStr(TxtEquip0.Text) & ")"
		End If

		'CHAMP
		If TxtChamp.Text <> "" Then

			' When no other field button is checked, which covers RdbFiltre4, the search uses
			' id_secpiece.
			If RdbFiltre0.Checked Then
				FiltreChamp = "pieces.id_piece"
			Else
				If RdbFiltre1.Checked Then
					FiltreChamp = "des_piece"
				Else
					If RdbFiltre2.Checked Then
						FiltreChamp = "ref_fab"
					Else
						If RdbFiltre3.Checked Then
							FiltreChamp = "ref_tiers"
						Else
							FiltreChamp = "id_secpiece"
						End If
					End If
				End If
			End If

			FiltreChamp &= " like "
			' With text "AB", RdbSup0 gives '%AB%' (contains) and RdbSup1 gives 'AB%' (starts
			' with). Otherwise the pattern is '%AB' (ends with).
			If RdbSup0.Checked Then
				FiltreChamp &= FcStr("%" & TxtChamp.Text & "%")
			Else
				If RdbSup1.Checked Then
					FiltreChamp &= FcStr(TxtChamp.Text & "%")
				Else
					FiltreChamp &= FcStr("%" & TxtChamp.Text)
				End If
			End If
		End If

		' Catalogue mode joins pieces to catalogues, so one part can appear once for each matching
		' catalogue row. Columns are qualified with pieces. because both tables hold id_piece.
		If RdbFiltre3.Checked Then
			'attention on prend en compte le catalogue
			If Filtre = "" Then
				Filtre = "where "
			Else
				Filtre &= " and "
			End If
			Filtre &= " pieces.id_piece=catalogues.id_piece"

			If C1Cbo_Fourni.SelectedIndex > 0 Then
				' In this mode the supplier filter applies directly to the joined catalogue rows.
				Filtre &= " and id_tiers=" & FcStr(C1Cbo_Fourni.Text)
			End If
			If FiltreChamp <> "" Then
				Filtre &= " and " & FiltreChamp
			End If

			C1FGPieces.Cols(4).Visible = True
            OuvrirDataSet("select pieces.id_piece,pieces.des_piece,pieces.cbarres,pieces.ref_fab,catalogues.ref_tiers,pieces.id_secpiece,pieces.f_image from pieces,catalogues " & Filtre & " order by pieces.id_piece", DS)
			' The short array maps each of the 7 grid columns to a dataset column, here one to
			' one.
			RemplirC1FG_DS(C1FGPieces, DS, 1, 0, 7, New Short() {0, 1, 2, 3, 4, 5, 6}, New Char() {"T"c, "T"c, "T"c, "T"c, "T"c, "T"c, "T"c}, True)
		Else
			C1FGPieces.Cols(4).Visible = False

            If FiltreChamp <> "" Then
                If Filtre = "" Then
                    Filtre = "where " & FiltreChamp
                Else
                    Filtre &= " and " & FiltreChamp
                End If
            End If
            ' Outside catalogue mode the supplier is tested with a subquery, so each part still
            ' appears once.
            If C1Cbo_Fourni.SelectedIndex > 0 Then
                If Filtre = "" Then
                    Filtre = "where "
                Else
                    Filtre &= " and "
                End If
                Filtre &= " id_piece in (select id_piece from catalogues where id_tiers=" & FcStr(C1Cbo_Fourni.Text) & ")"
            End If
            OuvrirDataSet("select id_piece,des_piece,cbarres,ref_fab,id_secpiece,f_image from pieces " & Filtre & " order by id_piece", DS)
			' This query has no ref_tiers, so hidden column 4 is fed from dataset column 0, and
			' f_image and id_secpiece shift down.
			RemplirC1FG_DS(C1FGPieces, DS, 1, 0, 7, New Short() {0, 1, 2, 3, 0, 4, 5}, New Char() {"T"c, "T"c, "T"c, "T"c, "T"c, "T"c, "T"c}, True)
		End If
		DS.Dispose()

		Cursor = System.Windows.Forms.Cursors.Default
	End Sub

	Private Sub RdbFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RdbFiltre4.Click, RdbFiltre0.Click, RdbFiltre1.Click, RdbFiltre2.Click, RdbFiltre3.Click
		' The handler reloads only when the clicked button ends up checked. With Option Strict
		' Off, Checked is read late-bound on eventSender.
		If eventSender.Checked Then
			RemplirC1FGPieces()
		End If
	End Sub

	Private Sub RdbSup_CheckedClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RdbSup2.Click, RdbSup1.Click, RdbSup0.Click
		If eventSender.Checked Then
			RemplirC1FGPieces()
		End If
	End Sub

	Private Sub TxtChamp_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtChamp.GotFocus
		' The buttons stay disabled while typing and come back on Leave after the reload, so
		' confirming always uses a grid that matches the text.
		CmdVA0.Enabled = False
		CmdVA1.Enabled = False
	End Sub

	Private Sub TxtChamp_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtChamp.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Enter moves focus to the grid, which fires Leave and reloads. The key is zeroed and
		' marked handled so no character is inserted.
		If KeyAscii = 13 Then
			KeyAscii = 0
			C1FGPieces.Select()
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	Private Sub TxtChamp_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtChamp.Leave
		RemplirC1FGPieces()
		CmdVA0.Enabled = True
		CmdVA1.Enabled = True
	End Sub

	Private Sub C1Cbo_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Fab.Close, C1Cbo_Fourni.Close
		' Moving focus to the grid makes the combo lose focus, and its LostFocus handler then
		' reloads the results.
		C1FGPieces.Select()
	End Sub

	Private Sub C1Cbo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Fab.LostFocus, C1Cbo_Fourni.LostFocus
		RemplirC1FGPieces()
	End Sub

	Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
		RetourValide = False
		' DialogResult keeps the instance and its filters, and the caller reads RetourValide.
		DialogResult = DialogResult.Cancel
	End Sub

	Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click
		'valider le choix de la piece qui se ferme alors
		If C1FGPieces.Row > 0 Then
            vgIdPiece = C1FGPieces(C1FGPieces.Row, 0)
            vgDesignPiece = C1FGPieces(C1FGPieces.Row, 1)
            RetourValide = True
        Else
            RetourValide = False
        End If

		DialogResult = DialogResult.OK
	End Sub

	Private Sub C1FGPieces_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGPieces.DoubleClick
		' A double-click goes through the same confirm path as CmdVA0.
		CmdVA0_Click(CmdVA0, New System.EventArgs())
	End Sub

	'voir fiche piece
	Private Sub C1FGPieces_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPieces.MouseDown
        ' A right-click on a data row stores the current row's id, the grid and the form title in
        ' globals, then attaches vgMenuPiece as the form's context menu.
        If (e.Button = System.Windows.Forms.MouseButtons.Right) And C1FGPieces.Row > 0 Then
            vgIdPiece_Info = C1FGPieces(C1FGPieces.Row, 0)
            vgC1FGPrGrid = C1FGPieces
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub
End Class
