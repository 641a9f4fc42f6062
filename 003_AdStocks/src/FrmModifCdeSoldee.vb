' Edits the invoicing, payment, priority, comment and cost-centre fields of the order keyed by
' vgIdCde. On load, the form fills the cost-centre combo, strips starred entries and copies the
' order row into the text boxes. The strCC field tracks the chosen cost centre: it is set from the
' row, updated when the combo loses focus, and written to id_cc on save. CmdVA0 saves in one
' UPDATE and closes with RetourValide True; CmdVA1 closes with it False.
Imports VB = Microsoft.VisualBasic

Friend Class FrmModifCdeSoldee
    Inherits System.Windows.Forms.Form
    Dim iEtatCdeAvant As Short 'etat de la commande avant modif pour savoir si l'on modifie budget possible


    Dim strContact, strEmetteur, strTiers, strCC, strBudget As String


    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        Dim sSQL, sSQlCC As String
        Dim irangprio As Short

        Try


            ' If the priority text fails the numeric test, priority 0 is stored instead, so "abc"
            ' saves 0 and "3" saves 3.
            If Not Declarations.TesterNumerique_TxtBox(TxtCde3) Then
                irangprio = 0
            Else
                irangprio = CShort(TxtCde3.Text)
            End If

            ' An empty strCC writes SQL null, which clears id_cc instead of storing an empty code.
            If strCC = "" Then
                sSQlCC = "null"
            Else
                sSQlCC = FcStr(strCC)
            End If

            ' Text that IsDate rejects, including an empty box, saves d_fact as null.
            If Not IsDate(TxtCde17.Text) Then
                sSQL = "null"
            Else
                sSQL = FcDate(1, TxtCde17.Text)
            End If
            ExecuteSQL("update commandes set id_cc=" & sSQlCC & ",num_cpta=" & FcStr(TxtCde6.Text) & ",comm=" & FcStr(TxtCde8.Text) & ",priorite=" & CStr(irangprio) & ",d_fact=" & sSQL & ",reffact=" & FcStr(TxtCde16.Text) & ",mt_fact=" & FcNum(TxtCde18.Text) & ",mt_paye=" & FcNum(TxtCde5.Text) & ",rem_interne=" & FcStr(TxtCde7.Text) & " where n_cde=" & FcStr(vgIdCde))

            RetourValide = True
            Me.Close()

        Catch
            Obj_Res_AdStocks.Message(26, "")
        End Try

    End Sub

    Private Sub FrmEnteteCde_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)

        ' Clear_CC must follow every fill of this combo so starred entries never show; the same
        ' pair runs again after FrmDElem.
        RemplirC1Combo(C1Cbo_CC, LireChaine(109), "centre_charge", 2, LireChaine(28) & ";" & LireChaine(29), "id_cc,des_cc", "", "id_cc", True, False, True, False)
        Clear_CC()

        ' AfficheCdeEnCours may overwrite this with column 0 of the row when vgActionCde is 1.
        TxtCde0.Text = vgIdCde

        LblCde0.Text = LireChaine(432)
        LblCde3.Text = LireChaine(183)
        LblCde7.Text = LireChaine(437)
        LblCde8.Text = LireChaine(435)
        LblCde11.Text = LireChaine(426)
        LblCde12.Text = LireChaine(31)
        LblCde20.Text = LireChaine(445)
        LblCde21.Text = LireChaine(446)
        LblCde22.Text = LireChaine(447) 'mtt facture TTC
        LblCde23.Text = LireChaine(448)

        Me.Text = LireChaine(430)

        AfficheCdeEnCours()

    End Sub

    Private Sub AfficheCdeEnCours()

        Dim rs As DataSet

        ' The order is expected to exist, since every read below takes the first row.
        OuvrirDataSet("select * from commandes where n_cde=" & FcStr(vgIdCde), rs)

        If vgActionCde = 1 Then
            TxtCde0.Text = rs.Tables(0).Rows(0)(0)
        End If

        ' Columns are read by ordinal position, so these indexes depend on the column order of
        ' commandes.
        TxtCde3.Text = AfficheNum(4, rs.Tables(0).Rows(0)(14))
        TxtCde5.Text = AfficheNum(5, rs.Tables(0).Rows(0)(30))
        TxtCde6.Text = AfficheStr(rs.Tables(0).Rows(0)(32))
        TxtCde7.Text = AfficheStr(rs.Tables(0).Rows(0)(31))
        TxtCde8.Text = AfficheStr(rs.Tables(0).Rows(0)(9))
        TxtCde16.Text = AfficheStr(rs.Tables(0).Rows(0)(28))
        TxtCde17.Text = AfficheDate(0, rs.Tables(0).Rows(0)(27))
        TxtCde18.Text = AfficheNum(5, rs.Tables(0).Rows(0)(29))

        strTiers = rs.Tables(0).Rows(0)(3)


        ' A null cost centre leaves the combo untouched and strCC empty, so saving unchanged
        ' writes null again.
        If IsDBNull(rs.Tables(0).Rows(0)(1)) Then
            strCC = ""
        Else
            C1Cbo_CC.Text = rs.Tables(0).Rows(0)(1)
            strCC = rs.Tables(0).Rows(0)(1)
        End If

        rs.Dispose()


    End Sub

    Private Sub TxtCde_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtCde17.TextChanged
        ChangeChampDate(eventSender)
    End Sub

    Private Sub TxtCde_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtCde17.DoubleClick
        DoubleClicChampDate(eventSender)
    End Sub

    Private Sub TxtCde_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtCde17.Leave
        QuitteChampDate(eventSender)
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click

        RetourValide = False
        Me.Close()

    End Sub

    Private Sub C1Cbo_CC_Close(sender As Object, e As EventArgs) Handles C1Cbo_CC.Close
        Me.TxtCde6.Select()
    End Sub

    Private Sub C1Cbo_CC_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1Cbo_CC.LostFocus
        Dim frm As FrmDElem
        ' Index 1 opens FrmDElem with NumDElem 22, then reloads the list and clears strCC, so a
        ' centre must be picked again. Index 0 or no selection also leaves strCC empty.
        If Me.C1Cbo_CC.SelectedIndex = 1 Then
            NumDElem = 22
            frm = New FrmDElem
            frm.ShowDialog()
            RemplirC1Combo(C1Cbo_CC, LireChaine(109), "centre_charge", 2, LireChaine(28) & ";" & LireChaine(29), "id_cc,des_cc", "", "id_cc", True, False, True, False)
            Clear_CC()
            strCC = ""
        Else
            If Me.C1Cbo_CC.SelectedIndex > 0 Then
                strCC = Me.C1Cbo_CC.Text
            Else
                strCC = ""
            End If
        End If
    End Sub

    Private Sub Clear_CC()
        Dim iCC As Short
        'enlève les éléments commençant par "*" à partir du 3e élément
        iCC = 2
        Do While iCC < Me.C1Cbo_CC.ListCount
            If VB.Left(Me.C1Cbo_CC.GetItemText(iCC, 0), 1) = "*" Then
                ' The index only advances when nothing is removed, because removal shifts the next
                ' item into iCC. With "*a" at 2 and "b" at 3, "*a" goes, "b" is checked at 2, then
                ' iCC becomes 3.
                Me.C1Cbo_CC.RemoveItem(iCC)
            Else
                iCC = iCC + 1
            End If

        Loop
    End Sub

    ''' <summary>
    ''' Moves focus back to the cost-centre combo.
    ''' </summary>
    Private Sub C1Cbo_Budget_Close(sender As Object, e As EventArgs)
        Me.C1Cbo_CC.Select()
    End Sub
End Class
