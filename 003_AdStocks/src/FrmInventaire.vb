' Lists stock inventories in an upper grid and the lines of the selected inventory in a lower
' grid, and drives creation, modification, deletion and printing from a toolbar. The Load handler
' sets captions, fills the inventory grid and selects its first row. Every action identifies the
' inventory through the id held in column 1 of the current row of C1FGInvent; the lines grid is
' rebuilt from that id. Results of the dialog forms come back through the globals RetourValide and
' vgTypeInvent, which are read after ShowDialog returns.
Option Strict Off
Option Explicit On
Imports C1.Win.C1FlexGrid

Friend Class FrmInventaire
	Inherits System.Windows.Forms.Form

    Private Sub FrmInventaire_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load


        Me.Text = LireChaine(571) 'Inventaires de stock
        ' Items 0, 2, 4, 6 and 8 are configured, the same indices that the toolbar click handler
        ' dispatches on.
        obj_res_adstocks.InitToolStrip(TlbInventaire, 5, {0, 2, 4, 6, 8}, {30, 22, 23, 26, 27}, {75, 17, 18, 21, 22})

        'Teste les droits
        If Mid(DroitsTLBPieces, 4, 1) <> "1" Then
            ' Without the right in the 4th character of DroitsTLBPieces, items 0 to 7 are hidden,
            ' so only item 8 (Quitter) stays usable.
            For i As Int16 = 0 To 7
                TlbInventaire.Items.Item(i).Visible = False
            Next
        End If

        'Initialisation du premier grille
        C1FGInvent.Cols(0).Caption = LireChaine(248)  'Designation
        C1FGInvent.Cols(1).Caption = LireChaine(28)   'Num
        C1FGInvent.Cols(2).Caption = LireChaine(29)   'Desig
        C1FGInvent.Cols(3).Caption = LireChaine(433)  'Date
        C1FGInvent.Cols(4).Caption = LireChaine(184)  'Affichage
        C1FGInvent.Cols(5).Caption = LireChaine(572)  'Typ
        C1FGInvent.Cols(6).Caption = LireChaine(33)   'Etat
        Init_C1FG(C1FGInvent, 2)
        'Initialisation du deuxieme grille
        C1FGLignes.Cols(0).Caption = LireChaine(28)  'num piece
        C1FGLignes.Cols(1).Caption = LireChaine(29)  'Desig
        C1FGLignes.Cols(2).Caption = LireChaine(550) 'Qte theo
        C1FGLignes.Cols(3).Caption = LireChaine(551) 'QTE comptee
        C1FGLignes.Cols(4).Caption = LireChaine(33)  'Etat
        Init_C1FG(C1FGLignes, 1)

        'Remplit le premier grille et affiche les lignes du premier inventaire
        RemplirInventaire()
        ' Rows.Count of 1 means only the header row exists, so an empty table leaves the lines
        ' grid untouched.
        If C1FGInvent.Rows.Count > 1 Then
            C1FGInvent.Row = 1
            AfficheDetailInventaire()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds C1FGInvent from every inventories row in date order; the tab-separated string
    ''' passed to AddItem fills the columns left to right.
    ''' </summary>
    Private Sub RemplirInventaire()
        Dim sSQL As String
        Dim NSql As DataSet
        Dim vSql As String
        Dim vMode_inv As String
        Dim i As Integer

        sSQL = "select * from inventaires order by d_inv"
        OuvrirDataSet(sSQL, NSql)
        ' Setting Rows.Count to 1 drops all data rows but keeps the header row.
        C1FGInvent.Rows.Count = 1
        For i = 0 To NSql.Tables(0).Rows.Count - 1
            'Selon le type d'inventaire
            Select Case NSql.Tables(0).Rows(i).Item(5)
                Case 0 : vSql = LireChaine(309) 'Global
                Case 1 : vSql = LireChaine(120) 'Rayon
                Case 2 : vSql = strTabVocab(8)  'Famille
                Case 3 : vSql = LireChaine(573) 'Tri
                Case 4 : vSql = LireChaine(553) 'Page de comptage
                Case 5 : vSql = LireChaine(552) 'Piece
            End Select

            'Selon le mode d'affichage de l'inventaire
            Select Case NSql.Tables(0).Rows(i).Item(8)
                Case 0 : vMode_inv = LireChaine(159)  'Affichage lettre
                Case 1 : vMode_inv = LireChaine(173)  'Affichage num
            End Select

            ' Column 1 receives the id (field 0) that every other method reads back, and column 3
            ' the date that the modify action converts with CDate.
            C1FGInvent.AddItem(AfficheDate(0, NSql.Tables(0).Rows(i).Item(1)) & vbTab & NSql.Tables(0).Rows(i).Item(0) & vbTab & NSql.Tables(0).Rows(i).Item(2) & vbTab & AfficheDate(1, NSql.Tables(0).Rows(i).Item(4)) & vbTab & NSql.Tables(0).Rows(i).Item(3) & vbTab & vSql & vbTab & vMode_inv)
        Next i
        C1FGInvent.AutoSizeCols()
        NSql.Dispose()

    End Sub

    Private Sub TlbInventaire_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbInventaire_Button4.Click, _TlbInventaire_Button3.Click, _TlbInventaire_Button2.Click, _TlbInventaire_Button1.Click, _TlbInventaire_Button9.Click, _TlbInventaire_Button8.Click, _TlbInventaire_Button7.Click, _TlbInventaire_Button6.Click, _TlbInventaire_Button5.Click
        Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)

        ' The position of the clicked item in its toolbar selects the action, so one handler
        ' serves every button.
        Select Case Button.Owner.Items.IndexOf(Button)
            Case 0  'creer
                Dim frmC As New FrmCreaInv()
                frmC.ShowDialog()
                'Retour création donc on actualise
                If RetourValide Or vgTypeInvent = 3 Then
                    RemplirInventaire()
                    If C1FGInvent.Rows.Count > 1 Then
                        C1FGInvent.Row = 1
                        AfficheDetailInventaire()
                    End If
                End If

            Case 2  'modifier
                If C1FGInvent.Row > 0 Then
                    ' An inventory can be modified only while its state in the database is 0.
                    If LireEtatInventaire() = 0 Then 'Non clôturé
                        'Affecte le négatif du type de l'inventaire à la variable globale qui déterminera l'action à réaliser (cf frmGestioninventaire et frmCreainv)
                        vgTypeInvent = CShort(CShort(LireTypeInventaire()) * -1)
                        Dim frmMod As New FrmGestionInventaire()
                        frmMod.vDCInv = CDate(C1FGInvent.Item(C1FGInvent.Row, 3))
                        frmMod.vlInventaire = CStr(C1FGInvent.Item(C1FGInvent.Row, 1))
                        frmMod.ShowDialog()
                        If RetourValide Then
                            RemplirInventaire()
                            If C1FGInvent.Rows.Count > 1 Then C1FGInvent.Row = 1
                            AfficheDetailInventaire()
                        End If
                    Else 'Inventaire déja clôturé
                        Beep()
                        obj_res_adstocks.Message(549)
                    End If
                Else
                    Beep()
                End If

            Case 4
                If C1FGInvent.Row > 0 Then
                    ' The row is removed from the grid only after the database delete, and only
                    ' when the dialog returns True.
                    If obj_res_adstocks.Dialogue(23, 574) Then
                        ExecuteSQL("delete from inventaires where id_inv=" & FcStr(C1FGInvent.Item(C1FGInvent.Row, 1)))
                        C1FGInvent.RemoveItem(C1FGInvent.Row)
                    End If

                    'Repositionne
                    If C1FGInvent.Rows.Count > 1 Then
                        C1FGInvent.Row = 1
                        AfficheDetailInventaire()
                    Else
                        C1FGLignes.Rows.Count = 1
                    End If

                Else
                    Beep()
                End If

            Case 6
                ' Printing needs both a selected row and vgUtilImprime equal to 1.
                If C1FGInvent.Row > 0 And vgUtilImprime = 1 Then
                    With ObjImpression
                        .IdFonction = 9
                        ' The filter formula compares the report's id_inv with the grid id wrapped
                        ' in double quotes.
                        .ParamCourt = "({inventaires.id_inv} = """ & C1FGInvent.Item(C1FGInvent.Row, 1) & """)"
                        .ParamLong = ""
                        .Titre = LireChaine(578)
                        .Imprime()
                    End With
                Else
                    Beep()
                End If

            Case 8 'Quitter
                Me.Close()
        End Select

    End Sub

    ''' <summary>
    ''' Reads typ_inv for the selected inventory; Rows(0) assumes the id still exists in
    ''' inventaires, otherwise the indexing throws.
    ''' </summary>
    Private Function LireTypeInventaire() As Int16
        Dim sSQL As String
        Dim NSql As DataSet
        Dim bAbon As Int16

        sSQL = "select typ_inv from inventaires where " & "" & "id_inv=" & FcStr(C1FGInvent.Item(C1FGInvent.Row, 1))
        OuvrirDataSet(sSQL, NSql)
        bAbon = NSql.Tables(0).Rows(0).Item(0)
        NSql.Dispose()
        Return bAbon
    End Function

    ''' <summary>
    ''' Same lookup as LireTypeInventaire, but returns etat_inv, which the modify action compares
    ''' with 0.
    ''' </summary>
    Private Function LireEtatInventaire() As Int16
        Dim sSQL As String
        Dim NSql As DataSet
        Dim bAbon As Int16

        sSQL = "select etat_inv from inventaires where " & "" & "id_inv=" & FcStr(C1FGInvent.Item(C1FGInvent.Row, 1))
        OuvrirDataSet(sSQL, NSql)
        bAbon = NSql.Tables(0).Rows(0).Item(0)
        NSql.Dispose()
        Return bAbon
    End Function


    ''' <summary>
    ''' Rebuilds C1FGLignes for the inventory selected in C1FGInvent, under a wait cursor.
    ''' </summary>
    Private Sub AfficheDetailInventaire()
        Dim sSQL As String
        Dim NSql As DataSet
        Dim vEtat_linv As String
        Dim i As Integer
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        C1FGLignes.Rows.Count = 1
        ' The join with pieces means a line whose id_piece has no matching piece is not listed.
        sSQL = "select lignes_inv.id_piece,des_piece,qte_theo,qte_comptee,etat_linv from lignes_inv,pieces" & " where lignes_inv.id_piece=pieces.id_piece and id_inv=" & FcStr(C1FGInvent.Item(C1FGInvent.Row, 1))
        OuvrirDataSet(sSQL & " order by lignes_inv.id_piece", NSql)
        For i = 0 To NSql.Tables(0).Rows.Count - 1
            'Selon état de la ligne
            Select Case NSql.Tables(0).Rows(i).Item(4)
                Case 0 : vEtat_linv = LireChaine(159)  'Affichage Lettre
                Case 1 : vEtat_linv = LireChaine(173)  'Affichage Num
            End Select

            ' The counted quantity goes through AfficheNum with 6, while the theoretical quantity
            ' is shown as read.
            C1FGLignes.AddItem(NSql.Tables(0).Rows(i).Item(0) & vbTab & NSql.Tables(0).Rows(i).Item(1) & vbTab & NSql.Tables(0).Rows(i).Item(2) & vbTab & AfficheNum(6, NSql.Tables(0).Rows(i).Item(3)) & vbTab & vEtat_linv)
        Next i
        NSql.Dispose()
        C1FGLignes.AutoSizeCols()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub


    Private Sub C1FGInvent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGInvent.Click
        ' Clicking the header row (Row 0) leaves the lines grid as it is.
        If C1FGInvent.Row > 0 Then AfficheDetailInventaire()
    End Sub


    Private Sub C1FGInvent_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGInvent.DoubleClick
        ' Double-click goes through the same toolbar handler as a click on _TlbInventaire_Button3,
        ' so its index there decides the action.
        If C1FGInvent.Row > 0 Then Me._TlbInventaire_Button3.PerformClick()
    End Sub

    Private Sub C1FGLignes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGLignes.MouseDown
        'Affiche le menu contextuel si clic droit
        If e.Button = Windows.Forms.MouseButtons.Right And C1FGLignes.Row > 0 Then
            ' The piece id, the grid to refresh and the title are left in globals for
            ' vgMenuPiece's handlers to read.
            vgIdPiece_Info = CStr(C1FGLignes.Item(C1FGLignes.Row, 0))
            'Pour connaitre la grille à réactualiser
            vgC1FGPrGrid = Me.C1FGLignes
            'Passage titre 
            vgTitrePrGrid = Me.Text
            ' The menu is attached to the form only on a right click over a data row, and it stays
            ' attached after this handler returns.
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub

End Class
