' Shows, for each part, a week-by-week plan of stock movements and the running balance, built from
' a besoins table that CalculPlanning rebuilds from open DS lines, open BS lines and supplier
' order lines dated up to a limit date. AffichePlanning reads besoins joined with pieces for the
' date range in TxtDate0/TxtDate1 and the family filter in TxtFam0/TxtFam1. It gives one row per
' part and one column per week, and colours a cell when the balance goes below zero or below the
' part's threshold. CmdLigne shows a second grid that lists every movement of the selected part
' with its running balance. Toolbar buttons change the limit date and recalculate, record a
' demand, print, or close. On load, AffichePlanning(0) takes the end date from the latest besoins
' date, or rebuilds the table when it is empty.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class FrmPlanning
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Start and end of the range last drawn by AffichePlanning; TxtDate_Leave compares them with
	''' the text boxes to decide whether to redraw.
	''' </summary>
	Dim vDateMin As Date
	Dim vDateMax As Date
	''' <summary>
	''' Upper bound for the rows CalculPlanning copies into besoins; set on load and by toolbar
	''' button 0.
	''' </summary>
	Dim vdDateLimite As Date
	''' <summary>
	''' True while the detail grid is shown; the resize, click and key handlers read it.
	''' </summary>
	Dim bLignesVisible As Boolean
	
	Dim rg As C1.Win.C1FlexGrid.CellRange
	''' <summary>
	''' Black-on-beige style applied in AffichePlanning to the four fixed columns of the data rows;
	''' set up once in Load.
	''' </summary>
	Dim FixeStyle As C1.Win.C1FlexGrid.CellStyle

    ''' <summary>
    ''' vType 0 is passed only from Load: it first derives the end date from besoins. Any other
    ''' value just redraws from the current text boxes.
    ''' </summary>
    Private Sub AffichePlanning(ByVal vType As Short)

        If vType = 0 Then

            Dim vrsDate As DataSet
            ' The latest need date in besoins decides the initial end date.
            OuvrirDataSet("select max(dbes) from besoins", vrsDate)

            ' Empty table: the limit becomes start plus three months and besoins is rebuilt.
            ' CalculPlanning ends with AffichePlanning(1), so this call then draws the grid again.
            If IsDbNull(vrsDate.Tables(0).Rows(0).Item(0)) Then
                vdDateLimite = DateAdd(Microsoft.VisualBasic.DateInterval.Month, 3, CDate(TxtDate0.Text))
                TxtDate1.Text = AfficheDate(0, vdDateLimite)
                CalculPlanning()
            Else
                TxtDate1.Text = AfficheDate(0, vrsDate.Tables(0).Rows(0).Item(0))
                ' A latest need before the start date resets the end to three months after the
                ' start, e.g. start 10 January and latest need 5 January give 10 April.
                If DateTime.Compare(CDate(TxtDate0.Text), CDate(TxtDate1.Text)) > 0 Then TxtDate1.Text = DateAdd(Microsoft.VisualBasic.DateInterval.Month, 3, CDate(TxtDate0.Text))
                vdDateLimite = CDate(TxtDate1.Text)
            End If
            vrsDate.Dispose()
        End If


        ' Unparsable or reversed dates only beep and leave the grid as it was.
        If Not IsDate(TxtDate0.Text) Or Not IsDate(TxtDate1.Text) Then
            Beep()
        Else

            If DateTime.Compare(CDate(TxtDate0.Text), CDate(TxtDate1.Text)) > 0 Then
                Beep()
            Else

                Dim iColEntre, vNbCol As Short
                Dim vDate As Date
                With C1FGBesoins
                    ' Shrinking to four columns and the header row clears every previous week
                    ' column and row before the new size is set.
                    .Cols.Count = 4
                    .Rows.Count = 1
                    ' DateDiff by week with Monday as first day counts the Mondays crossed since
                    ' the start date; add 4 fixed columns and 1 for the start week. A
                    ' Wednesday-to-Wednesday range two weeks long crosses 2 Mondays, giving 7
                    ' columns with weeks in columns 4 to 6.
                    .Cols.Count = CInt(DateDiff(Microsoft.VisualBasic.DateInterval.WeekOfYear, CDate(TxtDate0.Text), CDate(TxtDate1.Text), FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1)) + 5
                    vDate = CDate(TxtDate0.Text)
                    vNbCol = DatePart(Microsoft.VisualBasic.DateInterval.WeekOfYear, CDate(TxtDate0.Text), FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays)
                    For iColEntre = 4 To .Cols.Count - 1
                        ' Each caption is a resource text plus the week number of that column's
                        ' date, and the date advances 7 days per column.
                        .Cols(iColEntre).Caption = LireChaine(397) & " " & DatePart(Microsoft.VisualBasic.DateInterval.WeekOfYear, vDate, FirstDayOfWeek.Monday, FirstWeekOfYear.FirstFourDays)
                        vDate = DateAdd(Microsoft.VisualBasic.DateInterval.Day, 7, vDate)
                    Next iColEntre

                    .Cols(0).Caption = LireChaine(200)
                    .Cols(1).Caption = LireChaine(29)
                    .Cols(2).Caption = LireChaine(580)
                    .Cols(3).Caption = LireChaine(471)

                    Dim vrsBesoin As DataSet
                    Dim vSQL As String
                    ' The SQL limits only the end date; needs dated before the start are kept and
                    ' folded into the first week column below.
                    vSQL = "select besoins.id_piece,dbes,qte_mvt,des_piece,qte_stock,seuil from besoins,pieces where pieces.id_piece=besoins.id_piece and dbes <=" & FcDate(1, TxtDate1.Text)
                    ' Family filter coding: empty TxtFam0 selects parts with no group, "*" in
                    ' TxtFam0 selects all parts, "*" in TxtFam1 selects the whole group, otherwise
                    ' the group and family must both match.
                    If TxtFam0.Text = "" Then
                        vSQL = vSQL & " and id_grfp is null"
                    ElseIf TxtFam0.Text = "*" Then
                    ElseIf TxtFam1.Text = "*" Then
                        vSQL = vSQL & " and id_grfp = " & FcStr(TxtFam0.Text)
                    Else
                        vSQL = vSQL & " and id_grfp = " & FcStr(TxtFam0.Text) & " and id_fp = " & FcStr(TxtFam1.Text)
                    End If
                    ' The loop relies on this order: a new grid row starts whenever id_piece
                    ' changes, and the balance accumulates in date order.
                    OuvrirDataSet(vSQL & " order by besoins.id_piece,dbes", vrsBesoin)

                    Dim vIdPiece As String
                    Dim iPos_Date As Short
                    Dim vQte_Rtst, vQte_Besoin, vSeuil As Decimal
                    vIdPiece = ""

                    vDateMin = CDate(TxtDate0.Text)
                    vDateMax = CDate(TxtDate1.Text)
                    For iLig As Integer = 0 To vrsBesoin.Tables(0).Rows.Count - 1
                        If vrsBesoin.Tables(0).Rows(iLig).Item(1) <= CDate(TxtDate1.Text) Then
                            ' First row of a new part: add its grid row (id, designation, stock,
                            ' threshold) and restart the balance from current stock. A null
                            ' threshold counts as 0.
                            If vIdPiece <> vrsBesoin.Tables(0).Rows(iLig).Item(0) Then
                                .AddItem(vrsBesoin.Tables(0).Rows(iLig).Item(0) & Chr(9) & vrsBesoin.Tables(0).Rows(iLig).Item(3) & Chr(9) & vrsBesoin.Tables(0).Rows(iLig).Item(4) & Chr(9) & vrsBesoin.Tables(0).Rows(iLig).Item(5))
                                vIdPiece = vrsBesoin.Tables(0).Rows(iLig).Item(0)
                                vQte_Rtst = vrsBesoin.Tables(0).Rows(iLig).Item(4)
                                If IsDbNull(vrsBesoin.Tables(0).Rows(iLig).Item(5)) Then
                                    vSeuil = 0
                                Else
                                    vSeuil = vrsBesoin.Tables(0).Rows(iLig).Item(5)
                                End If
                                vQte_Besoin = 0
                            End If
                            ' Needs dated on or before the start date all land in the first week
                            ' column.
                            If vrsBesoin.Tables(0).Rows(iLig).Item(1) <= CDate(TxtDate0.Text) Then
                                iPos_Date = 0
                            Else
                                ' The offset uses the same Monday count as the column total. A
                                ' start on Wednesday and a need on the following Tuesday give 1,
                                ' so the cell is column 5.
                                iPos_Date = DateDiff(Microsoft.VisualBasic.DateInterval.WeekOfYear, vDateMin, vrsBesoin.Tables(0).Rows(iLig).Item(1), FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1)
                                If iPos_Date < 0 Then iPos_Date = 0
                            End If
                            ' Needs are stored negative and receipts positive, so the sum is the
                            ' stock after this movement.
                            vQte_Rtst = vQte_Rtst + vrsBesoin.Tables(0).Rows(iLig).Item(2)
                            ' A cell reads "week total / balance after its last movement". The
                            ' first movement sets the total and later ones add to it. With stock
                            ' 10, needs of -3 and -4 in one week show "-3 / 7" and then "-7 / 3".
                            If .Item(.Rows.Count - 1, 4 + iPos_Date) = "" Then
                                .Item(.Rows.Count - 1, 4 + iPos_Date) = AfficheNum(5, vrsBesoin.Tables(0).Rows(iLig).Item(2)) & " / " & AfficheNum(5, vQte_Rtst)
                                vQte_Besoin = vrsBesoin.Tables(0).Rows(iLig).Item(2)
                            Else
                                vQte_Besoin = vQte_Besoin + vrsBesoin.Tables(0).Rows(iLig).Item(2)
                                .Item(.Rows.Count - 1, 4 + iPos_Date) = AfficheNum(5, vQte_Besoin) & " / " & AfficheNum(5, vQte_Rtst)
                            End If

                            rg = .GetCellRange(.Rows.Count - 1, 4 + iPos_Date)

                            ' The colour follows the balance after each movement, so the week's
                            ' last movement decides it. With threshold 5, a balance of -1 is red,
                            ' 3 is magenta and 8 is normal.
                            Select Case vQte_Rtst
                                Case Is < 0
                                    rg.StyleNew.ForeColor = Color.Red
                                Case Is < vSeuil
                                    rg.StyleNew.ForeColor = Color.Magenta
                                Case Else
                                    rg.Style = .Styles.Normal
                            End Select

                        End If
                    Next iLig
                    vrsBesoin.Dispose()

                    ' Columns from 2 onward are centred only when data rows exist.
                    If .Rows.Count > 1 Then
                        For iColEntre = 2 To .Cols.Count - 1
                            .Cols(iColEntre).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
                        Next iColEntre
                    End If
                End With
            End If

            ' Row 0 is the header, so the fixed style covers only data rows in columns 0 to 3.
            If C1FGBesoins.Rows.Count > 1 Then
                rg = C1FGBesoins.GetCellRange(1, 0, C1FGBesoins.Rows.Count - 1, 3)
                rg.Style = FixeStyle
            End If
        End If

        ' Errors from these layout calls are ignored. Selection moves to the last week of the last
        ' part.
        On Error Resume Next
        C1FGBesoins.AutoSizeCols()
        C1FGBesoins.Col = C1FGBesoins.Cols.Count - 1
        C1FGBesoins.Row = C1FGBesoins.Rows.Count - 1

    End Sub

    Private Sub CmdGrFam_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdGrFam.Click
		
		NumDElem = 6
        Dim FrmArbo As FrmChoixDArbo = New FrmChoixDArbo()
        FrmArbo.ShowDialog()
        ' RetourValide is set by the dialog. The choices give one chosen group/family, all parts
        ' ("*"), or parts without a group (empty), matching the filter coding in AffichePlanning.
        If RetourValide Then
            If FrmArbo.RdbChoix0.Checked Then
                TxtFam0.Text = vgIdGroupe
                TxtFam1.Text = vgIdFamille
            ElseIf FrmArbo.RdbChoix1.Checked Then 
                TxtFam0.Text = "*"
                TxtFam1.Text = "*"
            Else
                TxtFam0.Text = ""
                TxtFam1.Text = ""
            End If
        End If
        FrmArbo.Close()
        FrmArbo.Dispose()
		
		' The redraw uses the existing besoins rows; the table is not recalculated.
		If RetourValide Then AffichePlanning(1)
		
	End Sub
	
	
	Private Sub CmdLigne_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdLigne.Click
		
		' The detail grid is filled before it is shown so it matches the current row. The forced
		' Resize then splits the height between the two grids.
		If bLignesVisible Then
			C1FGDetail.Visible = False
			CmdLigne.Text = ">>"
		Else
			Call RemplirVsFDetail()
			C1FGDetail.Visible = True
			CmdLigne.Text = "<<"
		End If
		bLignesVisible = Not bLignesVisible
		Call FrmPlanning_Resize(Me, New System.EventArgs())
		
	End Sub
	
	
	Private Sub FrmPlanning_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Me.Text = LireChaine(389)

        ' Toolbar images and captions come from resource numbers.
        Call Obj_Res_AdStocks.InitToolStrip(TlbPlan, 4, New Short() {0, 2, 4, 6}, New Short() {98, 60, 26, 27}, New Short() {390, 394, 21, 22})

        ' Without "1" as the first character of the rights string, items 0 to 5 are hidden,
        ' leaving only the close button at index 6.
        If Not (Mid(DroitsTLBAcquisitions, 1, 1) = "1") Then
            For i As Short = 0 To 5
                TlbPlan.Items(i).Visible = False
            Next
        End If


        ' Detail captions follow the order of the values added in RemplirVsFDetail.
        With C1FGDetail
            .Cols(0).Caption = LireChaine(248)
            .Cols(1).Caption = LireChaine(204)
            .Cols(2).Caption = strTabVocab(2)
            .Cols(3).Caption = strTabVocab(3)
            .Cols(4).Caption = LireChaine(393)
            .Cols(5).Caption = LireChaine(403)
            .Cols(6).Caption = strTabVocab(0)
            .Cols(7).Caption = LireChaine(314)
        End With
        ' Both grids share the same initialisation; the main grid then stops stretching its last
        ' column so week columns keep their autosized width.
        Init_C1FG(C1FGDetail,2)

        LblDate0.Text = LireChaine(252) '"A partir du"
        LblDate1.Text = LireChaine(253)  '"Jusqu'au"
        TxtDate0.Text = AfficheDate(0, Today)
        bLignesVisible = False

        Init_C1FG(Me.C1FGBesoins, 2)
        Me.C1FGBesoins.ExtendLastCol = False

        ' FixeStyle is taken from the grid's Frozen style and recoloured.
        FixeStyle = Me.C1FGBesoins.Styles.Frozen
        FixeStyle.Name = "FixeStyle"
        FixeStyle.BackColor = System.Drawing.Color.Beige
        FixeStyle.ForeColor = System.Drawing.Color.Black

        ' Mode 0 derives the end date, rebuilding besoins if it is empty.
        Call AffichePlanning(0)

    End Sub

    Private Sub FrmPlanning_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

        On Error Resume Next
        ' The main grid fills the form's width, and the detail grid is aligned under it with the
        ' same left and width.
        C1FGBesoins.Width = Me.ClientSize.Width - C1FGBesoins.Left
        C1FGDetail.Left = C1FGBesoins.Left
        C1FGDetail.Width = C1FGBesoins.Width
        If bLignesVisible Then
            ' With the detail visible, the main grid gives up the detail's height plus a 2-pixel
            ' gap, and the detail sits just below it.
            C1FGBesoins.Height = Me.ClientSize.Height - C1FGBesoins.Top - C1FGDetail.Height - 2
            C1FGDetail.Top = C1FGBesoins.Top + C1FGBesoins.Height + 2
        Else
            C1FGBesoins.Height = Me.ClientSize.Height - C1FGBesoins.Top
        End If

    End Sub

    Private Sub TlbPlan_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbPlan_Button1.Click, _TlbPlan_Button2.Click, _TlbPlan_Button3.Click, _TlbPlan_Button4.Click, _TlbPlan_Button5.Click, _TlbPlan_Button6.Click, _TlbPlan_Button7.Click
        ' The action depends on the clicked item's position in TlbPlan; only indexes 0, 2, 4 and 6
        ' act.
        Dim Index As Integer = TlbPlan.Items.IndexOf(CType(eventSender, System.Windows.Forms.ToolStripItem))

        Select Case Index

            Case 0
                Dim Frm_Date As New FrmLectDate
                Frm_Date.LblVDate.Text = LireChaine(395) 'Limite du planning
                Frm_Date.TxtVDate.Text = CStr(vdDateLimite)
                Frm_Date.ShowDialog()
                If RetourValide Then
                    vdDateLimite = CDate(Frm_Date.TxtVDate.Text)
                    ' A limit before today becomes today plus one month. It is then moved forward
                    ' to the next Sunday, or kept if already a Sunday; a Wednesday limit becomes
                    ' the Sunday four days later.
                    If vdDateLimite < CDate(Today) Then vdDateLimite = DateAdd(Microsoft.VisualBasic.DateInterval.Month, 1, CDate(Today))
                    Do Until Weekday(vdDateLimite, FirstDayOfWeek.Sunday) = vbSunday
                        vdDateLimite = DateAdd(Microsoft.VisualBasic.DateInterval.Day, 1, vdDateLimite)
                    Loop
                    ' CalculPlanning rebuilds besoins, shows the limit as the end date and
                    ' redraws.
                    CalculPlanning()
                End If
                Frm_Date.Close()

            Case 2 '---> Evénement
                ' Row 0 is the header, so a part row must be selected.
                If C1FGBesoins.Row > 0 Then
                    vgTypeChoixG = 7 'planning
                    Dim frmEdition As New FrmEditionLigne
                    Call frmEdition.PreChargement()
                    frmEdition.TxtTaches51.Text = C1FGBesoins.Item(C1FGBesoins.Row, 0)
                    frmEdition.ShowDialog()
                    If RetourValide Then
                        ' The new dempieces row holds the selected part, the current time, the
                        ' dialog values and the user's name; the values are positional, so the
                        ' trailing null and zero entries fill the remaining columns.
                        Call ExecuteSQL("insert into dempieces values (" & FcStr(frmEdition.TxtTaches51.Text) & "," & FcDate(2, Now) & "," & FcNum(frmEdition.TxtTaches52.Text) & "," & FcStr(frmEdition.TxtTaches53.Text) & "," & FcNum(frmEdition.TxtTaches54.Text) & "," & FcStr(vgNomUtil & " " & vgPrenomUtil) & "," & FcStr(frmEdition.TxtTaches55.Text) & ",null,null,0,0)") 'DLEvOld,QTEOld,ObjetOld,DatRea,QteCde,user,CommentaireErgo) 
                    End If
                    frmEdition.Close()
                End If

            Case 4

                ' Printing needs a selected part row and print permission (vgUtilImprime = 1);
                ' otherwise it beeps.
                If C1FGBesoins.Row > 0 And vgUtilImprime = 1 Then ' il y a licence d'impression
                    ObjImpression.IdFonction = 13 ' STOCKS DATE LIMITE
                    ' The report selection limits need dates to the displayed range and adds a
                    ' family condition like the grid's, except when TxtFam0 is "*".
                    ObjImpression.ParamLong = "({besoins.dbes} in date (" & Format(CDate(TxtDate0.Text), "yyyy,MM,dd") & ") to date (" & Format(CDate(TxtDate1.Text), "yyyy,MM,dd") & "))"
                    If TxtFam0.Text <> "*" Then
                        If TxtFam0.Text = "" Then
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and isnull({pieces.id_fp})"
                        Else
                            If TxtFam1.Text = "*" Then
                                ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({pieces.id_grfp} = """ & TxtFam0.Text & """)"
                            Else
                                ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({pieces.id_grfp} = """ & TxtFam0.Text & """ AND {pieces.id_fp} = """ & TxtFam1.Text & """)"
                            End If
                        End If
                    End If
                    ' The short parameter repeats the long selection formula.
                    ObjImpression.ParamCourt = ObjImpression.ParamLong
                    ObjImpression.Titre = LireChaine(396)
                    ObjImpression.Imprime()
                Else
                    Beep()
                End If

            Case 6 '----------> Fermeture de l'écran
                Me.Close()
        End Select
    End Sub

	''' <summary>
	''' Both date boxes share these handlers.
	''' </summary>
	Private Sub TxtDate_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate1.TextChanged, TxtDate0.TextChanged
		Call ChangeChampDate(CType(eventSender, System.Windows.Forms.TextBox))
	End Sub
	
	Private Sub TxtDate_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate1.DoubleClick, TxtDate0.DoubleClick
		Call DoubleClicPlageDate(TxtDate0, TxtDate1)
		C1FGBesoins.Select()
	End Sub
	
	Private Sub TxtDate_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate1.Leave, TxtDate0.Leave
		
		Call QuitteChampDate(CType(eventSender, System.Windows.Forms.TextBox))
		' The grid is redrawn only when either date differs from the range last drawn.
		If vDateMin <> CDate(TxtDate0.Text) Or vDateMax <> CDate(TxtDate1.Text) Then Call AffichePlanning(1)
		
	End Sub

    ''' <summary>
    ''' Rebuilds besoins in one transaction: delete everything, then insert three sources, each
    ''' tagged in the last column: 0 for DS lines in state 1, 1 for BS lines not closed, 2 for
    ''' supplier order lines. Any failure rolls everything back so the old table stays, shows a
    ''' message and returns without redrawing.
    ''' </summary>
    Private Sub CalculPlanning()

        Cursor.Current = Cursors.WaitCursor

        Dim vrsMvt As DataSet
        vgTransaction = vgConnexion.BeginTransaction
        '---- Recréation de la table contenant les besoins
        Try
            ExecuteSQL("delete from besoins")


            '---> DES et ARF
            OuvrirDataSet("select id_piece,ds.dldem,qte_ds,id_mag,id_adr,ds.id_elem,ds.num_ds,lignes_ds.objet from ds,lignes_ds where ds.etat = 1 and dldem is not null and ds.id_elem=lignes_ds.id_elem and ds.num_ds=lignes_ds.num_ds and ds.dldem <= " & FcDate(1, vdDateLimite), vrsMvt)
            Dim vNumMvt As Integer
            For vNumMvt = 0 To vrsMvt.Tables(0).Rows.Count - 1
                ExecuteSQL("insert into besoins values (" & FcStr(vrsMvt.Tables(0).Rows(vNumMvt).Item(0)) & "," & FcDate(1, vrsMvt.Tables(0).Rows(vNumMvt).Item(1)) & "," & FcNum(vrsMvt.Tables(0).Rows(vNumMvt).Item(2) * (-1)) & "," & FcStr(vrsMvt.Tables(0).Rows(vNumMvt).Item(3)) & "," & FcStr(vrsMvt.Tables(0).Rows(vNumMvt).Item(4)) & "," & FcStr(vrsMvt.Tables(0).Rows(vNumMvt).Item(5)) & "," & FcStr(vrsMvt.Tables(0).Rows(vNumMvt).Item(6)) & ",null," & FcStr(vrsMvt.Tables(0).Rows(vNumMvt).Item(7)) & ",0)") 'idPiece,dldem,QTE,idmag,idadr,idelem,ods,num_arf,objet,ref_fourn
            Next vNumMvt
            vrsMvt.Dispose()

            '---> BS
            OuvrirDataSet("select id_piece,bs.dldem,(qte_bs-qs_bs),id_mag,id_adr,bs.id_elem,bs.num_bs,lignes_bs.objet from bs,lignes_bs where bs.etat<>2 and dldem is not null and bs.id_elem=lignes_bs.id_elem and bs.num_bs=lignes_bs.num_bs and bs.dldem <= " & FcDate(1, vdDateLimite), vrsMvt) 'LE BS N'EST PAS CLOS

            For vNumMvt = 0 To vrsMvt.Tables(0).Rows.Count - 1
                ' Only BS lines still to be served, where qte_bs minus qs_bs is positive, become
                ' needs, stored negative.
                If vrsMvt.Tables(0).Rows(vNumMvt).Item(2) > 0 Then
                    ExecuteSQL("insert into besoins values (" & FcStr(vrsMvt.Tables(0).Rows(vNumMvt).Item(0)) & "," & FcDate(1, vrsMvt.Tables(0).Rows(vNumMvt).Item(1)) & "," & FcNum(vrsMvt.Tables(0).Rows(vNumMvt).Item(2) * (-1)) & "," & FcStr(vrsMvt.Tables(0).Rows(vNumMvt).Item(3)) & "," & FcStr(vrsMvt.Tables(0).Rows(vNumMvt).Item(4)) & "," & FcStr(vrsMvt.Tables(0).Rows(vNumMvt).Item(5)) & "," & FcStr(vrsMvt.Tables(0).Rows(vNumMvt).Item(6)) & ",null," & FcStr(vrsMvt.Tables(0).Rows(vNumMvt).Item(7)) & ",1)") 'idmag,idadr,idelem,ods,num_arf,objet,ref_fourn
                End If
            Next vNumMvt
            vrsMvt.Dispose()

            '---> Commandes fournisseurs
            OuvrirDataSet("select id_piece,dlprev,qt_alivrer,vconv_u,lignes.n_cde from lignes,commandes where commandes.n_cde=lignes.n_cde and commandes.etat_cde <> 0 and qt_alivrer>0 and type_ligne=0 and dlprev <= " & FcDate(1, vdDateLimite), vrsMvt)
            Dim vQteArf As Decimal
            For vNumMvt = 0 To vrsMvt.Tables(0).Rows.Count - 1
                ' The quantity to deliver is multiplied by vconv_u when present: 4 at factor 12
                ' gives 48, and 4 with no factor gives 4. It is stored positive, with the order
                ' number in num_arf.
                If IsDbNull(vrsMvt.Tables(0).Rows(vNumMvt).Item(3)) Then
                    vQteArf = vrsMvt.Tables(0).Rows(vNumMvt).Item(2)
                Else
                    vQteArf = vrsMvt.Tables(0).Rows(vNumMvt).Item(2) * vrsMvt.Tables(0).Rows(vNumMvt).Item(3)
                End If
                ExecuteSQL("insert into besoins values (" & FcStr(vrsMvt.Tables(0).Rows(vNumMvt).Item(0)) & "," & FcDate(1, vrsMvt.Tables(0).Rows(vNumMvt).Item(1)) & "," & FcNum(vQteArf) & ",null,null,null,null," & FcStr(vrsMvt.Tables(0).Rows(vNumMvt).Item(4)) & ",null,2)")
            Next vNumMvt
            vrsMvt.Dispose()

            vgTransaction.Commit()
        Catch
            vgTransaction.Rollback()
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Obj_Res_AdStocks.Message(398, "")
            Exit Sub
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Default

        ' Setting TxtDate1 also fires its TextChanged handler before the redraw.
        TxtDate1.Text = AfficheDate(0, vdDateLimite)
        AffichePlanning(1)

    End Sub

    ''' <summary>
    ''' Starts from the stock in column 2 of the selected row and lists every besoins row of that
    ''' part in date order, whatever the displayed range, with the balance after each.
    ''' </summary>
    Private Sub RemplirVsFDetail()

        Dim vRsDetail As DataSet
        Dim iLig As Short

        If C1FGBesoins.Row > 0 Then

            Dim vQte_Rtst As Decimal
            Dim vIdOF As String

            vQte_Rtst = C1FGBesoins.Item(C1FGBesoins.Row, 2)
            OuvrirDataSet("select * from besoins where id_piece=" & FcStr(C1FGBesoins.Item(C1FGBesoins.Row, 0)) & " order by dbes asc", vRsDetail)
            C1FGDetail.Rows.Count = 1
            For iLig = 0 To vRsDetail.Tables(0).Rows.Count - 1
                vQte_Rtst = vQte_Rtst + vRsDetail.Tables(0).Rows(iLig).Item(2)
                ' Type 2 rows (supplier orders) show the order number; the others show the DS or
                ' BS document number.
                If vRsDetail.Tables(0).Rows(iLig).Item(9) = 2 Then
                    vIdOF = vRsDetail.Tables(0).Rows(iLig).Item(7)
                Else
                    vIdOF = vRsDetail.Tables(0).Rows(iLig).Item(6)
                End If
                C1FGDetail.AddItem(AfficheDate(0, vRsDetail.Tables(0).Rows(iLig).Item(1)) & Chr(9) & AfficheNum(5, vRsDetail.Tables(0).Rows(iLig).Item(2)) & Chr(9) & AfficheStr(vRsDetail.Tables(0).Rows(iLig).Item(3)) & Chr(9) & AfficheStr(vRsDetail.Tables(0).Rows(iLig).Item(4)) & Chr(9) & AfficheNum(5, vQte_Rtst) & Chr(9) & AfficheStr(vIdOF) & Chr(9) & AfficheStr(vRsDetail.Tables(0).Rows(iLig).Item(5)) & Chr(9) & AfficheStr(vRsDetail.Tables(0).Rows(iLig).Item(8)))
            Next iLig
            vRsDetail.Dispose()
            C1FGDetail.AutoSizeCols()
        End If

    End Sub

    Private Sub C1FGBesoins_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGBesoins.Click

        ' Keeps the detail in step with the row selected by mouse.
        If bLignesVisible Then Call RemplirVsFDetail()

    End Sub

    Private Sub C1FGBesoins_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C1FGBesoins.KeyUp

        ' Same refresh after keyboard navigation.
        If bLignesVisible Then Call RemplirVsFDetail()

    End Sub

    Private Sub C1FGBesoins_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGBesoins.MouseDown
        ' On right click over a part row, the part id, grid and title go to globals and the shared
        ' part context menu is attached to the form.
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGBesoins.Row > 0 Then
            vgIdPiece_Info = C1FGBesoins.Item(C1FGBesoins.Row, 0)
            vgC1FGPrGrid = C1FGBesoins
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub
End Class
