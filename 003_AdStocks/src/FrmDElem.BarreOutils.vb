' Runs the toolbar and date fields of a form that browses and edits records of one reference-data
' kind, selected by the number in NumDElem. The first or third toolbar button starts editing. It
' locks the toolbar and list, shows CmdVA0 and CmdVA1, enables the frame for the current kind, and
' stores its key in ValCle. The fifth button deletes the shown record after a confirmation and
' reloads through LectureDE. The seventh closes the form. CmdVA1 ends editing and restores
' browsing. The two date boxes hand their events to shared date-field helpers.
Option Strict Off
Option Explicit On
Partial Friend Class FrmDElem
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region 
	
	''' <summary>
	''' One handler serves all seven toolbar buttons. The item's position in its owner's Items
	''' collection picks the action, so reordering toolbar items changes what each button does.
	''' </summary>
	Private Sub TlbDElem_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbDElem_Button1.Click, _TlbDElem_Button2.Click, _TlbDElem_Button3.Click, _TlbDElem_Button4.Click, _TlbDElem_Button5.Click, _TlbDElem_Button6.Click, _TlbDElem_Button7.Click
		Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
		' The position is made 1-based: the first item (index 0) gives 1, the fifth gives 5.
		' Positions 2, 4 and 6 match no case and do nothing.
		Select Case Button.Owner.Items.IndexOf(Button) + 1
            Case 1, 3
                ' The toolbar and list stay disabled until CmdVA1 re-enables them, so no other
                ' action or selection can start during the edit.
                TlbDElem.Enabled = False
                LstDElem.Enabled = False
                CmdVA0.Visible = True
                CmdVA1.Visible = True
                ' Only the first button clears the screen. The third keeps the displayed values.
                If Button.Owner.Items.IndexOf(Button) = 0 Then EffaceEcran()
                ' This stores the zero-based index, so the value is 0 for the first button and 2
                ' for the third. The test for 2 in the kind-25 branch relies on this.
                NumActionEnCours = Button.Owner.Items.IndexOf(Button)
                ' Each kind maps to one frame and the text box holding its key. ValCle keeps that
                ' key as it was before editing. Kinds not listed here, such as 6 or 26, enable no
                ' frame.
                Select Case NumDElem
                    Case 2, 3
                        FraDelem1.Enabled = True
                        TxtDElem1.Focus()
                        ValCle = TxtDElem1.Text
                    Case 4
                        FraDelem2.Enabled = True
                        TxtDElem3.Focus()
                        ValCle = TxtDElem3.Text
                    Case 5
                        FraDelem3.Enabled = True
                        TxtDElem5.Focus()
                        ValCle = TxtDElem5.Text
                    Case 7, 21
                        FraDelem4.Enabled = True
                        TxtDElem7.Focus()
                        ValCle = TxtDElem7.Text
                    Case 8
                        FraDelem5.Enabled = True
                        TxtDElem9.Focus()
                        ValCle = TxtDElem9.Text
                    Case 9
                        FraDelem6.Enabled = True
                        TxtDElem11.Focus()
                        ValCle = TxtDElem11.Text
                    Case 20
                        FraDelem12.Enabled = True
                        TxtDElem23.Focus()
                        ValCle = TxtDElem23.Text
                    Case 22
                        FraDelem13.Enabled = True
                        TxtDElem25.Focus()
                        ValCle = TxtDElem25.Text
                    Case 23, 24
                        FraDelem14.Enabled = True
                        TxtDElem27.Focus()
                        ValCle = TxtDElem27.Text
                    Case 25
                        FraDelem16.Enabled = True
                        TxtDElem37.Focus()
                        ' For kind 25, the key is the text plus two dates. They are read only for
                        ' the third button. CDate throws if either box does not hold a valid date.
                        If NumActionEnCours = 2 Then
                            ValCle = TxtDElem37.Text
                            vDateInf = CDate(TxtDElem38.Text)
                            vDateSup = CDate(TxtDElem39.Text)
                        End If
                    Case 27
                        FraDelem8.Enabled = True
                        TxtDElem40.Focus()
                        ValCle = TxtDElem40.Text
                End Select
            Case 5
                ' Nothing is deleted unless the dialog returns True.
                If Obj_Res_AdStocks.Dialogue(23, 46, "", "", "", "") Then
                    If NumDElem = 8 Then
                        ' Kind 8 runs its two statements in one transaction: the update clears
                        ' references in pieces before the delete. vgBoolCalcEcrPiece is set only
                        ' after the commit succeeds.
                        vgTransaction = vgConnexion.BeginTransaction
                        Try
                            ExecuteSQL("update pieces set id_freq=null where id_freq=" & FcStr(TxtDElem9.Text))
                            ExecuteSQL("delete from frequences where id_freq=" & FcStr(TxtDElem9.Text))
                            vgTransaction.Commit()
                            vgBoolCalcEcrPiece = True
                        Catch
                            ' On failure the transaction is rolled back and a message is shown.
                            ' Exit Select then skips the reload by LectureDE.
                            vgTransaction.Rollback()
                            Obj_Res_AdStocks.Message(73, "")
                            Exit Select
                        End Try
                    Else
                        ' The other kinds run without an explicit transaction. Where there are two
                        ' statements, the first update sets referencing columns to null, then the
                        ' row itself is deleted. Any exception shows message 73 and skips the
                        ' reload.
                        Try
                            Select Case NumDElem
                                Case 2
                                    ExecuteSQL("delete from ccbs where id_ccbs=" & FcStr(TxtDElem1.Text))
                                Case 3
                                    ExecuteSQL("update elements set id_section=null where id_section=" & FcStr(TxtDElem1.Text))
                                    ExecuteSQL("delete from sections where id_section=" & FcStr(TxtDElem1.Text))
                                Case 4
                                    ExecuteSQL("delete from metiers_tiers where id_mt=" & FcStr(TxtDElem3.Text))
                                Case 5
                                    ' A currency equal to vgDevise is refused. Exit Sub leaves the
                                    ' handler, so the list is not reloaded.
                                    If TxtDElem5.Text <> vgDevise Then
                                        ExecuteSQL("delete from devises where id_devise=" & FcStr(TxtDElem5.Text))
                                        ' Catalogue rows in the removed currency are deleted along
                                        ' with it.
                                        ExecuteSQL("delete from catalogues where devise=" & FcStr(TxtDElem5.Text))
                                    Else
                                        Obj_Res_AdStocks.Message(73, "")
                                        Exit Sub
                                    End If
                                Case 7, 21
                                    ExecuteSQL("delete from tiers where id_tiers=" & FcStr(TxtDElem7.Text))
                                Case 9
                                    ExecuteSQL("update catalogues set id_unite=null where id_unite=" & FcStr(TxtDElem11.Text))
                                    ExecuteSQL("delete from u_stocks where id_unit=" & FcStr(TxtDElem11.Text))
                                Case 20
                                    ExecuteSQL("update magasins set id_zmag=null where id_zmag=" & FcStr(TxtDElem23.Text))
                                    ExecuteSQL("delete from zmag where id_zmag=" & FcStr(TxtDElem23.Text))
                                Case 22
                                    ExecuteSQL("update commandes set id_cc=null where id_cc=" & FcStr(TxtDElem25.Text))
                                    ExecuteSQL("delete from centre_charge where id_cc=" & FcStr(TxtDElem25.Text))
                                Case 23
                                    ExecuteSQL("update commandes set id_adrfact=null where id_adrfact=" & FcStr(TxtDElem27.Text))
                                    ExecuteSQL("delete from adr_fact where id_adrfact=" & FcStr(TxtDElem27.Text))
                                Case 24
                                    ExecuteSQL("update commandes set id_adrlivr=null where id_adrlivr=" & FcStr(TxtDElem27.Text))
                                    ExecuteSQL("delete from adr_livr where id_adrlivr=" & FcStr(TxtDElem27.Text))
                                Case 25
                                    ' Budget rows are matched on the id plus both bounding dates,
                                    ' each formatted by FcDate.
                                    ExecuteSQL("delete from budgets_cdes where id_cptimp=" & FcStr(TxtDElem37.Text) & " and date_inf=" & FcDate(1, TxtDElem38.Text) & " and date_sup=" & FcDate(1, TxtDElem39.Text))
                                Case 27
                                    ExecuteSQL("delete from matieres where id_matiere=" & FcStr(TxtDElem40.Text))
                                ' Kinds 6 and 26 have no delete statements but still reach the
                                ' reload. Kind 8 never arrives here because the branch above
                                ' handles it.
                                Case 6
                                Case 8
                                Case 26
                            End Select
                        Catch
                            Obj_Res_AdStocks.Message(73, "")
                            Exit Select
                        End Try
                    End If
                    ' The list is reloaded after every confirmed deletion that did not fail.
                    LectureDE()
                End If

            Case 7
                ' The dataset is released only if it was ever created, and then the form closes.
                If Not IsNothing(oDatasetDElem) Then oDatasetDElem.Dispose()
                Me.Close()
		End Select
	End Sub
	
	''' <summary>
	''' Only the two budget date boxes use these handlers. They pass the box to shared date-field
	''' routines.
	''' </summary>
	Private Sub TxtDElem_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDElem38.TextChanged, TxtDElem39.TextChanged
        Dim TxtDElem As System.Windows.Forms.TextBox = CType(eventSender, System.Windows.Forms.TextBox)
        ChangeChampDate(TxtDElem)
	End Sub
	
	Private Sub TxtDElem_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDElem38.DoubleClick, TxtDElem39.DoubleClick
        Dim TxtDElem As System.Windows.Forms.TextBox = CType(eventSender, System.Windows.Forms.TextBox)
        DoubleClicChampDate(TxtDElem)
	End Sub
	
	Private Sub TxtDElem_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDElem38.Leave, TxtDElem39.Leave
        Dim TxtDElem As System.Windows.Forms.TextBox = CType(eventSender, System.Windows.Forms.TextBox)
        QuitteChampDate(TxtDElem)
	End Sub
	
	''' <summary>
	''' Returns the form from editing to browsing. The frame for each kind here matches the one in
	''' TlbDElem_ButtonClick, so a new kind must be added in both places.
	''' </summary>
	Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
		' This assumes oDatasetDElem has been filled. With rows, AfficheDonnee redisplays the
		' current record and the list becomes usable. With no rows, the screen is cleared and the
		' list stays disabled.
		If oDatasetDElem.Tables(0).Rows.Count <> 0 Then
			AfficheDonnee()
            LstDElem.Enabled = True
        Else
			EffaceEcran()
            LstDElem.Enabled = False
        End If
		' Hiding both buttons and re-enabling the toolbar below undoes what buttons 1 and 3 set
		' up.
		CmdVA0.Visible = False
		CmdVA1.Visible = False
        Select Case NumDElem
            Case 2, 3
                FraDelem1.Enabled = False
            Case 4
                FraDelem2.Enabled = False
            Case 5
                FraDelem3.Enabled = False
            Case 7, 21
                FraDelem4.Enabled = False
            Case 8
                FraDelem5.Enabled = False
            Case 9
                FraDelem6.Enabled = False
            Case 20
                FraDelem12.Enabled = False
            Case 22
                FraDelem13.Enabled = False
            Case 23, 24
                FraDelem14.Enabled = False
            Case 25
                FraDelem16.Enabled = False
            Case 27
                FraDelem8.Enabled = False
        End Select
		TlbDElem.Enabled = True
	End Sub
	
End Class
