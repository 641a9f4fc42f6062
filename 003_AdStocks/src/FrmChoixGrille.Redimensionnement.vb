' Lays out and wires the grids of a selection form whose active layout is picked by the shared
' value vgTypeChoixG. On resize, the frame for the current mode is stretched to fill the client
' area and split into an upper and a lower grid, each followed by a toolbar, with the two bottom
' buttons centred below. Right-clicking a grid row copies that row's identifier, the grid and the
' form title into shared variables and attaches the shared part menu, so the menu's handlers can
' act on that row. A search box jumps to a typed part, refilling the parts grid first when needed,
' and double-clicking the equipment grids triggers their toolbar buttons.
Partial Friend Class FrmChoixGrille
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fires for any mouse button but acts only on the right one with a current Row above 0. It
    ''' reads the grid's current Row, not the row under the pointer, and takes the identifier from
    ''' column 4, where the other grids use column 0. The menu stays assigned to the form
    ''' afterwards.
    ''' </summary>
    Private Sub C1FGPDS_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPDS.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGPDS.Row > 0 Then
            vgIdPiece_Info = C1FGPDS.Item(C1FGPDS.Row, 4)
            vgC1FGPrGrid = C1FGPDS
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub


    ''' <summary>
    ''' Routed to the first button of toolbar 1, which the resize logic places just under this upper
    ''' grid; the lower grid, C1FGPiEquip, uses toolbar 0 in the same way.
    ''' </summary>
    Private Sub C1FGEquip_DoubleClick(sender As Object, e As EventArgs) Handles C1FGEquip.DoubleClick
        __TlbFonctions_1_Button1.PerformClick()
    End Sub
    Private Sub C1FGPiEquip_DoubleClick(sender As Object, e As EventArgs) Handles C1FGPiEquip.DoubleClick
        __TlbFonctions_0_Button1.PerformClick()
    End Sub


    Private Sub FrmChoixGrille_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' A failing assignment is skipped and the next one runs, so a very small client area does
        ' not abort the rest of the layout.
        On Error Resume Next
        Select Case vgTypeChoixG

            Case 1  '-------- choix gamme des pieces d'un fournisseur

                Me.FraChoixG0.Width = Me.ClientSize.Width - Me.FraChoixG0.Left
                Me.FraChoixG0.Height = Me.ClientSize.Height - Me.FraChoixG0.Top - Me.CmdVA0.Height - 10

                Me.C1FGPG0.Width = Me.FraChoixG0.Width - Me.C1FGPG0.Left
                Me.C1FGPDS.Width = Me.FraChoixG0.Width - Me.C1FGPDS.Left

                ' The upper grid takes half the frame height minus its own top and the toolbar
                ' height. For example, a frame height of 400, a grid top of 20 and toolbars 25
                ' high give 200-20-25 = 155. Toolbar 1 then sits at frame top + 177, and the lower
                ' grid gets top 222 and height 400-222-25-10 = 143. The Double produced by / is
                ' rounded when it is stored.
                Me.C1FGPG0.Height = Me.FraChoixG0.Height / 2 - Me.C1FGPG0.Top - Me.TlbFonctions1.Height

                ' Must follow the height assignment above, because it stacks toolbar 1 under the
                ' grid's new bottom and adds the frame's Top to that frame-relative value.
                Me.TlbFonctions1.Top = Me.FraChoixG0.Top + Me.C1FGPG0.Height + Me.C1FGPG0.Top + 2

                Me.TlbChoixG.Left = Me.C1FGPG0.Width - Me.TlbChoixG.Width - 10


                ' The lower grid starts just past the frame's midpoint; its Top has to be set
                ' before its Height, which is measured from it.
                Me.C1FGPDS.Top = Me.FraChoixG0.Height / 2 + Me.C1FGPG0.Top + 2
                Me.C1FGPDS.Height = Me.FraChoixG0.Height - Me.C1FGPDS.Top - Me.TlbFonctions0.Height - 10

                Me.TlbFonctions0.Top = Me.FraChoixG0.Top + Me.C1FGPDS.Height + Me.C1FGPDS.Top + 2

            ' Same split as case 1, applied to this mode's frame and grid pair; cases 5, 6 and 7
            ' repeat the pattern with their own controls.
            Case 4, 12, 14 '-------- choix pieces generiques

                Me.FraChoixG1.Width = Me.ClientSize.Width - Me.FraChoixG1.Left
                Me.FraChoixG1.Height = Me.ClientSize.Height - Me.FraChoixG1.Top - Me.CmdVA0.Height - 10

                Me.C1FGPGene.Width = Me.FraChoixG1.Width - Me.C1FGPGene.Left
                Me.C1FGPieces.Width = Me.FraChoixG1.Width - Me.C1FGPieces.Left

                Me.C1FGPGene.Height = Me.FraChoixG1.Height / 2 - Me.C1FGPGene.Top - Me.TlbFonctions1.Height

                Me.TlbFonctions1.Top = Me.FraChoixG1.Top + Me.C1FGPGene.Height + Me.C1FGPGene.Top + 2

                Me.TlbChoixG.Left = Me.C1FGPGene.Width - Me.TlbChoixG.Width - 10


                Me.C1FGPieces.Top = Me.FraChoixG1.Height / 2 + Me.C1FGPGene.Top + 2
                Me.C1FGPieces.Height = Me.FraChoixG1.Height - Me.C1FGPieces.Top - Me.TlbFonctions0.Height - 10

                Me.TlbFonctions0.Top = Me.FraChoixG1.Top + Me.C1FGPieces.Height + Me.C1FGPieces.Top + 2

            Case 5  '------------ choix pieces fournies par un fournisseur

                Me.FraChoixG4.Width = Me.ClientSize.Width - Me.FraChoixG4.Left
                Me.FraChoixG4.Height = Me.ClientSize.Height - Me.FraChoixG4.Top - Me.CmdVA0.Height - 10

                Me.C1FGFourni.Width = Me.FraChoixG4.Width - Me.C1FGFourni.Left
                Me.C1FGFoConnus.Width = Me.FraChoixG4.Width - Me.C1FGFoConnus.Left

                Me.C1FGFourni.Height = Me.FraChoixG4.Height / 2 - Me.C1FGFourni.Top - Me.TlbFonctions1.Height

                Me.TlbFonctions1.Top = Me.FraChoixG4.Top + Me.C1FGFourni.Height + Me.C1FGFourni.Top + 2

                Me.TlbChoixG.Left = Me.C1FGFourni.Width - Me.TlbChoixG.Width - 10


                Me.C1FGFoConnus.Top = Me.FraChoixG4.Height / 2 + Me.C1FGFourni.Top + 2
                Me.C1FGFoConnus.Height = Me.FraChoixG4.Height - Me.C1FGFoConnus.Top - Me.TlbFonctions0.Height - 10

                Me.TlbFonctions0.Top = Me.FraChoixG4.Top + Me.C1FGFoConnus.Height + Me.C1FGFoConnus.Top + 2

            Case 6  '------- choix equipements

                Me.FraChoixG3.Width = Me.ClientSize.Width - Me.FraChoixG3.Left
                Me.FraChoixG3.Height = Me.ClientSize.Height - Me.FraChoixG3.Top - Me.CmdVA0.Height - 10

                Me.C1FGEquip.Width = Me.FraChoixG3.Width - Me.C1FGEquip.Left
                Me.C1FGPiEquip.Width = Me.FraChoixG3.Width - Me.C1FGPiEquip.Left

                Me.C1FGEquip.Height = Me.FraChoixG3.Height / 2 - Me.C1FGEquip.Top - Me.TlbFonctions1.Height

                Me.TlbFonctions1.Top = Me.FraChoixG3.Top + Me.C1FGEquip.Height + Me.C1FGEquip.Top + 2

                Me.TlbChoixG.Left = Me.C1FGEquip.Width - Me.TlbChoixG.Width - 10


                Me.C1FGPiEquip.Top = Me.FraChoixG3.Height / 2 + Me.C1FGEquip.Top + 2
                Me.C1FGPiEquip.Height = Me.FraChoixG3.Height - Me.C1FGPiEquip.Top - Me.TlbFonctions0.Height - 10

                Me.TlbFonctions0.Top = Me.FraChoixG3.Top + Me.C1FGPiEquip.Height + Me.C1FGPiEquip.Top + 2

            Case 7  '----- choix pieces DAM

                Me.FraChoixG2.Width = Me.ClientSize.Width - Me.FraChoixG2.Left
                Me.FraChoixG2.Height = Me.ClientSize.Height - Me.FraChoixG2.Top - Me.CmdVA0.Height - 10

                Me.C1FGPG1.Width = Me.FraChoixG2.Width - Me.C1FGPG1.Left
                Me.C1FGPDAM.Width = Me.FraChoixG2.Width - Me.C1FGPDAM.Left

                Me.C1FGPG1.Height = Me.FraChoixG2.Height / 2 - Me.C1FGPG1.Top - Me.TlbFonctions1.Height

                Me.TlbFonctions1.Top = Me.FraChoixG2.Top + Me.C1FGPG1.Height + Me.C1FGPG1.Top + 2

                Me.TlbChoixG.Left = Me.C1FGPG1.Width - Me.TlbChoixG.Width - 10


                Me.C1FGPDAM.Top = Me.FraChoixG2.Height / 2 + Me.C1FGPG1.Top + 2
                Me.C1FGPDAM.Height = Me.FraChoixG2.Height - Me.C1FGPDAM.Top - Me.TlbFonctions0.Height - 10

                Me.TlbFonctions0.Top = Me.FraChoixG2.Top + Me.C1FGPDAM.Height + Me.C1FGPDAM.Top + 2

        End Select

        ' If vgTypeChoixG matches no case, toolbar 1 keeps its previous Top and TlbChoixG simply
        ' follows it.
        Me.TlbChoixG.Top = Me.TlbFonctions1.Top

        Me.CmdVA0.Top = Me.ClientSize.Height - Me.CmdVA0.Height - 5
        Me.CmdVA1.Top = Me.CmdVA0.Top
        ' Places the buttons symmetrically about the centre, assuming CmdVA1 has the same width.
        ' For example, a client width of 600 and a button width of 80 put CmdVA0 at 140 to 220 and
        ' CmdVA1 at 380 to 460, 80 pixels on each side of 300.
        Me.CmdVA0.Left = Me.ClientSize.Width / 2 - Me.CmdVA0.Width * 2
        Me.CmdVA1.Left = Me.CmdVA0.Left + Me.CmdVA0.Width * 3

    End Sub


    Private Sub TxtPieceCh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPieceCh.KeyPress
        ' Enter (13) moves focus to CmdGrFam0 and is swallowed through Handled. Every other key
        ' passes through unchanged after the Asc/Chr round trip.
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii = 13 Then
            KeyAscii = 0
            Me.CmdGrFam0.Select()
        End If
        e.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub


    Private Sub TxtPieceCh_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPieceCh.Validated

        ' Blank input just refills the parts grid. Otherwise the search result picks the action:
        ' -1 beeps, 1 positions on vgIdPiece as it stands after the search, and 2 refills the grid
        ' first and then positions. Any other value does nothing.
        If Trim(TxtPieceCh.Text) <> "" Then
            Dim Lim As Short
            Lim = Fsh_AffichePieceCherchee(shIndiceRecherche, True, TxtFam0, TxtFam1, TxtPieceCh)
            Select Case Lim
                Case -1
                    Beep()
                Case 1
                    Call AfficheElement(vgIdPiece)
                Case 2
                    Call RemplirGrPieces()
                    Call AfficheElement(vgIdPiece)
            End Select
        Else
            Call RemplirGrPieces()
        End If

    End Sub

    ''' <summary>
    ''' Makes the matching row of the current mode's upper grid the current row, searching from row
    ''' 1 in column 0, then scrolls it into view. Modes 5 and 6 have no case here, so nothing moves
    ''' for them, and any exception is discarded.
    ''' </summary>
    Private Sub AfficheElement(ByVal vIdent As String)

        Try
            Select Case vgTypeChoixG
                Case 1
                    C1FGPG0.Row = C1FGPG0.FindRow(vIdent, 1, 0, True, True, False)
                    C1FGPG0.ShowCell(C1FGPG0.Row, 0)
                Case 4, 12, 14
                    C1FGPGene.Row = C1FGPGene.FindRow(vIdent, 1, 0, True, True, False)
                    C1FGPGene.ShowCell(C1FGPGene.Row, 0)
                Case 7
                    C1FGPG1.Row = C1FGPG1.FindRow(vIdent, 1, 0, True, True, False)
                    C1FGPG1.ShowCell(C1FGPG1.Row, 0)
            End Select
        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Same capture as the C1FGPDS handler, but the identifier is read from column 0.
    ''' </summary>
    Private Sub C1FGPGene_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPGene.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGPGene.Row > 0 Then
            vgIdPiece_Info = C1FGPGene.Item(C1FGPGene.Row, 0)
            vgC1FGPrGrid = C1FGPGene
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub


    ''' <summary>
    ''' Lower generic-parts grid: same capture, so the shared menu works on whichever grid was
    ''' right-clicked last.
    ''' </summary>
    Private Sub C1FGPieces_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPieces.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGPieces.Row > 0 Then
            vgIdPiece_Info = C1FGPieces.Item(C1FGPieces.Row, 0)
            vgC1FGPrGrid = C1FGPieces
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub


End Class 'FrmChoixGrille
