' Loads catalogue lines from an XML file into the editable import grid C1FGImport, lets the user
' correct or check them, then writes accepted lines into the catalogues table for the tiers in
' vgIdTiers, while C1FGCat below shows that tiers' current catalogue. The caller sets
' strNomFichier and then calls Prechargement, which builds the error style, runs ImportXML, sets
' captions and combo lists and fills C1FGCat. The add button sends rows one by one to Ajoutligne,
' which validates each row, can create a missing piece, and replaces the catalogue entry. Rows it
' accepts are removed from the import grid. Rows it rejects stay, with the failing cell painted in
' PersoStyle through the shared range rg.
Imports C1.Win.C1FlexGrid
Imports System.Xml

Friend Class fmrImportCatXML

    ''' <summary>
    ''' Path of the XML file that ImportXML loads, so it must be set before Prechargement is called.
    ''' </summary>
    Public strNomFichier As String
    ''' <summary>
    ''' Red-on-light-yellow style used to mark a cell in error, both at import (missing piece code)
    ''' and when Ajoutligne rejects a row.
    ''' </summary>
    Dim PersoStyle As CellStyle
    ''' <summary>
    ''' Scratch one-cell range reused each time PersoStyle is applied.
    ''' </summary>
    Dim rg As CellRange

    Public Function Prechargement() As Boolean

        '---couleur style perso
        PersoStyle = C1FGImport.Styles.Item(CellStyleEnum.Highlight)
        ' The style is prepared before ImportXML because the import already marks rows with no
        ' piece code.
        PersoStyle.Name = "PersoStyle"
        PersoStyle.ForeColor = Color.Red
        PersoStyle.BackColor = Color.LightYellow

        ' On a failed import the function returns at once, so toolbars, captions, combos and the
        ' catalogue grid are not set up.
        If ImportXML() = False Then
            Prechargement = False
            Exit Function
        End If
        With Obj_Res_AdStocks
            .InitToolStrip(TlbImportXML, 1, New Short() {0}, New Short() {27}, New Short() {22})
            .InitToolStrip(TlbAjout, 1, New Short() {0}, New Short() {41}, New Short() {211})
        End With
        '-- Titre de la fenêtre
        Me.Text = LireChaine(866)
        '-- Titres des colonnes in
        '-- 1:Ref.tiers  2:Code piece  3:Designation  4:Unité entree 5:Unité sortie
        '-- 6:V.conv 7:Devise 8:Prix HT 9:Remise 10:TVA 11:Délai 12:Commentaire
        C1FGImport.Cols(1).Caption = LireChaine(300)
        C1FGImport.Cols(2).Caption = LireChaine(28)
        C1FGImport.Cols(3).Caption = LireChaine(29)
        C1FGImport.Cols(4).Caption = LireChaine(123)
        C1FGImport.Cols(5).Caption = LireChaine(864)
        C1FGImport.Cols(6).Caption = LireChaine(338)
        C1FGImport.Cols(7).Caption = LireChaine(103)
        C1FGImport.Cols(8).Caption = LireChaine(114)
        C1FGImport.Cols(9).Caption = LireChaine(101)
        C1FGImport.Cols(10).Caption = LireChaine(102)
        C1FGImport.Cols(11).Caption = LireChaine(321)
        C1FGImport.Cols(12).Caption = LireChaine(31)
        ' Sizing runs after captions and data are in place, so widths fit both.
        C1FGImport.AutoSizeCols()
        C1FGImport.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        C1FGImport.AllowEditing = True
        C1FGImport.ShowThemedHeaders = ShowThemedHeadersEnum.None
        C1FGImport.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        '-- Fond transparent pour la liste
        C1FGImport.Styles.EmptyArea.BackColor = Color.Transparent
        C1FGImport.ExtendLastCol = False
        ' Columns 4 and 5 (units) get the u_stocks list and column 7 (currency) gets the devises
        ' list.
        Call RemplirColCombo(4)
        Call RemplirColCombo(5)
        Call RemplirColCombo(7)
        '-- Titres des colonnes out
        '-- 0:Code piece  1:Designation 2:Prix catalogue 3:Ref.tiers 4:Délai
        C1FGCat.Cols(0).Caption = LireChaine(28)
        C1FGCat.Cols(1).Caption = LireChaine(29)
        C1FGCat.Cols(2).Caption = LireChaine(114)
        C1FGCat.Cols(3).Caption = LireChaine(300)
        C1FGCat.Cols(4).Caption = LireChaine(321)

        Init_C1FG(C1FGCat, 2)

        C1FGCat.ExtendLastCol = False
        chkCrea.Text = LireChaine(868)
        ' Fills the lower grid with what is already in the catalogue for vgIdTiers.
        Call AfficheCatalogue()
        Prechargement = True

    End Function

    ' remplissage de la ligne avec les valeur du fichier XML

    Private Function ImportXML() As Boolean
        ' Each Ligne element becomes one grid row, and its child elements are matched by local
        ' name. Unknown names are ignored, and absent ones leave the cell as preset. Any exception
        ' (file missing, malformed XML, a failing conversion) shows message 867 and returns False,
        ' and rows added before the failure stay in the grid.
        Dim x As XmlDocument = New XmlDocument
        Dim liste As XmlNodeList
        Dim fils, petitfils As XmlNode

        Try
            '-- Ouverture du fichier xml a importer
            x.Load(Me.strNomFichier)
            ' GetElementsByTagName finds Ligne elements at any depth under the root, not only
            ' direct children.
            liste = x.DocumentElement.GetElementsByTagName("Ligne")
            For Each fils In liste

                ' Thirteen tab-separated fields: column 0 is "False" (unchecked), column 6
                ' (V.conv) is preset to "1", and the rest start empty.
                C1FGImport.AddItem(CStr(False) & vbTab _
                                & vbTab _
                                & vbTab _
                                & vbTab _
                                & vbTab _
                                & vbTab _
                                & "1" & vbTab _
                                & vbTab _
                                & vbTab _
                                & vbTab _
                                & vbTab _
                                & vbTab _
                                ) ' créer la ligne dans le C1FGimport

                For Each petitfils In fils.ChildNodes
                    ' afficher toutes les informations relatives à chaque noeud
                    Select Case petitfils.LocalName
                        Case "ref_tiers"
                            ' Rows.Count - 1 is always the row just appended by AddItem.
                            C1FGImport.Item(C1FGImport.Rows.Count - 1, 1) = petitfils.InnerText
                        Case "id_piece"
                            C1FGImport.Item(C1FGImport.Rows.Count - 1, 2) = petitfils.InnerText
                        Case "des_piece"
                            C1FGImport.Item(C1FGImport.Rows.Count - 1, 3) = petitfils.InnerText
                        Case "id_unit"
                            C1FGImport.Item(C1FGImport.Rows.Count - 1, 4) = petitfils.InnerText
                        Case "id_unite"
                            C1FGImport.Item(C1FGImport.Rows.Count - 1, 5) = petitfils.InnerText
                        Case "vconv_u"
                            C1FGImport.Item(C1FGImport.Rows.Count - 1, 6) = AfficheNum(4, petitfils.InnerText)
                        Case "devise"
                            C1FGImport.Item(C1FGImport.Rows.Count - 1, 7) = petitfils.InnerText
                        Case "prix_cat"
                            C1FGImport.Item(C1FGImport.Rows.Count - 1, 8) = AfficheNum(7, petitfils.InnerText)
                        Case "v_remise"
                            C1FGImport.Item(C1FGImport.Rows.Count - 1, 9) = AfficheNum(4, petitfils.InnerText)
                        Case "v_tva"
                            C1FGImport.Item(C1FGImport.Rows.Count - 1, 10) = AfficheNum(5, petitfils.InnerText)
                        Case "delai"
                            ' A non-numeric delay becomes 0. Otherwise CInt rounds to the nearest
                            ' integer, with halves going to the even one, so "2.5" gives 2 and
                            ' "3.5" gives 4.
                            If IsNumeric(petitfils.InnerText) = False Then
                                C1FGImport.Item(C1FGImport.Rows.Count - 1, 11) = "0"
                            Else
                                C1FGImport.Item(C1FGImport.Rows.Count - 1, 11) = CInt(petitfils.InnerText)
                            End If
                        Case "commentaire"
                            C1FGImport.Item(C1FGImport.Rows.Count - 1, 12) = petitfils.InnerText
                    End Select
                Next petitfils

                ' Trim turns Nothing into "", so a row whose XML had no id_piece is marked as well
                ' as one with a blank code.
                If Trim(C1FGImport.Item(C1FGImport.Rows.Count - 1, 2)) = "" Then ' null aussi possible
                    rg = C1FGImport.GetCellRange(C1FGImport.Rows.Count - 1, 2, C1FGImport.Rows.Count - 1, 2)
                    rg.Style = PersoStyle
                End If

                ' These three checks together guarantee V.conv is a non-zero number, falling back
                ' to 1. The order matters because CDec is only reached once the value is non-empty
                ' and numeric. For example, "abc" and "0" both end up as "1".
                If Trim(C1FGImport.Item(C1FGImport.Rows.Count - 1, 6)) = "" Then C1FGImport.Item(C1FGImport.Rows.Count - 1, 6) = "1"
                If Not IsNumeric(C1FGImport.Item(C1FGImport.Rows.Count - 1, 6)) Then C1FGImport.Item(C1FGImport.Rows.Count - 1, 6) = "1"
                If CDec(C1FGImport.Item(C1FGImport.Rows.Count - 1, 6)) = 0 Then C1FGImport.Item(C1FGImport.Rows.Count - 1, 6) = "1"

            Next fils

            ImportXML = True

        Catch Err As Exception
            ' A single message covers every failure; the exception itself is not shown.
            Obj_Res_AdStocks.Message(867, "")
            ImportXML = False
        End Try

    End Function

    '-- REMPLISSAGE DES COMBOBOX D'UNITES
    '-- >>> icol : indice de la colonne ComboBox
    Private Sub RemplirColCombo(ByVal icol As Short)

        ' The ComboList is pipe-separated. Its first two entries are strings 109 and 56, followed
        ' by every id read from the table. Ajoutligne treats entry 109 as "no value", and
        ' ComboCloseUp treats entry 56 (index 1) as a request to open the maintenance dialog.
        Dim ds As DataSet
        Dim i As Integer
        Dim stCombo As String

        stCombo = LireChaine(109) & "|" & LireChaine(56)
        ' Column 7 holds currencies; any other column index is filled with stock units.
        If icol = 7 Then
            OuvrirDataSet("select id_devise from devises order by id_devise", ds)
        Else
            OuvrirDataSet("select id_unit from u_stocks order by id_unit", ds)
        End If
        For i = 0 To ds.Tables(0).Rows.Count - 1
            stCombo = stCombo & "|" & ds.Tables(0).Rows(i).Item(0)
        Next i
        ' The list is rebuilt from the database on each call, so codes added through FrmDElem
        ' appear straight away.
        C1FGImport.Cols(icol).ComboList = stCombo
        ds.Dispose()
    End Sub

    Private Sub C1FGImport_ComboCloseUp(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles C1FGImport.ComboCloseUp
        ' Picking the second entry opens FrmDElem modally, with NumDElem set to 5 for the currency
        ' column and 9 for a unit column. Afterwards the list is reloaded and the editor goes back
        ' to the first entry.
        If C1FGImport.ComboBoxEditor.SelectedIndex = 1 Then
            If e.Col = 7 Then
                NumDElem = 5
                Dim f As New FrmDElem
                f.ShowDialog()
            Else
                NumDElem = 9
                Dim f As New FrmDElem
                f.ShowDialog()
            End If
            Call RemplirColCombo(e.Col)

            C1FGImport.ComboBoxEditor.SelectedIndex = 0
        End If
    End Sub

    Private Sub AfficheCatalogue()
        Dim ds As DataSet
        ' Joins catalogues with pieces to show the designation, keeping only the rows for
        ' vgIdTiers, sorted by piece code. This runs again after each add that succeeds.
        Dim st As String = "select catalogues.id_piece,des_piece," _
                         & "prix_cat,ref_tiers,delai" _
                         & " from catalogues,pieces" _
                         & " where catalogues.id_piece=pieces.id_piece" _
                         & " and catalogues.id_tiers=" & FcStr(vgIdTiers) _
                         & " order by catalogues.id_piece"
        OuvrirDataSet(st, ds)
        RemplirC1FG_DS(C1FGCat, ds, 1, 0, 5, New Short() {0, 1, 2, 3, 4}, New Char() {"T"c, "T"c, "V"c, "T"c, "S"c}, True)
        ds.Dispose()
    End Sub

    '==> Ici : pas de menu ; retour au menu principal par un click de la souris
    Private Sub TlbButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlbButton1.Click
        '-- Retour au menu principal
        Me.Close()
    End Sub

    Private Sub fmrImportCatXML_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Widening by one pixel raises Resize, so the layout below runs once when the form opens.
        Me.Width = Me.Width + 1 ' report du redimensionnement des enfants
    End Sub

    Private Sub fmrImportCatXML_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        On Error Resume Next
        C1FGImport.Width = Me.ClientSize.Width - C1FGImport.Left
        C1FGCat.Width = Me.ClientSize.Width - C1FGCat.Left
        ' The import grid takes half the height below its top, minus the toolbar. For example,
        ' client height 600 and top 40 with a 25-pixel toolbar give 560 / 2 - 25 = 255. The
        ' toolbar and check box sit just under it, and C1FGCat takes the rest.
        C1FGImport.Height = CShort((Me.ClientSize.Height - C1FGImport.Top) / 2 - TlbAjout.Height)
        TlbAjout.Top = C1FGImport.Top + C1FGImport.Height + 2
        chkCrea.Top = TlbAjout.Top + 2
        C1FGCat.Top = TlbAjout.Top + TlbAjout.Height + 2
        C1FGCat.Height = Me.ClientSize.Height - C1FGCat.Top
    End Sub

    Private Sub C1FGImport_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGImport.DoubleClick
        Dim i As Short

        If C1FGImport.Rows.Count > 1 Then
            ' A double-click in the check column toggles every data row when on the header row. On
            ' a data row it toggles the current row (C1FGImport.Row), not necessarily the row
            ' under the mouse.
            If C1FGImport.MouseCol = 0 Then
                If C1FGImport.MouseRow = 0 Then
                    For i = 1 To C1FGImport.Rows.Count - 1
                        C1FGImport.Item(i, 0) = Not C1FGImport.Item(i, 0)
                    Next i
                Else
                    C1FGImport.Item(C1FGImport.Row, 0) = Not C1FGImport.Item(C1FGImport.Row, 0)
                End If
            End If
        End If
    End Sub

    '-- Compte le nombre de lignes sélectionnées
    Private Function CompteSelection() As Integer
        ' Counts checked rows. The add button uses this to choose between processing all checked
        ' rows and processing only the current row.
        Dim i As Short

        CompteSelection = 0
        For i = 1 To C1FGImport.Rows.Count - 1
            If C1FGImport.Item(i, 0) = True Then
                CompteSelection = CompteSelection + 1
            End If
        Next i
    End Function

    Private Sub TlbAjout_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlbAjout_Button1.Click
        Dim i As Integer
        Dim Existe As Boolean = False

        ' Commits any cell still being edited, so Ajoutligne reads the value the user typed.
        C1FGImport.FinishEditing()
        If CompteSelection() > 0 Then
            i = 1
            ' The index only advances when a row stays, because RemoveItem shifts the next row
            ' into position i. For example, with rows 1 and 2 checked and row 1 accepted, the
            ' former row 2 becomes row 1 and is tested next.
            While i <> C1FGImport.Rows.Count
                If C1FGImport.Item(i, 0) = True Then
                    If Ajoutligne(i) = True Then
                        C1FGImport.RemoveItem(i)
                        Existe = True
                    Else
                        i = i + 1
                    End If
                Else
                    i = i + 1
                End If
            End While
        Else
            ' With nothing checked, only the current data row is tried; row 0 is the header and is
            ' skipped.
            If C1FGImport.Row > 0 AndAlso Ajoutligne(C1FGImport.Row) = True Then
                C1FGImport.RemoveItem(C1FGImport.Row)
                Existe = True
            End If
        End If
        ' The catalogue grid is reloaded only when at least one row was written.
        If Existe = True Then
            Call AfficheCatalogue()
        End If
    End Sub

    Private Function Ajoutligne(ByVal iLigne As Integer) As Boolean
        Dim zPiece As String
        Dim zUnite1 As String
        Dim zUnite2 As String
        Dim zDevise As String
        Dim ds As DataSet
        ' Holds the column index of the first failing check, or -1 when none has failed. Each
        ' later stage runs only while it is still -1, and at the end that column's cell is
        ' highlighted.
        Dim ichpbm As Short
        Dim creation As String

        '-- Rechercher les erreurs de saisie
        If Trim(C1FGImport.Item(iLigne, 2)) = "" Then
            '-- Piece obligatoire et n'existe pas ---------------------------------------
            ichpbm = 2
        ElseIf Not IsNumeric(C1FGImport.Item(iLigne, 6)) Then
            '-- V.Conv. non numerique ----------------------------------------------------------
            ichpbm = 6
        ElseIf Not IsNumeric(C1FGImport.Item(iLigne, 8)) Then
            '-- Prix HT non numerique  --------------------------------------------------
            ichpbm = 8
        ElseIf Not IsNumeric(C1FGImport.Item(iLigne, 9)) Then
            '-- % Remise non numerique  --------------------------------------------------
            ichpbm = 9
        ElseIf Not IsNumeric(C1FGImport.Item(iLigne, 10)) Then
            '-- % TVA non numerique  --------------------------------------------------
            ichpbm = 10
        ElseIf Not IsNumeric(C1FGImport.Item(iLigne, 11)) Then
            '-- Délai non numerique  --------------------------------------------------
            ichpbm = 11
        Else
            '-- TOUT va bien
            ichpbm = -1
        End If


        ' A unit or currency equal to string 109 or blank is stored as SQL null. Any other value
        ' is upper-cased, quoted with FcStr and must exist in its table, otherwise its own column
        ' is flagged.
        If ichpbm = -1 Then
            '-- C/C des unités in et out et de la devise
            If C1FGImport.Item(iLigne, 4) = LireChaine(109) Or Trim(C1FGImport.Item(iLigne, 4)) = "" Then
                zUnite1 = "null"
            Else
                zUnite1 = FcStr(UCase(C1FGImport.Item(iLigne, 4)))
                OuvrirDataSet("select id_unit from u_stocks where id_unit =" & zUnite1, ds)
                If ds.Tables(0).Rows.Count = 0 Then
                    '-- Unité d'entree inconnue -----------------------------------------
                    ichpbm = 4
                End If
                ds.Dispose()
            End If
        End If
        If ichpbm = -1 Then
            If C1FGImport.Item(iLigne, 5) = LireChaine(109) Or Trim(C1FGImport.Item(iLigne, 5)) = "" Then
                zUnite2 = "null"
            Else
                zUnite2 = FcStr(UCase(C1FGImport.Item(iLigne, 5)))
                OuvrirDataSet("select id_unit from u_stocks where id_unit =" & zUnite2, ds)
                If ds.Tables(0).Rows.Count = 0 Then
                    '-- Unité de sortie inconnue -----------------------------------------
                    ichpbm = 5
                End If
                ds.Dispose()
            End If
        End If

        If ichpbm = -1 Then
            If C1FGImport.Item(iLigne, 7) = LireChaine(109) Or Trim(C1FGImport.Item(iLigne, 7)) = "" Then
                zDevise = "null"
            Else
                zDevise = FcStr(UCase(C1FGImport.Item(iLigne, 7)))
                OuvrirDataSet("select id_devise from devises where id_devise =" & zDevise, ds)
                If ds.Tables(0).Rows.Count = 0 Then
                    '-- Devise inconnue -----------------------------------------
                    ichpbm = 7
                End If
                ds.Dispose()
            End If
        End If

        If ichpbm = -1 Then
            '-- C/C de la piece existante ou création à la volée
            zPiece = FcStr(UCase(Trim(C1FGImport.Item(iLigne, 2))))
            OuvrirDataSet("select id_piece from pieces where id_piece =" & zPiece, ds)
            ' An unknown piece is created only when chkCrea is checked and the designation (column
            ' 3) is not blank. Otherwise column 3 or column 2 is flagged.
            If ds.Tables(0).Rows.Count = 0 Then
                If chkCrea.Checked = True Then
                    '-- Création pièce
                    If Trim(C1FGImport.Item(iLigne, 3)) <> "" Then
                        ' When vgGestCB is 1 the value stored after the designation comes from
                        ' ProchainCBPiece; otherwise it is the piece code itself.
                        If vgGestCB = 1 Then
                            creation = ProchainCBPiece()
                        Else
                            creation = UCase(Trim(C1FGImport.Item(iLigne, 2)))
                        End If
                        ' Values are listed by position without column names, so this statement
                        ' follows the column order of the pieces table. It uses the entry unit,
                        ' price, today's date and the TVA rate from the row.
                        ExecuteSQL("insert into pieces values(" & zPiece & ",null," & zUnite1 & ",null,null,null," _
                        & FcStr(C1FGImport.Item(iLigne, 3)) & "," & FcStr(creation) & ",null,null,null,null," _
                        & FcNum(C1FGImport.Item(iLigne, 8)) & ",0,0,1,0,0,1,0,0,0," _
                        & FcDate(1, Today) _
                        & ",null,null,null,0," & FcNum(C1FGImport.Item(iLigne, 10)) & ",1,1,null,0,0)")
                    Else
                        ichpbm = 3
                    End If
                Else
                    '-- Piece inconnue
                    ichpbm = 2
                End If
            End If
            ds.Dispose()

            If ichpbm = -1 Then

                '-- Creation du produit ou rafraichissement de son prix
                Try
                    ' Deleting first and then inserting makes a re-imported line replace the
                    ' existing catalogue entry for this tiers and piece instead of adding a second
                    ' one.
                    ExecuteSQL("delete from catalogues where id_tiers =" & FcStr(vgIdTiers) _
                    & " and id_piece =" & zPiece)
                    ExecuteSQL("insert into catalogues values(" & FcStr(vgIdTiers) & "," _
                    & zPiece & "," _
                    & FcNum(C1FGImport.Item(iLigne, 8)) & "," _
                    & FcNum(C1FGImport.Item(iLigne, 9)) & "," _
                    & zDevise & "," _
                    & FcNum(C1FGImport.Item(iLigne, 11)) & "," _
                    & FcStr(C1FGImport.Item(iLigne, 1)) & "," _
                    & zUnite2 & "," _
                    & FcNum(C1FGImport.Item(iLigne, 6)) & "," _
                    & FcNum(C1FGImport.Item(iLigne, 10)) & "," _
                    & FcStr(C1FGImport.Item(iLigne, 12)) _
                    & ",0)")
                    Ajoutligne = True
                Catch
                    ' A database error shows message 26 and returns False. No cell is highlighted,
                    ' because ichpbm is still -1.
                    Obj_Res_AdStocks.Message(26, "")
                    Ajoutligne = False
                End Try

            End If
        End If

        '-- Signalement de la cellule en erreur
        If ichpbm <> -1 Then
            ' Highlights only the first failing cell of the row. For example, with both price and
            ' delay invalid, only column 8 is marked.
            rg = C1FGImport.GetCellRange(iLigne, ichpbm, iLigne, ichpbm)
            rg.Style = PersoStyle
            Ajoutligne = False
        End If

    End Function


End Class
