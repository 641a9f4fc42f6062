' Shows a modal dialog with a two-level tree of groups and their members, read from the database,
' and lets the user pick either a whole group or one member. The value of NumDElem (1, 6 or 19)
' chooses the captions, the query and, for 19, an extra root for ungrouped records. Load sets the
' captions and icons and then calls CreationRecord to fill the tree. Each selection writes
' vgIdGroupe and vgIdFamille. The OK and Cancel buttons set RetourValide and DialogResult for the
' caller. Node keys hold the ids: "K1" plus the group id for roots, and the root key plus the
' member id for children. The selection code cuts these keys apart again.
Option Strict Off
Option Explicit On

Friend Class FrmChoixDArbo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Last node passed to AfficheApresSelection.
    ''' </summary>
    Private NodeEnCours As TreeNode

    Private Sub FrmChoixDArbo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Obj_Res_AdStocks.InitBouton(CmdVA0, 2)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3)

        FraChoix.Text = LireChaine(74)
        RdbChoix1.Text = LireChaine(139)
        RdbChoix2.Text = LireChaine(140)

        ' Any other NumDElem keeps the designer caption and title, and CreationRecord then leaves
        ' the tree empty.
        Select Case NumDElem
            Case 1
                RdbChoix0.Text = LireChaine(170)
                Me.Text = LireChaine(111)
            Case 6
                RdbChoix0.Text = LireChaine(162)
                Me.Text = LireChaine(112)
            Case 19
                RdbChoix0.Text = LireChaine(69)
                Me.Text = LireChaine(263)
                RdbChoix2.Visible = False
        End Select

        ' The order of these images fixes the indices used below: 0 for a group with members, 1
        ' for a group without members, 2 for a member node.
        ImlDArbo.Images.Add(Obj_Res_AdStocks.LireResIcone(ResIcoRGFamillevert))
        ImlDArbo.Images.Add(Obj_Res_AdStocks.LireResIcone(ResIcoRGFamillerien))
        ImlDArbo.Images.Add(Obj_Res_AdStocks.LireResIcone(ResIcoFaFamille))
        TRVDArbo.ImageList = ImlDArbo
        CreationRecord()

    End Sub
    ''' <summary>
    ''' Each query left-joins groups to members and sorts by group id and then member id. A group
    ''' with no members still gives one row, with null member columns. A new root starts only when
    ''' the group id differs from the previous row, so the loop depends on this sort order.
    ''' </summary>
    Private Sub CreationRecord()
        Dim Ds As DataSet
        Dim Ind As Integer
        Dim Parent As String
        Parent = ""
        Dim prnd As TreeNode
        Dim Nodz As TreeNode
        Me.Cursor = Cursors.WaitCursor
        TRVDArbo.BeginUpdate()
        Select Case NumDElem
            Case 1
                OuvrirDataSet("select gr_felem.id_grpfam,des_grpfam,id_felem,des_felem from gr_felem left outer join felem on gr_felem.id_grpfam=felem.id_grpfam order by gr_felem.id_grpfam,id_felem", Ds)
                For Ind = 0 To Ds.Tables(0).Rows.Count - 1
                    ' Example: the rows (3,A,10,x), (3,A,11,y), (4,B,null,null) give root K13 with
                    ' children K1310 and K1311, then root K14 with no children and image 1.
                    If Parent <> Ds.Tables(0).Rows(Ind).Item(0) Then
                        prnd = TRVDArbo.Nodes.Add("K1" & Ds.Tables(0).Rows(Ind).Item(0), Ds.Tables(0).Rows(Ind).Item(0) & " - " & Ds.Tables(0).Rows(Ind).Item(1))
                        prnd.ImageIndex = 0
                        prnd.SelectedImageIndex = 0
                        Parent = Ds.Tables(0).Rows(Ind).Item(0)
                    End If
                    If Not IsDBNull(Ds.Tables(0).Rows(Ind).Item(2)) Then
                        ' The child key is the root key with the member id appended. The child is
                        ' added under the root found by that key, with image 2 for both the normal
                        ' and the selected state.
                        Nodz = TRVDArbo.Nodes.Find(prnd.Name, True)(0).Nodes.Add(prnd.Name & Ds.Tables(0).Rows(Ind).Item(2), (Ds.Tables(0).Rows(Ind).Item(2) & " - " & Ds.Tables(0).Rows(Ind).Item(3)), 2, 2)
                    Else
                        ' A null member id only occurs for a group with no members, so the root
                        ' switches to the empty-group icon.
                        prnd.ImageIndex = 1
                        prnd.SelectedImageIndex = 1
                    End If
                Next
                Ds.Dispose()
            Case 6
                OuvrirDataSet("select grf_pieces.id_grfp,des_grfp,id_fp,lib_fp from grf_pieces left outer join fpieces on grf_pieces.id_grfp=fpieces.id_grfp order by grf_pieces.id_grfp,id_fp", Ds)
                For Ind = 0 To Ds.Tables(0).Rows.Count - 1
                    If Parent <> Ds.Tables(0).Rows(Ind).Item(0) Then
                        prnd = TRVDArbo.Nodes.Add("K1" & Ds.Tables(0).Rows(Ind).Item(0), Ds.Tables(0).Rows(Ind).Item(0) & " - " & Ds.Tables(0).Rows(Ind).Item(1))
                        prnd.ImageIndex = 0
                        prnd.SelectedImageIndex = 0
                        Parent = Ds.Tables(0).Rows(Ind).Item(0)
                    End If
                    If Not IsDBNull(Ds.Tables(0).Rows(Ind).Item(2)) Then
                        Nodz = TRVDArbo.Nodes.Find(prnd.Name, True)(0).Nodes.Add(prnd.Name & Ds.Tables(0).Rows(Ind).Item(2), (Ds.Tables(0).Rows(Ind).Item(2) & " - " & Ds.Tables(0).Rows(Ind).Item(3)), 2, 2)
                    Else
                        prnd.ImageIndex = 1
                        prnd.SelectedImageIndex = 1
                    End If
                Next
                Ds.Dispose()

            Case 19
                OuvrirDataSet("select gr_imp.id_grimp,des_grimp,id_cptimp,objet from gr_imp left outer join cptes_imp on gr_imp.id_grimp=cptes_imp.id_grimp order by gr_imp.id_grimp,id_cptimp", Ds)
                For Ind = 0 To Ds.Tables(0).Rows.Count - 1
                    If Parent <> Ds.Tables(0).Rows(Ind).Item(0) Then
                        prnd = TRVDArbo.Nodes.Add("K1" & Ds.Tables(0).Rows(Ind).Item(0), Ds.Tables(0).Rows(Ind).Item(0) & " - " & Ds.Tables(0).Rows(Ind).Item(1))
                        prnd.ImageIndex = 0
                        prnd.SelectedImageIndex = 0
                        Parent = Ds.Tables(0).Rows(Ind).Item(0)
                    End If
                    If Not IsDBNull(Ds.Tables(0).Rows(Ind).Item(2)) Then
                        Nodz = TRVDArbo.Nodes.Find(prnd.Name, True)(0).Nodes.Add(prnd.Name & Ds.Tables(0).Rows(Ind).Item(2), (Ds.Tables(0).Rows(Ind).Item(2) & " - " & Ds.Tables(0).Rows(Ind).Item(3)), 2, 2)
                    Else
                        prnd.ImageIndex = 1
                        prnd.SelectedImageIndex = 1
                    End If
                Next
                Ds.Dispose()
                ' Adds a separate root, keyed "K1 * ", for accounts whose group id is null. It is
                ' always added in case 19, even when no such accounts exist.
                prnd = TRVDArbo.Nodes.Add("K1 * ", " *  - " & LireChaine(261))
                OuvrirDataSet("select id_cptimp,objet from cptes_imp where id_grimp is null order by id_cptimp", Ds)
                If Ds.Tables(0).Rows.Count > 0 Then
                    prnd.ImageIndex = 0
                    prnd.SelectedImageIndex = 0
                    For Ind = 0 To Ds.Tables(0).Rows.Count - 1
                        Nodz = TRVDArbo.Nodes.Find("K1 * ", True)(0).Nodes.Add("K1 * " & Ds.Tables(0).Rows(Ind).Item(0), Ds.Tables(0).Rows(Ind).Item(0) & " - " & Ds.Tables(0).Rows(Ind).Item(1), 2, 2)
                    Next
                Else
                    prnd.ImageIndex = 1
                    prnd.SelectedImageIndex = 1
                End If
                Ds.Dispose()
        End Select
        TRVDArbo.EndUpdate()
        ' With no nodes at all, OK and the tree are disabled, so the dialog can only be cancelled.
        If TRVDArbo.GetNodeCount(True) = 0 Then
            CmdVA0.Enabled = False
            TRVDArbo.Enabled = False
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Only nodes with children expand or collapse, so member nodes keep image 2, which
    ''' AfficheApresSelection tests. SelectedImageIndex is left unchanged here.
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
    ''' Image 2 marks a member. The group id is the parent key after "K1", and the member id comes
    ''' from ExtCodeFamille. Any other node is a group, and "*" stands for all its members. For the
    ''' ungrouped root the group id becomes " * " with its spaces.
    ''' </summary>
    Private Sub AfficheApresSelection(ByRef Node As TreeNode)
        NodeEnCours = Node
        If Node.ImageIndex = 2 Then
            vgIdGroupe = Mid(Node.Parent.Name, 3)
            vgIdFamille = ExtCodeFamille(Node)
        Else
            vgIdGroupe = Mid(Node.Name, 3)
            vgIdFamille = "*"
        End If

    End Sub
    Private Sub TRVDArbo_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TRVDArbo.AfterSelect
        AfficheApresSelection(e.Node)
    End Sub

    Private Function ExtCodeFamille(ByVal vNode As TreeNode) As String
        ' Takes the part of the key after the parent key. Example: K1310 under K13 has a parent
        ' key of length 3, so Mid starts at position 4 and gives "10".
        ExtCodeFamille = Mid(vNode.Name, Len(vNode.Parent.Name) + 1)
    End Function

    ''' <summary>
    ''' The chosen ids were already stored by AfterSelect. If nothing was selected, vgIdGroupe and
    ''' vgIdFamille keep whatever they held before.
    ''' </summary>
    Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click
        RetourValide = True
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Only RetourValide and DialogResult are reset. Values written by earlier selections stay in
    ''' vgIdGroupe and vgIdFamille.
    ''' </summary>
    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        RetourValide = False
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
