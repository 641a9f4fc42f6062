''' <summary>
''' Shows a read-only summary of counts when the form loads. Captions come from numbered strings via
''' LireChaine and the toolbar is set up through Obj_Res_AdStocks. Six count queries then run one
''' after another through the same RsEtats variable. Each count is written into its own text box,
''' and a nonzero count is highlighted in red. The single toolbar button closes the form.
''' </summary>
Friend Class FrmEtats
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Each block follows the same pattern: query, guard on rows, show the count, colour it,
	''' dispose. Adding a counter means copying a whole block.
	''' </summary>
	Private Sub FrmEtats_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim RsEtats As DataSet
		
		Me.Text = LireChaine(693)
		
		Obj_Res_AdStocks.InitToolStrip(Me.TlbEtats, 1, (New Short(0) {}), (New Short(0) {27}), (New Short(0) {22}))
		LblEtats0.Text = LireChaine(699)
		LblEtats1.Text = LireChaine(545)
		LblEtats2.Text = LireChaine(700)
		LblEtats3.Text = LireChaine(701)
		LblEtats4.Text = LireChaine(702)
		LblEtats5.Text = LireChaine(603)
		
		' Today is formatted by FcDate and concatenated into the SQL text, so open orders whose
		' dlivrdem is before today are counted.
		OuvrirDataSet("select count(n_cde) from commandes where etat_cde<>5 and etat_cde<>0 and dlivrdem <" & FcDate(1, Today), RsEtats)
		' If the result has no rows, the text box keeps its designer text and colour.
		If RsEtats.Tables(0).Rows.Count > 0 Then
			TxtEtats0.Text = CStr(RsEtats.Tables(0).Rows(0).Item(0))
			' The test compares the text, so only a count shown exactly as "0" stays in the
			' default colour.
			If TxtEtats0.Text <> "0" Then TxtEtats0.ForeColor = System.Drawing.Color.Red
		End If
		' The DataSet is disposed before RsEtats is passed to the next OuvrirDataSet call.
		RsEtats.Dispose()
		
		OuvrirDataSet("select count(id_cptimp) from budgets_cdes where etat_bud=1 and val_dep > val_prev", RsEtats)
		If RsEtats.Tables(0).Rows.Count > 0 Then
			TxtEtats1.Text = CStr(RsEtats.Tables(0).Rows(0).Item(0))
			If TxtEtats1.Text <> "0" Then TxtEtats1.ForeColor = System.Drawing.Color.Red
		End If
		RsEtats.Dispose()
		
		OuvrirDataSet("select count(id_piece) from pieces where qt_da>0", RsEtats)
		If RsEtats.Tables(0).Rows.Count > 0 Then
			TxtEtats2.Text = CStr(RsEtats.Tables(0).Rows(0).Item(0))
			If TxtEtats2.Text <> "0" Then TxtEtats2.ForeColor = System.Drawing.Color.Red
		End If
		RsEtats.Dispose()
		
		OuvrirDataSet("select count(id_piece) from dempieces where qte > qt_cde", RsEtats)
		If RsEtats.Tables(0).Rows.Count > 0 Then
			TxtEtats3.Text = CStr(RsEtats.Tables(0).Rows(0).Item(0))
			If TxtEtats3.Text <> "0" Then TxtEtats3.ForeColor = System.Drawing.Color.Red
		End If
		RsEtats.Dispose()
		
		OuvrirDataSet("select count(dh_sortie) from pieces_sorties", RsEtats)
		If RsEtats.Tables(0).Rows.Count > 0 Then
			TxtEtats4.Text = CStr(RsEtats.Tables(0).Rows(0).Item(0))
			If TxtEtats4.Text <> "0" Then TxtEtats4.ForeColor = System.Drawing.Color.Red
		End If
		RsEtats.Dispose()

		OuvrirDataSet("select count(num_ds) from ds where etat=1", RsEtats)
		If RsEtats.Tables(0).Rows.Count > 0 Then
			TxtEtats5.Text = CStr(RsEtats.Tables(0).Rows(0).Item(0))
			If TxtEtats5.Text <> "0" Then TxtEtats5.ForeColor = System.Drawing.Color.Red
		End If
		RsEtats.Dispose()
	End Sub
	
	''' <summary>
	''' Only _TlbEtats_Button1 is wired to this handler, so any click on it closes the form.
	''' </summary>
	Private Sub TlbEtats_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbEtats_Button1.Click
		Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
		Me.Close()
	End Sub
End Class
