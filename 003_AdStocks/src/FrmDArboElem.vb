Option Strict Off
Option Explicit On
''' <summary>
''' Maintenance dialog that shows a two-level tree of groups and their sub-elements for one of four
''' modes chosen by the shared NumDElem value (1, 6, 10 or 19), and writes each create, edit or
''' delete straight to the database. The node name carries the keys, "K1"+group code for a group and
''' "K2"+group node name+sub-element code for a sub-element, and every helper below reads codes back
''' out of that name.
''' </summary>
Friend Class FrmDArboElem
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Toolbar index (0, 2 or 4) of the edit started in TlbDElem_ButtonClick; CmdVa0_Click reads it
	''' with ActionSurGroupe to choose between insert and update.
	''' </summary>
	Dim NumActionEnCours As Short
	''' <summary>
	''' Node last shown by AfficheApresSelection or created by CmdVa0_Click; edit, delete and cancel
	''' all act on it, so it must be set before those buttons are used.
	''' </summary>
	Dim NodeEnCours As System.Windows.Forms.TreeNode
	''' <summary>
	''' True when the pending edit targets a group row rather than a sub-element row.
	''' </summary>
	Dim ActionSurGroupe As Boolean
	
	''' <summary>
	''' Opens a second, modal copy of this form in imputation mode so the user can pick an account
	''' for the current part family.
	''' </summary>
	Private Sub CmdFam_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFam.Click
		Dim EcrFam As FrmDArboElem
		
		' NumDElem is shared and the nested form's Load reads it, so it must be switched to 19
		' before ShowDialog and set back to 6 afterwards, or this form's later calls would run in
		' the wrong mode.
		NumDElem = 19
		' With SelectGroupe False the nested form shows its choice frame only for a leaf, so only
		' an account code can come back.
		SelectGroupe = False
		EcrFam = New FrmDArboElem
		EcrFam.ShowDialog()
		' RetourValide is set by the nested form's Return button from its choice frame's
		' visibility; LblChoix1 then holds the chosen leaf code.
		If RetourValide Then
			TxtDElem2.Text = EcrFam.LblChoix1.Text
		Else
			TxtDElem2.Text = ""
		End If
		EcrFam.Close()
		EcrFam.Dispose()
		NumDElem = 6
	End Sub
	
	Private Sub FrmDArboElem_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim ITlb As Short
		Dim i As Short
		Dim Titre As Short
		
		' Lecture des diffèrentes chaines dans le fichier des resources
		
		'Boutons Valider / Abandonner
		Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
		FraChoix.Text = LireChaine(74) 'Choix ...
		LblDElem0.Text = LireChaine(28) 'Code
		LblDElem1.Text = LireChaine(29) 'Désignation
		' Each mode gets a window title plus two string ids, Titre and ITlb, that are passed to
		' the toolbar set-up below.
		If NumDElem = 1 Then
			Me.Text = LireChaine(70) 'Arborescence des éléments variables
			Titre = 615 'Abandon de création d'élement variable
			ITlb = 616 'Supprimer un élement variable
		ElseIf NumDElem = 6 Then 
			Me.Text = LireChaine(110) 'Arborescence des pièces
			Titre = 617 'Abandon de création de pièce
			ITlb = 618 'Supprimer une pièce
			LblDElem2.Text = LireChaine(489) 'Famille de pièce
		ElseIf NumDElem = 10 Then 
			Me.Text = LireChaine(138) 'Arborescence des adresses de stockage
			Titre = 71 'Abandon de création d'adresse de stockage
			ITlb = 275 'supprimer une adresse de stockage
		ElseIf NumDElem = 19 Then 
			Me.Text = LireChaine(260) 'Arborescence des imputations
			Titre = 828 'Abandon de création de compte d'imputation
			ITlb = 619 'supprimer un compte d'imputation
		End If
		
		' Image indexes follow the Add order: 0 and 1 are set on group nodes and 2 on sub-element
		' nodes.
		ImlDArbo.Images.Add(Obj_Res_AdStocks.LireResIcone((6)))
		ImlDArbo.Images.Add(Obj_Res_AdStocks.LireResIcone((7)))
		ImlDArbo.Images.Add(Obj_Res_AdStocks.LireResIcone((8)))
		TRVDArbo.ImageList = ImlDArbo
		
		'Barre d'outils
		Obj_Res_AdStocks.InitToolStrip(TlbDElem, 5, New Short(){0, 2, 4, 6, 8}, New Short(){20, 21, 22, 23, 27}, New Short(){Titre, ITlb, 17, 18, 22})
		
		' Hiding items 0 to 7 leaves only item 8, the Return button, so the form stays usable for
		' lookup.
		If Mid(DroitsTLBEnvi, 1, 1) <> "1" Then 'Si codage erroné dans la tables des tlb
			For i = 0 To 7
				TlbDElem.Items.Item(i).Visible = False
			Next i
		End If
		
		' The tree must be filled after the image list is attached so node image indexes resolve.
		CreationRecord()
	End Sub
	
	''' <summary>
	''' Fills the tree from a LEFT OUTER JOIN of the mode's group table with its element table,
	''' ordered by group code and then element code. A group with no elements comes back as one row
	''' whose element columns are null.
	''' </summary>
	Private Sub CreationRecord()
		Dim SsEnsDatas As DataSet
		Dim i As Integer
		
		Dim DerGroup As String
		Dim NewGroup As System.Windows.Forms.TreeNode
		Dim newNode As System.Windows.Forms.TreeNode
		
		' DerGroup holds the last group code seen; because rows are sorted by group, a new root
		' node is added only when the code changes. It starts empty so the first row always opens
		' a group.
		DerGroup = ""
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		' BeginUpdate/EndUpdate stop the tree repainting for every node added.
		TRVDArbo.BeginUpdate()
		
		Select Case NumDElem
			Case 1
				OuvrirDataSet("select gr_felem.id_grpfam,des_grpfam,id_felem,des_felem from gr_felem left outer join felem on gr_felem.id_grpfam=felem.id_grpfam order by gr_felem.id_grpfam,id_felem", SsEnsDatas)
				For i = 0 To SsEnsDatas.Tables(0).Rows.Count - 1
					If DerGroup <> SsEnsDatas.Tables(0).Rows(i).Item(0) Then 
						' For group "G01" named "Vis", the node key is "K1G01" and its text is
						' "G01 - Vis".
						NewGroup = TRVDArbo.Nodes.Add("K1" & SsEnsDatas.Tables(0).Rows(i).Item(0), SsEnsDatas.Tables(0).Rows(i).Item(0) & " - " & SsEnsDatas.Tables(0).Rows(i).Item(1))
						NewGroup.ImageIndex = 0
						NewGroup.SelectedImageIndex = 0
						DerGroup = SsEnsDatas.Tables(0).Rows(i).Item(0)
					End If
					' A null element column means the group has no elements, so the group gets
					' image 1 instead of 0 and no child is added.
					If Not IsDBNull(SsEnsDatas.Tables(0).Rows(i).Item(2)) Then 
						' The child key embeds the parent key, e.g. "K2" & "K1G01" & "P5" gives
						' "K2K1G01P5", which ExtCodeNiv2 later splits by the parent name's length.
						newNode = TRVDArbo.Nodes.Find(NewGroup.Name, True)(0).Nodes.Add("K2" & NewGroup.Name & SsEnsDatas.Tables(0).Rows(i).Item(2), SsEnsDatas.Tables(0).Rows(i).Item(2) & " - " & SsEnsDatas.Tables(0).Rows(i).Item(3), 2, 2)
					Else
						NewGroup.ImageIndex = 1
						NewGroup.SelectedImageIndex = 1
					End If
				Next i 
				SsEnsDatas.Dispose()
				
			Case 6
				OuvrirDataSet("select grf_pieces.id_grfp,des_grfp,id_fp,lib_fp from grf_pieces left outer join fpieces on grf_pieces.id_grfp=fpieces.id_grfp order by grf_pieces.id_grfp,id_fp", SsEnsDatas)
				For i = 0 To SsEnsDatas.Tables(0).Rows.Count - 1
					If DerGroup <> SsEnsDatas.Tables(0).Rows(i).Item(0) Then 
						NewGroup = TRVDArbo.Nodes.Add("K1" & SsEnsDatas.Tables(0).Rows(i).Item(0), SsEnsDatas.Tables(0).Rows(i).Item(0) & " - " & SsEnsDatas.Tables(0).Rows(i).Item(1))
						NewGroup.ImageIndex = 0
						NewGroup.SelectedImageIndex = 0
						DerGroup = SsEnsDatas.Tables(0).Rows(i).Item(0)
					End If
					If Not IsDBNull(SsEnsDatas.Tables(0).Rows(i).Item(2)) Then 
						newNode = TRVDArbo.Nodes.Find(NewGroup.Name, True)(0).Nodes.Add("K2" & NewGroup.Name & SsEnsDatas.Tables(0).Rows(i).Item(2), SsEnsDatas.Tables(0).Rows(i).Item(2) & " - " & SsEnsDatas.Tables(0).Rows(i).Item(3), 2, 2)
					Else
						NewGroup.ImageIndex = 1
						NewGroup.SelectedImageIndex = 1
					End If
				Next i 
				SsEnsDatas.Dispose()
				
			Case 10
				OuvrirDataSet("select magasins.id_mag,lib_mag,id_adr,des_adr from magasins left outer join ad_stockage on magasins.id_mag=ad_stockage.id_mag order by magasins.id_mag,id_adr", SsEnsDatas)
				For i = 0 To SsEnsDatas.Tables(0).Rows.Count - 1
					If DerGroup <> SsEnsDatas.Tables(0).Rows(i).Item(0) Then 
						NewGroup = TRVDArbo.Nodes.Add("K1" & SsEnsDatas.Tables(0).Rows(i).Item(0), SsEnsDatas.Tables(0).Rows(i).Item(0) & " - " & SsEnsDatas.Tables(0).Rows(i).Item(1))
						NewGroup.ImageIndex = 0
						NewGroup.SelectedImageIndex = 0
						DerGroup = SsEnsDatas.Tables(0).Rows(i).Item(0)
					End If
					If Not IsDBNull(SsEnsDatas.Tables(0).Rows(i).Item(2)) Then 
						newNode = TRVDArbo.Nodes.Find(NewGroup.Name, True)(0).Nodes.Add("K2" & NewGroup.Name & SsEnsDatas.Tables(0).Rows(i).Item(2), SsEnsDatas.Tables(0).Rows(i).Item(2) & " - " & SsEnsDatas.Tables(0).Rows(i).Item(3), 2, 2)
					Else
						NewGroup.ImageIndex = 1
						NewGroup.SelectedImageIndex = 1
					End If
				Next i 
				SsEnsDatas.Dispose()
				
			Case 19
				OuvrirDataSet("select gr_imp.id_grimp,des_grimp,id_cptimp,objet from gr_imp left outer join cptes_imp on gr_imp.id_grimp=cptes_imp.id_grimp order by gr_imp.id_grimp,id_cptimp", SsEnsDatas)
				For i = 0 To SsEnsDatas.Tables(0).Rows.Count - 1
					If DerGroup <> SsEnsDatas.Tables(0).Rows(i).Item(0) Then 
						NewGroup = TRVDArbo.Nodes.Add("K1" & SsEnsDatas.Tables(0).Rows(i).Item(0), SsEnsDatas.Tables(0).Rows(i).Item(0) & " - " & SsEnsDatas.Tables(0).Rows(i).Item(1))
						NewGroup.ImageIndex = 0
						NewGroup.SelectedImageIndex = 0
						DerGroup = SsEnsDatas.Tables(0).Rows(i).Item(0)
					End If
					If Not IsDBNull(SsEnsDatas.Tables(0).Rows(i).Item(2)) Then 
						newNode = TRVDArbo.Nodes.Find(NewGroup.Name, True)(0).Nodes.Add("K2" & NewGroup.Name & SsEnsDatas.Tables(0).Rows(i).Item(2), SsEnsDatas.Tables(0).Rows(i).Item(2) & " - " & SsEnsDatas.Tables(0).Rows(i).Item(3), 2, 2)
					Else
						NewGroup.ImageIndex = 1
						NewGroup.SelectedImageIndex = 1
					End If
				Next i 
				SsEnsDatas.Dispose()
				
				'Ajout des imputations non affectées
				NewGroup = TRVDArbo.Nodes.Add("K1 * ", " *  - " & LireChaine(261))
				OuvrirDataSet("select id_cptimp,objet from cptes_imp where id_grimp is null order by id_cptimp", SsEnsDatas)
				' The extra root gets image 0 when it has children and image 1 when it is empty,
				' the same rule as the real groups.
				If SsEnsDatas.Tables(0).Rows.Count > 0 Then
					NewGroup.ImageIndex = 0
					NewGroup.SelectedImageIndex = 0
					For i = 0 To SsEnsDatas.Tables(0).Rows.Count - 1
						newNode = TRVDArbo.Nodes.Find("K1 * ", True)(0).Nodes.Add("K2K1 * " & SsEnsDatas.Tables(0).Rows(i).Item(0), SsEnsDatas.Tables(0).Rows(i).Item(0) & " - " & SsEnsDatas.Tables(0).Rows(i).Item(1), 2, 2)
					Next i 
				Else
					NewGroup.ImageIndex = 1
					NewGroup.SelectedImageIndex = 1
				End If
				SsEnsDatas.Dispose()
		End Select
		
		TRVDArbo.EndUpdate()
		
		' With an empty tree there is nothing to modify, add under or delete, so those three
		' buttons (items 2, 4 and 6) are disabled; new-group still works, and toolbar clicks then
		' treat the edit as a group action.
		If TRVDArbo.GetNodeCount(True) = 0 Then
			EffaceEcran()
			TRVDArbo.Enabled = False
			TlbDElem.Items(2).Enabled = False 
			TlbDElem.Items(4).Enabled = False 
			TlbDElem.Items(6).Enabled = False 
			FraChoix.Visible = False
		End If
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	''' <summary>
	''' Clears the three input boxes before a new entry and when the tree is empty.
	''' </summary>
	Private Sub EffaceEcran()
		TxtDElem0.Text = ""
		TxtDElem1.Text = ""
		TxtDElem2.Text = ""
	End Sub
	
	Private Sub TlbDElem_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbDElem_Button1.Click, _TlbDElem_Button2.Click, _TlbDElem_Button3.Click, _TlbDElem_Button4.Click, _TlbDElem_Button5.Click, _TlbDElem_Button6.Click, _TlbDElem_Button7.Click, _TlbDElem_Button8.Click, _TlbDElem_Button9.Click
		' The clicked item's position in the toolbar, not its name, selects the action.
		Dim Button As System.Windows.Forms.ToolStripItem = eventSender
		
		' Sélection de l'opération a réaliser
		Select Case Button.Owner.Items.IndexOf(Button)
			Case 0, 2, 4 'Nouveau, modifier, ou nouveau sous élément
				' Enters edit mode: tree and toolbar are locked until Validate or Cancel in
				' CmdVa0_Click/CmdVA1_Click restores them.
				TlbDElem.Enabled = False
				TRVDArbo.Enabled = False
				FraDArbo.Enabled = True
				CmdVA0.Visible = True
				CmdVA1.Visible = True
				FraChoix.Visible = False
				NumActionEnCours = Button.Owner.Items.IndexOf(Button)
				' Index 4 keeps the shown values, so the fields start from the selected node's
				' current code and text.
				If NumActionEnCours <> 4 Then EffaceEcran()
				
				If TRVDArbo.GetNodeCount(True) = 0 Then
					' With an empty tree there is nothing to attach to, so the edit can only be on
					' a group.
					ActionSurGroupe = True
				Else
					' When a leaf is selected, every action edits at leaf level: 0 and 2 insert a
					' sibling in the same group and 4 updates the leaf.
					If LireK(NodeEnCours) <> "K1" Then 'Modif d'un sous élément
						ActionSurGroupe = False
						If NumDElem = 6 Then
							LblDElem2.Visible = True
							TxtDElem2.Visible = True
							CmdFam.Visible = True
						End If
					Else 
						' On a group, index 2 sets leaf level, which makes CmdVa0_Click insert a
						' new child; 0 inserts a new group and 4 updates the selected group.
						If NumActionEnCours = 2 Then 'Modif d'un group
							ActionSurGroupe = False
							If NumDElem = 6 Then
								LblDElem2.Visible = True
								TxtDElem2.Visible = True
								CmdFam.Visible = True
							End If
						Else 'Nouveau sous éléments
							ActionSurGroupe = True
						End If
					End If
				End If
				TxtDElem0.Focus()
				
			Case 6 'Suppression
				' Deletes only after the user confirms; any database error from here on jumps to
				' ErrSup and leaves the tree untouched by the final Remove.
				If Obj_Res_AdStocks.Dialogue(23, 46, "", "", "", "") Then
					On Error GoTo ErrSup
					Select Case NumDElem
						Case 1
							' For a leaf, rows in elements that point at it are detached first,
							' then the felem row is deleted, keyed by both leaf and parent group
							' codes.
							If LireK(NodeEnCours) = "K2" Then 'Sélection d'un élément de famille
								ExecuteSQL("update elements set id_felem=null,id_grpfam=null where id_felem=" & FcStr(ExtCodeNiv2(NodeEnCours)) & " and id_grpfam=" & FcStr(ExtCodeNiv1(NodeEnCours.Parent)))
								ExecuteSQL("delete from felem where id_felem=" & FcStr(ExtCodeNiv2(NodeEnCours)) & " and id_grpfam=" & FcStr(ExtCodeNiv1(NodeEnCours.Parent)))
							Else 'Sélection d'un groupe de famille
								ExecuteSQL("update elements set id_felem=null,id_grpfam=null where id_grpfam=" & FcStr(ExtCodeNiv1(NodeEnCours)))
								' Each child row is deleted and its node removed in turn until the
								' group has no children, then the group row itself is deleted.
								Do While NodeEnCours.GetNodeCount(False) <> 0
									ExecuteSQL("delete from felem where id_felem=" & FcStr(ExtCodeNiv2(NodeEnCours.FirstNode)) & " and id_grpfam=" & FcStr(ExtCodeNiv1(NodeEnCours)))
									TRVDArbo.Nodes.Remove(NodeEnCours.FirstNode)
								Loop 
								ExecuteSQL("delete from gr_felem where id_grpfam=" & FcStr(ExtCodeNiv1(NodeEnCours)))
							End If
							
						Case 6
							If LireK(NodeEnCours) = "K2" Then 'Sélection d'un sous élément de pièce
								ExecuteSQL("update pieces set id_fp=null,id_grfp=null where id_fp=" & FcStr(ExtCodeNiv2(NodeEnCours)) & " and id_grfp=" & FcStr(ExtCodeNiv1(NodeEnCours.Parent)))
								ExecuteSQL("delete from fpieces where id_fp=" & FcStr(ExtCodeNiv2(NodeEnCours)) & " and id_grfp=" & FcStr(ExtCodeNiv1(NodeEnCours.Parent)))
							Else 'Sélection d'un groupe de pièce
								ExecuteSQL("update pieces set id_fp=null,id_grfp=null where id_grfp=" & FcStr(ExtCodeNiv1(NodeEnCours)))
								Do While NodeEnCours.GetNodeCount(False) <> 0
									ExecuteSQL("delete from fpieces where id_fp=" & FcStr(ExtCodeNiv2(NodeEnCours.FirstNode)) & " and id_grfp=" & FcStr(ExtCodeNiv1(NodeEnCours)))
									TRVDArbo.Nodes.Remove(NodeEnCours.FirstNode)
								Loop 
								ExecuteSQL("delete from grf_pieces where id_grfp=" & FcStr(ExtCodeNiv1(NodeEnCours)))
							End If
							' Part families changed, so the shared vgBoolCalcEcrPiece flag is
							' raised.
							vgBoolCalcEcrPiece = True
							
						Case 10
							If LireK(NodeEnCours) = "K2" Then 'Sélection d'une adresse de stockage
								ExecuteSQL("delete from ad_stockage where id_adr=" & FcStr(ExtCodeNiv2(NodeEnCours)) & " and id_mag=" & FcStr(ExtCodeNiv1(NodeEnCours.Parent)))
							Else 'Sélection d'un magasin
								ExecuteSQL("delete from magasins where id_mag=" & FcStr(ExtCodeNiv1(NodeEnCours)))
							End If
							
						Case 19
							If LireK(NodeEnCours) = "K2" Then 'Sélection d'un compte d'imputation
								' Family rows that reference the account are detached before the
								' account row is deleted.
								ExecuteSQL("update fpieces set id_cptimp=null where id_cptimp=" & FcStr(ExtCodeNiv2(NodeEnCours)))
								ExecuteSQL("delete from cptes_imp where id_cptimp=" & FcStr(ExtCodeNiv2(NodeEnCours)))
							Else 'Sélection d'un groupe d'imputation
								' The " * " root for unassigned accounts has no gr_imp row, so
								' deleting it is refused with message 262 and the sub exits
								' without touching the tree.
								If ExtCodeNiv1(NodeEnCours) <> " * " Then 
									ExecuteSQL("delete from gr_imp where id_grimp=" & FcStr(ExtCodeNiv1(NodeEnCours)))
								Else
									Obj_Res_AdStocks.Message(262, "")
									Exit Sub
								End If
							End If
					End Select
					
					' Errors are ignored from here, e.g. when the tree became empty, and focus
					' moves to the first root node.
					TRVDArbo.Nodes.Remove(NodeEnCours)
					On Error Resume Next
					If TRVDArbo.GetNodeCount(True) > 0 Then
						NodeEnCours = TRVDArbo.Nodes(0)
						TRVDArbo.SelectedNode = NodeEnCours
						NodeEnCours.EnsureVisible()
						AfficheApresSelection(NodeEnCours)
					Else
						' An emptied tree is rebuilt so CreationRecord applies its empty-tree
						' control states.
						CreationRecord()
					End If
				End If
				
			Case 8 'Retour
				' The caller reads RetourValide, not DialogResult: the choice is valid only when
				' the choice frame is showing, i.e. a selectable node is selected.
				RetourValide = FraChoix.Visible
				Me.DialogResult = DialogResult.Cancel
		End Select
		Exit Sub
		
ErrSup: 
		Obj_Res_AdStocks.Message(73, "")
	End Sub
	
	''' <summary>
	''' Collapsing a group always shows image 0 and expanding shows image 1, replacing the image set
	''' at load time.
	''' </summary>
	Private Sub TRVDArbo_AfterCollapse(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TRVDArbo.AfterCollapse
		Dim Node As System.Windows.Forms.TreeNode = eventArgs.Node
		
		Node.ImageIndex = 0
	End Sub
	
	Private Sub TRVDArbo_AfterExpand(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TRVDArbo.AfterExpand
		Dim Node As System.Windows.Forms.TreeNode = eventArgs.Node
		
		Node.ImageIndex = 1
	End Sub
	
	''' <summary>
	''' Copies the selected node's codes and text into the edit fields and choice labels, and
	''' records it as NodeEnCours.
	''' </summary>
	Private Sub AfficheApresSelection(ByRef Node As System.Windows.Forms.TreeNode)
		NodeEnCours = Node
		Select Case LireK(Node)
			Case "K2"
				TxtDElem0.Text = ExtCodeNiv2(Node)
				' The text is "code - designation", so the designation is what remains after the
				' code and the three characters " - ": for "P5 - Vis" that is 8 - 2 - 3 = 3
				' characters, "Vis".
				TxtDElem1.Text = Microsoft.VisualBasic.Right(Node.Text, Len(Node.Text) - Len(TxtDElem0.Text) - 3)
				' LblChoix0 and TxtDElem0 must be filled before LireBudDeFam runs, since it
				' queries by these two values.
				LblChoix0.Text = ExtCodeNiv1(Node.Parent)
				LblChoix1.Text = TxtDElem0.Text
				If NumDElem = 6 Then
					TxtDElem2.Text = LireBudDeFam
					LblDElem2.Visible = True
					TxtDElem2.Visible = True
					CmdFam.Visible = True
				End If
				' A leaf is always a valid choice, so the choice frame is shown.
				FraChoix.Visible = True
				
			Case Else
				If NumDElem = 6 Then
					LblDElem2.Visible = False
					TxtDElem2.Visible = False
					CmdFam.Visible = False
				End If
				TxtDElem0.Text = ExtCodeNiv1(Node)
				TxtDElem1.Text = Microsoft.VisualBasic.Right(Node.Text, Len(Node.Text) - Len(TxtDElem0.Text) - 3)
				LblChoix0.Text = TxtDElem0.Text
				' For a group, LblChoix1 is "*" and the choice frame is shown only when
				' SelectGroupe allows choosing groups.
				LblChoix1.Text = "*"
				FraChoix.Visible = SelectGroupe
		End Select
		LblChoix2.Text = TxtDElem1.Text
	End Sub
	
	Private Sub TRVDArbo_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TRVDArbo.AfterSelect
		AfficheApresSelection(e.Node)
	End Sub
	
	''' <summary>
	''' Returns the id_cptimp of the part family given by LblChoix0 (group) and TxtDElem0 (family),
	''' or an empty string when the column is null. It reads the first result row.
	''' </summary>
	Private Function LireBudDeFam() As String
		Dim SsEnsDatas As DataSet
		OuvrirDataSet("select id_cptimp from fpieces where id_grfp=" & FcStr(LblChoix0.Text) & " and id_fp=" & FcStr(TxtDElem0.Text), SsEnsDatas)
		If IsDBNull(SsEnsDatas.Tables(0).Rows(0).Item(0)) Then
			LireBudDeFam = ""
		Else
			LireBudDeFam = SsEnsDatas.Tables(0).Rows(0).Item(0)
		End If
		SsEnsDatas.Dispose()
	End Function
	
	''' <summary>
	''' Returns "K1" for a group node or "K2" for a sub-element node.
	''' </summary>
	Private Function LireK(ByVal vNode As System.Windows.Forms.TreeNode) As String
		LireK = Mid(vNode.Name, 1, 2)
	End Function
	
	Private Function ExtCodeNiv1(ByVal vNode As System.Windows.Forms.TreeNode) As String
		' 2 Car (K1) + Code Niv 1
		ExtCodeNiv1 = Mid(vNode.Name, 3)
	End Function
	
	Private Function ExtCodeNiv2(ByVal vNode As System.Windows.Forms.TreeNode) As String
		' 2 Car (K2) + Code Niv 1 + Code Niv2
		ExtCodeNiv2 = Mid(vNode.Name, Len(vNode.Parent.Name) + 3)
	End Function
	
	''' <summary>
	''' Validates the pending edit: the database is written first and the tree is then changed to
	''' match, so nodes are only added or renamed when the SQL succeeded.
	''' </summary>
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		Dim NewGroup As String
		Dim LenK2Action As Short
		Dim IndK2 As System.Windows.Forms.TreeNode
		Dim NumTop As Short
		Dim ActionSurObjCorrigee As Boolean
		
		ActionSurObjCorrigee = False
		' Codes are stored upper-case and trimmed, so the same code typed with different case or
		' spaces maps to one key.
		TxtDElem0.Text = UCase(Trim(TxtDElem0.Text))
		' Any failure jumps to ErrModi, which shows message 26 and exits while Validate/Cancel
		' stay visible, so the user can correct the entry or cancel.
		On Error GoTo ErrModi
		Select Case NumDElem
			Case 1
				If ActionSurGroupe Then
					If NumActionEnCours = 0 Then
						ExecuteSQL("insert into gr_felem values(" & FcStr(TxtDElem0.Text) & "," & FcStr(TxtDElem1.Text) & ")")
						' A new group with no children gets image 1. On an empty tree the whole
						' tree is reloaded instead, so the rest of the sub finds the controls in
						' the loaded state.
						If TRVDArbo.GetNodeCount(True) > 0 Then
							NodeEnCours = TRVDArbo.Nodes.Add("K1" & TxtDElem0.Text, TxtDElem0.Text & " - " & TxtDElem1.Text, 1, 1)
						Else
							CreationRecord()
						End If
					Else 
						ExecuteSQL("update gr_felem set id_grpfam=" & FcStr(TxtDElem0.Text) & ",des_grpfam=" & FcStr(TxtDElem1.Text) & " where id_grpfam=" & FcStr(ExtCodeNiv1(NodeEnCours)))
						ActionSurObjCorrigee = True
					End If
				Else
					' Index 0 or 2 at leaf level inserts under the selected group, or under the
					' parent group when a leaf is selected.
					If NumActionEnCours = 0 Or NumActionEnCours = 2 Then
						If LireK(NodeEnCours) = "K2" Then
							NewGroup = ExtCodeNiv1(NodeEnCours.Parent)
						Else
							NewGroup = ExtCodeNiv1(NodeEnCours)
						End If
						ExecuteSQL("insert into felem values(" & FcStr(NewGroup) & "," & FcStr(TxtDElem0.Text) & "," & FcStr(TxtDElem1.Text) & ")")
						NodeEnCours = TRVDArbo.Nodes.Find("K1" & NewGroup, True)(0).Nodes.Add("K2K1" & NewGroup & TxtDElem0.Text, TxtDElem0.Text & " - " & TxtDElem1.Text, 2, 2)
					Else
						ExecuteSQL("update felem set id_felem=" & FcStr(TxtDElem0.Text) & ",des_felem=" & FcStr(TxtDElem1.Text) & " where id_felem=" & FcStr(ExtCodeNiv2(NodeEnCours)) & " and id_grpfam=" & FcStr(ExtCodeNiv1(NodeEnCours.Parent)))
						' The node key is rebuilt from the new code so ExtCodeNiv2 returns the new
						' code afterwards.
						NodeEnCours.Name = "K2" & NodeEnCours.Parent.Name & TxtDElem0.Text
						NodeEnCours.Text = TxtDElem0.Text & " - " & TxtDElem1.Text
					End If
				End If
				
			Case 6
				If ActionSurGroupe Then
					If NumActionEnCours = 0 Then
						ExecuteSQL("insert into grf_pieces values(" & FcStr(TxtDElem0.Text) & "," & FcStr(TxtDElem1.Text) & ")")
						If TRVDArbo.GetNodeCount(True) > 0 Then
							NodeEnCours = TRVDArbo.Nodes.Add("K1" & TxtDElem0.Text, TxtDElem0.Text & " - " & TxtDElem1.Text, 1, 1)
						Else
							CreationRecord()
						End If
					Else 
						ExecuteSQL("update grf_pieces set id_grfp=" & FcStr(TxtDElem0.Text) & ",des_grfp=" & FcStr(TxtDElem1.Text) & " where id_grfp=" & FcStr(ExtCodeNiv1(NodeEnCours)))
						ActionSurObjCorrigee = True
					End If
				Else
					If NumActionEnCours = 0 Or NumActionEnCours = 2 Then
						If LireK(NodeEnCours) = "K2" Then
							NewGroup = ExtCodeNiv1(NodeEnCours.Parent)
						Else
							NewGroup = ExtCodeNiv1(NodeEnCours)
						End If
						' The fourth value is the imputation account chosen with CmdFam, stored on
						' the family.
						ExecuteSQL("insert into fpieces values(" & FcStr(NewGroup) & "," & FcStr(TxtDElem0.Text) & "," & FcStr(TxtDElem1.Text) & "," & FcStr(TxtDElem2.Text) & ")")
						NodeEnCours = TRVDArbo.Nodes.Find("K1" & NewGroup, True)(0).Nodes.Add("K2K1" & NewGroup & TxtDElem0.Text, TxtDElem0.Text & " - " & TxtDElem1.Text, 2, 2)
					Else
						ExecuteSQL("update fpieces set id_fp=" & FcStr(TxtDElem0.Text) & ",lib_fp=" & FcStr(TxtDElem1.Text) & ",id_cptimp=" & FcStr(TxtDElem2.Text) & " where id_fp=" & FcStr(ExtCodeNiv2(NodeEnCours)) & " and id_grfp=" & FcStr(ExtCodeNiv1(NodeEnCours.Parent)))
						NodeEnCours.Name = "K2" & NodeEnCours.Parent.Name & TxtDElem0.Text
						NodeEnCours.Text = TxtDElem0.Text & " - " & TxtDElem1.Text
					End If
				End If
				
			Case 10
				' A purely numeric code gets a leading "*", so "12" becomes "*12"; this happens
				' before both group and address use the code.
				If IsNumeric(TxtDElem0.Text) Then TxtDElem0.Text = "*" & TxtDElem0.Text
				If ActionSurGroupe Then
					If NumActionEnCours = 0 Then
						ExecuteSQL("insert into magasins values(" & FcStr(TxtDElem0.Text) & ",null," & FcStr(TxtDElem1.Text) & ")")
						If TRVDArbo.GetNodeCount(True) > 0 Then
							NodeEnCours = TRVDArbo.Nodes.Add("K1" & TxtDElem0.Text, TxtDElem0.Text & " - " & TxtDElem1.Text, 1, 1)
						Else
							CreationRecord()
						End If
					Else 
						ExecuteSQL("update magasins set id_mag=" & FcStr(TxtDElem0.Text) & ",lib_mag=" & FcStr(TxtDElem1.Text) & " where id_mag=" & FcStr(ExtCodeNiv1(NodeEnCours)))
						' Parts whose defmag holds the old store code are moved to the new code.
						ExecuteSQL("update pieces set defmag=" & FcStr(TxtDElem0.Text) & " where defmag=" & FcStr(ExtCodeNiv1(NodeEnCours)))
						ActionSurObjCorrigee = True
					End If
				Else
					If NumActionEnCours = 0 Or NumActionEnCours = 2 Then
						If LireK(NodeEnCours) = "K2" Then
							NewGroup = ExtCodeNiv1(NodeEnCours.Parent)
						Else
							NewGroup = ExtCodeNiv1(NodeEnCours)
						End If
						ExecuteSQL("insert into ad_stockage values(" & FcStr(NewGroup) & "," & FcStr(TxtDElem0.Text) & "," & FcStr(TxtDElem1.Text) & ")")
						NodeEnCours = TRVDArbo.Nodes.Find("K1" & NewGroup, True)(0).Nodes.Add("K2K1" & NewGroup & TxtDElem0.Text, TxtDElem0.Text & " - " & TxtDElem1.Text, 2, 2)
					Else
						ExecuteSQL("update ad_stockage set id_adr=" & FcStr(TxtDElem0.Text) & ",des_adr=" & FcStr(TxtDElem1.Text) & " where id_adr=" & FcStr(ExtCodeNiv2(NodeEnCours)) & " and id_mag=" & FcStr(ExtCodeNiv1(NodeEnCours.Parent)))
						' Parts whose default address matched the old address in this store are
						' repointed to the new address code.
						ExecuteSQL("update pieces set defadr=" & FcStr(TxtDElem0.Text) & " where defadr=" & FcStr(ExtCodeNiv2(NodeEnCours)) & " and defmag=" & FcStr(ExtCodeNiv1(NodeEnCours.Parent)))
						NodeEnCours.Name = "K2" & NodeEnCours.Parent.Name & TxtDElem0.Text
						NodeEnCours.Text = TxtDElem0.Text & " - " & TxtDElem1.Text
					End If
				End If
				' Storage changed, so the shared vgBoolCalcEcrPiece flag is raised.
				vgBoolCalcEcrPiece = True
				
			Case 19
				If ActionSurGroupe Then
					If NumActionEnCours = 0 Then
						ExecuteSQL("insert into gr_imp values(" & FcStr(TxtDElem0.Text) & "," & FcStr(TxtDElem1.Text) & ")")
						If TRVDArbo.GetNodeCount(True) > 0 Then
							NodeEnCours = TRVDArbo.Nodes.Add("K1" & TxtDElem0.Text, TxtDElem0.Text & " - " & TxtDElem1.Text, 1, 1)
						Else
							CreationRecord()
						End If
					Else
						' The unassigned-accounts root has no gr_imp row to update, so editing it
						' is refused with message 262.
						If ExtCodeNiv1(NodeEnCours) <> " * " Then
							ExecuteSQL("update gr_imp set id_grimp=" & FcStr(TxtDElem0.Text) & ",des_grimp=" & FcStr(TxtDElem1.Text) & " where id_grimp=" & FcStr(ExtCodeNiv1(NodeEnCours)))
							ActionSurObjCorrigee = True
						Else
							Obj_Res_AdStocks.Message(262, "")
							Exit Sub
						End If
					End If
				Else
					If NumActionEnCours = 0 Or NumActionEnCours = 2 Then
						If LireK(NodeEnCours) = "K2" Then
							NewGroup = ExtCodeNiv1(NodeEnCours.Parent)
						Else
							NewGroup = ExtCodeNiv1(NodeEnCours)
						End If
						' Accounts added under the " * " root are stored with a null group, which
						' is how CreationRecord finds them again.
						If NewGroup = " * " Then
							ExecuteSQL("insert into cptes_imp values(" & FcStr(TxtDElem0.Text) & ",null," & FcStr(TxtDElem1.Text) & ",null)")
						Else
							ExecuteSQL("insert into cptes_imp values(" & FcStr(TxtDElem0.Text) & "," & FcStr(NewGroup) & "," & FcStr(TxtDElem1.Text) & ",null)")
						End If
						NodeEnCours = TRVDArbo.Nodes.Find("K1" & NewGroup, True)(0).Nodes.Add("K2K1" & NewGroup & TxtDElem0.Text, TxtDElem0.Text & " - " & TxtDElem1.Text, 2, 2)
					Else
						' Account rows are updated by account code alone, without the group.
						ExecuteSQL("update cptes_imp set id_cptimp=" & FcStr(TxtDElem0.Text) & ",objet=" & FcStr(TxtDElem1.Text) & " where id_cptimp=" & FcStr(ExtCodeNiv2(NodeEnCours)))
						NodeEnCours.Name = "K2" & NodeEnCours.Parent.Name & TxtDElem0.Text
						NodeEnCours.Text = TxtDElem0.Text & " - " & TxtDElem1.Text
					End If
				End If
		End Select
		
		' After a group's code changes, its children's keys still embed the old group key and must
		' be rewritten.
		If ActionSurObjCorrigee Then
			'Si Modif groupe alors réaffectation des sous élements suivant la nouvelle clef.
			LenK2Action = Len(NodeEnCours.Name) + 3
			NodeEnCours.Name = "K1" & TxtDElem0.Text
			NodeEnCours.Text = TxtDElem0.Text & " - " & TxtDElem1.Text
			' Walks the children by NextNode, but does not step past the last one, where NextNode
			' would return Nothing.
			IndK2 = NodeEnCours.FirstNode
			For NumTop = 1 To NodeEnCours.GetNodeCount(False)
				IndK2.Name = "K2" & NodeEnCours.Name & Mid(IndK2.Name, LenK2Action)
				If Not NumTop = NodeEnCours.GetNodeCount(False) Then IndK2 = IndK2.NextNode
			Next NumTop
		End If
		' Errors are ignored from here, so a NodeEnCours that is not set, e.g. after the tree was
		' just reloaded, does not stop the form leaving edit mode.
		On Error Resume Next
		If TRVDArbo.GetNodeCount(True) > 0 Then
			NodeEnCours.EnsureVisible()
			AfficheApresSelection(NodeEnCours)
			TRVDArbo.SelectedNode = NodeEnCours
			TRVDArbo.Enabled = True
			TlbDElem.Items(2).Enabled = True 
			TlbDElem.Items(4).Enabled = True 
			TlbDElem.Items(6).Enabled = True 
		End If
		CmdVA0.Visible = False
		CmdVA1.Visible = False
		FraDArbo.Enabled = False
		TlbDElem.Enabled = True
		Exit Sub
		
ErrModi: 
		Obj_Res_AdStocks.Message(26, "")
	End Sub
	
	''' <summary>
	''' Cancels the pending edit without database writes: reselects NodeEnCours so the fields show
	''' its stored values again, then restores the browse-mode control states the same way as after
	''' a successful validation.
	''' </summary>
	Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
		On Error Resume Next
		If TRVDArbo.GetNodeCount(True) > 0 Then
			NodeEnCours.EnsureVisible()
			AfficheApresSelection(NodeEnCours)
			TRVDArbo.SelectedNode = NodeEnCours
			TRVDArbo.Enabled = True
			TlbDElem.Items(2).Enabled = True 
			TlbDElem.Items(4).Enabled = True 
			TlbDElem.Items(6).Enabled = True 
		End If
		CmdVA0.Visible = False
		CmdVA1.Visible = False
		FraDArbo.Enabled = False
		TlbDElem.Enabled = True
	End Sub
End Class
