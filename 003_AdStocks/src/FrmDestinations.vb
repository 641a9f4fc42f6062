' Manages a tree of elements, at most seven levels deep, stored in the elements table and shown as
' an outline in C1FGDesti, with a detail panel, linked files and parts beside it. Selecting a grid
' row by click, key release or code runs AfficheSelection, which finds the id in the cached
' oDatasetElem and fills the detail controls, the file list and the parts grid. The main toolbar
' opens an edit mode for add-sibling, add-child or modify; the button index is kept in
' NumActionEnCours, and CmdVA0 later reads it to build the insert or update, while CmdVA1 and
' FinVA close that mode. Delete, move, barcode and print act at once on the element whose id is in
' TxtChEquip0, and a move rewrites niv and the pn columns of the element and its whole subtree.
' After writes the cache is disposed and reread through Lectureelements, and RemplirFGTable
' rebuilds the grid when its shape changes.
Imports C1.Win.C1FlexGrid
Friend Class FrmDestinations
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Snapshot of every elements row in tree order, from Lectureelements; AfficheSelection looks
    ''' rows up in it. Column positions follow the insert in CmdVA0: 0 id_elem, 1 to 6 pn1 to pn6, 7
    ''' section, 8 and 9 the two group fields, 10 id_second, 11 des_elem, 12 niv, 15 utilisable, 16
    ''' date_mep, 17 ref_compta, 18 repertoire, 19 f_image.
    ''' </summary>
    Private oDatasetElem As DataSet
    ''' <summary>
    ''' Row of oDatasetElem for the element shown in the detail panel; CmdVA0 reads its niv and pn
    ''' columns to place a new element.
    ''' </summary>
    Private vRowDataset As DataRow
    ''' <summary>
    ''' True between pressing add or modify and leaving through FinVA; while set, the tab control is
    ''' held on its first page.
    ''' </summary>
    Private ActionEnCours As Boolean
    ''' <summary>
    ''' Index on the main toolbar of the last button handled: 0 adds a sibling, 2 adds a child, 4
    ''' modifies. CmdVA0 branches on it.
    ''' </summary>
    Private NumActionEnCours As Short
    ''' <summary>
    ''' Amount added to niv for the moved element and each of its descendants during
    ''' DeplacerEquipement; CopierEquip reads it as well.
    ''' </summary>
    Private EcartNiveau As Short
    ''' <summary>
    ''' Path buffer indexed by level 1 to 7. During a move, entry n holds the id that the rows being
    ''' rewritten must carry in pn&lt;n&gt;. Index 0 is not used.
    ''' </summary>
    Private TabPn(7) As String
    ''' <summary>
    ''' Style for elements whose utilisable column is not 1, created once in the Load handler.
    ''' </summary>
    Private inutileStyle As CellStyle

    ''' <summary>
    ''' Rebuilds the whole outline from a fresh read of elements, then enables or disables the edit
    ''' controls depending on whether any element exists.
    ''' </summary>
    Private Sub RemplirFGTable()
        Me.Cursor = Cursors.WaitCursor
        Lectureelements()
        ' Keeps only the header row, so the loop below can append data rows starting at index 1.
        C1FGDesti.Rows.Count = 1
        Dim cr As CellRange
        Dim i As Short = 1
        For k As Integer = 0 To oDatasetElem.Tables(0).Rows.Count - 1
            ' Column 0 shows the id and column 1 the description (item 11). Rows are appended in
            ' query order, and each row's level comes from niv (item 12), so a row sits under the
            ' nearest earlier row of a lower level.
            C1FGDesti.AddItem(oDatasetElem.Tables(0).Rows(k).Item(0) & vbTab & oDatasetElem.Tables(0).Rows(k).Item(11))
            C1FGDesti.Rows(i).IsNode = True
            C1FGDesti.Rows(i).Node.Level = CInt(oDatasetElem.Tables(0).Rows(k).Item(12))
            ' Griser les éléments inutilisables
            If oDatasetElem.Tables(0).Rows(k).Item(15) <> 1 Then
                ' Both visible columns of the row take the tomato and italic style.
                cr = C1FGDesti.GetCellRange(i, 0, i, 1)
                cr.Style = inutileStyle
            End If
            i += 1
        Next
        C1FGDesti.AutoSizeCols()
        ' The loop runs from level 6 down to 1, so the last call, Show(1), decides how far the
        ' outline is open when the form appears.
        For i = 6 To 1 Step -1
            C1FGDesti.Tree.Show(i)
        Next i
        ' Only the header is left, so there is nothing to select. Toolbar items 2 to 14 (even
        ' indices, the ones that need a current element), the panels and the grid are disabled,
        ' and the detail fields are cleared.
        If C1FGDesti.Rows.Count = 1 Then
            For i = 2 To 14 Step 2
                TlbMenuElements.Items(i).Enabled = False
            Next i
            FraElements1.Enabled = False
            FraElements2.Enabled = False
            TlbFonctions0.Enabled = False
            TlbFonctions1.Enabled = False
            C1FGDesti.Enabled = False
            EffacerTout()
        Else
            For i = 2 To 14 Step 2
                TlbMenuElements.Items(i).Enabled = True
            Next i
            FraElements1.Enabled = True
            FraElements2.Enabled = True
            TlbFonctions0.Enabled = True
            TlbFonctions1.Enabled = True
            C1FGDesti.Enabled = True
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Disposes the previous snapshot before reading a new one, so oDatasetElem always refers to
    ''' the latest read. Both orderings sort on pn1 to pn6 and then niv, which gives the row order
    ''' RemplirFGTable needs to build the tree. Database type 2 uses descending pn columns and
    ''' ascending niv.
    ''' </summary>
    Private Sub Lectureelements()
        If Not IsNothing(oDatasetElem) Then oDatasetElem.Dispose()
        If TypeBaseDeDonnees = 2 Then
            OuvrirDataSet("select * from elements order by pn1 desc,pn2 desc,pn3 desc,pn4 desc,pn5 desc,pn6 desc,niv asc,id_elem desc", oDatasetElem)
        Else
            OuvrirDataSet("select * from elements order by pn1,pn2,pn3,pn4,pn5,pn6,niv,id_elem", oDatasetElem)
        End If
    End Sub

    ''' <summary>
    ''' Loads into LstvFichiers the file links (tf_elem, nom_fichier) of the element whose id is in
    ''' TxtChEquip0. With no links the list is only cleared; RemplirLstV is not called.
    ''' </summary>
    Private Sub AfficheLstvFichiers()
        Dim oDsFichiers As DataSet

        OuvrirDataSet("select tf_elem,nom_fichier from fi_elem where id_elem=" & FcStr(TxtChEquip0.Text), oDsFichiers)
        If oDsFichiers.Tables(0).Rows.Count = 0 Then
            LstvFichiers.Items.Clear()
        Else
            RemplirLstV(LstvFichiers, oDsFichiers, 2, New Short() {0, 1}, New Char() {"T"c, "T"c})
        End If
        oDsFichiers.Dispose()
    End Sub

    ''' <summary>
    ''' Item 1 of the section combo opens FrmDElem (with NumDElem set to 3) instead of being a
    ''' choice. The combo is then refilled from sections and set back to item 0, which CmdVA0 saves
    ''' as a Null section.
    ''' </summary>
    Private Sub cboChEquip_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboChEquip.SelectedIndexChanged
        If cboChEquip.SelectedIndex = 1 Then
            NumDElem = 3
            Dim MonFrm As New FrmDElem
            MonFrm.ShowDialog()
            RemplirCbo("sections", "id_section", "", cboChEquip, True, False, True)
            cboChEquip.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Picks an image file for TxtChEquip7. The dialog result is not checked: on cancel, FileName
    ''' still holds the value preset from the text box, so the field keeps its value.
    ''' </summary>
    Private Sub CmdFicEq0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdFicEq0.Click
        ComDFontionsOpen.FileName = TxtChEquip7.Text
        ComDFontionsOpen.Title = LireChaine(58)
        ComDFontionsOpen.Filter = LireChaine(59)
        ComDFontionsOpen.FilterIndex = 1
        On Error GoTo GestErr
        ComDFontionsOpen.ShowDialog()
        TxtChEquip7.Text = ComDFontionsOpen.FileName
        ' The open dialog can change the process current directory, so it is set back to
        ' RepertoireApplication on success and in the error path.
        System.IO.Directory.SetCurrentDirectory(RepertoireApplication)
        Exit Sub
GestErr:
        System.IO.Directory.SetCurrentDirectory(RepertoireApplication)
    End Sub

    ''' <summary>
    ''' Sets captions, the tree look and the error style, applies user rights to the toolbars, then
    ''' builds the grid and shows its first element.
    ''' </summary>
    Private Sub FrmElements_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Short
        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
        C1FGDesti.Cols(0).Caption = strTabVocab(13)
        C1FGDesti.Cols(0).TextAlign = TextAlignEnum.LeftCenter
        C1FGDesti.Cols(1).Caption = LireChaine(29)
        C1FGDesti.Cols(1).TextAlign = TextAlignEnum.LeftCenter
        Init_C1FG(C1FGDesti, 2)
        C1FGDesti.Tree.Column = 0
        C1FGDesti.Tree.Style = TreeStyleFlags.Symbols Or TreeStyleFlags.Lines
        C1FGDesti.Tree.LineColor = System.Drawing.Color.DarkOliveGreen
        C1FGDesti.Tree.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        ' The first custom style of the grid is renamed and reused as inutileStyle. RemplirFGTable
        ' and CmdVA0 assign it to ranges.
        inutileStyle = C1FGDesti.Styles(CellStyleEnum.FirstCustomStyle)
        inutileStyle.Name = "inutileStyle"
        inutileStyle.ForeColor = System.Drawing.Color.Tomato
        inutileStyle.BackColor = System.Drawing.Color.LightYellow
        inutileStyle.Font = New Font(C1FGDesti.Font, FontStyle.Italic)
        LblChEquip0.Text = strTabVocab(13)
        LblChEquip1.Text = LireChaine(29)
        LblChEquip2.Text = LireChaine(31)
        LblChEquip3.Text = strTabVocab(14)
        LblChEquip4.Text = strTabVocab(5)
        LblChEquip5.Text = LireChaine(37)
        LblChEquip6.Text = LireChaine(39)
        LblChEquip9.Text = strTabVocab(4)
        LblChEquip7.Text = LireChaine(44)
        LblChEquip8.Text = LireChaine(45)
        ChkUtilisable.Text = LireChaine(77)
        LblChEquip18.Text = LireChaine(64)
        LstvFichiers.Columns(0).Text = LireChaine(62)
        LstvFichiers.Columns(1).Text = LireChaine(63)
        TabPage1.Text = LireChaine(243)
        TabPage2.Text = LireChaine(64)
        TabPage3.Text = LireChaine(200)
        Me.Text = strTabVocab(0)
        RemplirCbo("sections", "id_section", "", cboChEquip, True, False, True)
        ' Buttons sit at even indices (0 to 16) with separators between them. This is why the
        ' toolbar handlers test indices 0, 2, 4 and so on.
        Obj_Res_AdStocks.InitToolStrip(TlbMenuElements, 10, New Short() {0, 2, 4, 6, 8, 10, 12, 14, 16}, New Short() {20, 21, 22, 23, 24, 25, 77, 26, 27}, New Short() {15, 16, 17, 18, 19, 20, 555, 21, 22})
        ' Hides item 9 and the button at index 10, whose case in TlbMenuelements_ButtonClick only
        ' resets SelGrEquip.
        TlbMenuElements.Items(9).Visible = False
        TlbMenuElements.Items(10).Visible = False
        Obj_Res_AdStocks.InitToolStrip(TlbFonctions0, 2, New Short() {0, 2}, New Short() {28, 29}, New Short() {44, 45})
        Obj_Res_AdStocks.InitToolStrip(TlbFonctions1, 1, New Short() {0}, New Short() {37}, New Short() {203})
        Obj_Res_AdStocks.InitToolStrip(TlbMaj, 4, New Short() {0, 2, 4, 6}, New Short() {38, 39, 40, 47}, New Short() {212, 213, 214, 343})
        ' If the third character of DroitsTLBEnvi is not "1", every editing tool is hidden: menu
        ' items 0 to 15, the parts-grid button, and the first six TlbMaj items. Only the close
        ' button (16) and TlbMaj item 6 can stay visible.
        If Mid(DroitsTLBEnvi, 3, 1) <> "1" Then
            For i = 0 To 15
                TlbMenuElements.Items(i).Visible = False
            Next i
            TlbFonctions1.Items(0).Visible = False
            For i = 0 To 5
                TlbMaj.Items(i).Visible = False
            Next i
        End If
        If vgUtilLogiciels = 0 Then TlbMaj.Items(6).Visible = False
        C1FGPieces.Cols(0).Caption = LireChaine(219)
        C1FGPieces.Cols(1).Caption = LireChaine(204)
        C1FGPieces.Cols(2).Caption = LireChaine(31)
        Init_C1FG(C1FGPieces, 2)
        RemplirFGTable()
        ' Uses the row count as a Boolean: any nonzero count selects grid row 1 and fills the
        ' panel.
        If oDatasetElem.Tables(0).Rows.Count Then
            C1FGDesti.Row = 1
            AfficheSelection()
        End If
        ' Places the form at the left edge and makes it as wide as the primary screen; the Resize
        ' handler then lays out the grid and the tab control.
        Me.Left = 0
        Me.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
    End Sub

    ''' <summary>
    ''' Fills C1FGPieces with the parts linked to the element in TxtChEquip0, ordered by id_piece.
    ''' The column kinds passed are text, number, text.
    ''' </summary>
    Private Sub AfficheVSFPieces()
        Dim oDsPieces As DataSet
        OuvrirDataSet("select id_piece,qte,commentaire from pieces_elem where id_elem=" & FcStr(TxtChEquip0.Text) & " order by id_piece", oDsPieces)
        If oDsPieces.Tables(0).Rows.Count = 0 Then
            C1FGPieces.Rows.Count = 1
        Else
            RemplirC1FG_DS(C1FGPieces, oDsPieces, 1, 0, 3, New Short() {0, 1, 2}, New Char() {"T"c, "N"c, "T"c}, True)
        End If
        oDsPieces.Dispose()
    End Sub

    ''' <summary>
    ''' Clears every detail field for a new entry. Item 0 of the combo means no section.
    ''' </summary>
    Private Sub EffacerTout()
        TxtChEquip0.Text = ""
        TxtChEquip1.Text = ""
        TxtChEquip2.Text = ""
        TxtChEquip3.Text = ""
        TxtChEquip4.Text = ""
        TxtChEquip5.Text = ""
        TxtChEquip6.Text = ""
        TxtChEquip7.Text = ""
        TxtChEquip8.Text = ""
        TxtChEquip9.Text = ""
        cboChEquip.SelectedIndex = 0
        ChkUtilisable.CheckState = System.Windows.Forms.CheckState.Unchecked
    End Sub

    ''' <summary>
    ''' Errors are ignored here because Resize can fire before the layout values are usable. At 765
    ''' pixels wide or more, the grid takes the width left beside TabCDesti; below that it stays at
    ''' 305. The two buttons are centred under the tab control, 100 pixels apart.
    ''' </summary>
    Private Sub FrmElements_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error Resume Next
        C1FGDesti.Height = ClientSize.Height - C1FGDesti.Top
        If Me.Width >= 765 Then
            C1FGDesti.Width = ClientSize.Width - TabCDesti.Width
        Else
            C1FGDesti.Width = 305
        End If
        TabCDesti.Left = C1FGDesti.Left + C1FGDesti.Width + 5
        CmdVA0.Left = TabCDesti.Left + TabCDesti.Width / 2 - 50
        CmdVA1.Left = CmdVA0.Left + 100
    End Sub

    ''' <summary>
    ''' After the dataset is released, the shared search form vgFrmRechElem is replaced by a new
    ''' preloaded instance, so later users of that global get a form built after this form's
    ''' changes.
    ''' </summary>
    Private Sub FrmElements_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        oDatasetElem.Dispose()
        ReconstruireEcranRecherche()
    End Sub

    ''' <summary>
    ''' Button at index 0 opens f_image (TxtChEquip7) in FrmImageEquip's browser. The other button
    ''' opens repertoire (TxtChEquip8) through the shell. An empty image path beeps and shows
    ''' message 310. An empty directory does nothing.
    ''' </summary>
    Private Sub TlbFonctions0_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles __TlbFonctions_0_Button1.Click, __TlbFonctions_0_Button3.Click
        Dim Button As ToolStripItem = CType(eventSender, ToolStripItem)
        Dim MonFrm As FrmImageEquip

        Try
            With Button
                Select Case .Owner.Items.IndexOf(Button)
                    Case 0
                        If TxtChEquip7.Text <> "" Then
                            MonFrm = New FrmImageEquip
                            MonFrm.Text = TxtChEquip0.Text
                            ' New Uri throws for a path it cannot parse; the Catch below reports
                            ' the text of that exception.
                            MonFrm.ObjWeb.Navigate(New Uri(TxtChEquip7.Text))
                            MonFrm.Show(Me)
                        Else
                            Beep()
                            Obj_Res_AdStocks.Message(310, "")
                        End If
                    Case Else
                        If TxtChEquip8.Text <> "" Then
                            Dim psi As New System.Diagnostics.ProcessStartInfo()
                            psi.CreateNoWindow = True
                            psi.WindowStyle = ProcessWindowStyle.Normal
                            psi.FileName = TxtChEquip8.Text
                            psi.UseShellExecute = True
                            System.Diagnostics.Process.Start(psi)
                        End If
                End Select
            End With
        Catch ex As Exception
            Obj_Res_AdStocks.MessageErreur(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Maintains the file links of the current element in fi_elem. Each link is keyed by tf_elem
    ''' together with id_elem, and after each database change the list view is updated in place
    ''' rather than reloaded.
    ''' </summary>
    Private Sub TlbMaj_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbMaj_Button1.Click, _TlbMaj_Button2.Click, _TlbMaj_Button3.Click, _TlbMaj_Button4.Click, _TlbMaj_Button5.Click, _TlbMaj_Button6.Click, _TlbMaj_Button7.Click
        Dim Button As ToolStripItem = CType(eventSender, ToolStripItem)
        Dim ItemLue As ListViewItem
        Dim MonFrm As FrmLienFichier
        Dim strClef As String

        With Button
            Select Case .Owner.Items.IndexOf(Button)
                Case 0
                    'Ajout
                    MonFrm = New FrmLienFichier
                    ' The grid's changes are written only when RetourValide is set after the
                    ' dialog closes. A failing SQL statement goes to LbErr1 and shows message 26,
                    ' leaving the list unchanged.
                    MonFrm.Prechargement(0)
                    MonFrm.ShowDialog()
                    If RetourValide Then
                        On Error GoTo LbErr1
                        ExecuteSQL("insert into fi_elem values(" & FcStr(TxtChEquip0.Text) & "," _
                        & FcStr(MonFrm.TxtFI0.Text) & "," _
                        & FcStr(MonFrm.TxtFI1.Text) & ")")
                        ItemLue = LstvFichiers.Items.Add(MonFrm.TxtFI0.Text)
                        ' An item just created by Items.Add has only its own text as a subitem, so
                        ' the name column is added as subitem 1.
                        If ItemLue.SubItems.Count > 1 Then
                            ItemLue.SubItems.Item(1).Text = MonFrm.TxtFI1.Text
                        Else
                            ItemLue.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, MonFrm.TxtFI1.Text))
                        End If
                    End If
                    MonFrm.Close()
                Case 2
                    'Modifier
                    If LstvFichiers.Items.Count <> 0 Then
                        If Not LstvFichiers.FocusedItem Is Nothing Then
                            MonFrm = New FrmLienFichier
                            MonFrm.Prechargement(0)
                            ' The old tf_elem is saved before editing, because the update locates
                            ' the row by its previous key.
                            strClef = LstvFichiers.FocusedItem.Text
                            MonFrm.TxtFI0.Text = strClef
                            MonFrm.TxtFI1.Text = LstvFichiers.FocusedItem.SubItems(1).Text
                            MonFrm.ShowDialog()
                            If RetourValide Then
                                On Error GoTo LbErr1
                                ExecuteSQL("update fi_elem set tf_elem=" & FcStr(MonFrm.TxtFI0.Text) & "," _
                                & "nom_fichier=" & FcStr(MonFrm.TxtFI1.Text) _
                                & " where tf_elem=" & FcStr(strClef) & " and id_elem=" & FcStr(TxtChEquip0.Text))
                                LstvFichiers.FocusedItem.Text = MonFrm.TxtFI0.Text
                                If LstvFichiers.FocusedItem.SubItems.Count > 1 Then
                                    LstvFichiers.FocusedItem.SubItems.Item(1).Text = MonFrm.TxtFI1.Text
                                Else
                                    LstvFichiers.FocusedItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, MonFrm.TxtFI1.Text))
                                End If
                            End If
                            MonFrm.Close()
                        End If
                    End If
                Case 4
                    If LstvFichiers.Items.Count <> 0 Then
                        If Not LstvFichiers.FocusedItem Is Nothing Then
                            If Obj_Res_AdStocks.Dialogue(23, 46, "", "", "", "") Then
                                ' Deletes by the focused item's key within the current element,
                                ' after confirmation through dialog 23/46.
                                ExecuteSQL("delete from fi_elem where tf_elem=" & FcStr(LstvFichiers.FocusedItem.Text) & " and id_elem=" & FcStr(TxtChEquip0.Text))
                                LstvFichiers.Items.RemoveAt(LstvFichiers.FocusedItem.Index)
                            End If
                        End If
                    End If
                Case 6
                    'fonction
                    On Error GoTo LbErr2
                    Dim psi As New System.Diagnostics.ProcessStartInfo()
                    psi.CreateNoWindow = True
                    psi.WindowStyle = ProcessWindowStyle.Normal
                    psi.FileName = LstvFichiers.FocusedItem.SubItems(1).Text
                    psi.UseShellExecute = True
                    System.Diagnostics.Process.Start(psi)
            End Select
        End With
        Exit Sub
LbErr1:
        Obj_Res_AdStocks.Message(26, "")
        Exit Sub
LbErr2:
        Beep()
    End Sub

    ''' <summary>
    ''' Closes and disposes the global search form and replaces it with a new preloaded one; move
    ''' and close both rely on a fresh instance.
    ''' </summary>
    Private Sub ReconstruireEcranRecherche()
        ' A été détruit
        vgFrmRechElem.Close()
        vgFrmRechElem.Dispose()
        vgFrmRechElem = New FrmRechElem
        vgFrmRechElem.PreChargement()
    End Sub

    ''' <summary>
    ''' Dispatches the main toolbar by button index. The index is stored in NumActionEnCours at the
    ''' end, unless the branch closes the form or a failed delete leaves early.
    ''' </summary>
    Private Sub TlbMenuelements_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbMenuElements_Button1.Click, _TlbMenuElements_Button3.Click, _TlbMenuElements_Button5.Click, _TlbMenuElements_Button7.Click, _TlbMenuElements_Button9.Click, _TlbMenuElements_Button11.Click, _TlbMenuElements_Button13.Click, _TlbMenuElements_Button15.Click, _TlbMenuElements_Button17.Click
        Dim Button As ToolStripItem = CType(eventSender, ToolStripItem)
        Dim MonFrmCB As FrmCBarres
        Dim lngLigneCour As Short

        ' The close button (16) is handled before the panel check below, because the form is going
        ' away.
        If Button.Owner.Items.IndexOf(Button) = 16 Then
            Me.Close()
            Exit Sub
        End If

        With Button
            ' Avant toutes choses
            If C1FGDesti.Row > 0 Then
                If TxtChEquip0.Text <> C1FGDesti.Item(C1FGDesti.Row, 0) Then
                    AfficheSelection()
                End If
            End If
            Select Case .Owner.Items.IndexOf(Button)
                ' Opens edit mode. Buttons 0 and 2 start from cleared fields with "usable"
                ' checked; button 4 keeps the current values to be modified. The grid and the
                ' toolbar are locked until CmdVA0 or CmdVA1 ends the mode through FinVA.
                Case 0, 2, 4
                    ActionEnCours = True
                    If .Owner.Items.IndexOf(Button) <> 4 Then
                        EffacerTout()
                        ChkUtilisable.CheckState = CheckState.Checked
                    End If
                    TabCDesti.SelectedIndex = 0
                    TlbFonctions0.Visible = False
                    TlbMenuElements.Enabled = False
                    C1FGDesti.Enabled = False
                    FraElements0.Enabled = True
                    CmdVA0.Visible = True
                    CmdVA1.Visible = True
                    TxtChEquip0.Focus()
                Case 6
                    ' Deletes the current element after confirmation (dialog 23/24), inside a
                    ' transaction. For database type 2, the rows holding its id in pn6 down to pn1
                    ' (its whole subtree) are deleted before the element itself. For other types
                    ' only its own row is deleted.
                    If Obj_Res_AdStocks.Dialogue(23, 24, "", "", "", "") Then
                        vgTransaction = vgConnexion.BeginTransaction
                        Try
                            If TypeBaseDeDonnees = 2 Then
                                ExecuteSQL("delete from elements where pn6=" & FcStr(TxtChEquip0.Text))
                                ExecuteSQL("delete from elements where pn5=" & FcStr(TxtChEquip0.Text))
                                ExecuteSQL("delete from elements where pn4=" & FcStr(TxtChEquip0.Text))
                                ExecuteSQL("delete from elements where pn3=" & FcStr(TxtChEquip0.Text))
                                ExecuteSQL("delete from elements where pn2=" & FcStr(TxtChEquip0.Text))
                                ExecuteSQL("delete from elements where pn1=" & FcStr(TxtChEquip0.Text))
                                ExecuteSQL("delete from elements where id_elem=" & FcStr(TxtChEquip0.Text))
                            Else
                                ExecuteSQL("delete from elements where id_elem=" & FcStr(TxtChEquip0.Text))
                            End If
                            vgTransaction.Commit()
                        Catch ex As Exception
                            vgTransaction.Rollback()
                            Obj_Res_AdStocks.Message(25, "")
                            Exit Sub
                        End Try
                        lngLigneCour = C1FGDesti.Row
                        Dim Niv As Short
                        Niv = C1FGDesti.Rows(lngLigneCour).Node.Level
                        ' The node is removed from the grid without rereading the table. The row
                        ' above then becomes current, or the row now at the same index when the
                        ' first row was deleted. If only the header is left, the grid is rebuilt
                        ' to disable the controls.
                        C1FGDesti.Rows(lngLigneCour).Node.RemoveNode()
                        If C1FGDesti.Rows.Count > 1 Then
                            If lngLigneCour > 1 Then lngLigneCour = lngLigneCour - 1
                            C1FGDesti.Row = lngLigneCour
                            AfficheSelection()
                        Else
                            RemplirFGTable()
                        End If
                    End If
                Case 8
                    ' Move: the search form (with vgInutilisableOK set, so unusable elements can
                    ' be chosen) sets vgIdElem to the target parent. Choosing the element itself
                    ' beeps. After a successful move, vgIdElem points back to the moved element
                    ' and the grid is rebuilt.
                    SelGrEquip = 0
                    vgInutilisableOK = True
                    ReconstruireEcranRecherche()
                    vgFrmRechElem.ShowDialog()
                    If RetourValide Then
                        If vgIdElem <> TxtChEquip0.Text Then
                            If DeplacerEquipement() Then
                                vgIdElem = TxtChEquip0.Text
                                RemplirFGTable()
                            End If
                        Else
                            Beep()
                        End If
                    End If
                Case 10
                    SelGrEquip = 0
                Case 12
                    ' Barcodes for the current element; the form is shown only if its
                    ' Prechargement set RetourValide, otherwise it is closed unseen.
                    MonFrmCB = New FrmCBarres
                    MonFrmCB.iNatureDesCB = 1
                    MonFrmCB.Prechargement()
                    If RetourValide Then
                        vgIdElem = TxtChEquip0.Text
                        vgLibElem = TxtChEquip1.Text
                        MonFrmCB.ShowDialog()
                    Else
                        MonFrmCB.Close()
                    End If
                Case 14
                    ' Printing runs only when vgUtilImprime is 1. ParamCourt selects just this
                    ' element. ParamLong also selects every row that holds its id in any pn
                    ' column, meaning its subtree.
                    If vgUtilImprime = 1 Then
                        ObjImpression.IdFonction = 3
                        ObjImpression.ParamCourt = "({elements.id_elem}=""" & TxtChEquip0.Text & """)"
                        ObjImpression.ParamLong = "({elements.pn1}=""" & TxtChEquip0.Text & """" _
                        & " OR {elements.pn2}=""" & TxtChEquip0.Text & """" _
                        & " OR {elements.pn3}= """ & TxtChEquip0.Text & """" _
                        & " OR {elements.pn4}= """ & TxtChEquip0.Text & """" _
                        & " OR {elements.pn5}= """ & TxtChEquip0.Text & """" _
                        & " OR {elements.pn6}= """ & TxtChEquip0.Text & """" _
                        & " OR {elements.id_elem}= """ & TxtChEquip0.Text & """)"

                        ObjImpression.Titre = LireChaine(269)
                        ObjImpression.Imprime()
                    End If
            End Select
            NumActionEnCours = .Owner.Items.IndexOf(Button)
        End With
    End Sub

    ''' <summary>
    ''' Moves the element in TxtChEquip0 with its whole subtree under the target vgIdElem. It
    ''' returns False with message 609 when the result would be deeper than level 7, or when the
    ''' target lies inside the subtree being moved. Example: target at niv 3 (pn1 A, pn2 B, pn3 T),
    ''' moved element C at niv 2: EcartNiveau = 3 - 2 + 1 = 2, so C becomes niv 4 with pn1 A, pn2 B,
    ''' pn3 T, pn4 C.
    ''' </summary>
    Private Function DeplacerEquipement() As Boolean
        Dim strElemCour As String
        Dim strElemCible As String
        Dim rstMesElem As DataSet
        Dim NivOrig As Short
        Dim DelemMT As Short
        Dim i As Short
        Dim k As Integer
        Dim maxNiv As Short
        Dim strSqlReq As String
        Dim strTri As String

        strElemCour = FcStr(TxtChEquip0.Text)
        strElemCible = FcStr(vgIdElem)
        OuvrirDataSet("select niv,pn1,pn2,pn3,pn4,pn5,pn6" _
        & " from elements" _
        & " where id_elem=" & strElemCible, rstMesElem)
        ' NivOrig is the target's niv. Its pn path is copied into TabPn(1) to TabPn(NivOrig),
        ' capped at 6, because a level-7 row has no pn column of its own.
        NivOrig = rstMesElem.Tables(0).Rows(0).Item(0)
        For i = 1 To Math.Min(NivOrig, CShort(6))
            TabPn(i) = rstMesElem.Tables(0).Rows(0).Item(i)
        Next i
        rstMesElem.Dispose()
        OuvrirDataSet("select niv from elements" _
        & " where id_elem=" & strElemCour, rstMesElem)
        ' DelemMT is the current niv of the element being moved.
        DelemMT = rstMesElem.Tables(0).Rows(0).Item(0)
        rstMesElem.Dispose()
        ' The element and all its descendants, deepest first, so row 0 gives the deepest niv in
        ' the subtree.
        OuvrirDataSet("select niv from elements" _
        & " where id_elem=" & strElemCour _
        & " or pn1=" & strElemCour _
        & " or pn2=" & strElemCour _
        & " or pn3=" & strElemCour _
        & " or pn4=" & strElemCour _
        & " or pn5=" & strElemCour _
        & " or pn6 =" & strElemCour _
        & " order by niv desc", rstMesElem)

        ' Premier test : Sorti arborescence max apres deplacement
        If (NivOrig + rstMesElem.Tables(0).Rows(0).Item(0)) - DelemMT < 7 Then
            ' Second Test : On ne peut pas deplacer un element vers l'un de ses descendants
            rstMesElem.Dispose()
            ' A row returned here means the target carries the moved element's id in a pn column,
            ' so it is one of its descendants, and the move is refused.
            OuvrirDataSet("select niv from elements" _
            & " where id_elem=" & strElemCible _
            & " and (pn1=" & strElemCour _
            & " or pn2=" & strElemCour _
            & " or pn3 =" & strElemCour _
            & " or pn4=" & strElemCour _
            & " or pn5=" & strElemCour _
            & " or pn6 =" & strElemCour & ")", rstMesElem)

            If rstMesElem.Tables(0).Rows.Count = 0 Then
                rstMesElem.Dispose()
                ' Première requete
                EcartNiveau = (NivOrig - DelemMT) + 1
                strSqlReq = "update elements set niv=niv + " & EcartNiveau _
                & ",pn1=" & FcStr(TabPn(1))
                ' The moved element copies the target's path up to NivOrig and writes its own id
                ' in the next pn column; the deeper columns are set to null.
                Select Case NivOrig
                Case 1
                    strSqlReq = strSqlReq & ",pn2=" & strElemCour & ",pn3=null,pn4=null,pn5=null,pn6=null"
                Case 2
                    strSqlReq = strSqlReq & ",pn2=" & FcStr(TabPn(2)) & ",pn3=" & strElemCour & ",pn4=null,pn5=null,pn6=null"
                Case 3
                    strSqlReq = strSqlReq & ",pn2=" & FcStr(TabPn(2)) & ",pn3=" & FcStr(TabPn(3)) & ",pn4=" & strElemCour & ",pn5=null,pn6=null"
                Case 4
                    strSqlReq = strSqlReq & ",pn2=" & FcStr(TabPn(2)) & ",pn3=" & FcStr(TabPn(3)) & ",pn4=" & FcStr(TabPn(4)) & ",pn5=" & strElemCour & ",pn6=null"
                Case 5
                    strSqlReq = strSqlReq & ",pn2=" & FcStr(TabPn(2)) & ",pn3=" & FcStr(TabPn(3)) & ",pn4=" & FcStr(TabPn(4)) & ",pn5=" & FcStr(TabPn(5)) & ",pn6=" & strElemCour
                Case 6
                    strSqlReq = strSqlReq & ",pn2=" & FcStr(TabPn(2)) & ",pn3=" & FcStr(TabPn(3)) & ",pn4=" & FcStr(TabPn(4)) & ",pn5=" & FcStr(TabPn(5)) & ",pn6=" & FcStr(TabPn(6))
                End Select
                ExecuteSQL(strSqlReq & " where id_elem=" & strElemCour)

                If TypeBaseDeDonnees = 2 Then
                    strTri = "pn1 desc,pn2 desc,pn3 desc,pn4 desc,pn5 desc,pn6 desc,niv asc"
                Else
                    strTri = "pn1,pn2,pn3,pn4,pn5,pn6,niv"
                End If
                ' Descendants only, ordered like the grid, so each row follows its parent and its
                ' earlier siblings.
                OuvrirDataSet("select niv,id_elem from elements where id_elem<>" & strElemCour _
                & " and (pn1 =" & strElemCour _
                & " or pn2 =" & strElemCour _
                & " or pn3 =" & strElemCour _
                & " or pn4 =" & strElemCour _
                & " or pn5 =" & strElemCour _
                & " or pn6 =" & strElemCour _
                & ") order by " & strTri, rstMesElem)

                ' maxNiv is the new level of the row processed last, and TabPn(maxNiv) holds its
                ' id. At the start, that row is the moved element at NivOrig + 1.
                maxNiv = NivOrig + 1
                TabPn(maxNiv) = TxtChEquip0.Text
                For k = 0 To rstMesElem.Tables(0).Rows.Count - 1
                    ' A new level deeper than the previous row means a child of that row, so the
                    ' parent is at maxNiv. The same level means a sibling, so the parent is at
                    ' maxNiv - 1. A shallower level means the path rises, so the parent is one
                    ' level above. Example continuing C at new niv 4: its child D at niv 3 becomes
                    ' 5 > 4, so CopierEquip(D, 4) writes pn5 = D.
                    If rstMesElem.Tables(0).Rows(k).Item(0) + EcartNiveau > maxNiv Then
                        ' Deplacer uniquement niv
                        CopierEquip(rstMesElem.Tables(0).Rows(k).Item(1), maxNiv)
                    Else
                        If rstMesElem.Tables(0).Rows(k).Item(0) + EcartNiveau = maxNiv Then
                            CopierEquip(rstMesElem.Tables(0).Rows(k).Item(1), maxNiv - 1)
                        Else
                            CopierEquip(rstMesElem.Tables(0).Rows(k).Item(1), (rstMesElem.Tables(0).Rows(k).Item(0) + EcartNiveau) - 1)
                        End If
                    End If
                    maxNiv = rstMesElem.Tables(0).Rows(k).Item(0) + EcartNiveau
                    ' The row just placed becomes the reference for the next one. Deeper TabPn
                    ' entries left over from earlier rows are not read before they are
                    ' overwritten.
                    TabPn(maxNiv) = rstMesElem.Tables(0).Rows(k).Item(1)
                Next k
                DeplacerEquipement = True
            Else
                ' Le type d'element a deplacer est mauvais
                Obj_Res_AdStocks.Message(609, "")
                DeplacerEquipement = False
            End If
        Else
            ' Le type d'element a deplacer est mauvais
            Obj_Res_AdStocks.Message(609, "")
            DeplacerEquipement = False
        End If
        rstMesElem.Dispose()
    End Function

    ''' <summary>
    ''' Rewrites one descendant during a move. niv is raised by EcartNiveau, pn1 up to
    ''' pn&lt;NivPere&gt; come from TabPn, the row's own id goes in the next column, and the
    ''' remaining columns become null. With NivPere 6 the row is at level 7 and its id is in no pn
    ''' column. DeplacerEquipement always passes a NivPere of at least 2.
    ''' </summary>
    Private Sub CopierEquip(ByVal strEqCopie As String, ByVal NivPere As Short)
        Dim strSqlReq As String
        Dim strClef As String
        ' Première requete
        strSqlReq = "update elements set niv=niv + " & EcartNiveau _
                & ",pn1=" & FcStr(TabPn(1))
        strClef = FcStr(strEqCopie)
        Select Case NivPere
        Case 2
            strSqlReq = strSqlReq & ",pn2=" & FcStr(TabPn(2)) & ",pn3=" & strClef & ",pn4=null,pn5=null,pn6=null"
        Case 3
            strSqlReq = strSqlReq & ",pn2=" & FcStr(TabPn(2)) & ",pn3=" & FcStr(TabPn(3)) & ",pn4=" & strClef & ",pn5=null,pn6=null"
        Case 4
            strSqlReq = strSqlReq & ",pn2=" & FcStr(TabPn(2)) & ",pn3=" & FcStr(TabPn(3)) & ",pn4=" & FcStr(TabPn(4)) & ",pn5=" & strClef & ",pn6=null"
        Case 5
            strSqlReq = strSqlReq & ",pn2=" & FcStr(TabPn(2)) & ",pn3=" & FcStr(TabPn(3)) & ",pn4=" & FcStr(TabPn(4)) & ",pn5=" & FcStr(TabPn(5)) & ",pn6=" & strClef
        Case 6
            strSqlReq = strSqlReq & ",pn2=" & FcStr(TabPn(2)) & ",pn3=" & FcStr(TabPn(3)) & ",pn4=" & FcStr(TabPn(4)) & ",pn5=" & FcStr(TabPn(5)) & ",pn6=" & FcStr(TabPn(6))
        End Select
        ExecuteSQL(strSqlReq & " where id_elem=" & strClef)
    End Sub

    ''' <summary>
    ''' The three handlers pass the date-commissioning field (TxtChEquip4) to the shared date-field
    ''' helpers.
    ''' </summary>
    Private Sub TxtChEquip_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtChEquip4.TextChanged
        ChangeChampDate(TxtChEquip4)
    End Sub
    Private Sub TxtChEquip_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtChEquip4.DoubleClick
        DoubleClicChampDate(TxtChEquip4)
    End Sub
    Private Sub TxtChEquip_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtChEquip4.Leave
        QuitteChampDate(TxtChEquip4)
    End Sub

    ''' <summary>
    ''' Shows the element of the current grid row and makes it the global vgIdElem. If the id is not
    ''' found in the snapshot, Select returns an empty array, indexing it throws, and the first row
    ''' of the snapshot is shown instead.
    ''' </summary>
    Private Sub AfficheSelection()
        If C1FGDesti.Row > 0 Then
            vgIdElem = C1FGDesti.Item(C1FGDesti.Row, 0)
            Try
                vRowDataset = oDatasetElem.Tables(0).Select("id_elem=" & FcStr(vgIdElem))(0)
            Catch
                vRowDataset = oDatasetElem.Tables(0).Rows(0)
            End Try
            TxtChEquip0.Text = vRowDataset.Item(0)
            TxtChEquip1.Text = AfficheStr(vRowDataset(11))
            TxtChEquip2.Text = AfficheStr(vRowDataset(13))
            TxtChEquip4.Text = AfficheDate(0, vRowDataset(16))
            TxtChEquip3.Text = AfficheStr(vRowDataset(17))
            TxtChEquip7.Text = AfficheStr(vRowDataset(19))
            TxtChEquip8.Text = AfficheStr(vRowDataset(18))
            TxtChEquip9.Text = AfficheStr(vRowDataset(10))
            ' Both group fields are shown only when item 9 is not null; otherwise both are cleared
            ' together, as CmdVA0 saves them as a pair.
            If Not IsDBNull(vRowDataset(9)) Then
                TxtChEquip6.Text = vRowDataset(9)
                TxtChEquip5.Text = vRowDataset(8)
            Else
                TxtChEquip6.Text = ""
                TxtChEquip5.Text = ""
            End If
            If IsDBNull(vRowDataset(7)) Then
                cboChEquip.SelectedIndex = 0
            Else
                ' A non-null section is selected by matching the combo text.
                cboChEquip.Text = vRowDataset(7)
            End If
            If vRowDataset(15) = 1 Then
                ChkUtilisable.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                ChkUtilisable.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
            ' An element at niv 7 cannot have children, so "add child" (button 2) is disabled for
            ' it.
            If vRowDataset(12) = 7 Then
                TlbMenuElements.Items(2).Enabled = False
            Else
                TlbMenuElements.Items(2).Enabled = True
            End If
            ' The file list and the parts grid are reloaded for the id just written to
            ' TxtChEquip0.
            AfficheLstvFichiers()
            AfficheVSFPieces()
        End If
    End Sub

    Private Sub C1FGDesti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGDesti.Click
        AfficheSelection()
    End Sub

    ''' <summary>
    ''' A right button press on a data row publishes the element id, the grid and the title to the
    ''' globals used by the shared vgMenuEquipement, then attaches that menu to the form.
    ''' </summary>
    Private Sub C1FGDesti_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGDesti.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGDesti.Row > 0 Then
            vgIdElem_Info = C1FGDesti.Item(C1FGDesti.Row, 0)
            vgC1FGPrGrid = C1FGDesti
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuEquipement
        End If
    End Sub

    Private Sub C1FGDesti_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGDesti.DoubleClick
        ' A double click in the tree column toggles the node; a double click in other columns does
        ' nothing.
        If C1FGDesti.MouseCol = 0 Then
            If C1FGDesti.Rows(C1FGDesti.Row).IsNode Then
                C1FGDesti.Rows(C1FGDesti.Row).Node.Collapsed = Not C1FGDesti.Rows(C1FGDesti.Row).Node.Collapsed
            End If
        End If
    End Sub

    Private Sub C1FGDesti_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles C1FGDesti.KeyPress
        If e.KeyChar = vbCr Then
            If C1FGDesti.Rows(C1FGDesti.Row).IsNode Then
                C1FGDesti.Rows(C1FGDesti.Row).Node.Collapsed = Not C1FGDesti.Rows(C1FGDesti.Row).Node.Collapsed
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs after every key release, so moving through the grid with the keyboard keeps the panel
    ''' in step.
    ''' </summary>
    Private Sub C1FGDesti_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C1FGDesti.KeyUp
        AfficheSelection()
    End Sub

    Private Sub TabCDesti_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TabCDesti.SelectedIndexChanged
        ' Edits use only the first page, so while an action is open any other page is switched
        ' back to page 0.
        If ActionEnCours And TabCDesti.SelectedIndex > 0 Then
            TabCDesti.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Saves the edit started by buttons 0, 2 or 4. The id is trimmed and upper-cased, and
    ''' id_second defaults to the id. Any error shows message 26 and rereads the snapshot while
    ''' staying in edit mode. Errors inside the modify transaction first roll it back.
    ''' </summary>
    Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click
        Dim strIdElem As String
        Dim strChampGrpFam As String
        Dim strChampGrpEqElem As String
        Dim strChampSection As String
        Dim strChampNiveau As String
        Dim strWhere As String
        Dim strAncNom As String
        Dim UtilisableNum As Short
        Dim NivPere As Short
        Dim k As Short
        Dim TabPn(6) As String
        Dim rcSC As CellRange

        On Error GoTo LbErrQ
        TxtChEquip0.Text = Trim(UCase(TxtChEquip0.Text))
        TxtChEquip9.Text = Trim(TxtChEquip9.Text)
        If TxtChEquip9.Text = "" Then
            TxtChEquip9.Text = TxtChEquip0.Text
        End If
        strIdElem = FcStr(TxtChEquip0.Text)
        ' The two group fields are saved only as a pair; if either is empty, both are written as
        ' null.
        If TxtChEquip5.Text = "" Or TxtChEquip6.Text = "" Then
            strChampGrpFam = "null"
            strChampGrpEqElem = "null"
        Else
            strChampGrpFam = FcStr(TxtChEquip5.Text)
            strChampGrpEqElem = FcStr(TxtChEquip6.Text)
        End If
        If cboChEquip.SelectedIndex = 0 Then
            strChampSection = "Null"
        Else
            strChampSection = FcStr(cboChEquip.Text)
        End If
        If ChkUtilisable.CheckState = CheckState.Checked Then
            UtilisableNum = 1
        Else
            UtilisableNum = 0
        End If
        If oDatasetElem.Tables(0).Rows.Count > 0 Then
            If vRowDataset(12) > 1 Then
                If NumActionEnCours = 2 Then
                    strWhere = C1FGDesti.Item(C1FGDesti.Row, 0)
                Else
                    strWhere = C1FGDesti.Rows(C1FGDesti.Row).Node.GetNode(NodeTypeEnum.Parent).Data
                End If
            End If
        End If
        ' Modify: the old id (the id still in the grid row) is the key for every update, so the id
        ' itself can be renamed.
        If (NumActionEnCours = 4) Then
            ' TEST POUR IDEM
            strAncNom = FcStr(C1FGDesti.Item(C1FGDesti.Row, 0))
            If Trim(TxtChEquip9.Text) <> "" Then
                ' If CBExisteDeja reports a match for the id_second value, message 855 is shown
                ' and the save stops through LbErrQ, which also shows message 26.
                If CBExisteDeja(1, strAncNom, FcStr(TxtChEquip9.Text)) Then
                    Obj_Res_AdStocks.Message(855, "")
                    GoTo LbErrQ
                End If
            End If
            ' An element at level n holds its own id in pn<n>, so a rename updates that column
            ' too. A level-7 element has no such column.
            If vRowDataset(12) = 7 Then
                strChampNiveau = ""
            Else
                strChampNiveau = ",pn" & vRowDataset(12) & "=" & strIdElem
            End If
            oDatasetElem.Dispose()
            vgTransaction = vgConnexion.BeginTransaction
            On Error GoTo LbErr1
            ' For database type 2, every row holding the old id in a pn column is rewritten to the
            ' new id inside the transaction, keeping the subtree attached after a rename.
            If TypeBaseDeDonnees = 2 Then
                ExecuteSQL("update elements set pn6=" & strIdElem & " where pn6=" & strAncNom)
                ExecuteSQL("update elements set pn5=" & strIdElem & " where pn5=" & strAncNom)
                ExecuteSQL("update elements set pn4=" & strIdElem & " where pn4=" & strAncNom)
                ExecuteSQL("update elements set pn3=" & strIdElem & " where pn3=" & strAncNom)
                ExecuteSQL("update elements set pn2=" & strIdElem & " where pn2=" & strAncNom)
                ExecuteSQL("update elements set pn1=" & strIdElem & " where pn1=" & strAncNom)
            End If
            ExecuteSQL("update elements" _
            & " set id_elem=" & strIdElem _
            & strChampNiveau _
            & ",id_section=" & strChampSection _
            & ",id_grpfam=" & strChampGrpFam _
            & ",id_felem=" & strChampGrpEqElem _
            & ",id_second=" & FcStr(TxtChEquip9.Text) _
            & ",des_elem=" & FcStr(TxtChEquip1.Text) _
            & ",comm=" & FcStr(TxtChEquip2.Text) _
            & ",utilisable=" & UtilisableNum _
            & ",date_mep=" & FcDate(1, TxtChEquip4.Text) _
            & ",ref_compta=" & FcStr(TxtChEquip3.Text) _
            & ",repertoire=" & FcStr(TxtChEquip8.Text) _
            & ",f_image=" & FcStr(TxtChEquip7.Text) _
            & " where id_elem=" & strAncNom)
            ' Rows in pieces_sorties, dempieces and mvts_pieces that refer to the old id are
            ' renamed in the same transaction.
            ExecuteSQL("update pieces_sorties set element=" & strIdElem & " where element=" & strAncNom)
            ExecuteSQL("update dempieces set element=" & strIdElem & " where element=" & strAncNom)
            ExecuteSQL("update mvts_pieces set element=" & strIdElem & " where element=" & strAncNom)
            vgTransaction.Commit()
            On Error GoTo LbErrQ
            ' Propagating the section to all descendants is offered only after the commit and only
            ' when a section is chosen. A failure here does not undo the committed changes.
            If cboChEquip.SelectedIndex > 0 Then
                If Obj_Res_AdStocks.Dialogue(824, 825, "", "", "", "") Then
                    ExecuteSQL("update elements" _
                    & " set id_section=" & strChampSection _
                    & " where pn1 =" & strIdElem _
                    & " or pn2 =" & strIdElem _
                    & " or pn3 =" & strIdElem _
                    & " or pn4 =" & strIdElem _
                    & " or pn5 =" & strIdElem _
                    & " or pn6=" & strIdElem)
                End If
            End If
            On Error GoTo LbErrQ
            vgIdElem = TxtChEquip0.Text
            ' Only the current grid row is updated in place; the outline is not rebuilt for a
            ' modify.
            C1FGDesti.Item(C1FGDesti.Row, 0) = vgIdElem
            C1FGDesti.Item(C1FGDesti.Row, 1) = TxtChEquip1.Text
        Else
            If Trim(TxtChEquip9.Text) <> "" Then
                If CBExisteDeja(1, FcStr(TxtChEquip9.Text)) Then
                    Obj_Res_AdStocks.Message(855, "")
                    GoTo LbErrQ
                End If
            End If
            ' The first element of an empty table becomes a level-1 root: every pn column is Null
            ' except pn1, which the NivPere check below sets to its own id.
            If oDatasetElem.Tables(0).Rows.Count = 0 Then
                NivPere = 1
                For k = 2 To 6
                    TabPn(k) = "Null"
                Next k
            Else
                ' Add sibling keeps the selected row's level; add child uses that level plus one.
                ' In both cases the selected row's pn path (already quoted for SQL in this local
                ' TabPn, which hides the field) is the base.
                If NumActionEnCours = 0 Then
                    NivPere = vRowDataset(12)
                Else
                    NivPere = vRowDataset(12) + 1
                End If
                For k = 1 To 6
                    TabPn(k) = FcStr(vRowDataset(k))
                Next k
            End If
            ' At level 7 no pn column holds the element's own id, so the inherited path is
            ' inserted unchanged.
            If NivPere < 7 Then
                TabPn(NivPere) = strIdElem
            End If
            oDatasetElem.Dispose()
            ' Values follow the table's column order. The literal 0 fills column 14, and NivPere
            ' becomes niv.
            ExecuteSQL("insert into elements values(" & strIdElem _
            & "," & TabPn(1) _
            & "," & TabPn(2) _
            & "," & TabPn(3) _
            & "," & TabPn(4) _
            & "," & TabPn(5) _
            & "," & TabPn(6) _
            & "," & strChampSection _
            & "," & strChampGrpFam _
            & "," & strChampGrpEqElem _
            & "," & FcStr(TxtChEquip9.Text) _
            & "," & FcStr(TxtChEquip1.Text) _
            & "," & NivPere _
            & "," & FcStr(TxtChEquip2.Text) _
            & ",0" _
            & "," & UtilisableNum _
            & "," & FcDate(1, TxtChEquip4.Text) _
            & "," & FcStr(TxtChEquip3.Text) _
            & "," & FcStr(TxtChEquip8.Text) _
            & "," & FcStr(TxtChEquip7.Text) & ")")
            If NumActionEnCours = 0 Then
                ' The first element of an empty grid is added as row 1 at level 1, and the
                ' controls disabled by RemplirFGTable are enabled again.
                If C1FGDesti.Rows.Count = 1 Then
                    C1FGDesti.AddItem(TxtChEquip0.Text & vbTab & TxtChEquip1.Text)
                    C1FGDesti.Rows(1).IsNode = True
                    C1FGDesti.Rows(1).Node.Level = 1
                    For k = 2 To 14 Step 2
                        TlbMenuElements.Items(k).Enabled = True
                    Next k
                    FraElements1.Enabled = True
                    FraElements2.Enabled = True
                    TlbFonctions0.Enabled = True
                    TlbFonctions1.Enabled = True
                    C1FGDesti.Row = 1
                Else
                    ' A new sibling is inserted at the selected row's index with the same level.
                    ' The code then steps Row back by one and sets that row as a node at the saved
                    ' level.
                    k = C1FGDesti.Rows(C1FGDesti.Row).Node.Level
                    C1FGDesti.AddItem(TxtChEquip0.Text & vbTab & TxtChEquip1.Text, C1FGDesti.Row)
                    C1FGDesti.Row = C1FGDesti.Row - 1
                    C1FGDesti.Rows(C1FGDesti.Row).IsNode = True
                    C1FGDesti.Rows(C1FGDesti.Row).Node.Level = k
                End If
            Else
                ' A new child is inserted right below the selected row with one more level, and
                ' becomes the current row.
                k = C1FGDesti.Rows(C1FGDesti.Row).Node.Level
                C1FGDesti.AddItem(TxtChEquip0.Text & vbTab & TxtChEquip1.Text, C1FGDesti.Row + 1)
                C1FGDesti.Row = C1FGDesti.Row + 1
                C1FGDesti.Rows(C1FGDesti.Row).IsNode = True
                C1FGDesti.Rows(C1FGDesti.Row).Node.Level = k + 1
            End If
            vgIdElem = TxtChEquip0.Text
        End If
        C1FGDesti.AutoSizeCols()
        ' The snapshot is reread so that the lookup in AfficheSelection, reached through the
        ' simulated click, finds the saved row.
        Lectureelements()
        rcSC = C1FGDesti.GetCellRange(C1FGDesti.Row, 0, C1FGDesti.Row, 1)
        If UtilisableNum = 0 Then
            rcSC.Style = inutileStyle
        Else
            rcSC.Style = C1FGDesti.Styles(CellStyleEnum.Normal)
        End If
        If oDatasetElem.Tables(0).Rows.Count <> 0 Then
            C1FGDesti.Enabled = True
            C1FGDesti_Click(C1FGDesti, New System.EventArgs())
        End If
        FinVA()
        Exit Sub
LbErr1:
        vgTransaction.Rollback()
        Obj_Res_AdStocks.Message(26, "")
        Lectureelements()
        Exit Sub
LbErrQ:
        Obj_Res_AdStocks.Message(26, "")
        Lectureelements()
    End Sub

    ''' <summary>
    ''' Leaves edit mode. With at least one element, a simulated grid click redisplays the stored
    ''' values, which drops unsaved input after a cancel.
    ''' </summary>
    Private Sub FinVA()
        If oDatasetElem.Tables(0).Rows.Count <> 0 Then
            C1FGDesti.Enabled = True
            C1FGDesti_Click(C1FGDesti, New System.EventArgs())
        End If
        ActionEnCours = False
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        FraElements0.Enabled = False
        TlbFonctions0.Visible = True
        TlbMenuElements.Enabled = True
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        FinVA()
    End Sub

    ''' <summary>
    ''' Errors from the folder picker are ignored. The field changes only when RetourneRepertoire
    ''' returns True.
    ''' </summary>
    Private Sub CmdFicEq1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdFicEq1.Click
        On Error Resume Next
        If Obj_Res_AdStocks.RetourneRepertoire(LireChaine(57), Trim(TxtChEquip8.Text)) Then
            TxtChEquip8.Text = Obj_Res_AdStocks.RepertoireLu
        End If
    End Sub

    ''' <summary>
    ''' Chooses the pair of group values through FrmDArboElem (NumDElem 1, SelectGroupe False).
    ''' Without a valid return both fields are cleared, which CmdVA0 saves as nulls.
    ''' </summary>
    Private Sub CmdFicEq2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdFicEq2.Click
        Dim MonFrm As FrmDArboElem

        NumDElem = 1
        SelectGroupe = False
        MonFrm = New FrmDArboElem
        MonFrm.ShowDialog()
        If RetourValide Then
            TxtChEquip5.Text = MonFrm.LblChoix0.Text
            TxtChEquip6.Text = MonFrm.LblChoix1.Text
        Else
            TxtChEquip5.Text = ""
            TxtChEquip6.Text = ""
        End If
        MonFrm.Close()
        MonFrm.Dispose()
    End Sub

    ''' <summary>
    ''' Edits the parts of the current element in FrmChoixGrille (vgTypeChoixG 12). The parts grid
    ''' is reloaded only when RetourValide is set.
    ''' </summary>
    Private Sub __TlbFonctions_1_Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles __TlbFonctions_1_Button1.Click
        Dim MonFrm As FrmChoixGrille

        vgTypeChoixG = 12
        MonFrm = New FrmChoixGrille
        MonFrm.strElem = TxtChEquip0.Text
        MonFrm.ShowDialog()
        MonFrm.Dispose()
        If RetourValide Then
            AfficheVSFPieces()
        End If
    End Sub

    ''' <summary>
    ''' A right press on a part row publishes its id and the grid to the globals used by
    ''' vgMenuPiece, then attaches that menu to the form.
    ''' </summary>
    Private Sub C1FGPieces_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPieces.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGPieces.Row > 0 Then
            vgIdPiece_Info = C1FGPieces.Item(C1FGPieces.Row, 0)
            vgC1FGPrGrid = C1FGPieces
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub
End Class
