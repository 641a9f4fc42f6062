' Event handlers for the FrmTiers form, covering its two grids, the toolbar buttons and the
' edit-mode buttons. Toolbar actions open modal dialogs and exchange data with them through shared
' globals: vgIdTiers is set from TxtTiers0 before a dialog opens, and RetourValide is read after
' it closes to decide whether to refresh. Grid clicks and key presses choose the search column and
' redisplay the current record through AfficheDonnee. Right-clicks store the source grid in
' globals before swapping the form's context menu.
Imports C1.Win.C1FlexGrid
Imports DortaDor

Partial Friend Class FrmTiers
    Inherits System.Windows.Forms.Form

    Private Sub TlbFct0_Button1_Click(sender As Object, e As EventArgs) Handles TlbFct0_Button1.Click
        ' Acts only when the grid has rows beyond row 0.
        If C1FGTiers.Rows.Count > 1 Then
            Dim frm As New FrmMetiersTiers
            frm.strTiersF = FcStr(TxtTiers0.Text)
            frm.ShowDialog()
            frm.Dispose()
            ' The dialog is already disposed here, so the shared RetourValide flag is what decides
            ' whether AfficheMetiers reloads.
            If RetourValide Then
                AfficheMetiers()
            End If
        End If
    End Sub

    Private Sub TlbFct2_Button1_Click(sender As Object, e As EventArgs) Handles TlbFct2_Button1.Click
        If C1FGTiers.Rows.Count > 1 Then
            ' The rating dialog needs ChkQualite checked and the vgBoolNotationUtilisee flag set;
            ' otherwise the handler beeps and shows message 799 or 823.
            If ChkQualite.CheckState = CheckState.Checked Then
                vgIdTiers = TxtTiers0.Text

                If vgBoolNotationUtilisee Then
                    Dim frm As New FrmNotation
                    frm.Prechargement()
                    frm.ShowDialog()
                    frm.Dispose()
                Else
                    Beep()
                    Obj_Res_AdStocks.Message(823, "")
                End If
            Else
                Beep()
                Obj_Res_AdStocks.Message(799, "")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the form to browse mode: with data the record is redisplayed, with an empty table
    ''' the screen is cleared and the grid disabled; NumActionEnCours -1 marks no action in
    ''' progress.
    ''' </summary>
    Private Sub CmdVA1_Click(sender As Object, e As EventArgs) Handles CmdVA1.Click
        If oDataSetTiers.Tables(0).Rows.Count <> 0 Then
            AfficheDonnee()
            C1FGTiers.Enabled = True
        Else
            EffaceEcran()
            C1FGTiers.Enabled = False
        End If
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        FraTiers0.Enabled = False
        FraTiers1.Enabled = False
        C1Cbo_Metiers.Enabled = True
        TlbTiers.Enabled = True
        NumActionEnCours = -1
    End Sub

    Private Sub C1FGTiers_AfterSort(sender As Object, e As SortColEventArgs) Handles C1FGTiers.AfterSort
        AfficheDonnee()
    End Sub

    Private Sub C1FGTiers_Click(sender As Object, e As EventArgs) Handles C1FGTiers.Click
        ' Maps the current column to a search index and label: clicking column 3 sets
        ' shIndiceRecherche to 3 and the label to string 486 followed by string 93; column 0 or
        ' any column past 4 falls back to index 0.
        Select Case C1FGTiers.Col
            Case 1
                LblCherchePar.Text = LireChaine(486) & LireChaine(88)
                shIndiceRecherche = 1
            Case 2
                LblCherchePar.Text = LireChaine(486) & LireChaine(92)
                shIndiceRecherche = 2
            Case 3
                LblCherchePar.Text = LireChaine(486) & LireChaine(93)
                shIndiceRecherche = 3
            Case 4
                LblCherchePar.Text = LireChaine(486) & LireChaine(95)
                shIndiceRecherche = 4
            Case Else
                LblCherchePar.Text = LireChaine(486) & LireChaine(28)
                shIndiceRecherche = 0
        End Select
        AfficheDonnee()
    End Sub

    Private Sub C1FGTiers_DoubleClick(sender As Object, e As EventArgs) Handles C1FGTiers.DoubleClick
        _TlbTiers_Button3.PerformClick()
    End Sub

    Private Sub C1FGTiers_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles C1FGTiers.KeyUp
        ' Same mapping as the click handler, so moving by keyboard updates the search column too;
        ' both must be changed together.
        Select Case C1FGTiers.Col
            Case 1
                LblCherchePar.Text = LireChaine(486) & LireChaine(88)
                shIndiceRecherche = 1
            Case 2
                LblCherchePar.Text = LireChaine(486) & LireChaine(92)
                shIndiceRecherche = 2
            Case 3
                LblCherchePar.Text = LireChaine(486) & LireChaine(93)
                shIndiceRecherche = 3
            Case 4
                LblCherchePar.Text = LireChaine(486) & LireChaine(95)
                shIndiceRecherche = 4
            Case Else
                LblCherchePar.Text = LireChaine(486) & LireChaine(28)
                shIndiceRecherche = 0
        End Select
        AfficheDonnee()
    End Sub

    Private Sub C1FGCat_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles C1FGCat.MouseDown
        ' Right-click on a data row only: the value in column 0 of that row and the grid are
        ' stored in globals before the piece menu is attached.
        If e.Button = Windows.Forms.MouseButtons.Right And C1FGCat.Row > 0 Then
            vgIdPiece_Info = C1FGCat.Item(C1FGCat.Row, 0)
            vgC1FGPrGrid = C1FGCat
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub

    Private Sub C1FGTiers_MouseDown(sender As Object, e As MouseEventArgs) Handles C1FGTiers.MouseDown
        ' Unlike the catalogue grid, no row check is made before attaching the grid menu.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            vgC1FGPrGrid = C1FGTiers
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPrGrid
        End If
    End Sub

    Private Sub FrmTiers_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Any failing resize step is skipped and the next one still runs.
        On Error Resume Next

        C1FGTiers.Height = Me.ClientSize.Height - C1FGTiers.Top
        ' Above 792 pixels the grid takes the width left by the tab control; otherwise it is fixed
        ' at 265. With TabCTiers.Left 400 and Width 500, CmdVA0 lands at 600 and CmdVA1 at 700.
        If Me.Width > 792 Then
            C1FGTiers.Width = Me.ClientSize.Width - TabCTiers.Width
        Else
            C1FGTiers.Width = 265
        End If
        TabCTiers.Left = C1FGTiers.Width + 5

        CmdVA0.Left = TabCTiers.Left + (TabCTiers.Width / 2) - 50
        CmdVA1.Left = CmdVA0.Left + 100
    End Sub

    Private Sub TlbFct1_Button2_Click(sender As Object, e As EventArgs) Handles TlbFct1_Button2.Click
        ' Catalogue export needs catalogue rows beyond row 0; otherwise only a beep.
        If C1FGCat.Rows.Count > 1 Then
            vgIdTiers = TxtTiers0.Text
            Dim frm As New FrmGenereCatXML
            frm.ShowDialog()
        Else
            Beep()
        End If
    End Sub

    Private Sub TlbFct1_Button3_Click(sender As Object, e As EventArgs) Handles TlbFct1_Button3.Click
        If C1FGTiers.Row > 0 Then

            vgIdTiers = TxtTiers0.Text

            Dim Frm = New FrmLienFichier
            Frm.Prechargement(1)
            Frm.TxtFI0.Text = vgIdTiers
            ' Default path is the application folder plus the id, so id T01 gives
            ' RepertoireApplication\T01.xml.
            Frm.TxtFI1.Text = RepertoireApplication & "\" & vgIdTiers & ".xml"
            Frm.ShowDialog()

            If RetourValide = True Then
                Dim FrmImportXML As New fmrImportCatXML
                ' The path the user confirmed is copied before the link dialog is closed.
                FrmImportXML.strNomFichier = Frm.TxtFI1.Text
                Frm.Close()
                ' Import shows and the catalogue reloads only when Prechargement returns True.
                If FrmImportXML.Prechargement = True Then
                    FrmImportXML.ShowDialog()

                    ' affiche le nouveau catalogue
                    AfficheCatalogue()
                Else
                    FrmImportXML.Close()
                End If

            Else
                Frm.Close()
            End If
        End If
    End Sub

End Class
