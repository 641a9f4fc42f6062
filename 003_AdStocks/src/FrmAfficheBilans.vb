' Shows summed costs (`cout` from `lignes_bs` joined to `elements`, and to `bs` when needed), read
' from the choices on `vgFrmBilans`, either as one column per month over the date range or as one
' total per group. `Prechargement` must run first: it copies those choices into the fields,
' prepares the toolbar and grid, then calls `AfficheBilans`, which builds the SQL and fills
' `C1FGBilans`. The toolbar then reuses the same fields and grid contents to draw a chart of the
' selected columns, to print a report with a matching filter, or to close. A right-click hands the
' grid and title to a shared context menu through globals.
Option Strict Off
Option Explicit On
Friend Class FrmAfficheBilans
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' True gives the month-by-month layout and also selects chart type 2 instead of 1.
	''' </summary>
	Private boolBilansMois As Boolean
	''' <summary>
	''' 0 groups by a tree level, 1 by `id_grpfam`, 2 by `id_section`, 3 by `bs.id_ccbs`. Only type
	''' 3 joins table `bs`.
	''' </summary>
	Private shTypeBilan As Short
	''' <summary>
	''' Only read when `shTypeBilan` is 0. Values 1 to 6 pick column pn1 to pn6, and 7 groups by
	''' element.
	''' </summary>
	Private shNiveauArbo As Short
	Private DateInf As Date
	Private DateSup As Date
	''' <summary>
	''' Set by `AfficheBilans` and used as the bottom title of the chart.
	''' </summary>
	Private strSoustitre As String
	
	Public Sub Prechargement()
		Try
			
			Me.Text = LireChaine(754)
			
			'Récupère les libellés des boutons de la TOOLBAR à partir des resources
			Call Obj_Res_AdStocks.InitToolStrip(Me.TlbBilans, 3, New Short() {0, 2, 4}, New Short() {80, 26, 27}, New Short() {646, 21, 22})
			
			
			' The first checked radio button wins, and any case other than 0, 1 or 2 falls through
			' to type 3.
			If vgFrmBilans.RdbBilans0.Checked Then
				shTypeBilan = 0
				' With Option Strict Off the text is converted implicitly, so non-numeric text
				' throws and the Catch sets `RetourValide` to False.
				shNiveauArbo = vgFrmBilans.TxtNiv.Text
			Else
				If vgFrmBilans.RdbBilans1.Checked Then
					shTypeBilan = 1
				Else
					If vgFrmBilans.RdbBilans2.Checked Then
						shTypeBilan = 2
					Else
						shTypeBilan = 3
					End If
				End If
			End If
			
			If vgFrmBilans.ChkMois.CheckState = System.Windows.Forms.CheckState.Checked Then
				boolBilansMois = True
			Else
				boolBilansMois = False
			End If
			
			' The text converts to midnight of the first day, so the whole first day is included
			' by the `>=` test.
			DateInf = vgFrmBilans.TxtDate0.Text
			' Moving the end date to 23:59 of its day lets rows timed during that day pass the
			' `<=` test. For example, 31/03 becomes 31/03 23:59.
			DateSup = DateAdd(Microsoft.VisualBasic.DateInterval.Hour, 23, CDate(vgFrmBilans.TxtDate1.Text))
			DateSup = DateAdd(Microsoft.VisualBasic.DateInterval.Minute, 59, DateSup)
			
			
			Init_C1FG(C1FGBilans, 3)
			C1FGBilans.ExtendLastCol = False
			
			
			
			' The outcome of the load is left in `RetourValide`, and it is False when
			' `AfficheBilans` or any earlier step fails.
			RetourValide = AfficheBilans
			
		Catch 
			RetourValide = False
		End Try
	End Sub
	
	''' <summary>
	''' Fills the grid and returns True, or returns False if any step throws, including the SQL call
	''' or a grid index out of range. The wait cursor is restored in both cases.
	''' </summary>
	Private Function AfficheBilans() As Boolean
		
		Dim strLib1 As String
		Dim StrSort As String
		Dim reqSql As String
		Dim strChampGroup As String
		Dim strWhere As String
		Dim NbColPeriode As Short
		Dim DateCourante As Date
		Dim AnneeCourante, MoisCourant As Short
		Dim AnneeDebut As Short
		Dim MoisDebut As Short
		Dim ColNum As Integer
		
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		
		Try
			
			Dim rsBilans As DataSet
			
			
			
			If boolBilansMois Then
				
				strSoustitre = LireChaine(749)
				
				Select Case shTypeBilan
					Case 0
						' The Short is compared with string literals under Option Strict Off. A
						' level outside 1 to 7 leaves `strChampGroup` empty, the query then
						' throws, and the function returns False.
						Select Case shNiveauArbo
							Case "1"
								strChampGroup = "pn1"
							Case "2"
								strChampGroup = "pn2"
							Case "3"
								strChampGroup = "pn3"
							Case "4"
								strChampGroup = "pn4"
							Case "5"
								strChampGroup = "pn5"
							Case "6"
								strChampGroup = "pn6"
							Case "7"
								strChampGroup = "lignes_bs.id_elem"
						End Select
					Case 1
						strChampGroup = "id_grpfam"
						' Column 0 of the header row gets the vocabulary label of the grouping.
						' Type 0 leaves it as it is.
						C1FGBilans(0, 0) = strTabVocab(6)
					Case 2
						strChampGroup = "id_section"
						C1FGBilans(0, 0) = strTabVocab(4)
					Case Else
						strChampGroup = "bs.id_ccbs"
						C1FGBilans(0, 0) = strTabVocab(17)
				End Select
				
				strWhere = ""
				' 0 filters one element. 1 keeps the element and every element with it in any of
				' `pn1` to `pn6`. 2 filters a group, 3 filters a group and family, and 4 adds no
				' filter.
				Select Case TypeSelEquip
					Case 0
						strWhere = " and lignes_bs.id_elem = " & FcStr(vgIdElem)
					Case 1
						strWhere = " and (elements.id_elem = " & FcStr(vgIdElem) & " or pn1 =" & FcStr(vgIdElem) & " or pn2 =" & FcStr(vgIdElem) & " or pn3 =" & FcStr(vgIdElem) & " or pn4 =" & FcStr(vgIdElem) & " or pn5 =" & FcStr(vgIdElem) & " or pn6 =" & FcStr(vgIdElem) & ")"
					Case 2
						strWhere = " and id_grpfam =" & FcStr(vgIdGroupeEquip)
					Case 3
						strWhere = " and id_grpfam =" & FcStr(vgIdGroupeEquip) & " and id_felem = " & FcStr(vgIdFamilleEquip)
					Case 4
				End Select
				
				'ajout des conditions sur les dates choisies par l'utilisateur
				strWhere = strWhere & " and ddate >=" & FcDate(1, DateInf) & " and ddate <= " & FcDate(1, DateSup)
				
				
				' `bs.id_ccbs` lives in `bs`, so only this type joins `bs` on `num_bs`.
				If shTypeBilan = 3 Then
					
					' Type 2 uses `to_char` for month and year, and the other branch uses
					' `month()`/`year()`. Ordering by group, then year, then month keeps each
					' group's rows together, which the row-building loop below depends on.
					If TypeBaseDeDonnees = 2 Then
						reqSql = "select to_char(ddate,'MM'),to_char(ddate,'YYYY')," & strChampGroup & ",sum(cout) from lignes_bs,elements,bs where lignes_bs.num_bs=bs.num_bs and lignes_bs.id_elem=elements.id_elem " & strWhere & " group by to_char(ddate,'MM'),to_char(ddate,'YYYY')," & strChampGroup & " order by " & strChampGroup & ",to_char(ddate,'YYYY'),to_char(ddate,'MM')," & strChampGroup
					Else
						reqSql = "select month(ddate),year(ddate)," & strChampGroup & ",sum(cout) from lignes_bs,elements,bs where lignes_bs.num_bs=bs.num_bs and lignes_bs.id_elem=elements.id_elem " & strWhere & " group by month(ddate),year(ddate)," & strChampGroup & " order by " & strChampGroup & ",year(ddate),month(ddate)," & strChampGroup
					End If
				Else
					If TypeBaseDeDonnees = 2 Then
						reqSql = "select to_char(ddate,'MM'),to_char(ddate,'YYYY')," & strChampGroup & ",sum(cout) from lignes_bs,elements where lignes_bs.id_elem=elements.id_elem " & strWhere & " group by to_char(ddate,'MM'),to_char(ddate,'YYYY')," & strChampGroup & " order by " & strChampGroup & ",to_char(ddate,'YYYY'),to_char(ddate,'MM')," & strChampGroup
					Else
						reqSql = "select month(ddate),year(ddate)," & strChampGroup & ",sum(cout) from lignes_bs,elements where lignes_bs.id_elem=elements.id_elem " & strWhere & " group by month(ddate),year(ddate)," & strChampGroup & " order by " & strChampGroup & ",year(ddate),month(ddate)," & strChampGroup
					End If
				End If
				
				OuvrirDataSet(reqSql, rsBilans)
				
				
				
				
				
				'On définit le nombre de colonne du flexgrid
				C1FGBilans.Cols.Count = DateDiff(Microsoft.VisualBasic.DateInterval.Month, DateInf, DateSup) + 2
				'On definit le nombre de periode
				
				AnneeCourante = Year(DateSup)
				MoisCourant = Month(DateSup)
				AnneeDebut = Year(DateInf)
				MoisDebut = Month(DateInf)
				
				' Writes headers as "m/yyyy" without zero padding. For example, Nov 2023 to Feb
				' 2024 fills columns 1 to 4 with 11/2023, 12/2023, 1/2024 and 2/2024.
				NbColPeriode = 1
				While AnneeDebut <= AnneeCourante
					If AnneeDebut = AnneeCourante Then
						While MoisDebut <= MoisCourant
							C1FGBilans(0, NbColPeriode) = MoisDebut & "/" & AnneeDebut
							
							MoisDebut = MoisDebut + 1
							NbColPeriode = NbColPeriode + 1
						End While
						
						
						
						' Pushing the year past the end year ends the outer loop.
						AnneeDebut = AnneeDebut + 1
					Else
						While MoisDebut <= 12
							C1FGBilans(0, NbColPeriode) = MoisDebut & "/" & AnneeDebut
							
							MoisDebut = MoisDebut + 1
							NbColPeriode = NbColPeriode + 1
						End While
						
						
						
						AnneeDebut = AnneeDebut + 1
						MoisDebut = 1
					End If
				End While
				'On definit le nombre de ligne du flex grid
				C1FGBilans.Rows.Count = 1
				
				' Holds the previous group label. The sentinel start value makes the first row add
				' a grid line, and after that a new line is added each time the sorted group value
				' changes.
				StrSort = "-*_"
				For ColNum = 0 To rsBilans.Tables(0).Rows.Count - 1
					' For tree-level summaries, rows with no ancestor at the chosen level (null
					' group) are skipped.
					If IsDBNull(rsBilans.Tables(0).Rows(ColNum).Item(2)) And (shTypeBilan = 0) Then
					Else
						
						'on vérifie s'il faut ajouter une ligne
						'ajout ou non de ligne
						
						strLib1 = AfficheStr(rsBilans.Tables(0).Rows(ColNum).Item(2))
						If strLib1 <> StrSort Then
							C1FGBilans.AddItem(strLib1)
							StrSort = strLib1
						End If
						
						NbColPeriode = 1
						' The month and year from the query are joined as "month/year" and matched
						' against the header text written in the loop above. The month is taken as a
						' number, since to_char gives "03" where the header has "3". The loop has no
						' upper bound, so a value with no matching header runs past the last column,
						' and the Catch then returns False.
						While CInt(rsBilans.Tables(0).Rows(ColNum).Item(0)) & "/" & rsBilans.Tables(0).Rows(ColNum).Item(1) <> C1FGBilans(0, NbColPeriode)
							NbColPeriode = NbColPeriode + 1
						End While
						
						
						' The formatted sum goes into the most recently added grid row, which is
						' the current group.
						C1FGBilans(C1FGBilans.Rows.Count - 1, NbColPeriode) = AfficheNum(5, rsBilans.Tables(0).Rows(ColNum).Item(3))
						
						
						
					End If
				Next 
				
			Else
				' BILANS AFFICHES EN FONCTION DES PERIODES CHOISIES PAR L'UTILISATEUR
				If shTypeBilan = 0 Then
					Select Case shNiveauArbo
						Case "1"
							strChampGroup = "pn1"
						Case "2"
							strChampGroup = "pn2"
						Case "3"
							strChampGroup = "pn3"
						Case "4"
							strChampGroup = "pn4"
						Case "5"
							strChampGroup = "pn5"
						Case "6"
							strChampGroup = "pn6"
						Case "7"
							strChampGroup = "lignes_bs.id_elem"
					End Select
					strSoustitre = LireChaine(739)
				Else
					If shTypeBilan = 1 Then
						strChampGroup = "id_grpfam"
						strSoustitre = LireChaine(741) & " " & strTabVocab(6)
						C1FGBilans(0, 0) = strTabVocab(6)
					Else
						If shTypeBilan = 2 Then
							strChampGroup = "id_section"
							strSoustitre = LireChaine(741) & " " & strTabVocab(4)
							C1FGBilans(0, 0) = strTabVocab(4)
						Else
							strChampGroup = "bs.id_ccbs"
							strSoustitre = LireChaine(741) & " " & strTabVocab(17)
							C1FGBilans(0, 0) = strTabVocab(17)
						End If
					End If
				End If
				
				strWhere = ""
				Select Case TypeSelEquip
					Case 0
						strWhere = strWhere & " and lignes_bs.id_elem = " & FcStr(vgIdElem)
					Case 1
						strWhere = strWhere & " and (lignes_bs.id_elem = " & FcStr(vgIdElem) & " or pn1 =" & FcStr(vgIdElem) & " or pn2 =" & FcStr(vgIdElem) & " or pn3 =" & FcStr(vgIdElem) & " or pn4 =" & FcStr(vgIdElem) & " or pn5 =" & FcStr(vgIdElem) & " or pn6 =" & FcStr(vgIdElem) & ")"
					Case 2
						strWhere = strWhere & " and id_grpfam =" & FcStr(vgIdGroupeEquip)
					Case 3
						strWhere = strWhere & " and id_grpfam =" & FcStr(vgIdGroupeEquip) & " and id_felem = " & FcStr(vgIdFamilleEquip)
					Case 4
				End Select
				
				'ajout des conditions sur les dates choisies par l'utilisateur
				strWhere = strWhere & " and ddate >=" & FcDate(1, DateInf) & " and ddate <= " & FcDate(1, DateSup)
				
				If shTypeBilan = 3 Then
					reqSql = "select " & strChampGroup & ",Sum(cout) from lignes_bs,elements,bs where lignes_bs.num_bs=bs.num_bs and lignes_bs.id_elem=elements.id_elem " & strWhere & " group by " & strChampGroup & " order by " & strChampGroup
				Else
					reqSql = "select " & strChampGroup & ",Sum(cout) from lignes_bs,elements where lignes_bs.id_elem=elements.id_elem " & strWhere & " group by " & strChampGroup & " order by " & strChampGroup
				End If
				
				OuvrirDataSet(reqSql, rsBilans)
				
				' Column 0 holds the group and column 1 the total, headed by the same label the
				' monthly layout uses as its subtitle.
				C1FGBilans.Cols.Count = 2
				C1FGBilans(0, 1) = LireChaine(749)
				C1FGBilans.Rows.Count = 1
				
				For ColNum = 0 To rsBilans.Tables(0).Rows.Count - 1
					If IsDBNull(rsBilans.Tables(0).Rows(ColNum).Item(0)) And (shTypeBilan = 0) Then
					Else
						' The tab splits the added text into the label cell and the total cell.
						C1FGBilans.AddItem(rsBilans.Tables(0).Rows(ColNum).Item(0) & vbTab & AfficheNum(5, rsBilans.Tables(0).Rows(ColNum).Item(1)))
					End If
				Next 
			End If
			C1FGBilans.AutoSizeCols()
			
			AfficheBilans = True
			' Disposal happens only on the success path, because a throw jumps straight to the
			' Catch.
			rsBilans.Dispose()
		Catch 
			AfficheBilans = False
		End Try
		
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Function
	
	Private Sub FrmAfficheBilans_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		' Errors are ignored so that shrinking the form to a small or minimised size does not
		' raise on negative grid dimensions.
		On Error Resume Next
		C1FGBilans.Width = Me.ClientSize.Width - C1FGBilans.Left
		
		C1FGBilans.Height = Me.ClientSize.Height - C1FGBilans.Top
	End Sub
	
	''' <summary>
	''' Sends the selected grid columns to the chart object as series, with one chart column per
	''' data row. Any error is swallowed silently.
	''' </summary>
	Private Sub GraphiqueBilans()
		Try
			Dim ColFinale As Integer
			Dim objGraphe As Melnotra_ObjGraphique64.Melnotra_ObjGraphique
			Dim ColDebut As Integer
			
			ColDebut = C1FGBilans.Selection.c1
			ColFinale = C1FGBilans.Selection.c2
			
			'Création de la classe d'envois de données à OBJGRAPHIQUE
			If ColDebut >= 1 Then
				objGraphe = New Melnotra_ObjGraphique64.Melnotra_ObjGraphique
				
				'Définit le type du graphique
				If boolBilansMois Then
					objGraphe.TypeDuGraphe = 2
				Else
					objGraphe.TypeDuGraphe = 1
				End If
				
				'Définit les différents paramètres du graphique
				objGraphe.TitreDesY = ""
				objGraphe.TitreDuBas = strSoustitre
				objGraphe.TitreDuHaut = AfficheDate(0, DateInf) & " - " & AfficheDate(0, DateSup)
				objGraphe.TitreDesX = ""
				objGraphe.TitreDeFenetre = Me.Text
				objGraphe.VoirEn2D = False
				
				'Définit les données pour les X et Y
				objGraphe.NbCol = CShort(C1FGBilans.Rows.Count - 1)
				objGraphe.NbRow = CShort(ColFinale - ColDebut + 1)
				
				' The chart is shown only when `DonneesSeriesEnColonne` reports success after
				' copying the grid data, starting at `ColDebut`.
				If DonneesSeriesEnColonne(CShort(ColDebut), 0, C1FGBilans, objGraphe) Then
					objGraphe.Langue = 0
					objGraphe.Affiche()
				End If
			Else
				Beep()
			End If
			
			
		Catch 
		End Try
		
	End Sub
	
	Private Sub TlbBilans_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbBilans_Button1.Click, _TlbBilans_Button2.Click, _TlbBilans_Button3.Click, _TlbBilans_Button4.Click, _TlbBilans_Button5.Click
		Dim Button As System.Windows.Forms.ToolStripItem = eventSender
		
		' Indices 0, 2 and 4 match the positions passed to `InitToolStrip`. Any other index does
		' nothing.
		Select Case Button.Owner.Items.IndexOf(Button)
			Case 0
				If C1FGBilans.Rows.Count > 1 Then
					' With a single data column, moving the current column to 1 keeps the
					' selection off the label column, so the chart has data.
					If C1FGBilans.Cols.Count = 2 Then
						C1FGBilans.Col = 1
					End If
					GraphiqueBilans()
				Else
					Beep()
				End If
			Case 2
				' Printing needs at least one data row and the user print flag equal to 1,
				' otherwise it beeps.
				If (C1FGBilans.Rows.Count > 1) And (vgUtilImprime = 1) Then
					ObjImpression.IdFonction = 24
					' Builds a report filter with the same dates and equipment choice as the SQL,
					' using curly-brace field names and quoted ids. Only the date part of
					' `DateSup` is used, so the last day stays included.
					ObjImpression.ParamLong = "({lignes_bs.ddate} in date (" & Format(DateInf, "yyyy,MM,dd") & ") to date (" & Format(DateSup, "yyyy,MM,dd") & "))"
					Select Case TypeSelEquip
						Case 0
							ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({lignes_bs.id_elem}= " & Chr(34) & vgIdElem & Chr(34) & ")"
						Case 1
							ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({lignes_bs.id_elem} = " & Chr(34) & vgIdElem & Chr(34) & " OR {elements.pn1} = " & Chr(34) & vgIdElem & Chr(34) & " OR {elements.pn2}= " & Chr(34) & vgIdElem & Chr(34) & " OR {elements.pn3}= " & Chr(34) & vgIdElem & Chr(34) & " OR {elements.pn4}= " & Chr(34) & vgIdElem & Chr(34) & " OR {elements.pn5}= " & Chr(34) & vgIdElem & Chr(34) & " OR {elements.pn6}= " & Chr(34) & vgIdElem & Chr(34) & ")"
						Case 2
							ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({elements.id_grpfam} = " & Chr(34) & vgIdGroupeEquip & Chr(34) & ")"
						Case 3
							ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({elements.id_grpfam} = " & Chr(34) & vgIdGroupeEquip & Chr(34) & " and {elements.id_felem} = " & Chr(34) & vgIdFamilleEquip & Chr(34) & ")"
						Case 4
					End Select
					ObjImpression.Titre = LireChaine(756)
					ObjImpression.ParamCourt = ObjImpression.ParamLong
					ObjImpression.Imprime()
				Else
					Beep()
				End If
			Case 4
				Me.Close()
		End Select
	End Sub
	
	
	''' <summary>
	''' A right-click stores the grid and title in globals read by the shared grid menu, then
	''' attaches that menu to this form.
	''' </summary>
	Private Sub C1FGBilans_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGBilans.MouseDown
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			vgC1FGPrGrid = C1FGBilans
			vgTitrePrGrid = Me.Text
			Me.ContextMenuStrip = vgMenuPrGrid
		End If
	End Sub
End Class
