' Event handlers for the combos and fields of an order header form. In most combos, index 1 is an
' entry that opens an editing dialog. After the dialog closes, the list is refilled and the stored
' choice is cleared. A selection above index 0 is copied into a shared string field: strTiers,
' strContact, strEmetteur, strCC or strBudget. Choosing a tiers loads its defaults into the header
' and refills the contact list for that tiers. NumDElem is set before each FrmDElem dialog opens.
Partial Friend Class FrmEnteteCde
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The four date fields share this handler, which passes the field that lost focus to
    ''' QuitteChampDate.
    ''' </summary>
    Private Sub TxtCde_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtCde17.Leave, TxtCde15.Leave, TxtCde2.Leave, TxtCde1.Leave
        QuitteChampDate(eventSender)
    End Sub

    Private Sub AfficheDonneesTiers()
        ' Affiche les données du tiers
        Dim rc As DataSet
        ' Reads the tiers defaults by id. When no row matches, the header fields keep their
        ' current values.
        OuvrirDataSet("select id_devise,delai,c_paie,c_livr,v_remise,v_tva from tiers where id_tiers=" & FcStr(strTiers), rc)
        If rc.Tables(0).Rows.Count > 0 Then
            ' Setting the text can select the matching currency line, which then fills the
            ' exchange rate through CboFK0_SelectedIndexChanged.
            If Not IsDBNull(rc.Tables(0).Rows(0).Item(0)) Then CboFK0.Text = CStr(rc.Tables(0).Rows(0).Item(0))
            ' The tiers delay is a number of days added to today. For example, a delay of 30 gives
            ' the date 30 days from today.
            If Not IsDBNull(rc.Tables(0).Rows(0).Item(1)) Then TxtCde2.Text = CStr(DateAdd(Microsoft.VisualBasic.DateInterval.Day, CDbl(rc.Tables(0).Rows(0).Item(1)), Today))
            With rc.Tables(0).Rows(0)
                TxtCde10.Text = AfficheStr(.Item(2))
                TxtCde9.Text = AfficheStr(.Item(3))
                TxtCde11.Text = AfficheNum(4, .Item(4))
                TxtCde13.Text = AfficheNum(4, .Item(5))
            End With
        End If
        rc.Dispose()
    End Sub

    Private Sub C1Cbo_Tiers_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Tiers.Close
        TxtCde3.Select()
    End Sub

    Private Sub C1Cbo_Tiers_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Tiers.LostFocus
        ' Gère la saisie du tiers
        ' Ne pas prendre en compte la sélection d'une ligne identique
        Dim frm As FrmTiers
        ' Index 1 opens the tiers form. The currency and tiers lists are then refilled so that new
        ' entries appear.
        If C1Cbo_Tiers.SelectedIndex = 1 Then
            frm = New FrmTiers()
            frm.ShowDialog()
            RemplirCbo("devises", "id_devise", "", CboFK0, True, False, True)
            CboFK0.Text = vgDevise
            RemplirC1Combo(C1Cbo_Tiers, LireChaine(424), "tiers", 2, LireChaine(28) & ";" & LireChaine(88), "id_tiers,nom_tiers", "where fourni=1", "id_tiers", True, False, True, False)
            ' Clearing strTiers means the next selection is treated as a new tiers and its
            ' defaults are loaded.
            strTiers = ""
            C1Cbo_Contact.Text = LireChaine(109)
        Else
            If C1Cbo_Tiers.SelectedIndex > 0 Then
                ' Reselecting the same tiers exits early, so its defaults are not reloaded and
                ' strContact is kept.
                If strTiers <> C1Cbo_Tiers.Text Then
                    strTiers = C1Cbo_Tiers.Text
                    AfficheDonneesTiers()
                Else
                    Exit Sub
                End If
            Else
                strTiers = ""
            End If
            ' The contact list is filtered on the current tiers. When no tiers is chosen, the
            ' filter uses the empty id.
            RemplirC1Combo(C1Cbo_Contact, LireChaine(620), "contacts", 2, LireChaine(88) & ";" & LireChaine(142), "nom_ct,prenom_ct", "where id_tiers=" & FcStr(strTiers), "nom_ct", True, False, False, False)
        End If
        ' Any contact chosen earlier is cleared, because the contact list has just been refilled.
        strContact = ""
    End Sub

    Private Sub C1Cbo_Contact_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Contact.LostFocus
        If C1Cbo_Contact.SelectedIndex > 0 Then strContact = C1Cbo_Contact.Text Else strContact = ""
    End Sub

    Private Sub C1Cbo_Emetteur_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Emetteur.LostFocus
        If C1Cbo_Emetteur.SelectedIndex > 0 Then strEmetteur = C1Cbo_Emetteur.Text Else strEmetteur = ""
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        ' RetourValide set to False tells the caller the header was not confirmed.
        RetourValide = False
        Me.Close()
    End Sub

    Private Sub CboFK0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboFK0.SelectedIndexChanged
        ' Gère les cours de la devise
        Dim rc As DataSet
        If CboFK0.SelectedIndex = 1 Then
            ' NumDElem picks which element FrmDElem edits, here the currencies.
            NumDElem = 5
            Dim frm As New FrmDElem
            frm.ShowDialog()
            RemplirCbo("devises", "id_devise", "", CboFK0, True, False, True)
            ' Resetting to index 0 raises this event again, and index 0 does nothing.
            CboFK0.SelectedIndex = 0
        Else
            ' Index 0 is no choice and index 1 is the creation entry, so only a real currency
            ' loads its exchange rate.
            If CboFK0.SelectedIndex > 1 Then
                OuvrirDataSet("select v_change from devises where id_devise=" & FcStr(CboFK0.Text), rc)
                TxtCde4.Text = CStr(rc.Tables(0).Rows(0).Item(0))
                rc.Dispose()
            End If
        End If
        ' fin gestion devises
    End Sub

    Private Sub CboFK3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboFK3.SelectedIndexChanged
        ' Gère la création des adresses de facturation
        If CboFK3.SelectedIndex = 1 Then
            NumDElem = 23
            Dim frm As New FrmDElem
            frm.ShowDialog()
            ' When vgActionCde is 0, only active billing addresses are listed. Any other value
            ' lists all of them, inactive ones included.
            If vgActionCde = 0 Then
                RemplirCbo("adr_fact", "id_adrfact", "where adractive=1", CboFK3, True, False, True)
            Else
                RemplirCbo("adr_fact", "id_adrfact", "", CboFK3, True, False, True)
            End If
            CboFK3.SelectedIndex = 0
        End If
        ' fin gestion adresses
    End Sub

    Private Sub CboFK4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboFK4.SelectedIndexChanged
        ' Gère la création des adresses de livraison
        If CboFK4.SelectedIndex = 1 Then
            NumDElem = 24
            Dim frm As New FrmDElem
            frm.ShowDialog()
            ' Delivery addresses are always refilled with active ones only, whatever vgActionCde
            ' holds.
            RemplirCbo("adr_livr", "id_adrlivr", "where adractive=1", CboFK4, True, False, True)
            CboFK4.SelectedIndex = 0
        End If
        ' fin gestion adresses
    End Sub

    Private Sub C1Cbo_CC_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_CC.Close
        ' Closing the CC dropdown moves focus to the next field.
        TxtCde6.Select()
    End Sub

    Private Sub C1Cbo_CC_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_CC.LostFocus
        ' Gère la création du CC
        If C1Cbo_CC.SelectedIndex = 1 Then
            NumDElem = 22
            Dim frm As New FrmDElem
            frm.ShowDialog()
            RemplirC1Combo(C1Cbo_CC, LireChaine(109), "centre_charge", 2, LireChaine(28) + ";" + LireChaine(29), "id_cc,des_cc", "", "id_cc", True, False, True, False)
            ' After the refill, lines starting with * are removed through Clear_CC.
            Clear_CC()
            strCC = ""
        Else
            If C1Cbo_CC.SelectedIndex > 0 Then
                strCC = C1Cbo_CC.Text
            Else
                strCC = ""
            End If
        End If
    End Sub

    Private Sub Clear_CC()
        ' Enlève de la combo les lignes marquées d'un * pour un nouveau choix
        Dim i As Short
        ' Starting at 2 keeps the first two lines, the empty choice and the creation entry.
        i = 2
        While i < C1Cbo_CC.ListCount
            If Microsoft.VisualBasic.Left(C1Cbo_CC.GetItemText(i, 0), 1) = "*" Then
                ' After a removal, i is not incremented because the next line moves into position
                ' i. For example, with "*A" at 2 and "B" at 3, "*A" is removed and "B", now at 2,
                ' is checked next.
                C1Cbo_CC.RemoveItem(i)
            Else
                i = i + 1
            End If
        End While
    End Sub

    Private Sub C1Cbo_Budget_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Budget.Close
        ' Closing the budget dropdown moves focus to the CC combo.
        C1Cbo_CC.Select()
    End Sub

    Private Sub C1Cbo_Budget_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Budget.LostFocus
        ' Gère la saisie du budget
        If C1Cbo_Budget.SelectedIndex = 1 Then
            NumDElem = 25
            Dim frm As New FrmDElem
            frm.ShowDialog()
            ' After the budget dialog, the list is refilled through RemplirC1ComboBudget and any
            ' budget chosen earlier is cleared.
            RemplirC1ComboBudget()
            strBudget = ""
        Else
            If C1Cbo_Budget.SelectedIndex > 0 Then
                strBudget = C1Cbo_Budget.Text
            Else
                strBudget = ""
            End If
        End If
        ' fin gère la saisie du budget
    End Sub

End Class
