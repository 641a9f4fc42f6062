' Lists BS records from the bs table in a grid and lets the user pick one. On load the grid
' captions are set, and the filter starts on vgIdElem if it is set, otherwise on "*". LectureBS
' builds the query's where clause from TypeSelEquip and the filter globals, then refills the grid.
' The filter button reuses the element search dialog and reloads after a valid choice. The calling
' form reads the result from RetourValide, vgIdElem and vgNumBSChoisi.
#Region "Imports"
Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid
Imports DortaDor
#End Region

Friend Class FrmRechBS
	Inherits System.Windows.Forms.Form

    '=========================================================
    ' Clic bouton filtre
    '=========================================================
    Private Sub CmdFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFiltre.Click

        ' SelGrEquip 3 and vgInutilisableOK False are set before the element search dialog opens;
        ' that dialog reports its choice through RetourValide, TypeSelEquip and the vgId globals.
        SelGrEquip = 3
        vgInutilisableOK = False
        vgFrmRechElem.ShowDialog()
        If RetourValide Then
            ' Cases 0 and 1 both show the element id, and case 4 shows "*", which LectureBS reads
            ' as no element filter.
            Select Case TypeSelEquip
                Case 0
                    TxtFiltre.Text = vgIdElem
                Case 1
                    TxtFiltre.Text = vgIdElem
                Case 2
                    TxtFiltre.Text = vgIdGroupeEquip
                Case 3
                    TxtFiltre.Text = vgIdFamilleEquip
                Case 4
                    TxtFiltre.Text = "*"
            End Select
            LectureBS()
        End If

    End Sub

    '===========================================================
    'Chargement Feuille
    '===========================================================
    Private Sub FrmRechBS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        'init bouton
        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)

        C1FGDS.Cols(0).Caption = strTabVocab(0)
        C1FGDS.Cols(1).Caption = strTabVocab(11)
        C1FGDS.Cols(2).Caption = LireChaine(79)
        C1FGDS.Cols(3).Caption = LireChaine(314)
        C1FGDS.Cols(4).Caption = LireChaine(313)
        C1FGDS.Cols(5).Caption = LireChaine(433)
        C1FGDS.Cols(6).Caption = LireChaine(183)

        'Titre
        Me.Text = LireChaine(241) & strTabVocab(11)

        Init_C1FG(C1FGDS, 2)

        ' If the caller set vgIdElem, the list opens filtered to that element as type 0; otherwise
        ' every BS is listed.
        If vgIdElem <> "" Then
            TypeSelEquip = 0
            TxtFiltre.Text = vgIdElem
        Else
            TypeSelEquip = 4
            TxtFiltre.Text = "*"
        End If

        LectureBS()

    End Sub

    '===========================================================
    'Lecture des BS
    '===========================================================
    Private Sub LectureBS()

        Dim rs As DataSet = Nothing
        Dim SelecteurA, SelDeb As String

        ' "*" skips the element condition, so only the state test follows "where ". Other types
        ' add their subquery and then " and ", e.g. type 2 gives where id_elem in (...) and
        ' etat<>2.
        If TxtFiltre.Text = "*" Then
            SelDeb = "where "
        Else
            SelDeb = ""
            Select Case TypeSelEquip
                Case 0  'élément
                SelDeb &= "where id_elem=" & FcStr(vgIdElem)
                Case 1  'élément + pn
                    ' Type 1 matches elements whose id or any of the six pn columns equals
                    ' vgIdElem.
                    SelDeb &= "where id_elem in (select id_elem from elements where pn1=" & FcStr(vgIdElem) & " or pn2=" & FcStr(vgIdElem) & " or pn3=" & FcStr(vgIdElem) & " or pn4=" & FcStr(vgIdElem) & " or pn5=" & FcStr(vgIdElem) & " or pn6=" & FcStr(vgIdElem) & " or id_elem=" & FcStr(vgIdElem) & ")"
            Case 2  'groupe
                    SelDeb &= "where id_elem in (select id_elem from elements where id_grpfam=" & FcStr(vgIdGroupeEquip) & ")"
            Case 3  'famille
                    SelDeb &= "where id_elem in (select id_elem from elements where id_grpfam=" & FcStr(vgIdGroupeEquip) & " and id_felem=" & FcStr(vgIdFamilleEquip) & ")"
            End Select
            SelDeb &= " and "
        End If

        ' Records with etat 2 are never listed.
        SelDeb &= " etat<>2 "

        SelecteurA = "select id_elem,num_bs,n_ext_bs,objet,demandeur,dcrea_bs,priorite from bs " & SelDeb & _
            " order by id_elem,num_bs"

        OuvrirDataSet(SelecteurA, rs)

        ' The seven query columns fill grid columns 0 to 6; only dcrea_bs is marked D, the rest T.
        RemplirC1FG_DS(C1FGDS, rs, 1, 0, 7, New Short() {0, 1, 2, 3, 4, 5, 6}, New Char() {"T"c, "T"c, "T"c, "T"c, "T"c, "D"c, "T"c}, True) 'Maj le 26/03/08 Gestion BS Créée ou Planifiée...

        rs.Dispose()

    End Sub

    Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click

        ' Row 0 counts as no selection.
        If C1FGDS.Row > 0 Then
            ' The chosen element and BS number go back to the caller through globals, which
            ' overwrites the filter value in vgIdElem.
            vgIdElem = CStr(C1FGDS.Item(C1FGDS.Row, 0))
            vgNumBSChoisi = CStr(C1FGDS.Item(C1FGDS.Row, 1))
            RetourValide = True
        Else
            RetourValide = False
        End If
        Me.Close()

    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click

        ' Cancel leaves the globals unchanged and only clears RetourValide.
        RetourValide = False
        Me.Close()

    End Sub

End Class
