' Edits or deletes the current row of whichever grid the form is showing, chosen by the shared
' value vgTypeChoixG. The toolbar handler copies cells of the selected row into a new
' FrmEditionLigne and shows it modally. When RetourValide is True afterwards,
' AjoutLigneApresEdition writes the edited controls back into the same row, using the same
' vgTypeChoixG branch so the columns match. For type 1 the write-back ends with
' ControleNumLigneDS, which shifts other rows' numbers in column 0 when the edited number
' collides. A combo close handler only moves focus to another grid.
Imports C1.Win.C1FlexGrid

Partial Friend Class FrmChoixGrille
    Inherits System.Windows.Forms.Form

#Region "Déclarations des variables de Designer"

#End Region

#Region "Gestion des boutons"
    'Gestion des boutons
    Private Sub TlbFonctions_ButtonClick(sender As Object, e As System.EventArgs) Handles __TlbFonctions_0_Button1.Click, __TlbFonctions_0_Button3.Click
        ' The action depends on the button's position among its owner's items, not on its name:
        ' position 0 edits the current row, and any other position removes it.
        Dim vButton As ToolStripItem = CType(sender, ToolStripItem)
        Dim vIndex As Integer = vButton.Owner.Items.IndexOf(vButton)
        ' Each Case handles one grid kind, and types 2 and 3 and any unlisted value do nothing.
        ' Types 4 and 12 share C1FGPieces with the same column mapping, while type 14 uses
        ' C1FGPieces with a wider mapping.
        Select Case vgTypeChoixG
            Case 1
                If vIndex = 0 Then
                    ' Requiring Row > 0 skips the fixed header row 0 and also the case where there
                    ' is no current row.
                    If C1FGPDS.Row > 0 Then
                        Dim FrmEditionLigneLoc As FrmEditionLigne = New FrmEditionLigne

                        FrmEditionLigneLoc.PreChargement()
                        FrmEditionLigneLoc.TxtTaches0.Text = C1FGPDS.Item(C1FGPDS.Row, 1)
                        ' Column 4 is only displayed in TxtTaches1, because AjoutLigneApresEdition
                        ' never copies TxtTaches1 back.
                        FrmEditionLigneLoc.TxtTaches1.Text = C1FGPDS.Item(C1FGPDS.Row, 4)
                        FrmEditionLigneLoc.TxtTaches2.Text = C1FGPDS.Item(C1FGPDS.Row, 0)
                        FrmEditionLigneLoc.TxtTaches3.Text = C1FGPDS.Item(C1FGPDS.Row, 6)
                        FrmEditionLigneLoc.TxtMag2.Text = C1FGPDS.Item(C1FGPDS.Row, 2)
                        FrmEditionLigneLoc.TxtMag3.Text = C1FGPDS.Item(C1FGPDS.Row, 3)

                        ' RetourValide, not the dialog result, decides whether the row is updated,
                        ' and it is read as soon as the modal dialog returns.
                        FrmEditionLigneLoc.ShowDialog()

                        If RetourValide = True Then
                            ' The write-back targets C1FGPDS.Row as it is now, which is still the
                            ' row read above because the modal dialog blocks interaction with this
                            ' form while it is open.
                            AjoutLigneApresEdition(FrmEditionLigneLoc)

                        End If

                        ' The dialog is closed only after the write-back, so its controls are
                        ' still readable while AjoutLigneApresEdition runs.
                        FrmEditionLigneLoc.Close()
                        FrmEditionLigneLoc = Nothing
                    End If

                Else
                    'Suppression
                    If C1FGPDS.Row > 0 Then
                        ' Deletion removes the current row at once, with no confirmation and no
                        ' renumbering of column 0.
                        C1FGPDS.RemoveItem(C1FGPDS.Row)
                    End If
                End If

            Case 4
                If vIndex = 0 Then
                    If C1FGPieces.Row > 0 Then
                        Dim FrmEditionLigneLoc As FrmEditionLigne = New FrmEditionLigne

                        FrmEditionLigneLoc.PreChargement()
                        ' Column 1 goes to TxtTaches6 for display only; columns 0 and 3 are the
                        ' ones written back.
                        FrmEditionLigneLoc.TxtTaches6.Text = C1FGPieces.Item(C1FGPieces.Row, 1)
                        FrmEditionLigneLoc.TxtTaches7.Text = C1FGPieces.Item(C1FGPieces.Row, 0)
                        FrmEditionLigneLoc.TxtTaches10.Text = C1FGPieces.Item(C1FGPieces.Row, 3)

                        FrmEditionLigneLoc.ShowDialog()

                        If RetourValide = True Then
                            AjoutLigneApresEdition(FrmEditionLigneLoc)

                        End If

                        FrmEditionLigneLoc.Close()
                        FrmEditionLigneLoc = Nothing
                    End If

                Else
                    'Suppression
                    If C1FGPieces.Row > 0 Then
                        C1FGPieces.RemoveItem(C1FGPieces.Row)
                    End If
                End If

            Case 5
                If vIndex = 0 Then
                    If C1FGFoConnus.Row > 0 Then
                        Dim FrmEditionLigneLoc As FrmEditionLigne = New FrmEditionLigne

                        FrmEditionLigneLoc.PreChargement()
                        ' Columns 0 to 2, 4, 5, 8 and 9 go straight into text boxes, columns 3 and
                        ' 6 feed the two combos below, and column 7 is set after them. Column 0 is
                        ' shown but never written back.
                        FrmEditionLigneLoc.TxtTaches15.Text = C1FGFoConnus.Item(C1FGFoConnus.Row, 0)
                        FrmEditionLigneLoc.TxtTaches16.Text = C1FGFoConnus.Item(C1FGFoConnus.Row, 1)
                        FrmEditionLigneLoc.TxtTaches17.Text = C1FGFoConnus.Item(C1FGFoConnus.Row, 2)

                        FrmEditionLigneLoc.TxtTaches18.Text = C1FGFoConnus.Item(C1FGFoConnus.Row, 4)
                        FrmEditionLigneLoc.TxtTaches19.Text = C1FGFoConnus.Item(C1FGFoConnus.Row, 5)

                        FrmEditionLigneLoc.TxtTaches21.Text = C1FGFoConnus.Item(C1FGFoConnus.Row, 8)
                        FrmEditionLigneLoc.TxtTaches22.Text = C1FGFoConnus.Item(C1FGFoConnus.Row, 9)

                        ' From this statement to the end of the Sub, any runtime error is skipped
                        ' and execution continues on the next statement, so a failed combo
                        ' assignment leaves that combo as it was and the dialog still opens.
                        On Error Resume Next ' Erreur de Cbo en Vide si rien dans le grid
                        ' An empty cell selects combo entry 0 instead of setting Text.
                        ' AjoutLigneApresEdition maps entry 0 back to an empty cell, so an empty
                        ' value survives the round trip.
                        If C1FGFoConnus.Item(C1FGFoConnus.Row, 3) <> "" Then
                            FrmEditionLigneLoc.CboFK2.Text = C1FGFoConnus.Item(C1FGFoConnus.Row, 3)
                        Else
                            FrmEditionLigneLoc.CboFK2.SelectedIndex = 0
                        End If

                        If C1FGFoConnus.Item(C1FGFoConnus.Row, 6) <> "" Then
                            FrmEditionLigneLoc.CboFK3.Text = C1FGFoConnus.Item(C1FGFoConnus.Row, 6)
                        Else
                            FrmEditionLigneLoc.CboFK3.SelectedIndex = 0
                        End If

                        FrmEditionLigneLoc.TxtTaches20.Text = C1FGFoConnus.Item(C1FGFoConnus.Row, 7)

                        FrmEditionLigneLoc.ShowDialog()

                        If RetourValide = True Then
                            AjoutLigneApresEdition(FrmEditionLigneLoc)

                        End If

                        FrmEditionLigneLoc.Close()
                        FrmEditionLigneLoc = Nothing
                    End If

                Else
                    'Suppression
                    If C1FGFoConnus.Row > 0 Then
                        C1FGFoConnus.RemoveItem(C1FGFoConnus.Row)
                    End If
                End If

            Case 6
                If vIndex = 0 Then
                    If C1FGPiEquip.Row > 0 Then
                        Dim FrmEditionLigneLoc As FrmEditionLigne = New FrmEditionLigne

                        FrmEditionLigneLoc.PreChargement()
                        ' Column 0 is displayed in TxtTaches23, but only columns 1 and 2 are
                        ' written back for this grid.
                        FrmEditionLigneLoc.TxtTaches23.Text = C1FGPiEquip.Item(C1FGPiEquip.Row, 0)
                        FrmEditionLigneLoc.TxtTaches24.Text = C1FGPiEquip.Item(C1FGPiEquip.Row, 1)
                        FrmEditionLigneLoc.TxtTaches25.Text = C1FGPiEquip.Item(C1FGPiEquip.Row, 2)

                        FrmEditionLigneLoc.ShowDialog()

                        If RetourValide = True Then
                            AjoutLigneApresEdition(FrmEditionLigneLoc)

                        End If

                        FrmEditionLigneLoc.Close()
                        FrmEditionLigneLoc = Nothing
                    End If

                Else
                    'Suppression
                    If C1FGPiEquip.Row > 0 Then
                        C1FGPiEquip.RemoveItem(C1FGPiEquip.Row)
                    End If
                End If

            Case 7 ' Edition des Préconisations des DAMS
                If vIndex = 0 Then
                    If C1FGPDAM.Row > 0 Then
                        Dim FrmEditionLigneLoc As FrmEditionLigne = New FrmEditionLigne

                        FrmEditionLigneLoc.PreChargement()
                        ' Column 1 of this grid is not loaded, and column 0 is shown without being
                        ' written back. Columns 2 to 5 round-trip through TxtTaches52 to
                        ' TxtTaches55.
                        FrmEditionLigneLoc.TxtTaches51.Text = C1FGPDAM.Item(C1FGPDAM.Row, 0)
                        FrmEditionLigneLoc.TxtTaches52.Text = C1FGPDAM.Item(C1FGPDAM.Row, 2)
                        FrmEditionLigneLoc.TxtTaches53.Text = C1FGPDAM.Item(C1FGPDAM.Row, 3)
                        FrmEditionLigneLoc.TxtTaches54.Text = C1FGPDAM.Item(C1FGPDAM.Row, 4)
                        FrmEditionLigneLoc.TxtTaches55.Text = C1FGPDAM.Item(C1FGPDAM.Row, 5)


                        FrmEditionLigneLoc.ShowDialog()

                        If RetourValide = True Then
                            AjoutLigneApresEdition(FrmEditionLigneLoc)
                        End If

                        FrmEditionLigneLoc.Close()
                        FrmEditionLigneLoc = Nothing
                    End If

                Else
                    'Suppression
                    If C1FGPDAM.Row > 0 Then
                        C1FGPDAM.RemoveItem(C1FGPDAM.Row)
                    End If
                End If


            ' Same fields, columns and grid as type 4.
            Case 12
                If vIndex = 0 Then
                    If C1FGPieces.Row > 0 Then
                        Dim FrmEditionLigneLoc As FrmEditionLigne = New FrmEditionLigne

                        FrmEditionLigneLoc.PreChargement()
                        FrmEditionLigneLoc.TxtTaches6.Text = C1FGPieces.Item(C1FGPieces.Row, 1)
                        FrmEditionLigneLoc.TxtTaches7.Text = C1FGPieces.Item(C1FGPieces.Row, 0)
                        FrmEditionLigneLoc.TxtTaches10.Text = C1FGPieces.Item(C1FGPieces.Row, 3)

                        FrmEditionLigneLoc.ShowDialog()

                        If RetourValide = True Then
                            AjoutLigneApresEdition(FrmEditionLigneLoc)


                        End If

                        FrmEditionLigneLoc.Close()
                        FrmEditionLigneLoc = Nothing
                    End If

                Else
                    'Suppression
                    If C1FGPieces.Row > 0 Then
                        C1FGPieces.RemoveItem(C1FGPieces.Row)
                    End If
                End If
            Case 14 'Grille choix article commerce
                If vIndex = 0 Then
                    If C1FGPieces.Row > 0 Then
                        Dim FrmEditionLigneLoc As FrmEditionLigne = New FrmEditionLigne

                        FrmEditionLigneLoc.PreChargement()
                        ' Same layout as type 5, with type 5's columns 1 to 9 matching columns 2
                        ' to 10 here. Column 0 goes to TxtTaches15 in both, and column 1 of this
                        ' grid is not loaded.
                        FrmEditionLigneLoc.TxtTaches15.Text = C1FGPieces.Item(C1FGPieces.Row, 0)
                        FrmEditionLigneLoc.TxtTaches16.Text = C1FGPieces.Item(C1FGPieces.Row, 2)
                        FrmEditionLigneLoc.TxtTaches17.Text = C1FGPieces.Item(C1FGPieces.Row, 3)

                        FrmEditionLigneLoc.TxtTaches18.Text = C1FGPieces.Item(C1FGPieces.Row, 5)
                        FrmEditionLigneLoc.TxtTaches19.Text = C1FGPieces.Item(C1FGPieces.Row, 6)

                        FrmEditionLigneLoc.TxtTaches20.Text = C1FGPieces.Item(C1FGPieces.Row, 8)
                        FrmEditionLigneLoc.TxtTaches21.Text = C1FGPieces.Item(C1FGPieces.Row, 9)
                        FrmEditionLigneLoc.TxtTaches22.Text = C1FGPieces.Item(C1FGPieces.Row, 10)

                        ' As in type 5, errors are ignored from here to the end of the Sub, and
                        ' entry 0 of each combo stands for an empty cell.
                        On Error Resume Next ' Erreur de Cbo en Vide si rien dans le grid
                        If C1FGPieces.Item(C1FGPieces.Row, 4) <> "" Then
                            FrmEditionLigneLoc.CboFK2.Text = C1FGPieces.Item(C1FGPieces.Row, 4)
                        Else
                            FrmEditionLigneLoc.CboFK2.SelectedIndex = 0
                        End If

                        If C1FGPieces.Item(C1FGPieces.Row, 7) <> "" Then
                            FrmEditionLigneLoc.CboFK3.Text = C1FGPieces.Item(C1FGPieces.Row, 7)
                        Else
                            FrmEditionLigneLoc.CboFK3.SelectedIndex = 0
                        End If

                        FrmEditionLigneLoc.ShowDialog()

                        If RetourValide = True Then
                            AjoutLigneApresEdition(FrmEditionLigneLoc)

                        End If

                        FrmEditionLigneLoc.Close()
                        FrmEditionLigneLoc = Nothing
                    End If

                Else
                    'Suppression
                    If C1FGPieces.Row > 0 Then
                        C1FGPieces.RemoveItem(C1FGPieces.Row)
                    End If
                End If

            ' Types 2 and 3 offer no editing or deletion through these buttons.
            Case 2

            Case 3

        End Select
    End Sub

    ''' <summary>
    ''' Copies the dialog's controls back into the current row of the grid matching vgTypeChoixG.
    ''' The mapping mirrors the one used to fill the dialog, minus the display-only fields. It
    ''' relies on vgTypeChoixG and the grid's Row being unchanged since the dialog was opened.
    ''' </summary>
    Private Sub AjoutLigneApresEdition(ByRef vFrmEditionLigne As FrmEditionLigne)
        Select Case vgTypeChoixG
            Case 1 'vgTypeDS
                C1FGPDS.Item(C1FGPDS.Row, 1) = vFrmEditionLigne.TxtTaches0.Text
                C1FGPDS.Item(C1FGPDS.Row, 0) = vFrmEditionLigne.TxtTaches2.Text
                C1FGPDS.Item(C1FGPDS.Row, 6) = vFrmEditionLigne.TxtTaches3.Text
                C1FGPDS.Item(C1FGPDS.Row, 2) = vFrmEditionLigne.TxtMag2.Text
                C1FGPDS.Item(C1FGPDS.Row, 3) = vFrmEditionLigne.TxtMag3.Text
                ' Renumbering runs only after column 0 is updated, because ControleNumLigneDS
                ' reads the new number from that cell of the row.
                Call ControleNumLigneDS(C1FGPDS.Row)
            Case 4 '    vgTypeEncaissemetnBordereau
                C1FGPieces.Item(C1FGPieces.Row, 0) = vFrmEditionLigne.TxtTaches7.Text
                C1FGPieces.Item(C1FGPieces.Row, 3) = vFrmEditionLigne.TxtTaches10.Text

            Case 5 '   vgTypeFoConnus
                C1FGFoConnus.Item(C1FGFoConnus.Row, 1) = vFrmEditionLigne.TxtTaches16.Text
                C1FGFoConnus.Item(C1FGFoConnus.Row, 2) = vFrmEditionLigne.TxtTaches17.Text

                ' Combo entry 0 becomes an empty cell rather than its displayed text, matching how
                ' an empty cell selected entry 0 on load.
                If vFrmEditionLigne.CboFK2.SelectedIndex = 0 Then
                    C1FGFoConnus.Item(C1FGFoConnus.Row, 3) = ""
                Else
                    C1FGFoConnus.Item(C1FGFoConnus.Row, 3) = vFrmEditionLigne.CboFK2.Text
                End If

                C1FGFoConnus.Item(C1FGFoConnus.Row, 4) = vFrmEditionLigne.TxtTaches18.Text
                C1FGFoConnus.Item(C1FGFoConnus.Row, 5) = vFrmEditionLigne.TxtTaches19.Text

                If vFrmEditionLigne.CboFK3.SelectedIndex = 0 Then
                    C1FGFoConnus.Item(C1FGFoConnus.Row, 6) = ""
                Else
                    C1FGFoConnus.Item(C1FGFoConnus.Row, 6) = vFrmEditionLigne.CboFK3.Text
                End If

                C1FGFoConnus.Item(C1FGFoConnus.Row, 7) = vFrmEditionLigne.TxtTaches20.Text

                C1FGFoConnus.Item(C1FGFoConnus.Row, 8) = vFrmEditionLigne.TxtTaches21.Text
                C1FGFoConnus.Item(C1FGFoConnus.Row, 9) = vFrmEditionLigne.TxtTaches22.Text

            Case 6 '   vgTypePiEquip

                ' Column 0, shown as TxtTaches23, is left unchanged.
                C1FGPiEquip.Item(C1FGPiEquip.Row, 1) = vFrmEditionLigne.TxtTaches24.Text
                C1FGPiEquip.Item(C1FGPiEquip.Row, 2) = vFrmEditionLigne.TxtTaches25.Text

            Case 7 '   vgTypePDAM
                C1FGPDAM.Item(C1FGPDAM.Row, 2) = vFrmEditionLigne.TxtTaches52.Text
                C1FGPDAM.Item(C1FGPDAM.Row, 3) = vFrmEditionLigne.TxtTaches53.Text
                C1FGPDAM.Item(C1FGPDAM.Row, 4) = vFrmEditionLigne.TxtTaches54.Text
                C1FGPDAM.Item(C1FGPDAM.Row, 5) = vFrmEditionLigne.TxtTaches55.Text


            ' Identical to type 4: columns 0 and 3 are updated and column 1 is left as it was.
            Case 12 '   vgTypeEuroFrance

                C1FGPieces.Item(C1FGPieces.Row, 0) = vFrmEditionLigne.TxtTaches7.Text
                C1FGPieces.Item(C1FGPieces.Row, 3) = vFrmEditionLigne.TxtTaches10.Text

            ' Same write-back as type 5 with every column shifted up by one. Column 0 is left
            ' untouched.
            Case 14 '   vgTypecommerce
                C1FGPieces.Item(C1FGPieces.Row, 2) = vFrmEditionLigne.TxtTaches16.Text
                C1FGPieces.Item(C1FGPieces.Row, 3) = vFrmEditionLigne.TxtTaches17.Text

                If vFrmEditionLigne.CboFK2.SelectedIndex = 0 Then
                    C1FGPieces.Item(C1FGPieces.Row, 4) = ""
                Else
                    C1FGPieces.Item(C1FGPieces.Row, 4) = vFrmEditionLigne.CboFK2.Text
                End If

                C1FGPieces.Item(C1FGPieces.Row, 5) = vFrmEditionLigne.TxtTaches18.Text
                C1FGPieces.Item(C1FGPieces.Row, 6) = vFrmEditionLigne.TxtTaches19.Text

                If vFrmEditionLigne.CboFK3.SelectedIndex = 0 Then
                    C1FGPieces.Item(C1FGPieces.Row, 7) = ""
                Else
                    C1FGPieces.Item(C1FGPieces.Row, 7) = vFrmEditionLigne.CboFK3.Text
                End If

                C1FGPieces.Item(C1FGPieces.Row, 8) = vFrmEditionLigne.TxtTaches20.Text
                C1FGPieces.Item(C1FGPieces.Row, 9) = vFrmEditionLigne.TxtTaches21.Text
                C1FGPieces.Item(C1FGPieces.Row, 10) = vFrmEditionLigne.TxtTaches22.Text

            Case 2

            Case 3

        End Select
    End Sub

    ''' <summary>
    ''' Keeps column 0 of C1FGPDS free of clashes with the number just entered at iLigne by moving
    ''' the other rows up. When the number is already unique, nothing changes, so gaps in the
    ''' numbering remain. iLigne is an Int16, so the row index passed in must fit that range.
    ''' </summary>
    Private Sub ControleNumLigneDS(ByVal iLigne As Int16)

        Dim i As Int16
        Dim iNumGrille As Int16

        Dim bNbNomsSemblables As Boolean = False

        ' CShort fails on an empty, non-numeric or out-of-range cell, and this method does not
        ' handle that error.
        iNumGrille = CShort(C1FGPDS.Item(iLigne, 0))

        'Contole si premier Pointage de Stock
        For i = 1 To C1FGPDS.Rows.Count - 1
            ' Row 0 is the header and is skipped. The edited row is excluded so it never matches
            ' its own number.
            If C1FGPDS.Item(i, 0) = iNumGrille And Not i = iLigne Then
                bNbNomsSemblables = True
                ' Setting i to the last index ends the search after this pass, since Next then
                ' moves i past the upper bound.
                i = C1FGPDS.Rows.Count - 1
            End If
        Next


        If bNbNomsSemblables = True Then
            For i = 1 To C1FGPDS.Rows.Count - 1
                ' Every other row numbered at or above the new number moves up by one. Example:
                ' rows numbered 1, 2, 3 plus an edited row changed from 4 to 2 become 1, 3, 4 and
                ' the edited row 2, so the numbers stay unique.
                If C1FGPDS.Item(i, 0) >= iNumGrille And Not i = iLigne Then
                    C1FGPDS.Item(i, 0) = C1FGPDS.Item(i, 0) + 1

                End If
            Next


        End If
    End Sub

#End Region

#Region "Edition des Rubriques"


    ''' <summary>
    ''' When the C1Cbo_Metiers dropdown closes, focus moves to the C1FGFourni grid.
    ''' </summary>
    Private Sub C1Cbo_Metiers_Close(sender As Object, e As EventArgs) Handles C1Cbo_Metiers.Close
        C1FGFourni.Select()
    End Sub
#End Region
End Class
