''' <summary>
''' Shows the details of the equipment element whose id is in vgIdElem_Info, in a tabbed window.
''' Load sets the captions of tabs, labels, list columns and grid columns from LireChaine and
''' strTabVocab, prepares the toolbars and grids, then calls LectureEquip. LectureEquip queries the
''' elements row and, if it exists, that element's linked files, parts, DS and BS rows. It fills the
''' text boxes, the file list and three grids. The toolbar either reopens a chooser and rereads the
''' data, or opens the selected file through the shell.
''' </summary>
Friend Class FrmInformationEquip
    Inherits System.Windows.Forms.Form

    Private Sub FrmInformationEquip_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Each array has one entry per button, so the count 2 matches the two-entry arrays, as the
        ' count 1 for TlbMaj matches its one-entry arrays.
        Call Obj_Res_AdStocks.InitToolStrip(TlbEquip, 2, (New Short() {0, 2}), (New Short() {46, 27}), New Short() {818, 22})

        TabPage1.Text = LireChaine(243)
        TabPage2.Text = LireChaine(64)
        TabPage3.Text = LireChaine(200)
        TabPage4.Text = strTabVocab(10)
        TabPage5.Text = strTabVocab(11)

        LblChEquip0.Text = strTabVocab(13)
        LblChEquip1.Text = LireChaine(29)
        LblChEquip2.Text = strTabVocab(14)
        LblChEquip3.Text = LireChaine(31)
        LblChEquip6.Text = strTabVocab(5)
        LblChEquip9.Text = LireChaine(37)
        LblChEquip11.Text = LireChaine(39)
        LblChEquip12.Text = strTabVocab(4)
        LblChEquip16.Text = LireChaine(44)
        LblChEquip17.Text = LireChaine(45)

        LblChEquip18.Text = LireChaine(64)

        LstvFichiers.Columns(0).Text = LireChaine(62)
        LstvFichiers.Columns(1).Text = LireChaine(63)


        ' When vgUtilLogiciels is zero the file-opening toolbar is hidden, so TlbMaj_ButtonClick
        ' cannot be reached.
        If vgUtilLogiciels = 0 Then
            TlbMaj.Visible = False
        Else
            Call Obj_Res_AdStocks.InitToolStrip(TlbMaj, 1, New Short() {0}, New Short() {47}, New Short() {343})
        End If

        'INIT C1FLEXGRID1
        C1FGPieces.Cols(0).Caption = LireChaine(219)
        C1FGPieces.Cols(1).Caption = LireChaine(204)
        C1FGPieces.Cols(2).Caption = LireChaine(31)

        Call Init_C1FG(C1FGPieces, 1)

        'INIT C1FLEXGRID2
        C1FGDS.Cols(0).Caption = LireChaine(28)
        C1FGDS.Cols(1).Caption = LireChaine(433)
        C1FGDS.Cols(2).Caption = LireChaine(314)

        Call Init_C1FG(C1FGDS, 1)

        'INIT C1FLEXGRID3
        C1FGBS.Cols(0).Caption = LireChaine(28)
        C1FGBS.Cols(1).Caption = LireChaine(433)
        C1FGBS.Cols(2).Caption = LireChaine(314)

        Call Init_C1FG(C1FGBS, 1)

        ' LectureEquip runs last, after every grid has its three columns captioned and
        ' initialized, because it fills them by column index 0 to 2.
        LectureEquip()

    End Sub

    Private Sub LectureEquip()
        Dim Req As String
        Dim RsTemp As DataSet
        Dim StrIdElem As String

        ' The title is rebuilt on each read, so after a new choice it shows the newly chosen id.
        Me.Text = LireChaine(785) & " " & vgIdElem_Info

        ' StrIdElem is computed once and used in all five queries, so every section reads the same
        ' element.
        StrIdElem = FcStr(vgIdElem_Info)
        Req = "select * from elements where id_elem=" & StrIdElem
        Call OuvrirDataSet(Req, RsTemp)
        ' When no element row matches, none of the steps below run, and the fields, list and grids
        ' are cleared instead.
        If RsTemp.Tables(0).Rows.Count > 0 Then
            ' Fields are read by position, so the column order of the elements table decides which
            ' box gets which value; item 0 is copied without AfficheStr.
            TxtChEquip0.Text = RsTemp.Tables(0).Rows(0).Item(0)
            TxtChEquip1.Text = AfficheStr(RsTemp.Tables(0).Rows(0).Item(11))
            TxtChEquip2.Text = AfficheStr(RsTemp.Tables(0).Rows(0).Item(10))
            TxtChEquip3.Text = AfficheStr(RsTemp.Tables(0).Rows(0).Item(13))
            TxtChEquip6.Text = AfficheDate(0, RsTemp.Tables(0).Rows(0).Item(16))
            TxtChEquip8.Text = AfficheStr(RsTemp.Tables(0).Rows(0).Item(17))
            TxtChEquip12.Text = AfficheStr(RsTemp.Tables(0).Rows(0).Item(19))
            TxtChEquip13.Text = AfficheStr(RsTemp.Tables(0).Rows(0).Item(18))

            ' Item 9 alone decides both fields: when it is null both boxes are emptied even if
            ' item 8 holds a value.
            If Not IsDBNull(RsTemp.Tables(0).Rows(0).Item(9)) Then
                TxtChEquip15.Text = RsTemp.Tables(0).Rows(0).Item(9)
                TxtChEquip14.Text = RsTemp.Tables(0).Rows(0).Item(8)
            Else
                TxtChEquip15.Text = ""
                TxtChEquip14.Text = ""
            End If

            If Not IsDBNull(RsTemp.Tables(0).Rows(0).Item(7)) Then
                TxtChEquip18.Text = RsTemp.Tables(0).Rows(0).Item(7)
            Else
                TxtChEquip18.Text = ""
            End If
            ' The same RsTemp variable is reused for each following query.
            RsTemp.Dispose()

            '---LECTURE DES FICHIERS LIES
            Call OuvrirDataSet("select tf_elem,nom_fichier from fi_elem where id_elem = " & StrIdElem, RsTemp)
            ' With no linked files the list is emptied; otherwise RemplirLstV fills two text
            ' columns from fields 0 and 1, so nom_fichier lands in the second column.
            If RsTemp.Tables(0).Rows.Count = 0 Then
                LstvFichiers.Items.Clear()
            Else

                Call RemplirLstV(LstvFichiers, RsTemp, 2, (New Short() {0, 1}), (New Char() {"T"c, "T"c}))
            End If

            RsTemp.Dispose()

            '---LECTURE DES PIECES

            Call OuvrirDataSet("select id_piece,qte,commentaire from pieces_elem where id_elem=" & StrIdElem & " order by id_piece", RsTemp)
            ' The type letters follow the query fields: id_piece and commentaire as text, qte as a
            ' number; the DS and BS grids use D for their creation date.
            Call RemplirC1FG_DS(C1FGPieces, RsTemp, 1, 0, 3, New Short() {0, 1, 2}, New Char() {"T"c, "N"c, "T"c}, True)
            RsTemp.Dispose()


            '---LECTURE DES DS

            Call OuvrirDataSet("select num_ds,dcrea_ds,objet from ds where id_elem=" & StrIdElem & " order by num_ds", RsTemp)
            Call RemplirC1FG_DS(C1FGDS, RsTemp, 1, 0, 3, New Short() {0, 1, 2}, New Char() {"T"c, "D"c, "T"c}, True)
            RsTemp.Dispose()


            '---LECTURE DES BS

            Call OuvrirDataSet("select num_bs,dcrea_bs,objet from bs where id_elem=" & StrIdElem & " order by num_bs", RsTemp)
            ' This data set is released by the Dispose after the If, which in the no-match branch
            ' releases the elements data set instead.
            Call RemplirC1FG_DS(C1FGBS, RsTemp, 1, 0, 3, New Short() {0, 1, 2}, New Char() {"T"c, "D"c, "T"c}, True)
        Else
            TxtChEquip0.Text = ""
            TxtChEquip1.Text = ""
            TxtChEquip2.Text = ""
            TxtChEquip3.Text = ""
            TxtChEquip6.Text = ""
            TxtChEquip8.Text = ""
            TxtChEquip12.Text = ""
            TxtChEquip13.Text = ""
            TxtChEquip14.Text = ""
            TxtChEquip15.Text = ""
            TxtChEquip18.Text = ""
            LstvFichiers.Items.Clear()
            ' Setting Rows.Count to 1 drops all data rows and keeps only the first row, which
            ' carries the captions set in Load.
            C1FGPieces.Rows.Count = 1
            C1FGDS.Rows.Count = 1
            C1FGBS.Rows.Count = 1
        End If

        RsTemp.Dispose()

    End Sub

    Private Sub TlbEquip_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbEquip_Button1.Click, _TlbEquip_Button3.Click, _TlbEquip_Button2.Click

        Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
        ' Only the first button opens the search; the other two handled buttons close the form.
        If Button.Owner.Items.IndexOf(Button) = 0 Then
            With New FrmChercheEquip
                .ShowDialog()
                ' The data is reread only when the shared RetourValide flag is true after the
                ' dialog closes; otherwise the current element stays shown.
                If RetourValide Then LectureEquip()
                .Close()
            End With

        Else
            Me.Close()

        End If
    End Sub

    Private Sub TlbMaj_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbMaj_Button1.Click
        Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)

        ' Any error from here on, such as no focused item in the list or a path that cannot be
        ' opened, jumps to L0 and only beeps.
        On Error GoTo L0

        Dim stArg As New System.Diagnostics.ProcessStartInfo

        stArg.CreateNoWindow = True
        stArg.WindowStyle = ProcessWindowStyle.Normal
        ' The path is the focused row's second column, the nom_fichier value loaded by
        ' LectureEquip.
        stArg.FileName = LstvFichiers.FocusedItem.SubItems(1).Text
        ' Shell execution lets the system open a document with its associated program rather than
        ' requiring an executable.
        stArg.UseShellExecute = True
        System.Diagnostics.Process.Start(stArg)

        Exit Sub

L0:
        Beep()

    End Sub

End Class
