Imports System.IO

''' <summary>
''' Lets the user pick a tab-separated text file, imports its lines into pieces_sorties within one
''' database transaction, then archives the file. Load fills the captions and a default path, and
''' CmdFichier lets the user change that path through the open dialog. CmdVA0 reads the file named
''' in TxtFichier. On success it copies the file to a timestamped .sav name and deletes the
''' original. RetourValide is set True only after a committed import, and False on cancel.
''' </summary>
Friend Class FrmISCB_AdStocks
	Inherits System.Windows.Forms.Form
    Private Sub CmdFichier_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFichier.Click

        Try
            'affecter les propriétes de la boite de dialogue
            OpenFileDialog1.FileName = TxtFichier.Text
            OpenFileDialog1.Title = LireChaine(576)
            OpenFileDialog1.Filter = LireChaine(577)
            OpenFileDialog1.Multiselect = False
            OpenFileDialog1.FilterIndex = 1
            'AFFICHER LA BOITE DE DIALOQUE
            OpenFileDialog1.ShowDialog()
            TxtFichier.Text = OpenFileDialog1.FileName
        Catch
        End Try
        ' The dialog can change the current directory. The archive copy below uses a relative
        ' name, so the directory is restored here.
        Directory.SetCurrentDirectory(RepertoireApplication)
    End Sub
    Private Sub FrmISCB_AdStocks_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Text = LireChaine(846)
        lblFichier.Text = LireChaine(576)

        'charger les boutons
        Obj_Res_AdStocks.InitBouton(Me.CmdVA0, 2S)
        Obj_Res_AdStocks.InitBouton(Me.CmdVA1, 3S)
        ' If vgZoneEchange is empty, the default path becomes "\AdS_SortiesPieces.txt" and the
        ' dialog keeps its own initial directory.
        TxtFichier.Text = vgZoneEchange & "\" & "AdS_SortiesPieces.txt"
        If vgZoneEchange <> "" Then
            OpenFileDialog1.InitialDirectory = vgZoneEchange
        End If

    End Sub
    Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click
        Dim var() As String
        Dim vaNumpc As String
        Dim vadate As String
        Dim vaRepertoire As String
        Dim rsComm As DataSet
        Dim vaId As String
        Dim vid As Short
        Dim vaFichierEntree As Object
        Dim ff As Object
        Try
            ff = CreateObject("Scripting.FileSystemObject")
            ' Opens for reading as ASCII. If opening fails, the user is told and nothing reaches
            ' the database.
            vaFichierEntree = ff.OpenTextFile(TxtFichier.Text, 1, 0)
            vid = 0
        Catch
            Obj_Res_AdStocks.Message(848S)
            Exit Sub
        End Try
        ' Every insert for the file shares this transaction, so any exception leaves none of the
        ' file's rows stored.
        vgTransaction = vgConnexion.BeginTransaction
        Try
            Do While Not vaFichierEntree.AtEndOfStream
                var = Split(vaFichierEntree.ReadLine, vbTab)
                ' vid stays 0, skipping lines, until a line whose first field contains "AdStocks".
                ' The lines after it are processed.
                If vid = 1 Then
                    ' Ces deux premières lignes seront écrites une seule fois
                    If UBound(var) >= 2 Then
                        ' Drops the first three characters, e.g. "PC0042" becomes "0042".
                        vaNumpc = FcStr(var(0).Remove(0, 3))
                        ' With three fields the date comes from fields 1 and 2. With four or more,
                        ' field 1 is an id_second and the date shifts to fields 2 and 3.
                        If UBound(var) = 2 Then
                            vadate = FcDate(2S, var(1) & " " & var(2))
                            vaId = "null"
                        Else
                            vadate = FcDate(2S, var(2) & " " & var(3))
                            vaId = FcStr(var(1))
                            ' Rechercher l'id de l'article
                            OuvrirDataSet("select id_elem from elements where id_second=" & vaId, rsComm)
                            If rsComm.Tables(0).Rows.Count > 0 Then
                                With rsComm.Tables(0).Rows(0)
                                    vaId = FcStr(.Item(0))
                                End With
                            Else
                                vaId = "null"
                            End If
                            rsComm.Dispose()
                        End If
                    Else
                        ' Ecrire les données
                        If UBound(var) = 1 Then
                            OuvrirDataSet("select id_piece from pieces where cbarres=" & FcStr(var(0)), rsComm)
                            ' An unknown barcode leaves no row, so this throws and rolls back the
                            ' whole import.
                            With rsComm.Tables(0).Rows(0)
                                ' Values are positional, so their order must match the table's
                                ' columns. The date, number and id come from the latest header
                                ' line.
                                ExecuteSQL("insert into pieces_sorties values (" & FcStr(.Item(0)) & "," & vadate & "," & "null," & FcNum(var(1)) & "," & vaNumpc & "," & vaId & ",null,null,null)")
                            End With
                            rsComm.Dispose()
                        End If
                    End If
                Else
                    ' Rechercher la première ligne d'info
                    If InStrRev(var(0), "AdStocks") > 0 Then
                        vid = 1
                    End If
                End If
            Loop
            vgTransaction.Commit()
        Catch
            vgTransaction.Rollback()
            vaFichierEntree.Close()
            Obj_Res_AdStocks.Message(849S)
            ' Shows the first field of the line being read when the failure occurred.
            Obj_Res_AdStocks.Message(850S, var(0))
            Exit Sub
        End Try
        vaFichierEntree.Close()
        vaFichierEntree = ff.GetFile(TxtFichier.Text)
        ' The name holds day, month, year and the time to the second.
        vaRepertoire = "AdStocks_CB_" & Format(Now, "dd_MM_yyyy_HHmmss") & ".sav"
        vaFichierEntree.Copy(vaRepertoire)
        vaFichierEntree.Delete()
        Obj_Res_AdStocks.Message(847S, vaRepertoire)
        RetourValide = True
        Me.Close()
    End Sub
	Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
		RetourValide = False
		Me.Close()
	End Sub
End Class
