' Lists rows of the ds table in C1FGDS, filtered by an element, group or family selection. It
' shows the selected row's fields in the edit panel and its lignes_ds lines in C1FGPieces, and
' lets the user add, edit, copy, delete and print records. Load sets the filter and calls
' LectureDS, which reloads oDataSetDS and fills the grid; grid events call AfficheDonnee, which
' looks the row up in that cached dataset and then loads its lines. A toolbar press enters an edit
' mode recorded in NumActionEnCours, with the original keys kept in ValCle1/ValCle2; CmdVA0 saves
' inside a transaction and CmdVA1 cancels. Several handlers depend on module-level values such as
' vgIdElem, TypeSelEquip and RetourValide, which the search dialogs set.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports C1.Win.C1FlexGrid
#Disable Warning BC42105 ' La fonction ne retourne pas de valeur sur tous les chemins de code
#Disable Warning BC42105 ' La fonction ne retourne pas de valeur sur tous les chemins de code
#Disable Warning BC42105 ' La fonction ne retourne pas de valeur sur tous les chemins de code
#Disable Warning BC42105 ' La fonction ne retourne pas de valeur sur tous les chemins de code
Partial Friend Class FrmDS
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Result of the last LectureDS query; AfficheDonnee and CmdVA1_Click read rows from it without
    ''' querying again, and it is disposed before each reload and on quit.
    ''' </summary>
    Private oDataSetDS As DataSet
	''' <summary>
	''' -1 while idle, otherwise the toolbar index (0 new, 2 edit, 4 copy) of the edit in progress;
	''' it picks insert or update on save and locks the lines tab.
	''' </summary>
	Private NumActionEnCours As Short
	''' <summary>
	''' num_ds and id_elem of the record when editing began: the update's where clause, the source
	''' for copying lines, and the row AfficheElement reselects.
	''' </summary>
	Private ValCle1, ValCle2 As String


    ''' <summary>
    ''' Loads the lines of the shown record, keyed by TxtMoDop2 (id_elem) and TxtMoDop0 (num_ds) and
    ''' ordered by nl_ds; an empty result leaves only the header row.
    ''' </summary>
    Private Sub AfficheVSFPieces()
        Dim oDataSet As DataSet
        OuvrirDataSet("select qte_ds,id_mag,id_adr,lignes_ds.id_piece,des_piece,objet from lignes_ds,pieces where lignes_ds.id_piece=pieces.id_piece and id_elem=" & FcStr(TxtMoDop2.Text) & " and num_ds=" & FcStr(TxtMoDop0.Text) & " order by nl_ds", oDataSet)
        If oDataSet.Tables(0).Rows.Count = 0 Then
            C1FGPieces.Rows.Count = 1
        Else
            ' The six selected columns map in order onto grid columns 0 to 5, so the select list
            ' must stay aligned with them; C1FGPieces_MouseDown reads lignes_ds.id_piece from
            ' column 3.
            RemplirC1FG_DS(C1FGPieces, oDataSet, 1, 0, 6, New Short() {0, 1, 2, 3, 4, 5}, New Char() {"S", "T", "T", "T", "T", "T"}, True)
        End If
        oDataSet.Dispose()
    End Sub
    ''' <summary>
    ''' Index 0 hides three label/field pairs (TxtMoDop6, 8, 9); any other index shows them.
    ''' AfficheDonnee maps stored states above 1 to index 1, so they show for states 1 and 2.
    ''' </summary>
    Private Sub CboType_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboType.SelectedIndexChanged
        If CboType.SelectedIndex = 0 Then
            lblmodop6.Visible = False
            TxtMoDop6.Visible = False
            lblmodop10.Visible = False
            TxtMoDop8.Visible = False
            lblmodop11.Visible = False
            TxtMoDop9.Visible = False
        Else
            lblmodop6.Visible = True
            TxtMoDop6.Visible = True
            lblmodop10.Visible = True
            TxtMoDop8.Visible = True
            lblmodop11.Visible = True
            TxtMoDop9.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' SelGrEquip 0 and vgInutilisableOK configure the shared search dialog; the element id is
    ''' copied only when the dialog sets RetourValide.
    ''' </summary>
    Private Sub CmdEquip_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEquip.Click
        SelGrEquip = 0
        vgInutilisableOK = True
        vgFrmRechElem.ShowDialog()
        If RetourValide Then TxtMoDop2.Text = vgIdElem
    End Sub
    ''' <summary>
    ''' With SelGrEquip 3 the dialog also reports what kind of selection was made in TypeSelEquip;
    ''' kinds 0 and 1 both show the element id. LectureDS then filters from the global ids, using
    ''' TxtFiltre only to test for "*".
    ''' </summary>
    Private Sub CmdFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFiltre.Click
        SelGrEquip = 3
        vgInutilisableOK = True
        vgFrmRechElem.ShowDialog()
        If RetourValide Then
            Select Case TypeSelEquip
                Case 0 : TxtFiltre.Text = vgIdElem
                Case 1 : TxtFiltre.Text = vgIdElem
                Case 2 : TxtFiltre.Text = vgIdGroupeEquip
                Case 3 : TxtFiltre.Text = vgIdFamilleEquip
                Case 4 : TxtFiltre.Text = "*"
            End Select
            LectureDS()
        End If
    End Sub
    Private Sub FrmDS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Text = strTabVocab(10)
        lblmodop0.Text = LireChaine(28)
        lblmodop1.Text = LireChaine(314)
        lblmodop2.Text = strTabVocab(0)
        lblmodop3.Text = LireChaine(79)
        lblmodop4.Text = LireChaine(31)
        lblmodop5.Text = LireChaine(433)
        lblmodop6.Text = LireChaine(157)
        lblmodop7.Text = LireChaine(183)
        lblmodop8.Text = LireChaine(313)
        lblmodop9.Text = LireChaine(151)
        lblmodop10.Text = LireChaine(152)
        lblmodop11.Text = LireChaine(153)
        lblmodop12.Text = LireChaine(427)

        C1FGDS.Cols(0).Caption = strTabVocab(0)
        C1FGDS.Cols(1).Caption = LireChaine(28)
        C1FGDS.Cols(2).Caption = LireChaine(314)
        Init_C1FG(C1FGDS, 2)

        C1FGPieces.Cols(0).Caption = LireChaine(204)
        C1FGPieces.Cols(1).Caption = strTabVocab(2)
        C1FGPieces.Cols(2).Caption = strTabVocab(3)
        C1FGPieces.Cols(3).Caption = LireChaine(28)
        C1FGPieces.Cols(4).Caption = LireChaine(29)
        C1FGPieces.Cols(5).Caption = LireChaine(314)
        Init_C1FG(C1FGPieces, 1)

        TabPage1.Text = LireChaine(243)
        TabPage2.Text = LireChaine(200)


        RemplirCbo("intervenants", "id_int", "", CboInterv, True, False, False)
        CboType.Items.Add(LireChaine(154))
        CboType.Items.Add(LireChaine(155))

        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
        ' Toolbar buttons sit at even indices 0 to 10, which are the values tlbmodop_ButtonClick
        ' switches on.
        Obj_Res_AdStocks.InitToolStrip(TlbMoDop, 6, New Short() {0, 2, 4, 6, 8, 10}, New Short() {30, 22, 25, 23, 26, 27}, New Short() {75, 17, 20, 18, 21, 22})
        Obj_Res_AdStocks.InitToolStrip(TlbFonctions, 1, New Short() {0}, New Short() {37}, New Short() {203})
        ' Mid is 1-based, so this tests the second rights character; without "1", items 0 to 9 are
        ' hidden, leaving only item 10 (quit).
        If Mid(DroitsTLBAcquisitions, 2, 1) <> "1" Then
            Dim i As Short
            For i = 0 To 9
                TlbMoDop.Items.Item(i).Visible = False
            Next i
            TlbFonctions.Visible = False
        End If
        NumActionEnCours = -1


        ' A form opened with an element already chosen filters on it; otherwise "*" loads every
        ' record.
        If vgIdElem <> "" Then
            TypeSelEquip = 0
            TxtFiltre.Text = vgIdElem
        Else
            TypeSelEquip = 4
            TxtFiltre.Text = "*"
        End If
        LectureDS()
        Me.Left = 0
        ' Full screen width at the left edge; the resulting Resize lays out the controls.
        Me.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
    End Sub

    ''' <summary>
    ''' The grid fills the height below its top and leaves room for FraModop0 plus 10 px. Example:
    ''' client width 1280, grid left 0, frame 500 gives grid width 770 and TabCDS.Left 775. The two
    ''' buttons sit 100 px apart, centred under TabCDS.
    ''' </summary>
    Private Sub FrmDS_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error Resume Next
        C1FGDS.Height = Me.ClientSize.Height - C1FGDS.Top
        If Me.Width >= 150 Then
            C1FGDS.Width = Me.ClientSize.Width - C1FGDS.Left - FraModop0.Width - 10
        Else
            C1FGDS.Width = 485
        End If
        FraModop0.Left = 0
        TabCDS.Left = C1FGDS.Width + C1FGDS.Left + 5
        CmdVA0.Left = TabCDS.Left + CShort(TabCDS.Width / 2) - 50
        CmdVA1.Left = CmdVA0.Left + 100
    End Sub
    ''' <summary>
    ''' Builds the where clause from TypeSelEquip: 1 matches elements whose pn1 to pn6 or own id
    ''' equals vgIdElem; 2 matches a group; 3 matches a group and family. A kind with no case leaves
    ''' Req empty, which concatenates as no filter.
    ''' </summary>
    Private Sub LectureDS()
        Dim Req As String

        If TxtFiltre.Text = "*" Then
            Req = ""
        Else
            Select Case TypeSelEquip
                Case 0
                    Req = "where id_elem=" & FcStr(vgIdElem)
                Case 1
                    Req = "where id_elem in (select id_elem from elements where pn1=" & FcStr(vgIdElem) & " or pn2=" & FcStr(vgIdElem) & " or pn3=" & FcStr(vgIdElem) & " or pn4=" & FcStr(vgIdElem) & " or pn5=" & FcStr(vgIdElem) & " or pn6=" & FcStr(vgIdElem) & " or id_elem=" & FcStr(vgIdElem) & ")"
                Case 2
                    Req = "where id_elem in (select id_elem from elements where id_grpfam=" & FcStr(vgIdGroupeEquip) & ")"
                Case 3
                    Req = "where id_elem in (select id_elem from elements where id_grpfam=" & FcStr(vgIdGroupeEquip) & " and id_felem=" & FcStr(vgIdFamilleEquip) & ")"
            End Select
        End If
        If Not (IsNothing(oDataSetDS)) Then oDataSetDS.Dispose()
        OuvrirDataSet("select * from ds " & Req & " order by num_ds", oDataSetDS)
        ' Grid columns 0, 1 and 2 show id_elem, num_ds and objet; AfficheDonnee and AfficheElement
        ' rely on id_elem in column 0 and num_ds in column 1.
        RemplirC1FG_DS(C1FGDS, oDataSetDS, 1, 0, 3, New Short() {0, 1, 3}, New Char() {"T", "T", "T"}, True)
        ' More than one row means at least one record below the header. Edit, copy, delete and
        ' print (2, 4, 6, 8) and the functions toolbar are enabled only then; new (0) and quit
        ' (10) are not touched.
        If C1FGDS.Rows.Count > 1 Then
            C1FGDS.Enabled = True
            C1FGDS.Row = 1
            TlbMoDop.Items.Item(2).Enabled = True
            TlbMoDop.Items.Item(4).Enabled = True
            TlbMoDop.Items.Item(6).Enabled = True
            TlbMoDop.Items.Item(8).Enabled = True
            TlbFonctions.Enabled = True
            AfficheDonnee()
        Else
            EffaceEcran()
            C1FGDS.Enabled = False
            TlbMoDop.Items.Item(2).Enabled = False
            TlbMoDop.Items.Item(4).Enabled = False
            TlbMoDop.Items.Item(6).Enabled = False
            TlbMoDop.Items.Item(8).Enabled = False
            TlbFonctions.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Resets the panel to a blank record: creation date today, combos at index 0 (the requester is
    ''' then saved as null), and the lines grid emptied to its header.
    ''' </summary>
    Private Sub EffaceEcran()
        TxtMoDop0.Text = ""
        TxtMoDop1.Text = ""
        TxtMoDop2.Text = ""
        TxtMoDop3.Text = ""
        TxtMoDop4.Text = ""
        TxtMoDop6.Text = ""
        TxtMoDop7.Text = ""
        TxtMoDop8.Text = ""
        TxtMoDop9.Text = ""
        TxtMoDop10.Text = ""
        TxtMoDop11.Text = ""
        CboInterv.SelectedIndex = 0
        CboType.SelectedIndex = 0
        TxtMoDop5.Text = AfficheDate(0, Today)
        C1FGPieces.Rows.Count = 1
    End Sub
    ''' <summary>
    ''' DataTable.Select finds the row by the grid's id_elem and num_ds, because sorting the grid
    ''' reorders it relative to the dataset. If nothing matches, indexing the empty result throws
    ''' and the first row is shown instead.
    ''' </summary>
    Private Sub AfficheDonnee()
        Dim oDataRow As DataRow
        If C1FGDS.Row > 0 Then
            Try
                oDataRow = oDataSetDS.Tables(0).Select("id_elem=" & FcStr(C1FGDS.Item(C1FGDS.Row, 0)) & " and num_ds=" & FcStr(C1FGDS.Item(C1FGDS.Row, 1)))(0)
            Catch
                oDataRow = oDataSetDS.Tables(0).Rows(0)
            End Try
            ' ds column positions used here follow the insert order in CmdVa0_Click: 0 id_elem, 1
            ' num_ds, 2 num_dsext, 3 objet, 4 comm, 5 to 8 dates, 9 priorite, 10 demandeur, 11
            ' state, 12 adrlivrds.
            TxtMoDop0.Text = oDataRow.Item(1)
            TxtMoDop1.Text = AfficheStr(oDataRow.Item(3))
            TxtMoDop2.Text = oDataRow.Item(0)
            TxtMoDop3.Text = AfficheStr(oDataRow.Item(2))
            TxtMoDop4.Text = AfficheStr(oDataRow.Item(4))
            TxtMoDop5.Text = AfficheDate(0, oDataRow.Item(5))
            TxtMoDop6.Text = AfficheDate(0, oDataRow.Item(6))
            TxtMoDop7.Text = AfficheNum(4, oDataRow.Item(9))
            TxtMoDop8.Text = AfficheDate(0, oDataRow.Item(7))
            TxtMoDop9.Text = AfficheDate(0, oDataRow.Item(8))
            TxtMoDop11.Text = AfficheStr(oDataRow.Item(12))
            ' CboType has only two items, so a state of 2 selects index 1. TxtMoDop10 shows the
            ' text for 0, 1 or 2, and TxtMoDop12 keeps the raw value for FrmChoixGrille.
            If oDataRow.Item(11) > 1 Then
                CboType.SelectedIndex = 1
            Else
                CboType.SelectedIndex = oDataRow.Item(11)
            End If
            TxtMoDop12.Text = oDataRow.Item(11)
            Select Case oDataRow.Item(11)
                Case 0
                    TxtMoDop10.Text = LireChaine(154)
                Case 1
                    TxtMoDop10.Text = LireChaine(155)
                Case 2
                    TxtMoDop10.Text = LireChaine(156)
            End Select

            ' A null requester maps to index 0, which CmdVa0_Click writes back as SQL null.
            If VB.IsDBNull(oDataRow.Item(10)) Then
                CboInterv.SelectedIndex = 0
            Else
                CboInterv.Text = oDataRow.Item(10)
            End If
            AfficheVSFPieces()
        End If
    End Sub
    ''' <summary>
    ''' Scans from row 1 for num_ds = ValCle1 in column 1 and id_elem = ValCle2 in column 0. If no
    ''' row matches, the index runs past the last row and only the error jump to Erreur ends the
    ''' loop, leaving the row LectureDS selected.
    ''' </summary>
    Private Sub AfficheElement()

        Dim i As Short
        On Error GoTo Erreur

        i = 1
        Do While C1FGDS(i, 1) <> ValCle1 Or C1FGDS(i, 0) <> ValCle2
            i = i + 1
        Loop
        C1FGDS.Row = i
        C1FGDS.ShowCell(C1FGDS.Row, 0)
        AfficheDonnee()
        Exit Sub
Erreur:

    End Sub
    ''' <summary>
    ''' The pressed button's index in its owner toolbar selects the action. New, edit and copy all
    ''' lock the grid, filter and toolbar and show Validate/Cancel.
    ''' </summary>
    Private Sub tlbmodop_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbMoDop_Button11.Click, _TlbMoDop_Button9.Click, _TlbMoDop_Button7.Click, _TlbMoDop_Button5.Click, _TlbMoDop_Button3.Click, _TlbMoDop_Button1.Click
        Dim _tlbmodop_Button_New As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
        Select Case _tlbmodop_Button_New.Owner.Items.IndexOf(_tlbmodop_Button_New)
            Case 0, 2, 4 'ajout
                TlbMoDop.Enabled = False
                CmdFiltre.Enabled = False
                C1FGDS.Enabled = False
                CmdVA0.Visible = True
                CmdVA1.Visible = True
                FraModop0.Enabled = True
                ' New starts blank but keeps the currently chosen element.
                If _tlbmodop_Button_New.Owner.Items.IndexOf(_tlbmodop_Button_New) = 0 Then
                    EffaceEcran()
                    TxtMoDop2.Text = vgIdElem
                End If
                ' Keys are saved before TxtMoDop0 is overwritten, so for a copy they still name
                ' the source record whose lines CopieElementsModop duplicates.
                ValCle1 = TxtMoDop0.Text
                ValCle2 = TxtMoDop2.Text
                ' New and copy get a generated number: "ModBS " plus day, month, two-digit year,
                ' hyphen, hour and minute. Two creations for one element within the same minute
                ' yield the same number. Edit keeps the state read-only, and the update never
                ' writes the state or the TxtMoDop8/9 dates.
                If _tlbmodop_Button_New.Owner.Items.IndexOf(_tlbmodop_Button_New) <> 2 Then
                    CboType.Visible = True
                    TxtMoDop10.Visible = False
                    TxtMoDop0.Text = "ModBS " & VB.Format(VB.Now, "ddMMyy-HHmm")
                End If
                ' A copy resets the creation date and the date in TxtMoDop6 to today.
                If _tlbmodop_Button_New.Owner.Items.IndexOf(_tlbmodop_Button_New) = 4 Then
                    TxtMoDop5.Text = AfficheDate(0, Today)
                    TxtMoDop6.Text = TxtMoDop5.Text
                End If
                TabCDS.SelectedIndex = 0
                NumActionEnCours = _tlbmodop_Button_New.Owner.Items.IndexOf(_tlbmodop_Button_New)
                TxtMoDop0.Focus()

            ' After confirmation, deletes by the displayed keys and reloads; the error handler
            ' armed here shows message 73 if the delete fails.
            Case 6 'supprimer
                If Obj_Res_AdStocks.Dialogue(23, 46, "", "", "", "") Then
                    On Error GoTo Erreur
                    ExecuteSQL("delete from ds where num_ds=" & FcStr(TxtMoDop0.Text) & " and id_elem=" & FcStr(TxtMoDop2.Text))
                    LectureDS()
                End If

            ' Builds a record-selection formula for the current record and, when filtered,
            ' restricts elements whose pn1 to pn6 or id equals the filter text. It prints only
            ' when vgUtilImprime is 1.
            Case 8
                ObjImpression.IdFonction = 15
                ObjImpression.ParamCourt = "({ds.id_elem}=" & Chr(34) & TxtMoDop2.Text & Chr(34) & " AND {ds.num_ds}=" & Chr(34) & TxtMoDop0.Text & Chr(34) & ")"
                If TxtFiltre.Text <> "*" Then
                    ObjImpression.ParamLong = "({elements.pn1}=" & Chr(34) & TxtFiltre.Text & Chr(34) & " OR {elements.pn2}=" & Chr(34) & TxtFiltre.Text & Chr(34) & " OR {elements.pn3}= " & Chr(34) & TxtFiltre.Text & Chr(34) & " OR {elements.pn4}= " & Chr(34) & TxtFiltre.Text & Chr(34) & " OR {elements.pn5}= " & Chr(34) & TxtFiltre.Text & Chr(34) & " OR {elements.pn6}= " & Chr(34) & TxtFiltre.Text & Chr(34) & " OR {elements.id_elem}= " & Chr(34) & TxtFiltre.Text & Chr(34) & ")"
                Else
                    ObjImpression.ParamLong = ""
                End If
                ObjImpression.Titre = LireChaine(328)
                If vgUtilImprime = 1 Then ObjImpression.Imprime()
            Case 10 'quitter
                If Not (IsNothing(oDataSetDS)) Then oDataSetDS.Dispose()
                Me.Close()
        End Select
        Exit Sub
Erreur:
        Obj_Res_AdStocks.Message(73, "")

    End Sub
    ''' <summary>
    ''' Uppercasing first makes the stored number, ValCle1 and the grid lookup all use the same
    ''' form. Insert or update and any line copy share one transaction; on failure it rolls back,
    ''' shows message 26 and stays in edit mode.
    ''' </summary>
    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        'Valide
        Dim strCboInterv As String
        TxtMoDop0.Text = UCase(Trim(TxtMoDop0.Text))

        vgTransaction = vgConnexion.BeginTransaction
        Try
            If CboInterv.SelectedIndex = 0 Then
                strCboInterv = "null"
            Else
                strCboInterv = FcStr(CboInterv.Text)
            End If
            ' Values follow the table's column order; the combo index is stored as the state.
            If NumActionEnCours = 0 Or NumActionEnCours = 4 Then
                Dim iEtatDS As Short
                iEtatDS = CboType.SelectedIndex
                ExecuteSQL("insert into ds values(" & FcStr(TxtMoDop2.Text) & "," & FcStr(TxtMoDop0.Text) & "," & FcStr(TxtMoDop3.Text) & "," & FcStr(TxtMoDop1.Text) & "," & FcStr(TxtMoDop4.Text) & "," & FcDate(1, TxtMoDop5.Text) & "," & FcDate(1, TxtMoDop6.Text) & "," & FcDate(1, TxtMoDop8.Text) & "," & FcDate(1, TxtMoDop9.Text) & "," & FcNum(TxtMoDop7.Text) & "," & strCboInterv & "," & iEtatDS & "," & FcStr(TxtMoDop11.Text) & ")")
                ' Lines are copied after the header row is inserted, within the same transaction.
                If NumActionEnCours = 4 Then CopieElementsModop()
            Else
                ExecuteSQL("update ds set num_ds=" & FcStr(TxtMoDop0.Text) & ",id_elem=" & FcStr(TxtMoDop2.Text) & ",num_dsext=" & FcStr(TxtMoDop3.Text) & ",objet=" & FcStr(TxtMoDop1.Text) & ",comm=" & FcStr(TxtMoDop4.Text) & ",dcrea_ds=" & FcDate(1, TxtMoDop5.Text) & ",dldem=" & FcDate(1, TxtMoDop6.Text) & ",priorite=" & FcNum(TxtMoDop7.Text) & ",demandeur=" & strCboInterv & ",adrlivrds=" & FcStr(TxtMoDop11.Text) & " where num_ds=" & FcStr(ValCle1) & " and id_elem=" & FcStr(ValCle2))

            End If

            vgTransaction.Commit()
        Catch
            vgTransaction.Rollback()
            Obj_Res_AdStocks.Message(26, "")
            Exit Sub
        End Try
        ' The keys now name the saved record, so AfficheElement reselects it after the reload.
        ValCle1 = TxtMoDop0.Text
        ValCle2 = TxtMoDop2.Text

        C1FGDS.Enabled = True
        CboType.Visible = False
        TxtMoDop10.Visible = True
        LectureDS()
        AfficheElement()
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        FraModop0.Enabled = False
        TlbMoDop.Enabled = True
        CmdFiltre.Enabled = True
        NumActionEnCours = -1
    End Sub
    ''' <summary>
    ''' Reads the lines of the source record (ValCle1/ValCle2) and reinserts each under the new
    ''' id_elem and num_ds, copying columns 2 to 8 unchanged. It must run before CmdVa0_Click
    ''' overwrites the keys.
    ''' </summary>
    Private Sub CopieElementsModop()
        Dim oDataSet As DataSet
        Dim i As Integer
        Dim strReq As String
        OuvrirDataSet("select * from lignes_ds where num_ds=" & FcStr(ValCle1) & " and id_elem=" & FcStr(ValCle2), oDataSet)
        For i = 0 To oDataSet.Tables(0).Rows.Count - 1
            strReq = "insert into lignes_ds values(" & FcStr(TxtMoDop2.Text) & "," & FcStr(TxtMoDop0.Text) & "," & FcNum(oDataSet.Tables(0).Rows(i).Item(2)) & "," & FcStr(oDataSet.Tables(0).Rows(i).Item(3)) & "," & FcNum(oDataSet.Tables(0).Rows(i).Item(4)) & "," & FcStr(oDataSet.Tables(0).Rows(i).Item(5)) & "," & FcNum(oDataSet.Tables(0).Rows(i).Item(6)) & "," & FcStr(oDataSet.Tables(0).Rows(i).Item(7)) & "," & FcStr(oDataSet.Tables(0).Rows(i).Item(8)) & ")"
            ExecuteSQL(strReq)
        Next i
        oDataSet.Dispose()
    End Sub

    ''' <summary>
    ''' The two date fields hand text changes, double-clicks and leaving to the shared date helpers.
    ''' </summary>
    Private Sub TxtMoDop_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtMoDop6.TextChanged, TxtMoDop5.TextChanged
        ChangeChampDate(eventSender)
    End Sub
    Private Sub TxtMoDop_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtMoDop6.DoubleClick, TxtMoDop5.DoubleClick
        DoubleClicChampDate(eventSender)
    End Sub
    Private Sub TxtMoDop_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtMoDop6.Leave, TxtMoDop5.Leave
        QuitteChampDate(eventSender)
    End Sub

    Private Sub TabCDS_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabCDS.SelectedIndexChanged
        ' The lines tab is refused while an edit is pending, forcing the selection back to tab 0.
        If TabCDS.SelectedIndex = 1 And NumActionEnCours <> -1 Then TabCDS.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Cancel redisplays from the cached dataset without querying again, discarding what was typed;
    ''' with no records it clears the panel.
    ''' </summary>
    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        If oDataSetDS.Tables(0).Rows.Count <> 0 Then
            AfficheDonnee()
            C1FGDS.Enabled = True
        Else
            EffaceEcran()
            C1FGDS.Enabled = False
        End If
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        FraModop0.Enabled = False
        TlbMoDop.Enabled = True
        CmdFiltre.Enabled = True
        NumActionEnCours = -1
    End Sub

    ''' <summary>
    ''' Sorting, clicking and key moves can change the current row, so the panel is refreshed from
    ''' it.
    ''' </summary>
    Private Sub C1FGDS_AfterSort(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) Handles C1FGDS.AfterSort
        If C1FGDS.Row > 0 Then AfficheDonnee()
    End Sub

    Private Sub C1FGDS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGDS.Click
        If C1FGDS.Row > 0 Then AfficheDonnee()
    End Sub

    Private Sub C1FGDS_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGDS.DoubleClick
        ' Double-click triggers the edit button, toolbar index 2.
        If C1FGDS.Row > 0 Then _TlbMoDop_Button3.PerformClick()
    End Sub

    Private Sub C1FGDS_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C1FGDS.KeyUp
        If C1FGDS.Row > 0 Then AfficheDonnee()
    End Sub

    ''' <summary>
    ''' Right-click stores the element id, grid and title in globals for the shared equipment
    ''' context menu.
    ''' </summary>
    Private Sub C1FGDS_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGDS.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGDS.Row > 0 Then
            vgIdElem_Info = C1FGDS.Item(C1FGDS.Row, 0)
            vgC1FGPrGrid = C1FGDS
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuEquipement
        End If
    End Sub

    Private Sub C1FGPieces_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPieces.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGPieces.Row > 0 Then
            ' Column 3 holds lignes_ds.id_piece in AfficheVSFPieces' layout.
            vgIdPiece_Info = C1FGPieces.Item(C1FGPieces.Row, 3)
            vgC1FGPrGrid = C1FGPieces
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub


    ''' <summary>
    ''' Opens FrmChoixGrille for the shown record, passing the raw state from TxtMoDop12, which is
    ''' converted implicitly under Option Strict Off. The lines are reloaded only when the dialog
    ''' sets RetourValide.
    ''' </summary>
    Private Sub _TlbFonctions_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TlbFonctions_Button1.Click
        vgTypeChoixG = 1
        Dim oFrmChoixGrille As New FrmChoixGrille
        oFrmChoixGrille.strNumDS = TxtMoDop0.Text
        oFrmChoixGrille.strElem = TxtMoDop2.Text
        oFrmChoixGrille.iEtatDS = TxtMoDop12.Text
        oFrmChoixGrille.StrObjet = TxtMoDop1.Text


        oFrmChoixGrille.ShowDialog()
        oFrmChoixGrille.Dispose()
        If RetourValide Then AfficheVSFPieces()


    End Sub
End Class
