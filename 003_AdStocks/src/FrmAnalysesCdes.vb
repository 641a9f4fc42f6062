' Summarises purchase orders placed between two dates into a grid, grouped by supplier, month,
' cost centre, budget, accounting post or product group depending on which radio button is
' checked, and shows two totals under it. The load handler sets labels and default dates, then
' calls AffichesCdes. Every grouping or order-type radio click, and leaving either date box, calls
' AffichesCdes again. That method runs one query, rebuilds the grid rows and recomputes both
' totals. The Enter handler of the date boxes saves the current dates so their Leave handlers can
' put them back when the typed text is not a date, and a toolbar button charts the selected grid
' columns.
Option Strict Off
Option Explicit On

Imports C1.Win.C1FlexGrid

Friend Class FrmAnalysesCdes
    Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Start and end dates saved when either date box gains focus; the matching Leave handler
    ''' writes them back if the edited text is not a valid date.
    ''' </summary>
    Private vDateMin As Date
    Private vDateMax As Date
	
	
	Private Sub FrmAnalysesCdes_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Text = LireChaine(654) '"Analyses des commandes (achats) passées"
		' =======================================================
		' Affectation des libellés de champs dans les contrôles
		' =======================================================
        LblDate0.Text = LireChaine(252) '"Date de début"
        LblDate1.Text = LireChaine(253) '"Date de fin"
		
        ' The default start is the earlier of six months ago and 1 January of this year. In
        ' October, six months back is April, which is later than 1 January, so 1 January is used.
        ' In March, six months back falls in the previous September, which is earlier and is kept.
        TxtDate0.Text = AfficheDate(0, DateAdd(Microsoft.VisualBasic.DateInterval.Month, -6, Today))
        If CDate(TxtDate0.Text) > CDate("01/01/" & Year(Today)) Then TxtDate0.Text = "01/01/" & Year(Today)
        TxtDate1.Text = AfficheDate(0, Today)
		
        ' The toolbar click handler below switches on item indexes 0 (chart) and 2 (close).
        Obj_Res_AdStocks.InitToolStrip(TlbPannes, 2, New Short() {0, 2}, New Short() {80, 27}, New Short() {646, 22})
        'On initialise le Grid
        C1FGBilans.Cols(1).Caption = LireChaine(657) 'Mois/Année
        C1FGBilans.Cols(2).Caption = LireChaine(658) '"Montant ht"
        C1FGBilans.Cols(3).Caption = LireChaine(623) '"Soldes prévis."
        Init_C1FG(C1FGBilans, 3)
        C1FGBilans.ExtendLastCol = False
        C1FGBilans.Cols(0).TextAlign = TextAlignEnum.LeftCenter
        C1FGBilans.Cols(1).TextAlign = TextAlignEnum.RightCenter
        C1FGBilans.Cols(2).TextAlign = TextAlignEnum.RightCenter
        C1FGBilans.Cols(3).TextAlign = TextAlignEnum.RightCenter
        ' Column 3 only shows budget variances, so it stays hidden until RdbFiltre_Click selects
        ' the budget grouping.
        C1FGBilans.Cols(3).Visible = False

        RdbFiltre0.Text = LireChaine(651) '"Fournisseur"
        RdbFiltre1.Text = LireChaine(652) '"Mois/Année"
        RdbFiltre2.Text = LireChaine(653) '"Centres coûts"
        RdbFiltre3.Text = LireChaine(662) '"Budget"
        RdbFiltre4.Text = LireChaine(663) '"Poste comptable"
        RdbFiltre5.Text = LireChaine(741) & " " & strTabVocab(9) '"Groupe de produits
        RdbType0.Text = LireChaine(655) '"Engagé"
        RdbType1.Text = LireChaine(656) '"Livré"
        LblTotaux0.Text = LireChaine(660) '"Prévision"
        LblTotaux1.Text = LireChaine(661) '"Engagé"
        ' First fill, using whichever radio buttons are checked when the form opens.
        AffichesCdes()
    End Sub
	
    ''' <summary>
    ''' Picks one SQL query from the checked grouping button, then clears the grid and refills it
    ''' with a loop tied to that same button. Each query returns its columns in a different order,
    ''' so each loop reads fixed item indexes that must stay in step with its query. The fourth sum
    ''' column (mtav_ded) is subtracted and the third (frais_cde) is added where the query has them.
    ''' </summary>
    Private Sub AffichesCdes()
        Dim vTypeCde As String
        Dim FDat As DataSet
        Dim FDat1 As DataSet
        Dim vPrevMontant, vPrevFrais, vCdeMontant, vCdeFrais, vTotal, vTotal2 As Decimal
        Dim j As Integer
        Dim fou As String

        ' Style pour l'affichage des montants prévisionnels +/-, les montants négatifs s'affichent en rouge
        With C1FGBilans.Styles(CellStyleEnum.Locked)
            .Name = "BudgetStyle"
            .ForeColor = Color.Red
        End With

        ' The "delivered" choice keeps only orders with etat_cde = 5; otherwise every order whose
        ' etat_cde is not 0 is counted. The budget grouping does not use this filter.
        If RdbType1.Checked Then
            vTypeCde = " and etat_cde=5" ' On ne prend que les commandes livrées
        Else
            vTypeCde = " and etat_cde<>0"
        End If

        ' Every order-based query uses the end date plus one day as its upper bound, compared with
        ' <=, so orders stamped at any time on the end date are included.
        If RdbFiltre0.Checked Then
            C1FGBilans.Cols(0).Caption = LireChaine(84) ' Fournisseur
            ' Regroupement par Fournisseur
            OuvrirDataSet("select id_tiers,sum(mt_cde),sum(frais_cde),sum(mtav_ded) from commandes where dcde>=" & FcDate(1, TxtDate0.Text) & " and dcde<=" & FcDate(1, DateAdd(Microsoft.VisualBasic.DateInterval.Day, 1, CDate(TxtDate1.Text))) & vTypeCde & " group by id_tiers", FDat)
        Else
            If RdbFiltre1.Checked Then
                C1FGBilans.Cols(0).Caption = LireChaine(659) '"Mois/Année
                ' Database type 2 groups by to_char strings, which gives zero-padded months; the
                ' other path uses month() and year() numbers. Both paths sort by year then month,
                ' so rows come out in date order.
                If TypeBaseDeDonnees = 2 Then
                    'ATTENTION : ajout 0 à gauche si plus petit que 10
                    OuvrirDataSet("select to_char(dcde,'MM'),to_char(dcde,'YYYY'),sum(mt_cde),sum(frais_cde),sum(mtav_ded) from commandes where dcde>=" & FcDate(1, TxtDate0.Text) & " and dcde<=" & FcDate(1, DateAdd(Microsoft.VisualBasic.DateInterval.Day, 1, CDate(TxtDate1.Text))) & vTypeCde & " group by to_char(dcde,'MM'),to_char(dcde,'YYYY') order by to_char(dcde,'YYYY'),to_char(dcde,'MM')", FDat)
                Else
                    OuvrirDataSet("select month(dcde),year(dcde),sum(mt_cde),sum(frais_cde),sum(mtav_ded) from commandes where dcde>=" & FcDate(1, TxtDate0.Text) & " and dcde<=" & FcDate(1, DateAdd(Microsoft.VisualBasic.DateInterval.Day, 1, CDate(TxtDate1.Text))) & vTypeCde & " group by month(dcde),year(dcde) order by year(dcde),month(dcde)", FDat)
                End If
            Else
                ' The left outer join keeps orders that have no cost centre; they form one group
                ' whose id and designation are null.
                If RdbFiltre2.Checked Then
                    C1FGBilans.Cols(0).Caption = LireChaine(437) ' Centre de Coûts
                    ' Regroupement par centre de coût
                    OuvrirDataSet("select centre_charge.id_cc,des_cc,sum(mt_cde),sum(frais_cde),sum(mtav_ded) from commandes left outer join centre_charge on commandes.id_cc=centre_charge.id_cc where dcde>=" & FcDate(1, TxtDate0.Text) & " and dcde<=" & FcDate(1, DateAdd(Microsoft.VisualBasic.DateInterval.Day, 1, CDate(TxtDate1.Text))) & vTypeCde & " group by centre_charge.id_cc,des_cc", FDat)
                Else
                    ' Sums order lines rather than order headers. The lines are restricted to the
                    ' orders in range through the subquery. The first sum values the ordered
                    ' quantity (vol_cde) and the second the delivered quantity (qt_livr), each
                    ' less v_remise percent. For example, a price of 10, a quantity of 5 and a 20
                    ' discount give 10*5*0.8 = 40.
                    If RdbFiltre5.Checked Then
                        C1FGBilans.Cols(0).Caption = strTabVocab(9) ' Groupe de produits
                        OuvrirDataSet("select pieces.id_grfp," & _
                                      "sum(lignes.prix*vol_cde*(1-(v_remise/100))),sum(lignes.prix*qt_livr*(1-(v_remise/100))) " & _
                                      "from pieces,lignes where pieces.id_piece=lignes.id_piece and n_cde in " & _
                                      "(select n_cde from commandes where dcde>=" & FcDate(1, TxtDate0.Text) & " and dcde<=" & _
                                              FcDate(1, DateAdd("d", 1, TxtDate1.Text)) & vTypeCde & ") group by pieces.id_grfp", FDat)
                    Else
                        C1FGBilans.Cols(0).Caption = LireChaine(436) '"Postes"
                        'Regroupement par point analytique
                        If RdbFiltre3.Checked Then
                            ' Reads budget periods lying wholly inside the date range, row by row
                            ' with no grouping and no order-state filter: id, period start, period
                            ' end, spent (val_dep) and forecast (val_prev).
                            OuvrirDataSet("select id_cptimp,date_inf,date_sup,val_dep,val_prev from budgets_cdes where date_inf>=" & FcDate(1, TxtDate0.Text) & " and date_sup<=" & FcDate(1, DateAdd(Microsoft.VisualBasic.DateInterval.Day, 1, CDate(TxtDate1.Text))), FDat)
                        Else
                            ' Groups order lines by accounting post and its period. It returns the
                            ' discounted ordered value and the discounted delivered value, the
                            ' same way as the product-group query.
                            OuvrirDataSet("select id_cptimp,date_inf,date_sup,sum(prix*vol_cde*(1-(v_remise/100))),sum(prix*qt_livr*(1-(v_remise/100))) " & _
                                          "from lignes where n_cde in " & _
                                          "(select n_cde from commandes where dcde>=" & FcDate(1, TxtDate0.Text) & _
                                          " and dcde<=" & FcDate(1, DateAdd("d", 1, TxtDate1.Text)) & vTypeCde & _
                                          ") group by id_cptimp,date_inf,date_sup", FDat)

                        End If
                    End If
                End If
            End If
        End If

        ' Leaves only the header row, dropping the previous results before the refill.
        C1FGBilans.Rows.Count = 1
        vTotal = 0 ' Total des commandes
        vTotal2 = 0
        ' Month grouping: items 0 and 1 are month and year, 2 is sum(mt_cde), 3 is sum(frais_cde)
        ' and 4 is sum(mtav_ded). The second column shows mt + frais - mtav, so 1000, 50 and 200
        ' give 850. vTotal sums the raw amounts and vTotal2 sums the adjusted ones.
        If RdbFiltre1.Checked Then
            For j = 0 To FDat.Tables(0).Rows.Count - 1
                If IsDBNull(FDat.Tables(0).Rows(j).Item(3)) Then vPrevMontant = 0 Else vPrevMontant = CDec(FDat.Tables(0).Rows(j).Item(3))
                If IsDBNull(FDat.Tables(0).Rows(j).Item(4)) Then vPrevFrais = 0 Else vPrevFrais = CDec(FDat.Tables(0).Rows(j).Item(4))
                vTotal = vTotal + FDat.Tables(0).Rows(j).Item(2)
                vTotal2 = vTotal2 + FDat.Tables(0).Rows(j).Item(2) + vPrevMontant - vPrevFrais
                C1FGBilans.AddItem(FDat.Tables(0).Rows(j).Item(0) & "/" & FDat.Tables(0).Rows(j).Item(1) & vbTab & AfficheNum(5, FDat.Tables(0).Rows(j).Item(2)) & vbTab & AfficheNum(5, FDat.Tables(0).Rows(j).Item(2) + vPrevMontant - vPrevFrais))
            Next 'j
        Else
            ' Budget grouping: item 3 is the spent value and item 4 the forecast. The variance
            ' column is forecast minus spent, so a spend of 1200 against a forecast of 1000 shows
            ' -200. vTotal adds the spent values and vTotal2 adds the variances.
            If RdbFiltre3.Checked Then
                For j = 0 To FDat.Tables(0).Rows.Count - 1
                    If IsDBNull(FDat.Tables(0).Rows(j).Item(3)) Then vCdeMontant = 0 Else vCdeMontant = CDec(FDat.Tables(0).Rows(j).Item(3))
                    vTotal = vTotal + vCdeMontant
                    If IsDBNull(FDat.Tables(0).Rows(j).Item(4)) Then vCdeFrais = 0 Else vCdeFrais = CDec(FDat.Tables(0).Rows(j).Item(4))
                    vTotal2 = vTotal2 + vCdeFrais - vCdeMontant
                    C1FGBilans.AddItem(AfficheStr(FDat.Tables(0).Rows(j).Item(0)) & " : " & AfficheDate(0, FDat.Tables(0).Rows(j).Item(1)) & " - " & AfficheDate(0, FDat.Tables(0).Rows(j).Item(2)) & vbTab & AfficheNum(5, vCdeMontant) & vbTab & AfficheNum(5, vCdeFrais) & vbTab & AfficheNum(5, vCdeFrais - vCdeMontant))
                    ' Reads back the variance cell of the row just added; it holds AfficheNum
                    ' text, which is compared with 0 through late-bound conversion under Option
                    ' Strict Off.
                    If C1FGBilans(C1FGBilans.Rows.Count - 1, 3) < 0 Then
                        C1FGBilans.GetCellRange(C1FGBilans.Rows.Count - 1, 3, C1FGBilans.Rows.Count - 1, 3).Style = C1FGBilans.Styles.Item(CellStyleEnum.Locked)
                    End If
                Next
            Else
                ' Accounting-post grouping: item 3 is the ordered value and item 4 the delivered
                ' value, each added to its own total with no adjustment.
                If RdbFiltre4.Checked Then
                    For j = 0 To FDat.Tables(0).Rows.Count - 1
                        If IsDBNull(FDat.Tables(0).Rows(j).Item(3)) Then vCdeMontant = 0 Else vCdeMontant = CDec(FDat.Tables(0).Rows(j).Item(3))
                        vTotal = vTotal + vCdeMontant
                        If IsDBNull(FDat.Tables(0).Rows(j).Item(4)) Then vCdeFrais = 0 Else vCdeFrais = CDec(FDat.Tables(0).Rows(j).Item(4))
                        vTotal2 = vTotal2 + vCdeFrais
                        C1FGBilans.AddItem(AfficheStr(FDat.Tables(0).Rows(j).Item(0)) & " : " & AfficheDate(0, FDat.Tables(0).Rows(j).Item(1)) & " - " & AfficheDate(0, FDat.Tables(0).Rows(j).Item(2)) & vbTab & AfficheNum(5, vCdeMontant) & vbTab & AfficheNum(5, vCdeFrais))
                    Next
                ElseIf RdbFiltre5.Checked Then
                    ' Product-group grouping runs one extra query per row to fetch the group's
                    ' designation. A null group id is labelled with the "unknown" string, and a
                    ' group with no designation shows only its id.
                    For j = 0 To FDat.Tables(0).Rows.Count - 1
                        If IsDBNull(FDat.Tables(0).Rows(j).Item(0)) Then
                            fou = LireChaine(109) ' Inconnu
                        Else
                            OuvrirDataSet("select des_grfp from grf_pieces where id_grfp=" & FcStr(FDat.Tables(0).Rows(j).Item(0)), FDat1)
                            If FDat1.Tables(0).Rows.Count = 0 OrElse IsDBNull(FDat1.Tables(0).Rows(0).Item(0)) Then
                                fou = AfficheStr(FDat.Tables(0).Rows(j).Item(0))
                            Else
                                fou = AfficheStr(FDat.Tables(0).Rows(j).Item(0) & " : " & FDat1.Tables(0).Rows(0).Item(0))
                            End If
                            ' FDat1 is disposed only on this branch, the only one that opened it.
                            FDat1.Dispose()
                        End If
                        If IsDBNull(FDat.Tables(0).Rows(j).Item(1)) Then vCdeMontant = 0 Else vCdeMontant = CDec(FDat.Tables(0).Rows(j).Item(1))
                        vTotal = vTotal + vCdeMontant
                        If IsDBNull(FDat.Tables(0).Rows(j).Item(2)) Then vCdeFrais = 0 Else vCdeFrais = CDec(FDat.Tables(0).Rows(j).Item(2))
                        vTotal2 = vTotal2 + vCdeFrais
                        C1FGBilans.AddItem(fou & vbTab & AfficheNum(5, vCdeMontant) & vbTab & AfficheNum(5, vCdeFrais))
                    Next
                Else
                    ' Cost-centre grouping: items 0 and 1 are id and designation, then the three
                    ' sums at 2, 3 and 4. The amounts follow the same formula as the month
                    ' grouping.
                    If RdbFiltre2.Checked Then ' filtre/centre de coûts
                        For j = 0 To FDat.Tables(0).Rows.Count - 1
                            If IsDBNull(FDat.Tables(0).Rows(j).Item(3)) Then vPrevMontant = 0 Else vPrevMontant = CDec(FDat.Tables(0).Rows(j).Item(3))
                            If IsDBNull(FDat.Tables(0).Rows(j).Item(4)) Then vPrevFrais = 0 Else vPrevFrais = CDec(FDat.Tables(0).Rows(j).Item(4))
                            vTotal = vTotal + FDat.Tables(0).Rows(j).Item(2)
                            vTotal2 = vTotal2 + FDat.Tables(0).Rows(j).Item(2) + vPrevMontant - vPrevFrais
                            C1FGBilans.AddItem(AfficheStr(FDat.Tables(0).Rows(j).Item(0) & " : " & FDat.Tables(0).Rows(j).Item(1)) & vbTab & AfficheNum(5, FDat.Tables(0).Rows(j).Item(2)) & vbTab & AfficheNum(5, FDat.Tables(0).Rows(j).Item(2) + vPrevMontant - vPrevFrais))
                        Next
                    Else ' filtre/Tiers
                        ' Supplier grouping has a single key column, so the sums move down one
                        ' index: 1 is mt_cde, 2 is frais_cde and 3 is mtav_ded.
                        For j = 0 To FDat.Tables(0).Rows.Count - 1
                            If IsDBNull(FDat.Tables(0).Rows(j).Item(2)) Then vPrevMontant = 0 Else vPrevMontant = CDec(FDat.Tables(0).Rows(j).Item(2))
                            If IsDBNull(FDat.Tables(0).Rows(j).Item(3)) Then vPrevFrais = 0 Else vPrevFrais = CDec(FDat.Tables(0).Rows(j).Item(3))
                            vTotal = vTotal + FDat.Tables(0).Rows(j).Item(1)
                            vTotal2 = vTotal2 + FDat.Tables(0).Rows(j).Item(1) + vPrevMontant - vPrevFrais
                            C1FGBilans.AddItem(FDat.Tables(0).Rows(j).Item(0) & vbTab & AfficheNum(5, FDat.Tables(0).Rows(j).Item(1)) & vbTab & AfficheNum(5, FDat.Tables(0).Rows(j).Item(1) + vPrevMontant - vPrevFrais))
                        Next
                    End If
                End If
            End If
        End If
        FDat.Dispose()

        ' Column widths are fitted only after all rows are in.
        C1FGBilans.AutoSizeCols()

        ' What the two totals mean depends on the grouping; RdbFiltre_Click sets the matching
        ' labels.
        TxtTotaux0.Text = AfficheNum(5, vTotal)
        TxtTotaux1.Text = AfficheNum(5, vTotal2)

    End Sub


	''' <summary>
	''' Stretches the grid to the right and bottom edges of the client area; any error raised while
	''' setting the sizes is ignored.
	''' </summary>
	Private Sub FrmAnalysesCdes_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error Resume Next

        C1FGBilans.Width = ClientSize.Width - C1FGBilans.Left
        C1FGBilans.Height = ClientSize.Height - C1FGBilans.Top
    End Sub
	
	''' <summary>
	''' Both buttons fire Click; the grid is refreshed only when the sender is checked.
	''' </summary>
	Private Sub RdbType_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RdbType1.Click, RdbType0.Click
		If eventSender.Checked Then AffichesCdes()
	End Sub
	
	''' <summary>
	''' Uses the clicked item's position in its toolbar. Index 0 charts, but only when the grid has
	''' at least one data row below the header, and otherwise beeps. Index 2 closes the form.
	''' </summary>
	Private Sub tlbpannes_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbPannes_Button1.Click, _TlbPannes_Button3.Click
		Dim Button As ToolStripItem = CType(eventSender, ToolStripItem)
		Select Case Button.Owner.Items.IndexOf(Button)
			Case 0 'Graphique
                If C1FGBilans.Rows.Count > 1 Then
                    GraphiqueCdes()
                Else
                    Beep()
                End If
            Case 2 'Fermer
                Me.Close()
        End Select
	End Sub
	
	''' <summary>
	''' Charts the grid columns currently selected. The first selected column must be 1 or more, so
	''' the label column 0 never becomes a series. Selecting columns 1 to 2 gives NbCol = 2, and
	''' NbRow counts every data row, excluding the header. The month grouping uses chart type 2 and
	''' every other grouping uses -2. Any error jumps to GraphErr, which ends silently.
	''' </summary>
	Private Sub GraphiqueCdes()
        On Error GoTo GraphErr
		Dim vGraphique As Melnotra_ObjGraphique64.Melnotra_ObjGraphique
        Dim v1 As Integer
        Dim v2 As Integer
		
		'récup de la zone selectionnée a partir du tableau
		v1 = C1FGBilans.Selection.c1
		v2 = C1FGBilans.Selection.c2
				
		If v1 >= 1 Then
            vGraphique = New Melnotra_ObjGraphique64.Melnotra_ObjGraphique()
            vGraphique.TypeDuGraphe = -2
            vGraphique.TitreDesY = ""
            If RdbFiltre0.Checked Then
                vGraphique.TitreDuBas = RdbFiltre0.Text
            Else
                If RdbFiltre1.Checked Then
                    vGraphique.TitreDuBas = RdbFiltre1.Text
                    vGraphique.TypeDuGraphe = 2
                Else
                    If RdbFiltre2.Checked Then
                        vGraphique.TitreDuBas = RdbFiltre2.Text
                    Else
                        If RdbFiltre5.Checked Then
                            vGraphique.TitreDuBas = RdbFiltre5.Text
                        ElseIf RdbFiltre4.Checked Then
                            vGraphique.TitreDuBas = RdbFiltre4.Text
                        Else
                            vGraphique.TitreDuBas = RdbFiltre3.Text
                        End If
                    End If
                End If
            End If
            vGraphique.TitreDuHaut = TxtDate0.Text & " - " & TxtDate1.Text
            vGraphique.TitreDesX = ""
            vGraphique.TitreDeFenetre = Me.Text
            vGraphique.VoirEn2D = True

            vGraphique.NbCol = CShort(v2 - v1 + 1)
            vGraphique.NbRow = CShort(C1FGBilans.Rows.Count - 1)
            ' The chart is shown only when DonneesSeriesEnLigne returns True.
            If DonneesSeriesEnLigne(CShort(v1), CShort(0), C1FGBilans, vGraphique, -1) Then
                vGraphique.Langue = 0
                vGraphique.Affiche()
            End If
        Else
            Beep()
		End If
		Exit Sub
GraphErr: 
	End Sub
	
	''' <summary>
	''' Even after a valid edit, the grid is queried again once the end date loses focus.
	''' </summary>
	Private Sub TxtDate1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDate1.Leave
		'vérifie si la valeur contenue dans la frame est conforme
		If Not IsDate(TxtDate1.Text) Then
			Beep()
			' Puts back the end date saved by TxtDate_Enter, so the query below always gets a
			' parseable date.
			TxtDate1.Text = vDateMax
		End If
        AffichesCdes()
	End Sub
	
	Private Sub TxtDate_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate1.TextChanged, TxtDate0.TextChanged
        ChangeChampDate(CType(eventSender, System.Windows.Forms.TextBox))
    End Sub
	
	''' <summary>
	''' Moving focus to the grid after the range changes makes the focused date box raise its Leave
	''' handler, which checks the date and refreshes the grid.
	''' </summary>
	Private Sub TxtDate_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate1.DoubleClick, TxtDate0.DoubleClick
        DoubleClicPlageDate(TxtDate0, TxtDate1)
        C1FGBilans.Select()
    End Sub
	
	''' <summary>
	''' Saves both dates each time either box gains focus, ready for the Leave handlers to restore.
	''' </summary>
	Private Sub TxtDate_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate1.Enter, TxtDate0.Enter
		vDateMin = CDate(TxtDate0.Text)
		vDateMax = CDate(TxtDate1.Text)
	End Sub
	
	Private Sub TxtDate0_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDate0.Leave
		'vérifie si la valeur contenue dans la frame est conforme
		If Not IsDate(TxtDate0.Text) Then
			Beep()
			TxtDate0.Text = vDateMin
		End If
        AffichesCdes()
	End Sub
	
	''' <summary>
	''' A right click stores this grid and the form title in shared print variables, then attaches
	''' the shared print menu as the form's context menu.
	''' </summary>
	Private Sub C1FGBilans_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGBilans.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Affichage du menu contextuel (PopUp) d'impression
            vgC1FGPrGrid = C1FGBilans
            vgTitrePrGrid = Text
            Me.ContextMenuStrip = vgMenuPrGrid
        End If
    End Sub
	
	''' <summary>
	''' Rewrites the header captions of columns 1 and 2 and the total labels to match the chosen
	''' grouping, then requeries. The budget grouping shows the variance column and hides the
	''' order-type frame, because its query ignores the order state. The accounting-post and
	''' product-group groupings label their two columns as ordered and delivered values.
	''' </summary>
	Private Sub RdbFiltre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdbFiltre5.Click, RdbFiltre4.Click, RdbFiltre3.Click, RdbFiltre2.Click, RdbFiltre1.Click, RdbFiltre0.Click
		If RdbFiltre3.Checked Then
			C1FGBilans(0, 1) = LireChaine(658) ' "Montant ht"
			C1FGBilans(0, 2) = LireChaine(256) '"Ecarts budgétaires"
            LblTotaux0.Text = LireChaine(660) '"Prévision"
			LblTotaux1.Text = LireChaine(624) '"Ecarts"
            C1FGBilans.Cols(3).Visible = True
            FraType.Visible = False
		Else
            C1FGBilans.Cols(3).Visible = False
            FraType.Visible = True
			'Avec cet affichage les Totaux affichés sont uniquement la prévision car les achats ne devraient pas etre pris en compte puisqu'ils sont déjà engagés
			' Sauf le total de la colonne engagés
            If RdbFiltre4.Checked Or RdbFiltre5.Checked Then
                LblTotaux0.Text = LireChaine(648) '"Engagé ht - Remise"
                LblTotaux1.Text = LireChaine(649) '"Engagé - livraisons soldées"
                C1FGBilans(0, 1) = LireChaine(775) 'Montant engagé
                C1FGBilans(0, 2) = LireChaine(266) '"Prières de livrer"
            Else
                LblTotaux0.Text = LireChaine(660) '"Prévision"
                LblTotaux1.Text = LireChaine(661) '"Engagé"
                C1FGBilans(0, 1) = LireChaine(657) 'Mois/Année
                C1FGBilans(0, 2) = LireChaine(658) '"Montant ht"
            End If
        End If
		AffichesCdes()
	End Sub
End Class
