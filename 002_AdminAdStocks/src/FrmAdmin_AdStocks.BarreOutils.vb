' Drives the admin form's main toolbar: each click is mapped by its position in the toolbar to one
' panel. The panels are filled from the configuration, vocab, conf_email, reglesnotes and
' utilisateurs tables, and the shared NumFrameVisible value then switches which panel is shown.
' ConfigToolBar sets icons and tooltip strings by the same item positions, on the main toolbar and
' on three sub-toolbars, so moving an item changes both its look and which case handles it.
' RemplirLstvUtil rebuilds the user list each time the users panel opens.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Partial Friend Class FrmAdmin_AdStocks
    Inherits System.Windows.Forms.Form

    Private Sub TlbPrincipale_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ToolStripButton7.Click, ToolStripButton2.Click, ToolStripButton3.Click, ToolStripSeparator1.Click, _TlbPrincipale_Button1.Click, _TlbPrincipale_Button4.Click, _TlbPrincipale_Button5.Click, _TlbPrincipale_Button6.Click, _TlbPrincipale_Button7.Click, _TlbPrincipale_Button8.Click, _TlbPrincipale_Button10.Click, _TlbPrincipale_Button12.Click
        Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
        ' The position is 1-based and counts every item of the clicked item's own toolbar,
        ' separators included, so the main toolbar's item at index 4 gives case 5. A position with
        ' no case falls through to the display step below with NumFrameVisible unchanged.
        Select Case Button.Owner.Items.IndexOf(Button) + 1
            Case 1 'fiches
                ' Each case calls CacherFrameEnCours before it assigns the new NumFrameVisible,
                ' and AfficherFrameEnCours runs only after the Select. The old number is therefore
                ' in place during the hide and the new one during the show.
                CacherFrameEnCours()
                NumFrameVisible = 0
            Case 3 'purge
                Dim rs As DataSet
                ' Only the first row is read, so an empty configuration table would make Rows(0)
                ' fail. Both purge limits are passed through AfficheDate with 0 as its first
                ' argument.
                OuvrirDataSet("select limsuprhisto,limsuprcde from configuration", rs)
                TxtPurge0.Text = AfficheDate(0, rs.Tables(0).Rows(0).Item(0))
                TxtPurge1.Text = AfficheDate(0, rs.Tables(0).Rows(0).Item(1))
                rs.Dispose()
                CacherFrameEnCours()
                NumFrameVisible = 2
            Case 5 'méthode message
                AffichageMethMess()
                CacherFrameEnCours()
                NumFrameVisible = 3
            Case 6 'utilisateurs
                CacherFrameEnCours()
                NumFrameVisible = 4
                RemplirLstvUtil()
            Case 7 'vocabulaire
                Dim rs As DataSet
                OuvrirDataSet("select * from vocab", rs)
                ' The select * query ties TxtVocab0 to TxtVocab17 to the first 18 columns of vocab
                ' in table order, so adding or reordering columns there shifts every box.
                TxtVocab0.Text = AfficheStr(rs.Tables(0).Rows(0).Item(0))
                TxtVocab1.Text = AfficheStr(rs.Tables(0).Rows(0).Item(1))
                TxtVocab2.Text = AfficheStr(rs.Tables(0).Rows(0).Item(2))
                TxtVocab3.Text = AfficheStr(rs.Tables(0).Rows(0).Item(3))
                TxtVocab4.Text = AfficheStr(rs.Tables(0).Rows(0).Item(4))
                TxtVocab5.Text = AfficheStr(rs.Tables(0).Rows(0).Item(5))
                TxtVocab6.Text = AfficheStr(rs.Tables(0).Rows(0).Item(6))
                TxtVocab7.Text = AfficheStr(rs.Tables(0).Rows(0).Item(7))
                TxtVocab8.Text = AfficheStr(rs.Tables(0).Rows(0).Item(8))
                TxtVocab9.Text = AfficheStr(rs.Tables(0).Rows(0).Item(9))
                TxtVocab10.Text = AfficheStr(rs.Tables(0).Rows(0).Item(10))
                TxtVocab11.Text = AfficheStr(rs.Tables(0).Rows(0).Item(11))
                TxtVocab12.Text = AfficheStr(rs.Tables(0).Rows(0).Item(12))
                TxtVocab13.Text = AfficheStr(rs.Tables(0).Rows(0).Item(13))
                TxtVocab14.Text = AfficheStr(rs.Tables(0).Rows(0).Item(14))
                TxtVocab15.Text = AfficheStr(rs.Tables(0).Rows(0).Item(15))
                TxtVocab16.Text = AfficheStr(rs.Tables(0).Rows(0).Item(16))
                TxtVocab17.Text = AfficheStr(rs.Tables(0).Rows(0).Item(17))
                rs.Dispose()
                ' Item indices follow this column list: item 6 (modele_pj) goes to TxtParam8 and
                ' item 8 (util_bl) to TxtParam9. The list and the indices below must change
                ' together.
                OuvrirDataSet("select tit_em_cde,sign_mail,util_sign,rspplages,ireserv1,gest_acha,modele_pj,util_cb,util_bl from configuration", rs)
                TxtParam12.Text = AfficheStr(rs.Tables(0).Rows(0).Item(0))
                TxtParam1.Text = AfficheStr(rs.Tables(0).Rows(0).Item(1))
                TxtParam8.Text = AfficheStr(rs.Tables(0).Rows(0).Item(6))
                ' These check boxes are only ever set to Checked here, when the stored flag equals
                ' 1.
                If rs.Tables(0).Rows(0).Item(2) = 1 Then ChkParam2.CheckState = System.Windows.Forms.CheckState.Checked
                If rs.Tables(0).Rows(0).Item(3) = 1 Then ChkParam0.CheckState = System.Windows.Forms.CheckState.Checked
                If Not IsDBNull(rs.Tables(0).Rows(0).Item(4)) Then
                    If rs.Tables(0).Rows(0).Item(4) = 1 Then ChkParam1.CheckState = System.Windows.Forms.CheckState.Checked
                End If
                If Not IsDBNull(rs.Tables(0).Rows(0).Item(5)) Then
                    ' gest_acha is accepted only from 2 to 5: a stored 4 shows 4, while 7 or 1
                    ' shows 3, the same result as a null value.
                    If ((rs.Tables(0).Rows(0).Item(5) < 2) Or (rs.Tables(0).Rows(0).Item(5) > 5)) Then TxtParam2.Text = 3 Else TxtParam2.Text = rs.Tables(0).Rows(0).Item(5)
                Else
                    TxtParam2.Text = "3"
                End If
                ' util_cb acts as a level: 1 checks ChkParam4 only, 2 checks both ChkParam4 and
                ' ChkParam5, and 0 or less leaves both as they are.
                If rs.Tables(0).Rows(0).Item(7) > 0 Then
                    ChkParam4.CheckState = System.Windows.Forms.CheckState.Checked
                    If rs.Tables(0).Rows(0).Item(7) = 2 Then ChkParam5.CheckState = System.Windows.Forms.CheckState.Checked
                End If
                TxtParam9.Text = (rs.Tables(0).Rows(0).Item(8))
                rs.Dispose()
                OuvrirDataSet("select email_sign from conf_email", rs)
                TxtParam13.Text = AfficheStr(rs.Tables(0).Rows(0).Item(0))
                rs.Dispose()
                OuvrirDataSet("select * from reglesnotes", rs)
                ' The reglesnotes columns are read by position. Items 1, 3, 6 and 8 become combo
                ' SelectedIndex values, so a stored value outside a combo's item range would raise
                ' an exception.
                TxtParam3.Text = rs.Tables(0).Rows(0).Item(0)
                CboParam0.SelectedIndex = rs.Tables(0).Rows(0).Item(1)
                ' The second group (items 2 to 4) and the third group (items 5 to 7) are filled
                ' only when their first column is not null; otherwise those boxes keep their
                ' previous contents.
                If Not IsDBNull(rs.Tables(0).Rows(0).Item(2)) Then
                    TxtParam4.Text = rs.Tables(0).Rows(0).Item(2)
                    CboParam1.SelectedIndex = rs.Tables(0).Rows(0).Item(3)
                    TxtParam5.Text = rs.Tables(0).Rows(0).Item(4)
                End If
                If Not IsDBNull(rs.Tables(0).Rows(0).Item(5)) Then
                    TxtParam6.Text = rs.Tables(0).Rows(0).Item(5)
                    CboParam2.SelectedIndex = rs.Tables(0).Rows(0).Item(6)
                    TxtParam7.Text = rs.Tables(0).Rows(0).Item(7)
                End If
                CboParam3.SelectedIndex = rs.Tables(0).Rows(0).Item(8)
                rs.Dispose()
                CacherFrameEnCours()
                NumFrameVisible = 5
            Case 9 'tableaux de bord
                CacherFrameEnCours()
                NumFrameVisible = 6
                RemplirLstvCB()
            Case 10 'arborescence des modèles de devis
                CacherFrameEnCours()
                NumFrameVisible = 7
                RemplirTrvModeles()
            ' End stops the whole application at once, so the display step after the Select is
            ' never reached.
            Case 12 'quitter
                End
        End Select
        AfficherFrameEnCours()
        ' The CmdVA0 and CmdVA1 pair is shown unless the panel number is 1, 4, 6 or 7. For
        ' example, the users button sets 4 and so hides them, while the purge button sets 2 and
        ' shows them.
        If NumFrameVisible <> 1 Then
            If Not (NumFrameVisible = 4) And Not (NumFrameVisible = 6) And Not (NumFrameVisible = 7) Then
                CmdVA0.Visible = True
                CmdVA1.Visible = True
            Else
                CmdVA0.Visible = False
                CmdVA1.Visible = False
            End If
        Else
            CmdVA0.Visible = False
            CmdVA1.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Items are addressed by fixed index, and the indices match the positions handled in
    ''' TlbPrincipale_ButtonClick: index 0 is case 1 and index 11 is case 12. Indices skipped here
    ''' get no icon or tooltip. Tooltip text comes from LireChaine with a numeric key.
    ''' </summary>
    Private Sub ConfigToolBar()
        'config icone dans toolbar
        'Formulaire Fiches
        TlbPrincipale.Cursor = System.Windows.Forms.Cursors.Hand

        TlbPrincipale.Items(0).Image = My.Resources.ico5.ToBitmap
        TlbPrincipale.Items(0).ToolTipText = LireChaine(17)

        TlbPrincipale.Items(2).Image = My.Resources.ico10.ToBitmap
        TlbPrincipale.Items(2).ToolTipText = LireChaine(20)

        TlbPrincipale.Items(4).Image = My.Resources.ico12.ToBitmap
        TlbPrincipale.Items(4).ToolTipText = LireChaine(22)

        TlbPrincipale.Items(5).Image = My.Resources.ico13.ToBitmap
        TlbPrincipale.Items(5).ToolTipText = LireChaine(23)

        TlbPrincipale.Items(6).Image = My.Resources.ico14.ToBitmap
        TlbPrincipale.Items(6).ToolTipText = LireChaine(24)

        TlbPrincipale.Items(8).Image = My.Resources.ico17.ToBitmap
        TlbPrincipale.Items(8).ToolTipText = LireChaine(25)

        TlbPrincipale.Items(9).Image = My.Resources.ico15.ToBitmap
        TlbPrincipale.Items(9).ToolTipText = LireChaine(26)

        TlbPrincipale.Items(11).Image = My.Resources.ico16.ToBitmap
        TlbPrincipale.Items(11).ToolTipText = LireChaine(27)
        'Formulaire utilisateurs
        TlbUtil.Cursor = System.Windows.Forms.Cursors.Hand

        TlbUtil.Items(0).Image = My.Resources.ico8.ToBitmap
        TlbUtil.Items(0).ToolTipText = LireChaine(76)


        TlbUtil.Items(2).Image = My.Resources.ico9.ToBitmap
        TlbUtil.Items(2).ToolTipText = LireChaine(77)

        TlbUtil.Items(4).Image = My.Resources.ico11.ToBitmap
        TlbUtil.Items(4).ToolTipText = LireChaine(78)
        'Formulaire modèles de devis
        TlbModeles.Cursor = System.Windows.Forms.Cursors.Hand

        TlbModeles.Items(0).Image = My.Resources.ico8.ToBitmap
        TlbModeles.Items(0).ToolTipText = LireChaine(93)


        TlbModeles.Items(2).Image = My.Resources.ico9.ToBitmap
        TlbModeles.Items(2).ToolTipText = LireChaine(94)

        TlbModeles.Items(4).Image = My.Resources.ico11.ToBitmap
        TlbModeles.Items(4).ToolTipText = LireChaine(95)
        'Formulaire tableaux de bord
        TlbCB.Cursor = System.Windows.Forms.Cursors.Hand

        ' TlbCB reuses the tooltip keys 93 to 95 of TlbModeles for its first three buttons and
        ' adds a fourth button at index 6.
        TlbCB.Items(0).Image = My.Resources.ico8.ToBitmap
        TlbCB.Items(0).ToolTipText = LireChaine(93)


        TlbCB.Items(2).Image = My.Resources.ico9.ToBitmap
        TlbCB.Items(2).ToolTipText = LireChaine(94)

        TlbCB.Items(4).Image = My.Resources.ico11.ToBitmap
        TlbCB.Items(4).ToolTipText = LireChaine(95)

        TlbCB.Items(6).Image = My.Resources.ico21.ToBitmap
        TlbCB.Items(6).ToolTipText = LireChaine(164)
    End Sub

    ''' <summary>
    ''' Rebuilds the users list from scratch, sorted by nom, with prenom in the second column.
    ''' </summary>
    Private Sub RemplirLstvUtil()
        Dim rs As DataSet
        Dim LiItem As System.Windows.Forms.ListViewItem
        Dim LiCompteur As Integer
        LstvUtil.Items.Clear()
        OuvrirDataSet("select nom,prenom from utilisateurs order by nom", rs)
        For LiCompteur = 0 To rs.Tables(0).Rows.Count - 1
            LiItem = LstvUtil.Items.Add(rs.Tables(0).Rows(LiCompteur).Item(0))
            ' A null prenom becomes an empty second column so every row keeps the same shape. The
            ' Count check updates an existing sub-item; otherwise a new one is inserted at
            ' position 1.
            If IsDBNull(rs.Tables(0).Rows(LiCompteur).Item(1)) Then
                If LiItem.SubItems.Count > 1 Then
                    LiItem.SubItems.Item(1).Text = ""
                Else
                    LiItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, ""))
                End If
            Else
                If LiItem.SubItems.Count > 1 Then
                    LiItem.SubItems.Item(1).Text = rs.Tables(0).Rows(LiCompteur).Item(1)
                Else
                    LiItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, rs.Tables(0).Rows(LiCompteur).Item(1)))
                End If
            End If
        Next LiCompteur
        rs.Dispose()
    End Sub
End Class
