' Saves the rows of one of the form's grids to the database inside a single transaction, with
' vgTypeChoixG choosing which grid and table. Most modes delete the rows stored for the current
' key (element and DS number, piece, element or tiers) and then insert one row per grid row, so
' the table ends up matching the grid. On success the transaction is committed, RetourValide is
' set and the form closes. On any failure everything is rolled back, message 11 is shown and the
' form stays open.
Partial Friend Class FrmChoixGrille
	Inherits System.Windows.Forms.Form
#Region "'---------------------------------------------Sauvegarde des traitements"
	
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        Dim i As Short

        ' The transaction is opened before the Try block, so the Catch below does not handle an
        ' error raised here.
        vgTransaction = vgConnexion.BeginTransaction


        Try
            ' A vgTypeChoixG value with no Case here writes nothing, but still commits and closes
            ' the form.
            Select Case vgTypeChoixG

                Case 1
                    'DS
                    ExecuteSQL("delete from lignes_ds where id_elem=" & FcStr(strElem) & " and num_ds=" & FcStr(strNumDS))

                    ' Row 0 is skipped. If the grid holds only that row, the loop never runs and
                    ' the delete above leaves no rows for this element and DS.
                    For i = 1 To C1FGPDS.Rows.Count - 1
                        ' The insert has no column list, so values are matched to table columns by
                        ' position. The grid columns are read in the order 0, 4, 1, 6, then
                        ' iEtatDS, then 2, 3.
                        ExecuteSQL("insert into lignes_ds values(" & _
                                    FcStr(strElem) & "," & _
                                    FcStr(strNumDS) & "," & _
                                    FcNum(C1FGPDS.Item(i, 0)) & "," & _
                                    FcStr(C1FGPDS.Item(i, 4)) & "," & _
                                    FcNum(C1FGPDS.Item(i, 1)) & "," & _
                                    FcStr(C1FGPDS.Item(i, 6)) & "," & _
                                    iEtatDS & "," & _
                                    FcStr(C1FGPDS.Item(i, 2)) & "," & _
                                    FcStr(C1FGPDS.Item(i, 3)) & ")")

                    Next i

                Case 4
                    'rechanges
                    ExecuteSQL("delete from rechanges where id_piece=" & FcStr(strPiece))

                    For i = 1 To C1FGPieces.Rows.Count - 1

                        ' The grid's column 2 is not written here.
                        ExecuteSQL("insert into rechanges values(" & _
                                    FcStr(strPiece) & "," & _
                                    FcStr(C1FGPieces.Item(i, 1)) & "," & _
                                    FcNum(C1FGPieces.Item(i, 0)) & "," & _
                                    FcStr(C1FGPieces.Item(i, 3)) & ")")

                    Next i

                Case 5
                    'fo connus
                    ExecuteSQL("delete from catalogues where id_piece=" & FcStr(strPiece))

                    For i = 1 To C1FGFoConnus.Rows.Count - 1

                        ' The piece goes in the second position. The trailing literal 0 fills the
                        ' last table column, so this insert supplies twelve values.
                        ExecuteSQL("insert into catalogues values(" & _
                                    FcStr(C1FGFoConnus.Item(i, 0)) & "," & _
                                    FcStr(strPiece) & "," & _
                                    FcNum(C1FGFoConnus.Item(i, 1)) & "," & _
                                    FcNum(C1FGFoConnus.Item(i, 2)) & "," & _
                                    FcStr(C1FGFoConnus.Item(i, 3)) & "," & _
                                    FcNum(C1FGFoConnus.Item(i, 4)) & "," & _
                                    FcStr(C1FGFoConnus.Item(i, 5)) & "," & _
                                    FcStr(C1FGFoConnus.Item(i, 6)) & "," & _
                                    FcNum(C1FGFoConnus.Item(i, 7)) & "," & _
                                    FcNum(C1FGFoConnus.Item(i, 8)) & "," & _
                                    FcStr(C1FGFoConnus.Item(i, 9)) & _
                                    ",0)")

                    Next i

                Case 6
                    ' This mode and mode 12 both rewrite pieces_elem. This one replaces the rows
                    ' for one piece, and mode 12 replaces the rows for one element.
                    Call ExecuteSQL("delete from pieces_elem where id_piece=" & FcStr(strPiece))

                    For i = 1 To C1FGPiEquip.Rows.Count - 1

                        ExecuteSQL("insert into pieces_elem values(" & _
                                  FcStr(strPiece) & "," & _
                                  FcStr(C1FGPiEquip.Item(i, 0)) & "," & _
                                  FcNum(C1FGPiEquip.Item(i, 1)) & "," & _
                                  FcStr(C1FGPiEquip.Item(i, 2)) & ")")

                    Next i
                ' Nothing is deleted first, so each save appends rows. Saving the same grid twice
                ' stores every request twice.
                Case 7
                    'dempieces
                    For i = 1 To C1FGPDAM.Rows.Count - 1

                        ' Grid column 1 is replaced by the current time. The requester is the
                        ' user's last and first name joined by a space, and the four trailing
                        ' fields are fixed at null, null, 0, 0.
                        ExecuteSQL("insert into dempieces values (" & _
                          FcStr(C1FGPDAM.Item(i, 0)) & "," & _
                          FcDate(2, Now) & "," & _
                          FcNum(C1FGPDAM.Item(i, 2)) & "," & _
                          FcStr(C1FGPDAM.Item(i, 3)) & "," & _
                          FcNum(C1FGPDAM.Item(i, 4)) & "," & _
                          FcStr(vgNomUtil & " " & vgPrenomUtil) & "," & _
                          FcStr(C1FGPDAM.Item(i, 5)) & _
                          ",null,null,0,0)")
                    Next i

                Case 12
                    'Pieces / Element

                    ExecuteSQL("delete from pieces_elem where id_elem=" & FcStr(strElem))

                    For i = 1 To C1FGPieces.Rows.Count - 1

                        ' Grid column 1 becomes the piece and strElem becomes the element. This is
                        ' the reverse of how mode 6 fills the first two positions.
                        ExecuteSQL("insert into pieces_elem values(" & _
                                     FcStr(C1FGPieces.Item(i, 1)) & "," & _
                                     FcStr(strElem) & "," & _
                                     FcNum(C1FGPieces.Item(i, 0)) & "," & _
                                     FcStr(C1FGPieces.Item(i, 3)) & ")")

                    Next i

                ' This writes the same catalogues table as mode 5, keyed by tiers instead of
                ' piece. The tiers goes first and the grid's column 0 supplies the piece.
                Case 14
                    'table catalogue pour le tiers 
                    Call ExecuteSQL("delete from catalogues where id_tiers=" & FcStr(strTiers))

                    For i = 1 To C1FGPieces.Rows.Count - 1

                        ExecuteSQL("insert into catalogues values(" & _
                                    FcStr(strTiers) & "," & _
                                    FcStr(C1FGPieces.Item(i, 0)) & "," & _
                                    FcNum(C1FGPieces.Item(i, 2)) & "," & _
                                    FcNum(C1FGPieces.Item(i, 3)) & "," & _
                                    FcStr(C1FGPieces.Item(i, 4)) & "," & _
                                    FcNum(C1FGPieces.Item(i, 5)) & "," & _
                                    FcStr(C1FGPieces.Item(i, 6)) & "," & _
                                    FcStr(C1FGPieces.Item(i, 7)) & "," & _
                                    FcNum(C1FGPieces.Item(i, 8)) & "," & _
                                    FcNum(C1FGPieces.Item(i, 9)) & "," & _
                                    FcStr(C1FGPieces.Item(i, 10)) & _
                                    ",0)")

                    Next i

                Case 2, 3
                    'DA / DO
            End Select

            ' Commit is reached only if every delete and insert above succeeded.
            vgTransaction.Commit()

        Catch
            ' The rollback also undoes the delete done before the failing insert, so the earlier
            ' rows for the key are kept.
            vgTransaction.Rollback()
            Obj_Res_AdStocks.Message(11, "")
            Exit Sub
        End Try

        ' RetourValide is set only after a successful commit. The failure path exits before this
        ' line.
        RetourValide = True
        Me.Close()

    End Sub

#End Region

End Class
