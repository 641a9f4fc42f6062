' Issues a stock part out as a delivery, optionally linked to a BS picked from a combo or a search
' form. Load fills the BS and requester combos and sets default field values. Leaving the BS combo
' resolves the choice into strBS and copies that BS's element, object and requester into the
' fields. Leaving the requester combo sets strInterv. Validation passes these values to
' SortiePieceSurBS, reports the outcome through the shared RetourValide and closes the form.
Imports C1

Friend Class FrmLivrVersBS
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Requester id passed to SortiePieceSurBS; empty when no requester is selected.
	''' </summary>
	Dim strInterv As String
    ''' <summary>
    ''' Number of the BS this output is linked to; empty means no BS.
    ''' </summary>
    Dim strBS As String
    Private Sub CmdFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFiltre.Click
        ' Resets the shared search settings before opening the element search dialog; on success
        ' the element goes into TxtPieces4 and the BS combo goes back to its default text.
        SelGrEquip = 0
        vgInutilisableOK = False
        vgFrmRechElem.ShowDialog()
        If RetourValide Then
            TxtPieces4.Text = vgIdElem
            C1Cbo_BS.Text = LireChaine(56)
        End If
    End Sub

    Private Sub FrmLivrVersBS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Text = LireChaine(621)
        Obj_Res_AdStocks.InitBouton(Me.CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(Me.CmdVA1, 3, 0, 0)
        LblPieces0.Text = strTabVocab(15)
        LblPieces1.Text = LireChaine(29)
        LblPieces2.Text = LireChaine(760)
        LblPieces4.Text = LireChaine(314)
        LblPieces5.Text = strTabVocab(0)
        LblPieces6.Text = strTabVocab(11)
        LblPieces3.Text = LireChaine(313)
        'Commande de bon de livraison
        'ajouter on bloque sa livraison si elle est affectée à un BS non envoyé
        RemplirC1Combo(C1Cbo_BS, strTabVocab(11), "BS", 3, strTabVocab(11) & ";" & strTabVocab(0) & ";" & LireChaine(314), "num_bs,id_elem,objet", "where etat <> 2", "num_bs", False, False, True, True)
        C1Cbo_BS.Text = LireChaine(56)
        strBS = ""
        'demandeurs
        RemplirC1Combo(C1Cbo_Dem, LireChaine(313), "intervenants", 3, LireChaine(28) & ";" & LireChaine(88) & ";" & LireChaine(142), "id_int,nom_int,prenom_int", "where present = 1", "id_int", True, False, False, False)

        ' When vgUtilInterv is set, the current user is preselected as requester.
        If vgUtilInterv Then
            C1Cbo_Dem.Text = vgId_Intervenant
            strInterv = vgId_Intervenant
        Else
            strInterv = ""
        End If

        TxtPieces0.Text = "0"
        TxtPieces2.Text = LireChaine(504)
        TxtPieces4.Text = vgIdElem

    End Sub

    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        Dim IntBs As Short

        TxtPieces4.Text = Trim(TxtPieces4.Text)
        ' Rejects a non-numeric quantity or an empty element; a negative quantity is rejected just
        ' below, so zero passes.
        If Not TesterNumerique_TxtBox(TxtPieces0) Or (TxtPieces4.Text = "") Then
            Beep()
            Obj_Res_AdStocks.Message(11, "")
        Else
            If CDec(TxtPieces0.Text) < 0 Then
                Beep()
                Obj_Res_AdStocks.Message(11, "")
            Else
                ' A non-empty strBS is copied to the global vgNumBS and flagged with IntBs = 1 so
                ' the output is linked to that BS; otherwise IntBs is 0.
                If strBS <> "" Then
                    vgNumBS = strBS
                    IntBs = 1
                Else
                    IntBs = 0
                End If
                'appel de la fonction de sortie de stock avec sa commande
                If SortiePieceSurBS(LblIDPiece0.Text, 0, CDec(TxtPieces0.Text), "", "", TxtPieces2.Text, Today, TxtPieces4.Text, strInterv, IntBs) Then

                    'fermeture de la fenetre de sortie sans probleme
                    RetourValide = True
                Else
                    RetourValide = False
                End If
                Me.Close()
            End If
        End If
    End Sub

    Private Sub C1Cbo_BS_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_BS.Close
        TxtPieces0.Select()
    End Sub

    Private Sub C1Cbo_BS_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_BS.LostFocus
        ' Index 1 opens the BS search form, index 0 means no BS, and any other index takes the
        ' combo text as the BS number.
        If C1Cbo_BS.SelectedIndex = 1 Then
            Dim Frm As FrmRechBS = New FrmRechBS
            Frm.ShowDialog()
            If RetourValide Then
                C1Cbo_BS.Text = vgNumBSChoisi
                strBS = vgNumBSChoisi
            Else
                C1Cbo_BS.Text = LireChaine(56)
                strBS = ""
            End If
        Else
            If C1Cbo_BS.SelectedIndex = 0 Then
                strBS = ""
            Else
                strBS = C1Cbo_BS.Text
            End If
        End If
        ' Exactly one matching row fills element, object and requester: a NULL object clears the
        ' field and a NULL requester keeps the current one. Any other row count empties the
        ' element, which then blocks validation.
        If strBS <> "" Then
            Dim Rst As DataSet
            OuvrirDataSet("select id_elem,objet,demandeur from bs where num_bs=" & FcStr(strBS), Rst)
            If Rst.Tables(0).Rows.Count = 1 Then
                TxtPieces4.Text = Rst.Tables(0).Rows(0).Item(0)
                If Not IsDBNull(Rst.Tables(0).Rows(0).Item(1)) Then
                    TxtPieces2.Text = Rst.Tables(0).Rows(0).Item(1)
                Else
                    TxtPieces2.Text = ""
                End If
                If Not IsDBNull(Rst.Tables(0).Rows(0).Item(2)) Then
                    C1Cbo_Dem.Text = Rst.Tables(0).Rows(0).Item(2)
                    strInterv = Rst.Tables(0).Rows(0).Item(2)
                End If

            Else
                TxtPieces4.Text = ""
            End If
            Rst.Dispose()
        End If
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        ' Cancelling tells the caller nothing was issued.
        RetourValide = False
        Me.Close()
    End Sub

    Private Sub C1Cbo_Dem_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Dem.Close
        TxtPieces0.Select()
    End Sub

    Private Sub C1Cbo_Dem_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Dem.LostFocus
        ' Index 0, or no selection (-1), leaves no requester.
        If C1Cbo_Dem.SelectedIndex > 0 Then
            strInterv = C1Cbo_Dem.Text
        Else
            strInterv = ""
        End If
    End Sub
End Class
