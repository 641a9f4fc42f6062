Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
''' <summary>
''' Dialog that creates or edits one BS row. vgActionBS picks the mode: 0 creates from an element, 1
''' creates from a DS, any higher value edits an existing BS.
''' </summary>
Friend Class FrmCreaBS
    Inherits System.Windows.Forms.Form
    'chaine contenant le numéro de l'élément
    'interv contenant le demandeur
    'strccbs contient l'ID de la CCBS
    Dim StrElemAvant As String
    Dim strInterv, strCCBS As String
	
    ''' <summary>
    ''' Lets the user pick another element. TxtMoDop2 changes only when the modal search dialog
    ''' reports a valid return.
    ''' </summary>
    Private Sub CmdEquip_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEquip.Click
        'appel de la fenetre de choix d'un equipement
        'apres avoir trier les elements non utilisable possible
        SelGrEquip = 0
        vgInutilisableOK = False
        vgFrmRechElem.ShowDialog()

        'mise à jour du champ code elem si retour est valide
        If RetourValide Then
            TxtMoDop2.Text = vgIdElem
        End If
    End Sub
	
    ''' <summary>
    ''' Saves the BS. The element in TxtMoDop2 must be usable first; only a stored utilisable of 0
    ''' blocks the save.
    ''' </summary>
    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVa0.Click
        Dim rsElem As DataSet
        Dim req As String
        Dim ValCCBS As String
        'on vérifie si l'element choisi est utilisable
        vgIdElem = Me.TxtMoDop2.Text
        'recupere l'id de l'element
        'execute la requete
        OuvrirDataSet("select utilisable from elements where id_elem=" & FcStr(vgIdElem), rsElem)
        If rsElem.Tables(0).Rows.Count > 0 AndAlso Not IsDBNull(rsElem.Tables(0).Rows(0).Item(0)) AndAlso rsElem.Tables(0).Rows(0).Item(0) = 0 Then
            Obj_Res_AdStocks.Message(402, "") 'elément inutilisable
            rsElem.Dispose()
        Else
            rsElem.Dispose()
            Try
                VgDemandeur = strInterv
                'envoie la valeur du demandeur
                If Not TesterNumerique_TxtBox(TxtMoDop4) Then TxtMoDop4.Text = "0"
                ' ValCCBS becomes the SQL literal for id_ccbs: the bare word null when no CCBS is
                ' chosen, otherwise the quoted code.
                If strCCBS = "" Then
                    'garde la valeur nulle
                    ValCCBS = "null"
                Else
                    'recupere le code à inserer
                    ValCCBS = FcStr(strCCBS)
                End If
                If vgActionBS <= 1 Then 'si on cree une BS
                    'composition du Num BS
                    vgNumBS = Me.TxtMoDop0.Text
                    ' Values are positional, so their order must match the bs columns. Load reads
                    ' the same layout back: 2 external number, 3 subject, 4 comment, 5 creation
                    ' date, 6 deadline, 8 priority, 10 requester, 15 CCBS.
                    req = "insert into bs values(" & FcStr(vgIdElem) & "," & FcStr(vgNumBS) & "," & FcStr(TxtMoDop1.Text) & "," & FcStr(TxtMoDop3.Text) & "," & FcStr(TxtMoDop5.Text) & "," & FcDate(1, TxtMoDop6.Text) & "," & FcDate(1, TxtMoDop7.Text) & ",null," & FcNum(TxtMoDop4.Text) & ",0," & FcStr(VgDemandeur) & ","
                    ' From an element, column 11 gets 1 and column 12 gets null. From a DS, they
                    ' get 2 and the DS number.
                    If vgActionBS = 0 Then
                        req = req & "1,null,0,0," & ValCCBS & ")"
                    Else
                        req = req & "2," & FcStr(vgNumDSChoisi) & ",0,0," & ValCCBS & ")"
                    End If

                    'utilise un execute sql pour l'insertion
                    ExecuteSQL(req)

                    'si modif de la BS
                Else
                    ' The row is found by StrElemAvant, the element id as loaded, because id_elem
                    ' itself may be changed by this update.
                    ExecuteSQL("update bs set id_elem=" & FcStr(vgIdElem) & ",n_ext_bs=" & FcStr(TxtMoDop1.Text) & ",objet=" & FcStr(TxtMoDop3.Text) & ",comm=" & FcStr(TxtMoDop5.Text) & ",dcrea_bs=" & FcDate(1, TxtMoDop6.Text) & ",dldem=" & FcDate(1, TxtMoDop7.Text) & ",priorite=" & FcNum(TxtMoDop4.Text) & ",demandeur=" & FcStr(VgDemandeur) & ",id_ccbs=" & ValCCBS & " where num_bs=" & FcStr(vgNumBS) & " and id_elem=" & FcStr(StrElemAvant))
                End If
                'met la variable retour valide à vrai pour permettre l'affichage
                RetourValide = True
                ' RetourValide is set before Close so the caller can see that the save succeeded.
                ' On an error, message 26 is shown and the form stays open.
                Me.Close()

            Catch
                'la creation de la BS n'a pu se faire
                Obj_Res_AdStocks.Message(26, "")
            End Try
        End If
    End Sub
    Private Sub FrmCreaBS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim rsBS As DataSet
        'multilangue
        Obj_Res_AdStocks.InitBouton(CmdVa0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVa1, 3, 0, 0)
        If vgActionBS <= 1 Then
            Me.Text = LireChaine(222)
        Else
            Me.Text = LireChaine(223)
        End If
        Me.Text = Me.Text & strTabVocab(11)
        lblmodop0.Text = strTabVocab(11)
        lblmodop1.Text = LireChaine(79)
        lblmodop2.Text = strTabVocab(0)
        lblmodop3.Text = LireChaine(314)
        lblmodop4.Text = LireChaine(183)
        lblmodop5.Text = LireChaine(31)
        lblmodop6.Text = LireChaine(433)
        lblmodop7.Text = LireChaine(176)
        lblmodop8.Text = LireChaine(313)
        lblCCBS.Text = strTabVocab(17)
        'chargement de droplists
        'intervenant
        'demandeur
        RemplirC1Combo(Me.C1Cbo_Dem, LireChaine(313), "intervenants", 3, LireChaine(28) & ";" & LireChaine(88) & ";" & LireChaine(142), "id_int,nom_int,prenom_int", "where present=1", "id_int", True, False, False, False)
        'ccbs
        RemplirC1Combo(Me.C1Cbo_CCBS, strTabVocab(17), "ccbs", 2, LireChaine(28) & ";" & LireChaine(29), "id_ccbs,des_ccbs", "", "id_ccbs", True, False, True, False)

        'rempli l'intervention par identification automatique
        If vgUtilInterv Then
            'utilise l'identification automatique pour remplir
            Me.C1Cbo_Dem.Text = vgId_Intervenant
            strInterv = vgId_Intervenant
        Else
            Me.C1Cbo_Dem.Text = LireChaine(109)
            strInterv = ""
        End If
        If vgActionBS <= 1 Then
            'composition du Num Bs automatiquement
            Me.TxtMoDop0.Text = ComposeNum(2)
            Me.TxtMoDop6.Text = AfficheDate(0, Today)
            strCCBS = ""
            'mise à jour du champ ccbs


            'ouverture de la CCBS
            Me.C1Cbo_CCBS.Text = LireChaine(109)

            If vgActionBS = 0 Then 'création a partir d'un élement 
                ' The element is prefilled only if it is usable or has no row in elements.
                OuvrirDataSet("select utilisable from elements where id_elem=" & FcStr(vgIdElem), rsBS)

                If rsBS.Tables(0).Rows.Count > 0 Then

                    'vérification si l'element est utilisable
                    If rsBS.Tables(0).Rows(0).Item(0) = 1 Then Me.TxtMoDop2.Text = vgIdElem
                Else
                    Me.TxtMoDop2.Text = vgIdElem
                End If
                'dldem et date cree bs
                Me.TxtMoDop7.Text = Me.TxtMoDop6.Text
                Me.TxtMoDop4.Text = "0"
            Else 'Création d'une BS suite à un DS --> récupération des champs possibles de la table  DS par defaut
                StrElemAvant = vgIdElem
                OuvrirDataSet("select * from ds where num_ds=" & FcStr(vgNumDSChoisi) & " and  id_elem=" & FcStr(vgIdElem), rsBS)

                Me.TxtMoDop2.Text = vgIdElem
                ' DS columns differ from bs columns: priority is at 9, the requester at 10, and
                ' column 11 controls the deadline.
                Me.TxtMoDop1.Text = AfficheStr(rsBS.Tables(0).Rows(0).Item(2))
                Me.TxtMoDop3.Text = AfficheStr(rsBS.Tables(0).Rows(0).Item(3))
                Me.TxtMoDop4.Text = AfficheNum(4, rsBS.Tables(0).Rows(0).Item(9))
                Me.TxtMoDop5.Text = AfficheStr(rsBS.Tables(0).Rows(0).Item(4))

                If IsDBNull(rsBS.Tables(0).Rows(0).Item(6)) Then
                    Me.TxtMoDop7.Text = AfficheDate(0, Today)
                Else
                    ' The DS deadline is kept only when column 6 is not null and column 11 is not
                    ' 0; otherwise it defaults to today.
                    If rsBS.Tables(0).Rows(0).Item(11) = 0 Then Me.TxtMoDop7.Text = AfficheDate(0, Today) Else Me.TxtMoDop7.Text = AfficheDate(0, rsBS.Tables(0).Rows(0).Item(6))
                End If

                If IsDBNull(rsBS.Tables(0).Rows(0).Item(10)) Then
                    Me.C1Cbo_Dem.Text = LireChaine(109)
                    strInterv = ""
                Else
                    Me.C1Cbo_Dem.Text = rsBS.Tables(0).Rows(0).Item(10)
                    strInterv = rsBS.Tables(0).Rows(0).Item(10)
                End If
            End If
        Else 'modif d'une BS
            Me.TxtMoDop0.Text = vgNumBS
            Me.TxtMoDop2.Text = vgIdElem
            ' Keeps the original element id for the WHERE clause of the update. CmdEquip is hidden
            ' below once the BS has exit lines, so the element can then no longer be changed.
            StrElemAvant = vgIdElem
            OuvrirDataSet("select * from bs where num_bs=" & FcStr(vgNumBS) & " and  id_elem=" & FcStr(vgIdElem), rsBS)
            Me.TxtMoDop1.Text = AfficheStr(rsBS.Tables(0).Rows(0).Item(2))
            Me.TxtMoDop3.Text = AfficheStr(rsBS.Tables(0).Rows(0).Item(3))
            Me.TxtMoDop4.Text = AfficheNum(4, rsBS.Tables(0).Rows(0).Item(8))
            Me.TxtMoDop5.Text = AfficheStr(rsBS.Tables(0).Rows(0).Item(4))
            Me.TxtMoDop6.Text = AfficheDate(0, rsBS.Tables(0).Rows(0).Item(5))
            Me.TxtMoDop7.Text = AfficheDate(0, rsBS.Tables(0).Rows(0).Item(6))
            If IsDBNull(rsBS.Tables(0).Rows(0).Item(10)) Then
                Me.C1Cbo_Dem.Text = LireChaine(109)
                strInterv = ""
            Else
                Me.C1Cbo_Dem.Text = rsBS.Tables(0).Rows(0).Item(10)
                strInterv = rsBS.Tables(0).Rows(0).Item(10)
            End If
            'mise à jour de la ccbs
            If IsDBNull(rsBS.Tables(0).Rows(0).Item(15)) Then
                'affecte texte à          "Non Définie"
                'ouverture de la CCBS
                Me.C1Cbo_CCBS.Text = LireChaine(109)
                'met la valeur nulle dans la variable
                strCCBS = ""
            Else
                'affecte le code resultat
                'ouverture de la CCBS
                Me.C1Cbo_CCBS.Text = rsBS.Tables(0).Rows(0).Item(15)
                'met la valeur resultat dans la variable
                strCCBS = rsBS.Tables(0).Rows(0).Item(15)
            End If
            'desactive le bouton choix element si au moins une sortie
            CmdEquip.Visible = BSSansSortie()
        End If
        rsBS.Dispose()
    End Sub
    'fonction testant si une BS n'est pas liée à des sorties
    'reçoit true si pas de sorties
    Private Function BSSansSortie() As Boolean
        Dim rsBS As DataSet
        'recherche si au moins une sortie portant le meme numéro de bs
        BSSansSortie = True
        ' SUM gives null when there are no lines. The result is false only when the summed
        ' quantity is above 0.
        OuvrirDataSet("select sum(qs_bs) from lignes_bs where num_bs=" & FcStr(vgNumBS) & " and  id_elem=" & FcStr(vgIdElem), rsBS)
        If rsBS.Tables(0).Rows.Count > 0 Then
            If Not IsDBNull(rsBS.Tables(0).Rows(0).Item(0)) Then
                'au moins une sortie
                If rsBS.Tables(0).Rows(0).Item(0) > 0 Then BSSansSortie = False
            End If
        End If
        rsBS.Dispose()
    End Function
	
	
	
    '''''''''''''''''''''''''''''''''''''''combobox
	
    Private Sub C1Cbo_CCBS_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_CCBS.Close
        'passe le focus sur le numereau d'element BS
        TxtMoDop1.Select()
    End Sub

    ''' <summary>
    ''' Index 1 is the create entry: it opens FrmDElem, reloads the list and clears the choice, so
    ''' the user must pick again. Index 0 or below means no CCBS.
    ''' </summary>
    Private Sub C1Cbo_CCBS_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_CCBS.LostFocus
        'si création a été chois
        If CInt(C1Cbo_CCBS.SelectedIndex) = 1 Then
            NumDElem = 2
            Dim FrmCreaADelem As FrmDElem = New FrmDElem
            FrmCreaADelem.ShowDialog()
            'recharge le droplist
            RemplirC1Combo(Me.C1Cbo_CCBS, strTabVocab(17), "ccbs", 3, LireChaine(28) & ";" & LireChaine(29), "id_ccbs,des_ccbs", "", "id_ccbs", True, False, True, False)
            strCCBS = ""
            'maintenir à jour le texte dans le droplist composant
        Else
            'recupere le code du droplist
            If CInt(C1Cbo_CCBS.SelectedIndex) > 0 Then
                'récupére la valeur
                strCCBS = C1Cbo_CCBS.Text
            Else
                'met à 0 vu que non renseigné(0)
                strCCBS = ""
            End If
        End If

    End Sub
    '''''''''centralisation champs date bs, dldem ...
	
    Private Sub TxtMoDop_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtMoDop6.TextChanged, TxtMoDop7.TextChanged
        ' Shared by both date boxes, TxtMoDop6 and TxtMoDop7, so the sender is always one of them.
        Dim tb As TextBox = eventSender
        ChangeChampDate(tb)
        eventSender = tb
    End Sub
    Private Sub TxtMoDop_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtMoDop6.DoubleClick, TxtMoDop7.DoubleClick
        Dim tb As TextBox = eventSender
        DoubleClicChampDate(tb)
        eventSender = tb
    End Sub
    Private Sub TxtMoDop_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtMoDop6.Leave, TxtMoDop7.Leave
        Dim tb As TextBox = eventSender
        QuitteChampDate(tb)
        eventSender = tb
    End Sub

    Private Sub C1Cbo_Dem_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Dem.Close
        'passe focus vers champs MoDop5 ou demandeur si c'est le dernier à être saisi
        TxtMoDop5.Select()
    End Sub

    ''' <summary>
    ''' Only an index above 0 keeps the combo text as the requester saved by CmdVa0. Any other index
    ''' clears it.
    ''' </summary>
    Private Sub C1Cbo_Dem_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Dem.LostFocus
        'maitien à jour la variable intervenant demandeur
        If C1Cbo_Dem.SelectedIndex > 0 Then
            'recupere le titre ou nom
            strInterv = C1Cbo_Dem.Text
        Else
            'le demandeur n'apparait plus et ne pas maitenir valeur si vide
            strInterv = ""
        End If
    End Sub

    ''' <summary>
    ''' Clearing RetourValide tells the caller nothing was saved.
    ''' </summary>
    Private Sub CmdVa1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVa1.Click
        RetourValide = False
        Me.Close()
    End Sub
End Class
