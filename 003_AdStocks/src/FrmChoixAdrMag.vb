' Lets the user pick a store, or one storage address inside a store, from a tree filtered by a
' zone combo, and hands the choice back through the shared globals vgIdMagasin, vgIdAdresse and
' RetourValide. Load prepares buttons, icons and the combo, then LectureMag builds the tree, and
' leaving the combo rebuilds it. Selecting a node rewrites the globals, so they always reflect the
' current node. Image index 2 marks an address node and is what the selection and validation code
' test.
Imports C1.Win.C1List
Imports DortaDor

Friend Class FrmChoixAdrMag
	Inherits System.Windows.Forms.Form
	
	Dim NodeEnCours As System.Windows.Forms.TreeNode

    Private Sub FrmChoixAdrMag_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
        Me.Text = LireChaine(278)

        ImlDArbo.Images.Add(Obj_Res_AdStocks.LireResIcone(6))
        ImlDArbo.Images.Add(Obj_Res_AdStocks.LireResIcone(7))
        ImlDArbo.Images.Add(Obj_Res_AdStocks.LireResIcone(8))

        TRVMagasins.ImageList = ImlDArbo

        ' The default-address checkbox only appears when vgParamMagAdr is 2; its effect is applied
        ' in CmdVa0_Click.
        If vgParamMagAdr = 2 Then
            ChkEmplDef.Visible = True
            ChkEmplDef.Text = LireChaine(817)
        End If

        RemplirC1Combo(C1Cbo_ZMag, LireChaine(274), "zmag", 2, LireChaine(28) & ";" & LireChaine(29), "*", "", "id_zmag", True, True, False, False)

        LectureMag()
    End Sub

    Private Sub C1Cbo_ZMag_Close(sender As Object, e As EventArgs) Handles C1Cbo_ZMag.Close
        TRVMagasins.Select()
    End Sub

    Private Sub C1Cbo_ZMag_LostFocus(sender As Object, e As EventArgs) Handles C1Cbo_ZMag.LostFocus
        LectureMag()
    End Sub

    Private Sub LectureMag()
        Dim II As Integer
        Dim rsMagasins As DataSet
        Dim NodeMag As System.Windows.Forms.TreeNode
        Dim NodeSL As System.Windows.Forms.TreeNode
        Dim DerMag As String
        Dim WhereZMag As String

        DerMag = ""
        Me.Cursor = Cursors.WaitCursor
        TRVMagasins.BeginUpdate
        TRVMagasins.Nodes.Clear

        ' Combo index 0 means stores with no zone, index 1 or no selection means every store, and
        ' any other entry filters on the zone id taken from the combo text.
        If C1Cbo_ZMag.SelectedIndex = 0 Then
            WhereZMag = "where id_zmag is null"
        Else
            If C1Cbo_ZMag.SelectedIndex = 1 Or C1Cbo_ZMag.SelectedIndex = -1 Then
                WhereZMag = ""
            Else
                WhereZMag = "where id_zmag=" & FcStr(C1Cbo_ZMag.Text)
            End If
        End If

        ' The left outer join gives one row per store address, or a single row with a null id_adr
        ' for a store without addresses.
        OuvrirDataSet("select magasins.id_mag,lib_mag,id_adr,des_adr from magasins left outer join ad_stockage on magasins.id_mag=ad_stockage.id_mag " & WhereZMag & " order by magasins.id_mag,id_adr", rsMagasins)

        For II = 0 To rsMagasins.Tables(0).Rows.Count - 1
            ' Rows come sorted by store id, so a store node is added only once per run of equal
            ' ids; DerMag holds the last store id.
            If DerMag <> rsMagasins.Tables(0).Rows(II).Item(0) Then
                NodeMag = TRVMagasins.Nodes.Add(rsMagasins.Tables(0).Rows(II).Item(0), rsMagasins.Tables(0).Rows(II).Item(0) & " - " & rsMagasins.Tables(0).Rows(II).Item(1))
                NodeMag.ImageIndex = 0
                NodeMag.SelectedImageIndex = 0
                DerMag = rsMagasins.Tables(0).Rows(II).Item(0)
            End If
            If Not IsDBNull(rsMagasins.Tables(0).Rows(II).Item(2)) Then
                ' An address key is the store id followed by the address id, so store "12" with
                ' address "A3" gives "12A3".
                NodeSL = CType(TRVMagasins.Nodes.Find(NodeMag.Name,True)(0),Windows.Forms.TreeNode).Nodes.Add(NodeMag.Name & rsMagasins.Tables(0).Rows(II).Item(2),
                                                                                                              rsMagasins.Tables(0).Rows(II).Item(2) & " - " & rsMagasins.Tables(0).Rows(II).Item(3), 2, 2)
            Else
                ' A store row with a null address gets icon 1, marking a store with no addresses.
                NodeMag.ImageIndex = 1
                NodeMag.SelectedImageIndex = 1
            End If
        Next II
        rsMagasins.Dispose()

        TRVMagasins.EndUpdate
        If TRVMagasins.GetNodeCount(True) = 0 Then
            CmdVA0.Enabled = False
        Else     
            ' After a rebuild the first store becomes current with address "*", the whole store,
            ' so validation has a target without a click.
            NodeEnCours = TRVMagasins.Nodes(0)
            CmdVA0.Enabled = True
            vgIdMagasin = NodeEnCours.Name
            vgIdAdresse = "*"
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub trvmagasins_AfterCollapse(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TRVMagasins.AfterCollapse
        Dim Node As System.Windows.Forms.TreeNode = eventArgs.Node
        ' Icon 0 shows a collapsed store and icon 1 an expanded one.
        Node.ImageIndex = 0
    End Sub

    Private Sub trvmagasins_AfterExpand(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TRVMagasins.AfterExpand
        Dim Node As System.Windows.Forms.TreeNode = eventArgs.Node
        Node.ImageIndex = 1
    End Sub

    Private Sub TRVMagasins_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TRVMagasins.AfterSelect
        Dim NouveauNode As System.Windows.Forms.TreeNode
        NouveauNode = e.Node
        NodeEnCours = NouveauNode
        ' An address node takes its store id from its parent; any other node is a store chosen as
        ' a whole.
        If NouveauNode.ImageIndex = 2 Then
            vgIdMagasin = NouveauNode.Parent.Name
            vgIdAdresse = ExtCodeFamille(NouveauNode)
        Else
            vgIdMagasin = NouveauNode.Name
            vgIdAdresse = "*"
        End If
    End Sub

    Private Function ExtCodeFamille(vNode As System.Windows.Forms.TreeNode) As String
        ' Strips the parent key length from the node key: "12A3" under "12" yields "A3".
        ExtCodeFamille = Mid(vNode.Name, Len(vNode.Parent.Name) + 1)
    End Function

    Private Sub CmdVa0_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CmdVA0.Click
        On Error GoTo erreur
        ' An address is always accepted, and the checkbox then resets vgParamMagAdr to 0. A whole
        ' store is accepted only when vgParamMagAdr is 0; otherwise, as on any runtime error,
        ' message 288 is shown and the form stays open.
        If NodeEnCours.ImageIndex = 2 Then
            RetourValide = True
            If ChkEmplDef.CheckState = CheckState.Checked Then vgParamMagAdr = 0
        Else
            If vgParamMagAdr = 0 Then
                RetourValide = True
            Else
                GoTo erreur
            End If
        End If
        Close()
        Exit Sub
erreur:
        Obj_Res_AdStocks.Message(288, "")
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdVA1.Click
        ' Cancel clears RetourValide so the caller sees no choice.
        RetourValide = False
        Close()
    End Sub
End Class
