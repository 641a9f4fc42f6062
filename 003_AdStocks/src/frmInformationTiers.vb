' Shows a read-only detail window for the tiers record whose id is in vgIdTiers_Info. On load,
' every caption is filled from LireChaine by number. The tiers row is then read into text boxes
' and check boxes. The id copied into TxtTiers0 keys three more queries, which fill the catalogue,
' contacts and notes grids through RemplirC1FG_DS. Nothing on the form is written back to the
' database, and the single toolbar button closes the window.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmInformationTiers
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' vgIdTiers_Info must be set before the form is shown, since both the title and the first
	''' query use it. The one DataSet variable rs is reused for four queries: each OuvrirDataSet
	''' call assigns it, and each block disposes it before the next call.
	''' </summary>
	Private Sub frmInformationTiers_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim rs As DataSet

        ' The title is the text for 495 followed by a space and the id, so an id of 12 ends the
        ' title with " 12".
        Me.Text = LireChaine(495) & " " & vgIdTiers_Info

        LblTiers0.Text = LireChaine(28)
        LblTiers1.Text = LireChaine(88)
        LblTiers2.Text = LireChaine(91)
        LblTiers3.Text = LireChaine(92)
        LblTiers4.Text = LireChaine(93)
        LblTiers5.Text = LireChaine(94)
        LblTiers6.Text = LireChaine(95)
        LblTiers7.Text = LireChaine(96)
        LblTiers8.Text = LireChaine(97)
        LblTiers9.Text = LireChaine(31)
        LblTiers10.Text = LireChaine(98)
        LblTiers11.Text = LireChaine(435)
        LblTiers12.Text = LireChaine(99)
        LblTiers13.Text = LireChaine(100)
        LblTiers14.Text = LireChaine(101)
        LblTiers15.Text = LireChaine(102)
        LblTiers16.Text = LireChaine(103)
        LblTiers17.Text = LireChaine(797)
        LblTiers18.Text = LireChaine(610)
        LblTiers19.Text = LireChaine(611)
        LblTiers20.Text = LireChaine(612)

        ChkNature0.Text = LireChaine(104)
        ChkNature1.Text = LireChaine(36)
        ChkNature2.Text = LireChaine(51)
        ChkQualite.Text = LireChaine(465)

        TabPage1.Text = LireChaine(196)    'Administration
        TabPage2.Text = LireChaine(197)    'Informations
        TabPage3.Text = LireChaine(344)    'Catalogue
        TabPage4.Text = LireChaine(346)    'Contacts
        TabPage5.Text = LireChaine(347)    'Suivi commercial

        Obj_Res_AdStocks.InitToolStrip(TlbTiers, 1, New Short(0) {}, New Short() {27}, New Short() {22})

        With C1FGCat
            .Cols(0).Caption = LireChaine(28)
            .Cols(1).Caption = LireChaine(29)
            .Cols(2).Caption = LireChaine(114)
            .Cols(3).Caption = LireChaine(300)
            .Cols(4).Caption = LireChaine(321)
        End With
        Init_C1FG(C1FGCat, 1)

        With C1FGContacts
            .Cols(0).Caption = LireChaine(88)
            .Cols(1).Caption = LireChaine(142)
            .Cols(2).Caption = LireChaine(734)
            .Cols(3).Caption = LireChaine(95)
            .Cols(4).Caption = LireChaine(735)
            .Cols(5).Caption = LireChaine(96)
            .Cols(6).Caption = LireChaine(97)
        End With
        Init_C1FG(C1FGContacts, 1)

        With C1FGNotes
            .Cols(0).Caption = LireChaine(248)
            .Cols(1).Caption = LireChaine(314)
            .Cols(2).Caption = LireChaine(798)
            .Cols(3).Caption = LireChaine(184)
        End With
        Init_C1FG(C1FGNotes, 1)


        'Onglet Administration
        OuvrirDataSet("select * from tiers where id_tiers=" & FcStr(vgIdTiers_Info), rs)
        ' Rows(0) is read without a check, so the id must match a row of tiers or this line
        ' throws. Item(0) is assigned raw rather than through AfficheStr, and the three later
        ' queries take their key from this text box, so it must be filled before them.
        TxtTiers0.Text = rs.Tables(0).Rows(0).Item(0)
        TxtTiers16.Text = AfficheStr(rs.Tables(0).Rows(0).Item(1))
        TxtTiers1.Text = AfficheStr(rs.Tables(0).Rows(0).Item(2))
        TxtTiers2.Text = AfficheStr(rs.Tables(0).Rows(0).Item(4))
        TxtTiers3.Text = AfficheStr(rs.Tables(0).Rows(0).Item(5))
        TxtTiers4.Text = AfficheStr(rs.Tables(0).Rows(0).Item(6))
        TxtTiers5.Text = AfficheStr(rs.Tables(0).Rows(0).Item(7))
        TxtTiers6.Text = AfficheStr(rs.Tables(0).Rows(0).Item(8))
        TxtTiers7.Text = AfficheStr(rs.Tables(0).Rows(0).Item(9))
        TxtTiers8.Text = AfficheStr(rs.Tables(0).Rows(0).Item(10))
        ' Columns are not mapped in order: Item(12) feeds TxtTiers9, Item(11) feeds TxtTiers10,
        ' Item(3) goes to TxtTiers11 and Item(1) to TxtTiers16. Keep this pairing if the table or
        ' the layout changes.
        TxtTiers9.Text = AfficheStr(rs.Tables(0).Rows(0).Item(12))
        TxtTiers10.Text = AfficheStr(rs.Tables(0).Rows(0).Item(11))
        TxtTiers11.Text = AfficheStr(rs.Tables(0).Rows(0).Item(3))
        TxtTiers12.Text = AfficheStr(rs.Tables(0).Rows(0).Item(13))
        TxtTiers13.Text = AfficheStr(rs.Tables(0).Rows(0).Item(14))
        ' Numeric columns go through AfficheNum, with 5 as the first argument here and 4 for
        ' TxtTiers17, while text columns go through AfficheStr.
        TxtTiers14.Text = AfficheNum(5, rs.Tables(0).Rows(0).Item(15))
        TxtTiers15.Text = AfficheNum(5, rs.Tables(0).Rows(0).Item(16))
        TxtTiers17.Text = AfficheNum(4, rs.Tables(0).Rows(0).Item(18))
        TxtTiers18.Text = AfficheStr(rs.Tables(0).Rows(0).Item(22))
        TxtTiers19.Text = AfficheStr(rs.Tables(0).Rows(0).Item(23))
        TxtTiers20.Text = AfficheStr(rs.Tables(0).Rows(0).Item(24))

        ' Flags are compared with 1 under Option Strict Off. A stored 1 checks the box, and any
        ' other value, such as 0 or 2, leaves it unchecked.
        If rs.Tables(0).Rows(0).Item(17) = 1 Then
            ChkQualite.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            ChkQualite.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If rs.Tables(0).Rows(0).Item(19) = 1 Then
            ChkNature0.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            ChkNature0.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If rs.Tables(0).Rows(0).Item(20) = 1 Then
            ChkNature1.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            ChkNature1.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        If rs.Tables(0).Rows(0).Item(21) = 1 Then
            ChkNature2.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            ChkNature2.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        rs.Dispose()

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Onglet Catalogue
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        OuvrirDataSet("select catalogues.id_piece,des_piece,prix_cat,ref_tiers,delai from catalogues," & _
               "pieces where catalogues.id_piece=pieces.id_piece and catalogues.id_tiers=" & _
               FcStr(TxtTiers0.Text) & " order by catalogues.id_piece", rs)

        ' The count 5 matches the five selected fields and the five entries in each array. The
        ' character array holds one code per grid column, so the query, the count and both arrays
        ' must change together.
        RemplirC1FG_DS(C1FGCat, rs, 1, 0, 5, New Short() {0, 1, 2, 3, 4}, New Char() {"T", "T", "V", "T", "S"}, True)
        rs.Dispose()


        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Onglet Contacts
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        OuvrirDataSet("select * from contacts where contacts.id_tiers=" & _
               FcStr(TxtTiers0.Text) & " order by nom_ct", rs)
        ' Because the query uses select *, the index list 1 to 7 picks contacts columns by
        ' position and skips column 0. Adding or reordering columns in contacts shifts what each
        ' grid column shows.
        RemplirC1FG_DS(C1FGContacts, rs, 1, 0, 7, New Short() {1, 2, 3, 4, 5, 6, 7}, New Char() {"T", "T", "T", "T", "T", "T", "T"}, True)
        rs.Dispose()

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Onglet Suivi Commercial
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        OuvrirDataSet("select dh_audit,objet,note_audit,emetteur from audits where id_tiers=" & _
               FcStr(TxtTiers0.Text) & " order by dh_audit desc", rs)

        ' The query returns the most recent dh_audit first because of the desc ordering. The four
        ' indexes and four codes match the four selected fields.
        RemplirC1FG_DS(C1FGNotes, rs, 1, 0, 4, New Short() {0, 1, 2, 3}, New Char() {"H", "T", "N", "T"}, True)
        rs.Dispose()

    End Sub

    ''' <summary>
    ''' Only _TlbTiers_Button1 is wired to this handler, so a click on it closes the form with
    ''' nothing saved.
    ''' </summary>
    Private Sub TlbTiers_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbTiers_Button1.Click

        Me.Close()

    End Sub
End Class
