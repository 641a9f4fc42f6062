' Shows everything recorded for the part whose id is in vgIdPiece_Info: its main record, then
' tabbed grids for spares, places of use, stock, lots, requests, planned outputs, suppliers,
' orders, price requests and movement history. Load sets every label, tab and grid header from the
' vocabulary tables and then calls LecturePiece. LecturePiece runs one query per grid, in a fixed
' order, through a single reused DataSet. The first toolbar button opens a search dialog that is
' created once and kept in vFrmCherchePiece; a valid choice there is copied into vgIdPiece_Info
' and the whole form is read again. Option Strict Off lets database Objects be compared to numbers
' without casts.
Option Strict Off
Option Explicit On
Partial Friend Class FrmInformationPiece
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set to False at load and to True once vFrmCherchePiece has been created, so the dialog is
    ''' built only once and is closed only if it exists.
    ''' </summary>
    Dim boolCherche As Boolean 'True si la forme de recherche est déjà chargée
    ''' <summary>
    ''' Kept between toolbar clicks so the same search dialog instance is shown again; it stays
    ''' Nothing until the first search.
    ''' </summary>
    Dim vFrmCherchePiece As FrmCherchePiece
    ''' <summary>
    ''' Captions are set before LecturePiece runs, and each grid gets its headers before Init_C1FG
    ''' is called on it.
    ''' </summary>
    Private Sub FrmInformationPiece_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'on init la toolbar de gestion des pieces
        Obj_Res_AdStocks.InitToolStrip(TlbPieces, 2, New Short() {0, 2}, New Short() {46, 27}, New Short() {295, 22})
        LblPieces0.Text = strTabVocab(15)
        LblPieces1.Text = LireChaine(29)
        LblPieces2.Text = LireChaine(31)
        LblPieces3.Text = strTabVocab(8)
        LblPieces4.Text = LireChaine(36)
        LblPieces5.Text = LireChaine(35)
        LblPieces6.Text = LireChaine(613)
        LblPieces7.Text = LireChaine(115)
        LblPieces8.Text = LireChaine(116)
        LblPieces9.Text = LireChaine(117)
        LblPieces10.Text = LireChaine(118)
        LblPieces11.Text = LireChaine(119)
        LblPieces12.Text = LireChaine(120)
        LblPieces13.Text = LireChaine(44)
        LblPieces14.Text = LireChaine(121)
        LblPieces15.Text = LireChaine(122)
        LblPieces16.Text = LireChaine(614)
        LblPieces17.Text = LireChaine(129)
        LblPieces20.Text = strTabVocab(16)
        LblPieces21.Text = LireChaine(102)
        LblPieces24.Text = LireChaine(895)
        chkImmo.Text = LireChaine(882)
        chkLots.Text = LireChaine(886)
        TabPage1.Text = LireChaine(243)
        TabPage2.Text = LireChaine(304)
        TabPage3.Text = LireChaine(316)
        TabPage4.Text = LireChaine(305)
        TabPage5.Text = LireChaine(308)
        'onglet rechanges
        LblVsF0.Text = LireChaine(311)
        'C1FGRechanges
        With C1FGRechanges
            .Cols(0).Caption = LireChaine(28)
            .Cols(1).Caption = LireChaine(29)
            .Cols(2).Caption = LireChaine(183)
            .Cols(3).Caption = LireChaine(31)
            ' The grids are expected to already have the columns indexed above, since only
            ' captions are set here and no columns are added.
            Init_C1FG(C1FGRechanges, 1)
        End With
        'lieux d'utilisation
        LblVsF7.Text = LireChaine(322)
        With C1FGDesti
            .Cols(0).Caption = strTabVocab(0)
            .Cols(1).Caption = LireChaine(204)
            .Cols(2).Caption = LireChaine(31)
            Init_C1FG(C1FGDesti, 1)
        End With
        'onglet stocks
        LblVsF1.Text = LireChaine(276)
        With C1FGStocks
            .Cols(0).Caption = LireChaine(204)
            .Cols(1).Caption = LireChaine(309)
            .Cols(2).Caption = LireChaine(91)
            Init_C1FG(C1FGStocks, 1)
        End With
        LblLots.Text = LireChaine(894)
        With C1FGLots
            .Cols(0).Caption = LireChaine(887)
            .Cols(1).Caption = LireChaine(888)
            .Cols(2).Caption = strTabVocab(2)
            .Cols(3).Caption = strTabVocab(3)
            .Cols(4).Caption = LireChaine(235)
            .Cols(5).Caption = LireChaine(434)
            .Cols(6).Caption = LireChaine(326)
            Init_C1FG(C1FGLots, 1)
            ' Set after Init_C1FG, so this value is the one left in place for the lots grid.
            .ExtendLastCol = False
        End With
        'demandes
        LblVsF2.Text = LireChaine(312)
        With C1FGDem
            .Cols(0).Caption = LireChaine(248)
            .Cols(1).Caption = LireChaine(204)
            .Cols(2).Caption = LireChaine(313)
            .Cols(3).Caption = LireChaine(325)
            .Cols(4).Caption = LireChaine(326)
            .Cols(5).Caption = LireChaine(314)
            Init_C1FG(C1FGDem, 1)
        End With
        'prévisionnel
        LblVsF3.Text = LireChaine(246) & "(" & strTabVocab(11) & ")"
        With C1FGPrevi
            .Cols(0).Caption = LireChaine(248)
            .Cols(1).Caption = LireChaine(760)
            .Cols(2).Caption = LireChaine(177)
            .Cols(3).Caption = strTabVocab(0)
            .Cols(4).Caption = strTabVocab(11)
            Init_C1FG(C1FGPrevi, 1)
        End With
        'onglet fournisseurs
        LblVsF4.Text = LireChaine(317)
        With C1FGFourni
            .Cols(0).Caption = LireChaine(28)
            .Cols(1).Caption = LireChaine(300)
            .Cols(2).Caption = LireChaine(114)
            .Cols(3).Caption = LireChaine(103)
            .Cols(4).Caption = LireChaine(321)
            .Cols(5).Caption = LireChaine(31)
            Init_C1FG(C1FGFourni, 1)
        End With
        'commandes
        LblVsF5.Text = LireChaine(318)
        With C1FGCdes
            .Cols(0).Caption = LireChaine(104)
            .Cols(1).Caption = LireChaine(264)
            .Cols(2).Caption = LireChaine(320)
            .Cols(3).Caption = LireChaine(204)
            .Cols(4).Caption = LireChaine(114)
            .Cols(5).Caption = LireChaine(326)
            .Cols(6).Caption = LireChaine(427)
            Init_C1FG(C1FGCdes, 1)
        End With
        'demandes de prix
        LblVsF6.Text = LireChaine(319)
        With C1FGDemPrix
            .Cols(0).Caption = LireChaine(104)
            .Cols(1).Caption = LireChaine(264)
            .Cols(2).Caption = LireChaine(320)
            .Cols(3).Caption = LireChaine(204)
            .Cols(4).Caption = LireChaine(114)
            .Cols(5).Caption = LireChaine(326)
            Init_C1FG(C1FGDemPrix, 1)
        End With
        'onglet historique
        LblVsF8.Text = LireChaine(323)
        With C1FGHisto
            .Cols(0).Caption = LireChaine(248)
            .Cols(1).Caption = LireChaine(204)
            .Cols(2).Caption = LireChaine(393)
            .Cols(3).Caption = strTabVocab(0)
            .Cols(4).Caption = LireChaine(403)
            .Cols(5).Caption = LireChaine(309)
            .Cols(6).Caption = LireChaine(91)
            .Cols(7).Caption = LireChaine(314)
            ' Lot columns 8 and 9 get their headers here, but LecturePiece trims the grid to 8
            ' columns whenever the part is not managed by lots.
            .Cols(8).Caption = LireChaine(887)
            .Cols(9).Caption = LireChaine(888)
            Init_C1FG(C1FGHisto, 1)
        End With
        LblHisto.Text = LireChaine(324)
        'lancement de la lecture de la piece
        boolCherche = False
        ' Reset before the first read so the toolbar creates a fresh search dialog on the first
        ' click.
        LecturePiece()
    End Sub
    ''' <summary>
    ''' One DataSet variable rs serves every query: it is opened, copied into a grid and disposed
    ''' before the next query refills it.
    ''' </summary>
    Private Sub LecturePiece() 'lecture des infos de la piece et remplissage des C1flexgrid
        Dim rs As DataSet
        Dim vTexte As String
        Dim j As Integer
        ' The title uses the current vgIdPiece_Info, so it changes when another part is picked
        ' through the search.
        Text = LireChaine(302) & " " & vgIdPiece_Info 'caption de la forme
        'lecture principale
        OuvrirDataSet("select * from pieces where id_piece=" & FcStr(vgIdPiece_Info), rs)
        ' Any exception, such as no row for this id, stops the filling and is reported. Grids not reached
        ' yet keep what they showed before.
        Try
            ' All values come from row 0 of select *, so the Item indexes below are column
            ' positions in the pieces table and follow its column order.
            TxtPieces0.Text = CStr(rs.Tables(0).Rows(0).Item(0)) 'id piece
            TxtPieces1.Text = AfficheStr(rs.Tables(0).Rows(0).Item(6)) 'descri piece
            TxtPieces2.Text = AfficheStr(rs.Tables(0).Rows(0).Item(8)) 'commentaire
            TxtPieces3.Text = AfficheStr(rs.Tables(0).Rows(0).Item(3)) 'reference
            TxtPieces4.Text = AfficheStr(rs.Tables(0).Rows(0).Item(4)) 'reference client
            TxtPieces5.Text = AfficheStr(rs.Tables(0).Rows(0).Item(11)) 'magasin de rattachement
            TxtPieces6.Text = AfficheNum(7, rs.Tables(0).Rows(0).Item(12)) 'alerte seuil haut
            TxtPieces7.Text = AfficheNum(4, rs.Tables(0).Rows(0).Item(13)) 'prix
            TxtPieces8.Text = AfficheNum(4, rs.Tables(0).Rows(0).Item(19)) 'cump pmp
            TxtPieces9.Text = AfficheNum(4, rs.Tables(0).Rows(0).Item(20)) 'cump pmr (renomme pmp de stock v3.4.01)
            TxtPieces10.Text = AfficheNum(4, rs.Tables(0).Rows(0).Item(21)) 'cump cmup
            ' When column 15 is 0, TxtPieces11 is hidden and caption 124 is shown; any other value
            ' shows column 17 under caption 124's alternative. A DBNull here fails the comparison
            ' and jumps to the Catch.
            If rs.Tables(0).Rows(0).Item(15) = 0 Then
                LblPieces18.Text = LireChaine(124)
                TxtPieces11.Visible = False
            Else
                LblPieces18.Text = LireChaine(125)
                TxtPieces11.Visible = True
                TxtPieces11.Text = CStr(rs.Tables(0).Rows(0).Item(17)) 'mesure vol famille
            End If
            ' There are three cases: 0 hides TxtPieces12; 1 and any other value both show column
            ' 18 and differ only in the caption, 127 versus 128.
            If rs.Tables(0).Rows(0).Item(16) = 0 Then
                LblPieces19.Text = LireChaine(126)
                TxtPieces12.Visible = False
            Else
                If rs.Tables(0).Rows(0).Item(16) = 1 Then
                    LblPieces19.Text = LireChaine(127)
                    TxtPieces12.Visible = True
                    TxtPieces12.Text = CStr(rs.Tables(0).Rows(0).Item(18))
                Else
                    LblPieces19.Text = LireChaine(128)
                    TxtPieces12.Visible = True
                    TxtPieces12.Text = CStr(rs.Tables(0).Rows(0).Item(18))
                End If
            End If
            TxtPieces13.Text = AfficheStr(rs.Tables(0).Rows(0).Item(5))
            TxtPieces14.Text = AfficheDate(0, rs.Tables(0).Rows(0).Item(22))
            TxtPieces15.Text = AfficheStr(rs.Tables(0).Rows(0).Item(23))
            TxtPieces16.Text = AfficheStr(rs.Tables(0).Rows(0).Item(7))
            TxtPieces17.Text = AfficheStr(rs.Tables(0).Rows(0).Item(9))
            TxtPieces18.Text = AfficheStr(rs.Tables(0).Rows(0).Item(24))
            TxtPieces19.Text = AfficheStr(rs.Tables(0).Rows(0).Item(25))
            TxtPieces20.Text = AfficheStr(rs.Tables(0).Rows(0).Item(10))
            TxtPieces21.Text = AfficheStr(rs.Tables(0).Rows(0).Item(2))
            TxtPieces22.Text = AfficheStr(rs.Tables(0).Rows(0).Item(1))
            TxtPieces23.Text = AfficheNum(4, rs.Tables(0).Rows(0).Item(27))
            TxtPieces24.Text = AfficheStr(rs.Tables(0).Rows(0).Item(30))
            ' The two boxes read their flags the opposite way: chkImmo is cleared when column 29
            ' equals 1, while chkLots is ticked when column 31 equals 1. chkLots must be set here
            ' because the history section reads it later.
            If rs.Tables(0).Rows(0).Item(29) = 1 Then chkImmo.Checked = False Else chkImmo.Checked = True
            If rs.Tables(0).Rows(0).Item(31) = 1 Then chkLots.Checked = True Else chkLots.Checked = False
            rs.Dispose()
            'charger le C1flexgrid des rechanges
            OuvrirDataSet("select id_rech,des_piece,priorite,commentaire from rechanges,pieces where pieces.id_piece=rechanges.id_rech and rechanges.id_piece=" & FcStr(vgIdPiece_Info) & " order by id_rech", rs)
            ' The count 4 matches the four entries in each array. The other grids below follow the
            ' same pattern with their own counts.
            RemplirC1FG_DS(C1FGRechanges, rs, 1, 0, 4, New Short() {0, 1, 2, 3}, New Char() {"T"c, "T"c, "S"c, "T"c}, True)
            rs.Dispose()
            'charger le C1flexgrid des  Lieux utilisation
            OuvrirDataSet("select id_elem,qte,commentaire from pieces_elem where id_piece=" & FcStr(vgIdPiece_Info) & " order by id_elem", rs)
            RemplirC1FG_DS(C1FGDesti, rs, 1, 0, 3, New Short() {0, 1, 2}, New Char() {"T"c, "N"c, "T"c}, True)
            rs.Dispose()
            'charger le C1flexgrid des  stocks
            OuvrirDataSet("select qte_stockee,id_mag,id_adr from stock where id_piece=" & FcStr(vgIdPiece_Info) & " order by id_mag,id_adr", rs)
            RemplirC1FG_DS(C1FGStocks, rs, 1, 0, 3, New Short() {0, 1, 2}, New Char() {"S"c, "T"c, "T"c}, True)
            rs.Dispose()
            'c1flxgrid des lots
            OuvrirDataSet("select * from lots where id_piece=" & FcStr(vgIdPiece_Info) & " order by dateperemp asc", rs)
            ' This query uses select *, so the column array points at table positions and lists
            ' them in a different order from the source.
            RemplirC1FG_DS(C1FGLots, rs, 1, 0, 7, New Short() {0, 5, 2, 3, 7, 4, 6}, New Char() {"T"c, "D"c, "T"c, "T"c, "S"c, "D"c, "S"c}, True)
            rs.Dispose()
            'charger le C1flexgrid des demandes
            OuvrirDataSet("select d_besoin,qte,emetteur,qt_cde,qte_recue,objet from dempieces where id_piece=" & FcStr(vgIdPiece_Info) & " order by d_besoin desc", rs)
            ' Requests are shown newest need date first.
            RemplirC1FG_DS(C1FGDem, rs, 1, 0, 6, New Short() {0, 1, 2, 3, 4, 5}, New Char() {"D"c, "S"c, "T"c, "S"c, "S"c, "T"c}, True)
            'charger le C1flexgrid des sorties prévues
            rs.Dispose()
            ' Only lines whose header has etat at most 1 are kept. The two tables are joined on
            ' both id_elem and num_bs, and rows are sorted by due date, earliest first.
            OuvrirDataSet("select dldem,qte_bs,qs_bs,bs.id_elem,bs.num_bs from bs,lignes_bs where id_piece=" & FcStr(vgIdPiece_Info) & " and bs.id_elem=lignes_bs.id_elem" & " and bs.num_bs=lignes_bs.num_bs" & " and bs.etat <=1" & " order by dldem asc", rs)
            RemplirC1FG_DS(C1FGPrevi, rs, 1, 0, 5, New Short() {0, 1, 2, 3, 4}, New Char() {"D"c, "S"c, "S"c, "T"c, "T"c}, True)
            rs.Dispose()
            'charger le C1flexgrid des fournisseurs
            OuvrirDataSet("select id_tiers,ref_tiers,prix_cat,devise,delai,commentaire from catalogues where id_piece=" & FcStr(vgIdPiece_Info) & " order by id_tiers", rs)
            RemplirC1FG_DS(C1FGFourni, rs, 1, 0, 6, New Short() {0, 1, 2, 3, 4, 5}, New Char() {"T"c, "T"c, "V"c, "T"c, "S"c, "T"c}, True)
            rs.Dispose()
            'charger le C1flexgrid des commandes
            OuvrirDataSet("select id_tiers,lignes.n_cde,id_ligne,vol_cde,prix,qt_livr,etat_cde from lignes,commandes where commandes.n_cde=lignes.n_cde and etat_cde <> 0 and id_piece=" & FcStr(vgIdPiece_Info) & " order by lignes.n_cde,id_ligne", rs)
            ' This grid is filled by hand so the order state can be turned into text. Setting the
            ' row count to 1 keeps only the header row.
            C1FGCdes.Rows.Count = 1
            For j = 0 To rs.Tables(0).Rows.Count - 1
                ' Only states 1 to 5 set vTexte. Any other value leaves the text from the previous
                ' row, or Nothing for the first row.
                Select Case rs.Tables(0).Rows(j).Item(6)
                    Case 1 : vTexte = LireChaine(455)
                    Case 2 : vTexte = LireChaine(456)
                    Case 3 : vTexte = LireChaine(457)
                    Case 4 : vTexte = LireChaine(458)
                    Case 5 : vTexte = LireChaine(454)
                End Select
                ' Chr(9) separates the cells, which AddItem fills left to right in the grid's
                ' column order.
                C1FGCdes.AddItem(rs.Tables(0).Rows(j).Item(0) & Chr(9) & rs.Tables(0).Rows(j).Item(1) & Chr(9) & rs.Tables(0).Rows(j).Item(2) & Chr(9) & AfficheNum(4, rs.Tables(0).Rows(j).Item(3)) & Chr(9) & AfficheNum(7, rs.Tables(0).Rows(j).Item(4)) & Chr(9) & AfficheNum(4, rs.Tables(0).Rows(j).Item(5)) & Chr(9) & vTexte)
            Next j
            rs.Dispose()
            'charger le C1flexgrid des demandes de prix
            OuvrirDataSet("select id_tiers,lignes.n_cde,id_ligne,vol_cde,prix,qt_livr from lignes,commandes where commandes.n_cde=lignes.n_cde and etat_cde = 0 and id_piece=" & FcStr(vgIdPiece_Info) & " order by lignes.n_cde,id_ligne", rs)
            RemplirC1FG_DS(C1FGDemPrix, rs, 1, 0, 6, New Short() {0, 1, 2, 3, 4, 5}, New Char() {"T"c, "T"c, "T"c, "S"c, "V"c, "S"c}, True)
            rs.Dispose()
            'charger le C1flexgrid historique
            If chkLots.Checked = False Then
                ' A part without lots loses the two lot columns. When they are added back, their
                ' headers are set again because truncating dropped them.
                C1FGHisto.Cols.Count = 8
            ElseIf C1FGHisto.Cols.Count < 10 Then
                C1FGHisto.Cols.Count = 10
                C1FGHisto.Cols(8).Caption = LireChaine(887)
                C1FGHisto.Cols(9).Caption = LireChaine(888)
            End If
            ' History is limited to the last ten years. For example, with today's date in 2024,
            ' events from the same day in 2014 onward are kept. FcDate(1, …) renders that date for
            ' the SQL text.
            OuvrirDataSet("select date_ev,qte,vstock_res,element,numcde,idmag,idadr,objet,numbs,numligne,numlot,dateperemption from mvts_pieces where id_piece=" & FcStr(vgIdPiece_Info) & " and date_ev >= " & FcDate(1, DateAdd(Microsoft.VisualBasic.DateInterval.Year, -10, Today)) & " order by date_ev desc", rs)
            With C1FGHisto
                .Rows.Count = 1
                For j = 0 To rs.Tables(0).Rows.Count - 1
                    ' With an order number and a quantity of zero or more, the column shows the
                    ' order number with its line in parentheses, for example 1234 (2). With a
                    ' negative quantity, or no order number, it shows numbs (item 8) instead.
                    If Not IsDBNull(rs.Tables(0).Rows(j).Item(4)) Then
                        If rs.Tables(0).Rows(j).Item(1) < 0 Then
                            vTexte = AfficheStr(rs.Tables(0).Rows(j).Item(8))
                        Else
                            vTexte = AfficheStr(rs.Tables(0).Rows(j).Item(4) & " (" & rs.Tables(0).Rows(j).Item(9) & ")")
                        End If
                    Else
                        vTexte = AfficheStr(rs.Tables(0).Rows(j).Item(8))
                    End If
                    .AddItem(AfficheDate(1, rs.Tables(0).Rows(j).Item(0)) & Chr(9) & AfficheNum(4, rs.Tables(0).Rows(j).Item(1)) & Chr(9) & AfficheNum(4, rs.Tables(0).Rows(j).Item(2)) & Chr(9) & AfficheStr(rs.Tables(0).Rows(j).Item(3)) & Chr(9) & vTexte & Chr(9) & AfficheStr(rs.Tables(0).Rows(j).Item(5)) & Chr(9) & AfficheStr(rs.Tables(0).Rows(j).Item(6)) & Chr(9) & AfficheStr(rs.Tables(0).Rows(j).Item(7)))
                    If chkLots.Checked Then
                        ' Data row j lands on grid row j + 1 because row 0 is the header. Columns
                        ' 8 and 9 exist only when chkLots is ticked, matching the layout step
                        ' above.
                        .Rows(j + 1).Item(8) = AfficheStr(rs.Tables(0).Rows(j).Item(10))
                        .Rows(j + 1).Item(9) = AfficheDate(0, rs.Tables(0).Rows(j).Item(11))
                    End If
                Next j
                ' Runs once, after all history rows are added, so the column widths fit the final
                ' content.
                .AutoSizeCols()
            End With
        Catch ex As Exception
            ' The message box uses the form's current title, which already holds the part id.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
        ' Disposes the last DataSet opened, whether the Try block finished or stopped on an
        ' exception.
        rs.Dispose()
    End Sub
    ''' <summary>
    ''' A single handler serves all three toolbar buttons and tells them apart by their position in
    ''' the owning strip.
    ''' </summary>
    Private Sub TlbPieces_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbPieces_Button1.Click, _TlbPieces_Button2.Click, _TlbPieces_Button3.Click
        Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
        ' Position 0 is the search button; the other two buttons close this form.
        If Button.Owner.Items.IndexOf(Button) = 0 Then
            If boolCherche = False Then
                vFrmCherchePiece = New FrmCherchePiece
                boolCherche = True
            End If
            ' The same dialog instance is shown modally on every click, and RetourValide is read
            ' only after it closes.
            vFrmCherchePiece.ShowDialog()
            If RetourValide = True Then
                ' LecturePiece reads only vgIdPiece_Info, so the chosen id must be copied there
                ' before the reread.
                vgIdPiece_Info = vgIdPiece
                LecturePiece()
            End If
        Else
            If boolCherche = True Then
                ' The search dialog is closed only if it was created, then this form closes.
                vFrmCherchePiece.Close()
            End If
            Me.Close()
        End If
    End Sub
End Class
