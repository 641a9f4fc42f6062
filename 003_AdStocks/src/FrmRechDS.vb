' Lists records from the ds table for an equipment filter, lets the user pick one, and hands the
' choice back through shared globals. On load it sets the grid captions, picks an initial filter
' from vgIdElem, and calls LectureDS. The filter button opens the vgFrmRechElem dialog and reloads
' the list. LectureDS builds the SQL condition from TypeSelEquip and the vg ids. The validate
' button copies the selected row into vgIdElem and vgNumDSChoisi, and sets RetourValide so the
' caller knows whether a choice was made.
Option Strict Off
Option Explicit On
Friend Class FrmRechDS
    Inherits System.Windows.Forms.Form
    Private Sub CmdFiltre_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CmdFiltre.Click
        ' These globals are set before the vgFrmRechElem dialog is shown; its result is read back
        ' from RetourValide, TypeSelEquip and the vg ids.
        SelGrEquip = 3
        vgInutilisableOK = False
        vgFrmRechElem.ShowDialog()

        If RetourValide = True Then
            ' The text box only displays the filter, because LectureDS builds its query from
            ' TypeSelEquip and the globals. Only the "*" value set by case 4 changes the query, by
            ' dropping the equipment condition.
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
            LectureDS()
        End If
    End Sub
    Private Sub FrmRechDS_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load

        Obj_Res_AdStocks.InitBouton(CmdVA0, CShort(2))
        Obj_Res_AdStocks.InitBouton(CmdVA1, CShort(3))

        C1FGDS.Cols.Item(1).Caption = strTabVocab(VC_DeviceName)   '"Equipements"
        C1FGDS.Cols.Item(2).Caption = strTabVocab(VC_DSNumIE)   '"N° DS intervention exploitant"
        C1FGDS.Cols.Item(3).Caption = LireChaine(79)    'Statut 
        C1FGDS.Cols.Item(4).Caption = LireChaine(314)   'Priorité 
        C1FGDS.Cols.Item(5).Caption = LireChaine(433)   'Date création DS
        C1FGDS.Cols.Item(6).Caption = LireChaine(183)   'Sigle DS - Objet
        Me.Text = LireChaine(241) & strTabVocab(VC_DSNumIE)  'Rechercher les DS sur 
        ChkType.Text = LireChaine(242)    'Afficher les DS terminées

        Init_C1FG(C1FGDS, 2)

        If vgIdElem <> "" Then  'En priorité on prend en compte l'élément passé en argument
            TypeSelEquip = 0
            TxtFiltre.Text = vgIdElem
        Else
            TypeSelEquip = 4
            TxtFiltre.Text = "*"
        End If

        LectureDS()
    End Sub

    Private Sub LectureDS()

        Dim rs As DataSet
        Dim Ssql As String

        ' For example, with "*" and the box unchecked, Ssql becomes "where  etat <2". With
        ' TypeSelEquip 0 it becomes "where id_elem = " followed by FcStr(vgIdElem), then " and
        ' etat <2".
        If TxtFiltre.Text = "*" Then
            Ssql = "where "
        Else
            Ssql = ""
            Select Case TypeSelEquip
                Case 0
                    Ssql = "where id_elem = " & FcStr(vgIdElem)
                Case 1 'Un PN ou PC ou l'élément
                    Ssql = "where id_elem in (select id_elem from elements where pn1=" & FcStr(vgIdElem) & " or pn2=" & FcStr(vgIdElem) & " or pn3=" & FcStr(vgIdElem) & " or pn4=" & FcStr(vgIdElem) & " or pn5=" & FcStr(vgIdElem) & " or pn6=" & FcStr(vgIdElem) & " or id_elem=" & FcStr(vgIdElem) & ")"
                Case 2
                    Ssql = "where id_elem in (select id_elem from elements where id_grpfam=" & FcStr(vgIdGroupeEquip) & ")"
                Case 3
                    Ssql = "where id_elem in (select id_elem from elements where id_grpfam=" & FcStr(vgIdGroupeEquip) & " and id_felem=" & FcStr(vgIdFamilleEquip) & ")"
            End Select
            Ssql = Ssql & " and "
        End If

        ' When checked, every etat of 0 or more is kept; otherwise only rows with etat below 2 are
        ' kept.
        If ChkType.CheckState = CheckState.Checked Then
            Ssql = Ssql & " etat>= 0"
        Else
            Ssql = Ssql & " etat <2"
        End If

        OuvrirDataSet("select id_elem,num_ds,num_dsext,objet,dcrea_ds,priorite from ds " & Ssql & " order by id_elem,num_ds", rs)

        ' Dataset columns 0 to 5 are loaded in the select's order, with dcrea_ds typed "D" and the
        ' rest "T". Rows arrive sorted by id_elem, then num_ds.
        RemplirC1FG_DS(C1FGDS, rs, 1, 1, 6, New Short() {0, 1, 2, 3, 4, 5}, New Char() {"T", "T", "T", "T", "D", "T"}, True)

        rs.Dispose()
    End Sub

    Private Sub ChkType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkType.Click
        LectureDS()
    End Sub

    Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click
        ' Row 0 is the header, so a choice exists only from row 1. Grid columns 1 and 2 are
        ' returned, and the caller reads them after ShowDialog when RetourValide is True.
        If C1FGDS.Row > 0 Then
            vgIdElem = C1FGDS.Item(C1FGDS.Row, 1)
            vgNumDSChoisi = C1FGDS.Item(C1FGDS.Row, 2)
            RetourValide = True
        Else
            RetourValide = False
        End If
        Me.Close()
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        RetourValide = False
        Me.Close()
    End Sub

    Private Sub C1FGDS_Click(sender As Object, e As EventArgs) Handles C1FGDS.Click
        ' Column 0 works as a toggle: clicking a data row inverts that row's value.
        If C1FGDS.Col = 0 And C1FGDS.Row > 0 Then
            C1FGDS.Item(C1FGDS.Row, 0) = Not (C1FGDS.Item(C1FGDS.Row, 0))
        End If
    End Sub

    Private Sub C1FGDS_DoubleClick(sender As Object, e As EventArgs) Handles C1FGDS.DoubleClick
        ' Double-clicking the column 0 header inverts every data row from 1 to the last; a
        ' double-click elsewhere inverts only the current row.
        If C1FGDS.MouseCol = 0 And C1FGDS.MouseRow = 0 Then 'Double clic sur entête de la 1ere colonne
            Dim i As Short
            For i = 1 To C1FGDS.Rows.Count - 1
                C1FGDS.Item(i, 0) = Not (C1FGDS.Item(i, 0))
            Next
        Else
            If C1FGDS.Row > 0 Then
                C1FGDS.Item(C1FGDS.Row, 0) = Not (C1FGDS.Item(C1FGDS.Row, 0))
            End If
        End If
    End Sub
End Class
