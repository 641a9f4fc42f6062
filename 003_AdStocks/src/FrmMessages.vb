''' <summary>
''' Shows the current user's received and sent messages on two tabs, and lets them create, delete,
''' purge and print messages. The load handler sets the captions and rights and builds the extra
''' receive filter in vReqRecu. It then calls LectureMessages, which refills both lists and shows
''' the first item of the active tab through AfficheDonnee. Each message row is found again from the
''' focused item's priority, date and sender texts, so the queries in AfficheDonnee and in the
''' toolbar deletes depend on the column layout that LectureMessages builds. Each toolbar action
''' that changes data reloads the lists afterwards.
''' </summary>
Friend Class FrmMessages
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Extra clause added inside the parentheses of every received-message query and delete. It is
	''' empty unless the fifth character of DroitsTLBPieces is "1", so it must be set before
	''' LectureMessages first runs.
	''' </summary>
	Dim vReqRecu As String

	Private Sub FrmMessages_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Text = LireChaine(404) '"Gestion des messages..."
		
		TabPage1.Text = LireChaine(405) '"Réception"
		TabPage2.Text = LireChaine(406) '"Emission"
		' The positions 0, 2, 4, 6 and 8 passed here are the same item indexes that
		' tlbmess_ButtonClick dispatches on.
		Obj_Res_AdStocks.InitToolStrip(TlbMess, 5, New Short() {0, 2, 4, 6, 8}, New Short() {30, 23, 58, 26, 27}, New Short() {75, 18, 72, 21, 22})
		
		' Without the right flag, items 0 to 7 are hidden, which removes create, delete, purge and
		' print and leaves only item 8 (exit).
		If Mid(DroitsTLBInformations, 2, 1) <> "1" Then
			Dim i As Short
			For i = 0 To 7
				TlbMess.Items(i).Visible = False
			Next 
		End If
		
		LblMess0.Text = LireChaine(407) '"Emetteur : "
		LblMess1.Text = LireChaine(2) '"Message : "
		LblMess2.Text = LireChaine(408) '"Destinataire(s) : "
		LblMess3.Text = LireChaine(2) '"Message : "
		
		LstvRecus.Columns(0).Text = LireChaine(183) '"Priorité"
		LstvRecus.Columns(1).Text = LireChaine(248) '"Date inst."
		LstvRecus.Columns(2).Text = LireChaine(407) '"Emetteur"
		LstvEmis.Columns(0).Text = LireChaine(183) '"Priorité"
		LstvEmis.Columns(1).Text = LireChaine(248) '"Date inst."
		
		vReqRecu = ""
		' The clause begins with " or " so it fits after the desti test, e.g. (desti='NAME
		' FIRSTNAME' or priorite = -1 ).
		If Mid(DroitsTLBPieces, 5, 1) = "1" Then
			vReqRecu = " or priorite = -1 " 'Responsable
		End If
		
		LectureMessages()
	End Sub
	
	
	Private Sub LectureMessages()
		Dim Ind As Integer
        Dim rstMess, rstDates As DataSet
        ' Received rows are those addressed to "name firstname" or matched by vReqRecu, ordered by
        ' priority and then newest date first.
        OuvrirDataSet("select priorite,date_emis,emetteur,etat_mess from messages where (desti=" & FcStr(vgNomUtil & " " & vgPrenomUtil) & vReqRecu & ") order by priorite,date_emis desc", rstMess)
		LstvRecus.Items.Clear()
		For Ind = 0 To rstMess.Tables(0).Rows.Count - 1
            ' Column 0 holds the priority, subitem 1 the date (empty when null) and subitem 2 the
            ' sender. Each branch either updates or inserts the subitem, so these positions stay
            ' fixed for the code that reads them back.
            Dim II As ListViewItem = LstvRecus.Items.Add(rstMess.Tables(0).Rows(Ind).Item(0))
            If IsDBNull(rstMess.Tables(0).Rows(Ind).Item(1)) Then
                If II.SubItems.Count > 1 Then
                    II.SubItems(1).Text = ""
                Else
                    II.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, ""))
                End If
            Else
                If II.SubItems.Count > 1 Then
                    II.SubItems(1).Text = AfficheDate(1, rstMess.Tables(0).Rows(Ind).Item(1))
                Else
                    II.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, AfficheDate(1, rstMess.Tables(0).Rows(Ind).Item(1))))
                End If
            End If
            If II.SubItems.Count > 2 Then
                II.SubItems(2).Text = rstMess.Tables(0).Rows(Ind).Item(2)
            Else
                II.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rstMess.Tables(0).Rows(Ind).Item(2)))
            End If
            ' Unread rows are painted red, and AfficheDonnee turns them black once they are marked
            ' read.
            If rstMess.Tables(0).Rows(Ind).Item(3) = 0 Then 'Message non lu
                II.ForeColor = Color.Red
            End If
        Next Ind
		rstMess.Dispose()
		' Only the active tab's detail pane is filled; an empty list clears all four text boxes
		' instead.
		If TabCMessages.SelectedIndex = 0 Then
			If LstvRecus.Items.Count > 0 Then
				LstvRecus.FocusedItem = LstvRecus.Items(0)
				AfficheDonnee(0)
			Else
				EffaceEcran()
			End If
		End If
		
		' Sent messages are grouped by distinct priority and date, so one list entry stands for a
		' message sent to several recipients.
		OuvrirDataSet("select distinct priorite,date_emis from messages where emetteur = " & FcStr(vgNomUtil & " " & vgPrenomUtil) & " order by priorite", rstDates)
		RemplirLstV(LstvEmis, rstDates, 2, New Short() {0, 1}, New Char() {"S"c, "H"c})
		
		If TabCMessages.SelectedIndex = 1 Then
			If LstvEmis.Items.Count > 0 Then
				LstvEmis.FocusedItem = LstvEmis.Items(0)
				AfficheDonnee(1)
			Else
				EffaceEcran()
			End If
		End If
	
	    rstDates.Dispose()
	End Sub
	
	
	Private Sub EffaceEcran()
		TxtMess0.Text = ""
		TxtMess1.Text = ""
		TxtMess2.Text = ""
		TxtMess3.Text = ""
	End Sub
	
	
	''' <summary>
	''' Index 0 shows the focused received message and index 1 the focused sent one; the matching
	''' list must have a focused item.
	''' </summary>
	Private Sub AfficheDonnee(ByVal Index As Short)
        Dim i As Integer
        Dim Tbmess As DataSet
        If Index = 0 Then
            ' The row key is rebuilt from the list texts, with the displayed date converted back
            ' through FcDate; only the first matching row is displayed.
            OuvrirDataSet("select emetteur,message,etat_mess from messages where (desti = " & FcStr(vgNomUtil & " " & vgPrenomUtil) & vReqRecu & ") and priorite = " & LstvRecus.FocusedItem.Text & " and date_emis = " & FcDate(2, LstvRecus.FocusedItem.SubItems(1).Text) & " and emetteur = " & FcStr(LstvRecus.FocusedItem.SubItems(2).Text), Tbmess)
            
            TxtMess0.Text = Tbmess.Tables(0).Rows(0).Item(0)
            TxtMess1.Text = AfficheStr(Tbmess.Tables(0).Rows(0).Item(1))
            ' Opening an unread message sets etat_mess to 1 on every row with the same key, then
            ' recolours the list entry.
            If Tbmess.Tables(0).Rows(0).Item(2) = 0 Then 'Message non lu
                Call ExecuteSQL("update messages set etat_mess=1 where (desti = " & FcStr(vgNomUtil & " " & vgPrenomUtil) & vReqRecu & ") and priorite = " & LstvRecus.FocusedItem.Text & " and date_emis = " & FcDate(2, LstvRecus.FocusedItem.SubItems(1).Text) & " and emetteur = " & FcStr(LstvRecus.FocusedItem.SubItems(2).Text))
                LstvRecus.FocusedItem.ForeColor = Color.Black
            End If
        Else
            TxtMess2.Text = ""
            ' All rows for this priority and date share one text, taken from the first row, while
            ' their recipients are joined with ";". For example, recipients A and B give "A;B;".
            OuvrirDataSet("select desti,message from messages where emetteur = " & FcStr(vgNomUtil & " " & vgPrenomUtil) & " and priorite = " & LstvEmis.FocusedItem.Text & " and date_emis = " & FcDate(2, LstvEmis.FocusedItem.SubItems(1).Text), Tbmess)
            TxtMess3.Text = AfficheStr(Tbmess.Tables(0).Rows(0).Item(1))
            For i = 0 To Tbmess.Tables(0).Rows.Count - 1
                TxtMess2.Text = TxtMess2.Text & Tbmess.Tables(0).Rows(i).Item(0) & ";"
            Next i
        End If
        Tbmess.Dispose()
    End Sub
	
	
	Private Sub tlbmess_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbMess_Button1.Click, _TlbMess_Button2.Click, _TlbMess_Button3.Click, _TlbMess_Button4.Click, _TlbMess_Button5.Click, _TlbMess_Button6.Click, _TlbMess_Button7.Click, _TlbMess_Button8.Click, _TlbMess_Button9.Click
		' The clicked item's position selects the action; positions other than 0, 2, 4, 6 and 8 do
		' nothing.
		Dim Index As Short = TlbMess.Items.IndexOf(eventSender)
		
		Select Case Index
			Case 0 'Creation
				Dim f As New FrmCreaMess
				f.ShowDialog()
				f.Dispose()
                ' RetourValide is read after the dialog closes, and the lists reload only when it
                ' is set.
                If RetourValide Then
                    LectureMessages()
                End If
            Case 2 'Suppression
                If Obj_Res_AdStocks.Dialogue(23, 46, "", "", "", "") Then
                    ' The error handler is set only in this branch, so only a failing delete or
                    ' reload reaches Erreur.
                    On Error GoTo Erreur
                    If TabCMessages.SelectedIndex = 0 Then
                        ExecuteSQL("delete from messages where (desti=" & FcStr(vgNomUtil & " " & vgPrenomUtil) & vReqRecu & ") and priorite=" & LstvRecus.FocusedItem.Text & " and date_emis=" & FcDate(2, LstvRecus.FocusedItem.SubItems(1).Text) & " and emetteur = " & FcStr(LstvRecus.FocusedItem.SubItems(2).Text))
                    Else
                        ' The sent-tab key has no sender or recipient, so this removes the copy
                        ' sent to every recipient.
                        ExecuteSQL("delete from messages where emetteur=" & FcStr(vgNomUtil & " " & vgPrenomUtil) & " and priorite=" & LstvEmis.FocusedItem.Text & " and date_emis=" & FcDate(2, LstvEmis.FocusedItem.SubItems(1).Text))
                    End If
                    LectureMessages()
                End If
            Case 4 'Purge
                Dim f As New FrmLectDate
                f.LblVDate.Text = LireChaine(401) 'Purge au : 
                If TabCMessages.SelectedIndex = 0 Then
                    ' The out-of-limits option appears only on the received tab.
                    f.chklimite.Visible = True
                    f.chklimite.Text = LireChaine(537) 'Hors Limites
                End If
                f.TxtVDate.Text = Today
                f.ShowDialog()
                If RetourValide Then
                    If TabCMessages.SelectedIndex = 1 Then
                        ' Removes everything this user sent on or before the chosen date.
                        ExecuteSQL("delete from messages where emetteur=" & FcStr(vgNomUtil & " " & vgPrenomUtil) & " and date_emis <= " & FcDate(2, f.TxtVDate.Text))
                    Else
                        ' When the option is checked, every priority -1 message up to the date is
                        ' removed, whatever its recipient; otherwise only the user's received
                        ' messages (plus vReqRecu) are removed.
                        If f.chklimite.CheckState = CheckState.Checked Then
                            ExecuteSQL("delete from messages where priorite= -1 and date_emis <= " & FcDate(2, f.TxtVDate.Text))
                        Else
                            ExecuteSQL("delete from messages where (desti=" & FcStr(vgNomUtil & " " & vgPrenomUtil) & vReqRecu & ") and date_emis <= " & FcDate(2, f.TxtVDate.Text))
                       End If
                    End If
                    LectureMessages()
                End If
                f.Close()
                f.Dispose()
            Case 6 'Impression
                ' Printing needs vgUtilImprime = 1 and, on the received tab, a focused item,
                ' because its date feeds the short filter.
                If vgUtilImprime = 1 AndAlso Not (TabCMessages.SelectedIndex = 0 AndAlso LstvRecus.FocusedItem Is Nothing) Then 'L'utilisateur est-il autorisé à imprimer ?
                    ObjImpression.IdFonction = 21
					If TabCMessages.SelectedIndex = 0 Then
						' The short filter limits output to the focused message's date, written as
						' yyyy,MM,dd inside date(...). The long filter covers all received
						' messages; neither filter includes vReqRecu.
						ObjImpression.ParamCourt = "({messages.desti} = """ & vgNomUtil & " " & vgPrenomUtil & """ AND {messages.date_emis} = date(""" & Format(CDate(LstvRecus.FocusedItem.SubItems(1).Text), "yyyy,MM,dd") & """))"
						ObjImpression.ParamLong = "({messages.desti} = """ & vgNomUtil & " " & vgPrenomUtil & """)"
					Else
						ObjImpression.ParamCourt = "({messages.emetteur} = """ & vgNomUtil & " " & vgPrenomUtil & """)"
						ObjImpression.ParamLong = "({messages.emetteur} = """ & vgNomUtil & " " & vgPrenomUtil & """)"
					End If
					ObjImpression.Titre = LireChaine(409) 'Impression des messages
					ObjImpression.Imprime()
				End If
			Case 8 'Sortie
				Me.Close()
		End Select
		' Keeps normal flow from falling into the error label.
		Exit Sub
Erreur: 
		Obj_Res_AdStocks.Message(73, "")
	End Sub
	
	
	Private Sub LstvRecus_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LstvRecus.ColumnClick
		' Create an instance of a ListView column sorter and assign it
		' to the ListView control.
		Dim lvwColumnSorter As New ListViewItemComparer(e.Column)
		
		' iColMemoTri flips between 0 and 1 on each header click and is shared with LstvEmis, so
		' the sort direction alternates across both lists.
		If iColMemoTri = 0 Then
			iColMemoTri = 1
		Else
			iColMemoTri = 0
		End If
		
		lvwColumnSorter.OrdreTri = iColMemoTri
		
		' Assigning a sorter makes the ListView re-sort at once using the clicked column.
		sender.ListViewItemSorter = lvwColumnSorter
	End Sub
	
	Private Sub LstvEmis_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LstvEmis.ColumnClick
		' Create an instance of a ListView column sorter and assign it
		' to the ListView control.
		Dim lvwColumnSorter As New ListViewItemComparer(e.Column)
		
		If iColMemoTri = 0 Then
			iColMemoTri = 1
		Else
			iColMemoTri = 0
		End If
		
		lvwColumnSorter.OrdreTri = iColMemoTri
		
		sender.ListViewItemSorter = lvwColumnSorter
	End Sub
	
    Private Sub LstvEmis_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles LstvEmis.ItemSelectionChanged
        ' The event also fires on deselection, and only a selection reloads the pane from the
        ' focused item.
        If e.IsSelected Then
            AfficheDonnee(1)
        End If
    End Sub

    Private Sub LstvRecus_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles LstvRecus.ItemSelectionChanged
        If e.IsSelected Then
            AfficheDonnee(0)
        End If
    End Sub
End Class
