Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class FrmLireImportFichier
    Inherits System.Windows.Forms.Form
    '------------------------------------------------------------------------------
    Private Sub FrmLireImportFichier_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Sets the form caption and file label from numbered resource strings and prepares the two
        ' action buttons before any path is shown.
        Me.Text = LireChaine(884)
        lblFichier.Text = LireChaine(576)
        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)

        ' Proposes a default import file in the exchange folder; when vgZoneEchange is empty the
        ' box holds just "\Pieces_AdStocks.txt".
        TxtFichier.Text = vgZoneEchange & "\Pieces_AdStocks.txt"

        ' The dialog's starting folder is set only when an exchange folder exists, so an empty
        ' value leaves the dialog's own default folder in place.
        If vgZoneEchange <> "" Then OpenFileDialog1.InitialDirectory = vgZoneEchange

    End Sub
    '------------------------------------------------------------------------------
    Private Sub CmdFichier_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFichier.Click

        Try
            ' Seeding the dialog with the current text means a cancelled dialog hands back that
            ' same name, so the text box keeps its previous path.
            OpenFileDialog1.FileName = TxtFichier.Text
            OpenFileDialog1.Title = LireChaine(576)
            OpenFileDialog1.Filter = LireChaine(577)
            OpenFileDialog1.Multiselect = False
            OpenFileDialog1.FilterIndex = 1
            OpenFileDialog1.ShowDialog()
            TxtFichier.Text = OpenFileDialog1.FileName
        Catch
        End Try

        ' The file dialog can change the process working directory, so it is put back to the
        ' application folder whether or not the dialog succeeded.
        System.IO.Directory.SetCurrentDirectory(RepertoireApplication)

    End Sub
    '------------------------------------------------------------------------------
    Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click
        Dim Fso As Object
        Dim FicImport As Object
        Dim NCICourant, NomPiece, SecPiece, GrFamille, Famille,  Fabricant As String
        Dim RefFab, Couleur, Photo, Freq, Commentaire, Unite, QuantiteStock As String

        Dim NbLignes, TransacOK, PrixMoyen, TauxTVA, QteAchat, Localisation As String

        Dim UnAd, IdStockageDefaut, TiersDefaut, Seuil, SousLocalisation, Criticite, Immo, StatutMP, CodeBarres As String

        Dim QteDA As Decimal
        Dim Nb_Lignes_T, Rs As DataSet
        Dim T() As String
        Dim Ind As Short
        Dim NbImportes As Short

        NbImportes = 0

        Try
            ' Opens the file through the late-bound FileSystemObject, for reading (1) as ASCII
            ' text (0); any failure shows message 848 and ends the import before a single line is
            ' read.
            Fso = CreateObject("Scripting.FileSystemObject")
            FicImport = Fso.OpenTextFile(TxtFichier.Text, 1, 0)
        Catch
            Obj_Res_AdStocks.Message(848, "")
            Return
        End Try

        ' Each line is one part, with tab-separated columns: id, name, secondary name, group
        ' family, family, maker, maker reference, unit, stock quantity, location, sub-location,
        ' average price, VAT rate, threshold, purchase quantity, criticality, immo flag, frequency
        ' and comment.
        While (Not FicImport.AtEndOfStream)

            T = Split(FicImport.ReadLine, vbTab)
            ' Ind is the highest column index, so Ind >= 1 means a line needs at least an id and a
            ' name to be considered.
            Ind = UBound(T)

            If Ind >= 1 Then

                NCICourant = FcStr(UCase(Trim(T(0))))

                ' The code treats a "null" result from FcStr as an absent id, so such lines are
                ' skipped.
                If NCICourant <> "null" Then

                    ' on verifie si ce n existe pas deja
                    OuvrirDataSet("select id_piece from pieces where id_piece=" & NCICourant, Nb_Lignes_T)
                    ' Parts whose id is already in pieces are left untouched and not counted as
                    ' imported.
                    If Nb_Lignes_T.Tables(0).Rows.Count = 0 Then

                        Nb_Lignes_T.Dispose()
                        ' Every optional column starts from a default here, so a short line still
                        ' yields a complete insert; the name is cut to 150 characters.
                        NomPiece = FcStr(Mid(Trim(T(1)), 1, 150))
                        SecPiece = "null"
                        GrFamille = "null"
                        Famille = "null"
                        Fabricant = "null"
                        RefFab = "null"
                        Unite = "null"
                        QuantiteStock = "0"
                        Localisation = "null"
                        SousLocalisation = "null"
                        PrixMoyen = "0"
                        TauxTVA = "0"
                        Seuil = "0"
                        QteAchat = "0"
                        Criticite = "0"
                        Immo = "1"
                        Freq = "null"
                        Commentaire = "null"

                        Try

                            If Ind >= 2 Then
                                SecPiece = FcStr(Mid(Trim(T(2)), 1, 50))
                                ' Both family columns must be present together; a line that ends
                                ' after the group family keeps both as null.
                                If Ind >= 4 Then

                                    GrFamille = FcStr(UCase(Trim(T(3))))
                                    Famille = FcStr(UCase(Trim(T(4))))

                                    If Ind >= 5 Then

                                        Fabricant = FcStr(UCase(Trim(T(5))))

                                        ' An unknown maker is created on the fly in tiers, with
                                        ' the maker value in the first and third columns; if that
                                        ' insert fails the part is stored without a maker rather
                                        ' than dropped.
                                        If Fabricant <> "null" Then
                                            ' on verifie si ce n existe pas deja
                                            OuvrirDataSet("select id_tiers from tiers where id_tiers=" & Fabricant, Nb_Lignes_T)
                                            If Nb_Lignes_T.Tables(0).Rows.Count = 0 Then
                                                Try
                                                    ExecuteSQL("insert into tiers values(" & Fabricant & ",'" & vgDevise & "'," & Fabricant & ",null,null,null,null,null,null,null,null,0,null,null,null,0,0,1," & FcStr(vgNoteInit) & ",0,1,0,null,null,null)")
                                                Catch
                                                    Fabricant = "null"
                                                End Try
                                            End If
                                        End If

                                        If Ind >= 6 Then
                                            RefFab = FcStr(Trim(T(6)))
                                            If Ind >= 7 Then

                                                Unite = FcStr(UCase(Trim(T(7))))

                                                Nb_Lignes_T.Dispose()

                                                ' The unit must already exist in u_stocks; an
                                                ' unknown unit is stored as null instead of failing
                                                ' the part insert.
                                                OuvrirDataSet("select id_unit from u_stocks where id_unit=" & Unite, Nb_Lignes_T)
                                                If Nb_Lignes_T.Tables(0).Rows.Count = 0 Then

                                                    Unite = "null"

                                                End If

                                                If Ind >= 8 Then


                                                    QuantiteStock = FcNum(T(8))
                                                    ' A missing or non-numeric quantity falls back to 0.
                                                    If QuantiteStock = "null" Then QuantiteStock = "0"

                                                    ' Location is read only when its sub-location column
                                                    ' also exists (index 10), because the two are used
                                                    ' as a pair.
                                                    If Ind >= 10 Then

                                                        Localisation = FcStr(UCase(Mid(Trim(T(9)), 1, 20)))

                                                        ' Stock needs a full location, so a missing location
                                                        ' forces the quantity to 0, and a missing
                                                        ' sub-location also clears the location; no stock
                                                        ' row can then be written.
                                                        If Localisation = "null" Then
                                                            QuantiteStock = "0"
                                                        Else

                                                            SousLocalisation = FcStr(UCase(Mid(Trim(T(10)), 1, 20)))

                                                            If SousLocalisation = "null" Then

                                                                QuantiteStock = "0"
                                                                Localisation = "null"
                                                            Else

                                                                Nb_Lignes_T.Dispose()
                                                                OuvrirDataSet("select * from ad_stockage where id_mag=" & Localisation & " and id_adr=" & SousLocalisation, Nb_Lignes_T)
                                                                ' When the location pair is not yet in ad_stockage,
                                                                ' the store is created in magasins if needed, then
                                                                ' the pair is added, so the part's location always
                                                                ' refers to existing rows.
                                                                If Nb_Lignes_T.Tables(0).Rows.Count = 0 Then

                                                                    Nb_Lignes_T.Dispose()
                                                                    OuvrirDataSet("select id_mag from magasins where id_mag=" & Localisation, Nb_Lignes_T)
                                                                    If Nb_Lignes_T.Tables(0).Rows.Count = 0 Then
                                                                        ExecuteSQL("insert into magasins values (" & Localisation & ",null,'')")
                                                                    End If

                                                                    ExecuteSQL("insert into ad_stockage values (" & Localisation & "," & SousLocalisation & ",'')")

                                                                End If
                                                            End If
                                                        End If

                                                        If Ind >= 11 Then

                                                            PrixMoyen = FcNum(T(11))

                                                            If PrixMoyen = "null" Then PrixMoyen = "0"

                                                            If Ind >= 12 Then
                                                                TauxTVA = FcNum(T(12))

                                                                If Ind >= 13 Then
                                                                    ' Threshold: non-numeric or negative values become
                                                                    ' 0; for example "-3" gives 0 and "4" gives
                                                                    ' FcNum("4").
                                                                    If IsNumeric(T(13)) = False Then
                                                                        Seuil = "0"
                                                                    Else
                                                                        If CDec(T(13)) < 0 Then
                                                                            Seuil = "0"
                                                                        Else
                                                                            Seuil = FcNum(T(13))
                                                                        End If
                                                                    End If

                                                                    If Ind >= 14 Then
                                                                        ' Purchase quantity defaults to 1 rather than 0 when
                                                                        ' the value is non-numeric or negative.
                                                                        If IsNumeric(T(14)) = False Then
                                                                            QteAchat = "1"
                                                                        Else
                                                                            If CDec(T(14)) < 0 Then
                                                                                QteAchat = "1"
                                                                            Else
                                                                                QteAchat = FcNum(T(14))
                                                                            End If
                                                                        End If

                                                                        If Ind >= 15 Then
                                                                            Criticite = FcNum(T(15))
                                                                            If Ind >= 16 Then
                                                                                Immo = T(16)
                                                                                ' Only the exact strings "0" and "1" are kept; the
                                                                                ' value is not trimmed, so " 0" or an empty cell
                                                                                ' becomes "1".
                                                                                If Immo <> "0" And Immo <> "1" Then Immo = "1"
                                                                                If Ind >= 17 Then
                                                                                    Freq = FcStr(UCase(Mid(Trim(T(17)), 1, 50)))

                                                                                    Nb_Lignes_T.Dispose()
                                                                                    ' As with units, a frequency missing from the
                                                                                    ' frequences table is stored as null.
                                                                                    OuvrirDataSet("select id_freq from frequences where id_freq=" & Freq, Nb_Lignes_T)
                                                                                    If Nb_Lignes_T.Tables(0).Rows.Count = 0 Then
                                                                                        Freq = "null"
                                                                                    End If

                                                                                    If Ind >= 18 Then Commentaire = FcStr(Trim(T(18)))

                                                                                End If
                                                                            End If
                                                                        End If
                                                                    End If
                                                                End If

                                                            End If
                                                        End If
                                                    Else
                                                        ' When the column after the unit is absent, the
                                                        ' stock quantity stays at 0.
                                                        QuantiteStock = "0"
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If

                            Nb_Lignes_T.Dispose()

                            ' With barcode management on, a new code is generated; otherwise the
                            ' part id itself is used as the barcode.
                            If vgGestCB = 1 Then
                                CodeBarres = FcStr(ProchainCBPiece())
                            Else
                                CodeBarres = NCICourant
                            End If
                            ' On verifie si le CB généré n existe pas deja
                            If CBExisteDeja(0, CodeBarres) = True Then
                                Do

                                    ' While the candidate barcode is already taken, a counter in
                                    ' configuration is incremented before asking ProchainCBPiece
                                    ' again, and the loop ends at the first code CBExisteDeja
                                    ' reports as unused.
                                    ExecuteSQL("update configuration set ack_mail=ack_mail+1")
                                    CodeBarres = FcStr(ProchainCBPiece())

                                Loop While CBExisteDeja(0, CodeBarres) = True
                            End If

                            ' Quantity to request is threshold minus stock, floored at zero:
                            ' threshold 5 with stock 2 gives 3, while threshold 5 with stock 8
                            ' gives -3, which becomes 0.
                            QteDA = CDec(Seuil) - CDec(QuantiteStock)
                            If QteDA < 0 Then QteDA = 0

                            ' The part row and its stock row are written in one transaction, so a
                            ' part never appears with half its data.
                            vgTransaction = vgConnexion.BeginTransaction()

                            Try

                                ExecuteSQL("insert into pieces values(" & NCICourant & "," & Freq & "," & Unite & "," & GrFamille &
                                           "," & Famille & "," & SecPiece & "," & NomPiece & "," & CodeBarres & "," & Commentaire & ",null," & Fabricant &
                                           "," & RefFab & "," & PrixMoyen & "," & QuantiteStock & ",0,1,1," & Seuil & "," & QteAchat &
                                           "," & FcNum(QteDA) & ",0,0," & FcDate(1, Today) & ",null," & Localisation & "," & SousLocalisation &
                                           "," & Criticite & "," & TauxTVA & " ,1," & Immo & ",null,0,0)")

                                ' A stock row is written only for a nonzero quantity, which the
                                ' earlier rules allow only when both location columns were given.
                                If QuantiteStock <> "0" Then
                                    ExecuteSQL("insert into stock values(" & NCICourant & "," & Localisation & "," & SousLocalisation & "," & QuantiteStock & ")")
                                End If

                                vgTransaction.Commit()

                                ' The count rises only after a successful commit, so rolled-back
                                ' lines are not reported as imported.
                                NbImportes += 1

                            Catch excp As Exception

                                ' A failed insert undoes both writes for this line, and the loop
                                ' then moves on to the next line.
                                vgTransaction.Rollback()

                            End Try

                        Catch
                        End Try
                    End If

                    ' Releases whichever lookup result is still held, including the existence
                    ' check of a part that was skipped.
                    Nb_Lignes_T.Dispose()

                End If

            End If

        End While

        FicImport.close()

        ' RetourValide reports success only when at least one part was imported; a file made only
        ' of existing or rejected lines counts as a failed import.
        If NbImportes > 0 Then
            RetourValide = True
        Else
            RetourValide = False
        End If

        ' The user is shown how many parts were added before the form closes.
        Obj_Res_AdStocks.Message(885, NbImportes.ToString)

        Me.Close()

    End Sub
	'------------------------------------------------------------------------------
	Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
		' Cancelling closes the form without importing and marks the result as not valid.
		RetourValide = False
        Me.Close()
	End Sub
	'------------------------------------------------------------------------------
End Class
