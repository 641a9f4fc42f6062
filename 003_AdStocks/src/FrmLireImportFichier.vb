Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class FrmLireImportFichier
    Inherits System.Windows.Forms.Form
    '------------------------------------------------------------------------------
    Private Sub FrmLireImportFichier_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Me.Text = LireChaine(884)
        lblFichier.Text = LireChaine(576)
        Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)

        TxtFichier.Text = vgZoneEchange & "\Pieces_AdStocks.txt"

        If vgZoneEchange <> "" Then OpenFileDialog1.InitialDirectory = vgZoneEchange

    End Sub
    '------------------------------------------------------------------------------
    Private Sub CmdFichier_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFichier.Click

        Try
            OpenFileDialog1.FileName = TxtFichier.Text
            OpenFileDialog1.Title = LireChaine(576)
            OpenFileDialog1.Filter = LireChaine(577)
            OpenFileDialog1.Multiselect = False
            OpenFileDialog1.FilterIndex = 1
            OpenFileDialog1.ShowDialog()
            TxtFichier.Text = OpenFileDialog1.FileName
        Catch
        End Try

        System.IO.Directory.SetCurrentDirectory(RepertoireApplication)

    End Sub
    '------------------------------------------------------------------------------
    Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click
        Dim NomFic As Object
        Dim FicSalarie As Object
        Dim NCICourant, NomPiece, Pays, Marque, Univers,  Fam As String
        Dim SFam, Couleur, Photo, Freq, Periodicite, Unite, QuantiteStock As String

        Dim NbLignes, TransacOK, StockMini, CoutUnit, PUVenteInit, Localisation As String

        Dim UnAd, IdStockageDefaut, TiersDefaut, PUAchatInit, SousLocalisation, Remises, Statut, StatutMP, NouvelID As String

        Dim MontantHT As Decimal
        Dim Nb_Lignes_T, Rs As DataSet
        Dim T() As String
        Dim Ind As Short
        Dim NbImportes As Short

        NbImportes = 0

        Try
            NomFic = CreateObject("Scripting.FileSystemObject")
            FicSalarie = NomFic.OpenTextFile(TxtFichier.Text, 1, 0)
        Catch
            Obj_Res_AdStocks.Message(848, "")
            Return
        End Try

        While (Not FicSalarie.AtEndOfStream)

            T = Split(FicSalarie.ReadLine, vbTab)
            Ind = UBound(T)

            If Ind >= 1 Then

                NCICourant = FcStr(UCase(Trim(T(0))))

                If NCICourant <> "null" Then

                    ' on verifie si ce n existe pas deja
                    OuvrirDataSet("select id_piece from pieces where id_piece=" & NCICourant, Nb_Lignes_T)
                    If Nb_Lignes_T.Tables(0).Rows.Count = 0 Then

                        Nb_Lignes_T.Dispose()
                        NomPiece = FcStr(Mid(Trim(T(1)), 1, 150))
                        Pays = "null"
                        Marque = "null"
                        Univers = "null"
                        Fam = "null"
                        SFam = "null"
                        Unite = "null"
                        QuantiteStock = "0"
                        Localisation = "null"
                        SousLocalisation = "null"
                        StockMini = "0"
                        CoutUnit = "0"
                        PUAchatInit = "0"
                        PUVenteInit = "0"
                        Remises = "0"
                        Statut = "1"
                        Freq = "null"
                        Periodicite = "null"

                        Try

                            If Ind >= 2 Then
                                Pays = FcStr(Mid(Trim(T(2)), 1, 50))
                                If Ind >= 4 Then

                                    Marque = FcStr(UCase(Trim(T(3))))
                                    Univers = FcStr(UCase(Trim(T(4))))

                                    If Ind >= 5 Then

                                        Fam = FcStr(UCase(Trim(T(5))))

                                        If Fam <> "null" Then
                                            ' on verifie si ce n existe pas deja
                                            OuvrirDataSet("select id_tiers from tiers where id_tiers=" & Fam, Nb_Lignes_T)
                                            If Nb_Lignes_T.Tables(0).Rows.Count = 0 Then
                                                Try
                                                    ExecuteSQL("insert into tiers values(" & Fam & ",'" & vgDevise & "'," & Fam & ",null,null,null,null,null,null,null,null,0,null,null,null,0,0,1," & FcStr(vgNoteInit) & ",0,1,0,null,null,null)")
                                                Catch
                                                    Fam = "null"
                                                End Try
                                            End If
                                        End If

                                        If Ind >= 6 Then
                                            SFam = FcStr(Trim(T(6)))
                                            If Ind >= 7 Then

                                                Unite = FcStr(UCase(Trim(T(7))))

                                                Nb_Lignes_T.Dispose()

                                                OuvrirDataSet("select id_unit from u_stocks where id_unit=" & Unite, Nb_Lignes_T)
                                                If Nb_Lignes_T.Tables(0).Rows.Count = 0 Then

                                                    Unite = "null"

                                                End If

                                                If Ind >= 8 Then


                                                    QuantiteStock = FcNum(T(8))
                                                    If QuantiteStock = "null" Then QuantiteStock = "0"

                                                    If Ind >= 10 Then

                                                        Localisation = FcStr(UCase(Mid(Trim(T(9)), 1, 20)))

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

                                                            StockMini = FcNum(T(11))

                                                            If StockMini = "null" Then StockMini = "0"

                                                            If Ind >= 12 Then
                                                                CoutUnit = FcNum(T(12))

                                                                If Ind >= 13 Then
                                                                    If IsNumeric(T(13)) = False Then
                                                                        PUAchatInit = "0"
                                                                    Else
                                                                        If CDec(T(13)) < 0 Then
                                                                            PUAchatInit = "0"
                                                                        Else
                                                                            PUAchatInit = FcNum(T(13))
                                                                        End If
                                                                    End If

                                                                    If Ind >= 14 Then
                                                                        If IsNumeric(T(14)) = False Then
                                                                            PUVenteInit = "1"
                                                                        Else
                                                                            If CDec(T(14)) < 0 Then
                                                                                PUVenteInit = "1"
                                                                            Else
                                                                                PUVenteInit = FcNum(T(14))
                                                                            End If
                                                                        End If

                                                                        If Ind >= 15 Then
                                                                            Remises = FcNum(T(15))
                                                                            If Ind >= 16 Then
                                                                                Statut = T(16)
                                                                                If Statut <> "0" And Statut <> "1" Then Statut = "1"
                                                                                If Ind >= 17 Then
                                                                                    Freq = FcStr(UCase(Mid(Trim(T(17)), 1, 50)))

                                                                                    Nb_Lignes_T.Dispose()
                                                                                    OuvrirDataSet("select id_freq from frequences where id_freq=" & Freq, Nb_Lignes_T)
                                                                                    If Nb_Lignes_T.Tables(0).Rows.Count = 0 Then
                                                                                        Freq = "null"
                                                                                    End If

                                                                                    If Ind >= 18 Then Periodicite = FcStr(Trim(T(18)))

                                                                                End If
                                                                            End If
                                                                        End If
                                                                    End If
                                                                End If

                                                            End If
                                                        End If
                                                    Else
                                                        QuantiteStock = "0"
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If

                            Nb_Lignes_T.Dispose()

                            If vgGestCB = 1 Then
                                NouvelID = FcStr(ProchainCBPiece())
                            Else
                                NouvelID = NCICourant
                            End If
                            ' On verifie si le CB généré n existe pas deja
                            If CBExisteDeja(0, NouvelID) = True Then
                                Do

                                    ExecuteSQL("update configuration set ack_mail=ack_mail+1")
                                    NouvelID = FcStr(ProchainCBPiece())

                                Loop While CBExisteDeja(0, NouvelID) = True
                            End If

                            MontantHT = CDec(PUAchatInit) - CDec(QuantiteStock)
                            If MontantHT < 0 Then MontantHT = 0

                            vgTransaction = vgConnexion.BeginTransaction()

                            Try

                                ExecuteSQL("insert into pieces values(" & NCICourant & "," & Freq & "," & Unite & "," & Marque &
                                           "," & Univers & "," & Pays & "," & NomPiece & "," & NouvelID & "," & Periodicite & ",null," & Fam &
                                           "," & SFam & "," & StockMini & "," & QuantiteStock & ",0,1,1," & PUAchatInit & "," & PUVenteInit &
                                           "," & FcNum(MontantHT) & ",0,0," & FcDate(1, Today) & ",null," & Localisation & "," & SousLocalisation &
                                           "," & Remises & "," & CoutUnit & " ,1," & Statut & ",null,0,0)")

                                If QuantiteStock <> "0" Then
                                    ExecuteSQL("insert into stock values(" & NCICourant & "," & Localisation & "," & SousLocalisation & "," & QuantiteStock & ")")
                                End If

                                vgTransaction.Commit()

                                NbImportes += 1

                            Catch excp As Exception

                                vgTransaction.Rollback()

                            End Try

                        Catch
                        End Try
                    End If

                    Nb_Lignes_T.Dispose()

                End If

            End If

        End While

        FicSalarie.close()

        If NbImportes > 0 Then
            RetourValide = True
        Else
            RetourValide = False
        End If

        Obj_Res_AdStocks.Message(885, NbImportes.ToString)

        Me.Close()

    End Sub
	'------------------------------------------------------------------------------
	Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
		RetourValide = False
        Me.Close()
	End Sub
	'------------------------------------------------------------------------------
End Class
