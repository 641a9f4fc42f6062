''' <summary>
''' Lets the user pick which rows of metiers_tiers are linked to the tiers in strTiersF, using two
''' list views. On load, LstvMetiers is filled with the unlinked rows and LstvChoisi with the linked
''' ones, so each id appears in only one list. The select buttons, or a double-click, move the
''' focused item between the lists. CmdVA0 rewrites the links in metiers_de from LstvChoisi, and
''' CmdVA1 cancels; both report the outcome through RetourValide before closing.
''' </summary>
Friend Class FrmMetiersTiers
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Must be set before the form loads, since both load queries and the save concatenate it
    ''' unquoted into SQL as the tiers id.
    ''' </summary>
    Public strTiersF As String

    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        Dim i As Short
        ' Saving replaces the whole set: every existing link for this tiers is deleted, then one
        ' row is inserted per item left in LstvChoisi.
        ExecuteSQL("delete from metiers_de where id_tiers=" & strTiersF)
        If LstvChoisi.Items.Count > 0 Then
            ' The error handler covers only the inserts, so links deleted before a failing insert
            ' stay deleted.
            On Error GoTo L0
            For i = 0 To LstvChoisi.Items.Count - 1
                ' Only the first column's text, the id, is written, after going through FcStr.
                ExecuteSQL("insert into metiers_de values(" & strTiersF & "," & FcStr(LstvChoisi.Items(i).Text) & ")")
            Next i
        End If
        RetourValide = True
        Me.Close()
        Exit Sub
L0:
        ' Reached on an insert error; the form stays open and RetourValide is left unchanged.
        Obj_Res_AdStocks.Message(11, "")
    End Sub

    Private Sub FrmMetiersTiers_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim mrs As DataSet
        Me.Text = LireChaine(728)
        Call Obj_Res_AdStocks.InitBouton(Me.CmdVA0, 2, 0, 0)
        Call Obj_Res_AdStocks.InitBouton(Me.CmdVA1, 3, 0, 0)
        Me.LstvMetiers.Columns(0).Text = LireChaine(28)
        Me.LstvMetiers.Columns(1).Text = LireChaine(29)
        Me.LstvChoisi.Columns(0).Text = Me.LstvMetiers.Columns(0).Text
        Me.LstvChoisi.Columns(1).Text = Me.LstvMetiers.Columns(1).Text
        ' Available jobs are those with no metiers_de row for this tiers, sorted by id.
        Call OuvrirDataSet("select * from metiers_tiers where id_mt not in (select metiers_de.id_mt from metiers_de where metiers_de.id_tiers=" & Me.strTiersF & ") order by id_mt", mrs)
        Call RemplirLstV(Me.LstvMetiers, mrs, 2, New Short() {0, 1}, New Char() {"T"c, "T"c})
        mrs.Dispose()
        ' The chosen list joins to metiers_tiers to get each linked id's label.
        Call OuvrirDataSet("select metiers_de.id_mt,lib_mt from metiers_de,metiers_tiers where metiers_de.id_mt=metiers_tiers.id_mt and metiers_de.id_tiers=" & Me.strTiersF & " order by metiers_de.id_mt", mrs)
        Call RemplirLstV(Me.LstvChoisi, mrs, 2, New Short() {0, 1}, New Char() {"T"c, "T"c})
        mrs.Dispose()
    End Sub
    Private Sub LstvChoisi_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstvChoisi.DoubleClick
        Call CmdSelect1_Click(Me.CmdSelect1, New System.EventArgs())
    End Sub
    Private Sub LstvMetiers_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstvMetiers.DoubleClick
        Call CmdSelect0_Click(Me.CmdSelect0, New System.EventArgs())
    End Sub
    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        RetourValide = False
        Me.Close()
    End Sub
    Private Sub CmdSelect0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSelect0.Click
        Dim Itm As System.Windows.Forms.ListViewItem
        If Me.LstvMetiers.Items.Count > 0 AndAlso Me.LstvMetiers.FocusedItem IsNot Nothing Then
            ' Items.Add gives a single subitem, so the label usually goes through the Insert
            ' branch.
            Itm = Me.LstvChoisi.Items.Add(Me.LstvMetiers.FocusedItem.Text)
            If Itm.SubItems.Count > 1 Then
                Itm.SubItems(1).Text = Me.LstvMetiers.FocusedItem.SubItems(1).Text
            Else
                Itm.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Me.LstvMetiers.FocusedItem.SubItems(1).Text))
            End If
            ' Removal comes last because the copy above still reads FocusedItem.
            Me.LstvMetiers.Items.RemoveAt(Me.LstvMetiers.FocusedItem.Index)
        End If
    End Sub
    Private Sub CmdSelect1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSelect1.Click
        Dim Itm As System.Windows.Forms.ListViewItem
        If Me.LstvChoisi.Items.Count > 0 AndAlso Me.LstvChoisi.FocusedItem IsNot Nothing Then
            Itm = Me.LstvMetiers.Items.Add(Me.LstvChoisi.FocusedItem.Text)
            If Itm.SubItems.Count > 1 Then
                Itm.SubItems(1).Text = Me.LstvChoisi.FocusedItem.SubItems(1).Text
            Else
                Itm.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Me.LstvChoisi.FocusedItem.SubItems(1).Text))
            End If
            Me.LstvChoisi.Items.RemoveAt(Me.LstvChoisi.FocusedItem.Index)
        End If
    End Sub
End Class
