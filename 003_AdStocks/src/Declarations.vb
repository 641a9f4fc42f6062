Imports DortaDor
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid
Imports Melnotra_ObjImpression64
Imports Melnotra_ObjGraphique64

Module Declarations
    Public MdPStr1, MdPStr2, MdPStr3, MdPStr4 As String
    ''' <summary>
    ''' Shared connection that OuvrirDataSet and ExecuteSQL run every statement on. It must be open
    ''' before SortiePieceSurBS, RetourStockAdrBS or ReceptionLigne call BeginTransaction on it, and
    ''' before any ExecuteSQL call.
    ''' </summary>
    Public vgConnexion As OleDb.OleDbConnection
    ''' <summary>
    ''' Selects the date literal syntax that FcDate(Integer, Date) emits: 0 or below and 4 give
    ''' #month/day/year#, 1 gives CONVERT(DATETIME, ...), 2 gives TO_DATE(...). With any other value
    ''' no branch assigns the result, so FcDate returns Nothing.
    ''' </summary>
    Public TypeBaseDeDonnees As Short

    Public strTabVocab(17) As String
    ''' <summary>
    ''' Resource and message object: LireChaine reads strings by index through it, and the stock
    ''' routines call its Message and MessageErreur methods with numeric message indexes.
    ''' </summary>
    Public Obj_Res_AdStocks As New DortaDor.ClRAdStocks
    ''' <summary>
    ''' Date dialog object used by the DoubleClic* helpers. They set Caption, call LireDate or
    ''' LirePlage, and read Date1, Date2 or Heure only when that call returns True.
    ''' </summary>
    Public Obj_Dates_AdStocks As New DortaDor.CL_AdStocksDate

    Public vgstrConnexionBdd As String
    ''' <summary>
    ''' When this is not Nothing, OuvrirDataSet and ExecuteSQL attach every command to it.
    ''' SortiePieceSurBS, RetourStockAdrBS and ReceptionLigne assign a new transaction here, so
    ''' every helper called inside them joins that transaction without being passed it.
    ''' </summary>
    Public vgTransaction As OleDb.OleDbTransaction
    Public vgNomBdD As String
    Public vgNomServeur As String
    Public vgUserBdD As String
    Public vgPasswBdD As String
    Public RepertoireApplication As String
    Public vgZoneEchange As String
    Public vgId_Util As String
    Public vgNomUtil As String
    Public vgPrenomUtil As String
    Public vgEmailExpediteur As String
    Public vgMethEnvoiMail As Short
    Public vgUtilInterv As Boolean
    Public vgId_Intervenant As String
    Public DroitsTLBEnvi As String
    Public DroitsTLBPieces As String
    Public DroitsTLBAcquisitions As String
    Public DroitsTLBInformations As String
    Public DroitsTLBAnalyses As String
    Public vgEmailUtil As String
    Public vgUtilImprime, vgUtilLogiciels As Short

    ''' <summary>
    ''' Separators read by ChangeChampDate (date) and AfficheDate type 2 and above (time). For
    ''' example, a time separator of "." makes the time pattern HH.mm.ss.
    ''' </summary>
    Public vgStrSepDate, vgStrSepHeure As String
    ''' <summary>
    ''' Decimal count used by AfficheNum type 7, and by the DBNull overload for any type other than
    ''' 4, 5 and 6.
    ''' </summary>
    Public vgNbDeci As Short
    Public vgDevise As String
    Public vgNoteInit, vgNoteLimite As Short
    Public vgBoolNotationUtilisee As Boolean
    Public vgUtilRechanges, vgUtiliseCB, vgGestCB As Short
    ''' <summary>
    ''' Format strings given to Date.ToString by AfficheDate: FD_Ecr for type 0 (date only) and
    ''' FDH_Ecr for type 1 (date and time).
    ''' </summary>
    Public FD_Ecr As String
    Public FDH_Ecr As String
    ''' <summary>
    ''' BS number shared between routines. SortiePieceSurBS sets it when it creates a new header.
    ''' SortirPieceMagAdr, ModifEtatBS and RetourStockAdrBS read it, so it must name the BS being
    ''' worked on before they run.
    ''' </summary>
    Public vgNumBS As String
    Public VgDemandeur As String
    Public vgNumDSChoisi As String
    Public vgNumBSChoisi As String
    Public vgNomFichierImport As String
    Public vgActionBS As Short
    ''' <summary>
    ''' Line number of the BS line that RetourStockAdrBS returns stock from, used together with
    ''' vgNumBS and vgIdElem.
    ''' </summary>
    Public vgNLBS As Short
    Public vgNumLigneCde As Short
    Public vgActionLigneBS As Short
    Public vgIntVoirDdP As Short
    Public vgUtiliseSign As Short
    Public vgPlageBud As Short
    Public NumDElem As Short
    Public vgTypeChoixG As Short
    Public RetourValide As Boolean
    Public SelectGroupe As Boolean
    Public ValObligPositive As Boolean
    Public vgInutilisableOK As Boolean
    ''' <summary>
    ''' Set to True by MajPiecesMvt, SortirPieceMagAdr, RetourStockAdrBS and ReceptionLigne after
    ''' they change stock. Nothing in this module sets it back to False.
    ''' </summary>
    Public vgBoolCalcEcrPiece As Boolean
    ''' <summary>
    ''' Printer whose DefaultPageSettings PreparePapier reads to check that a label sheet fits.
    ''' </summary>
    Public Imprimante As New System.Drawing.Printing.PrintDocument
    Public ObjImpression As New classe_ObjImpression
    Public vgMenuPiece, vgMenuEquipement, vgMenuCde, vgMenuBS, vgMenuPrGrid As ContextMenuStrip
    Public vgFrmRechElem As FrmRechElem
    Public vgFrmBilans As FrmBilans
    Public vgFrmPieces As FrmPieces
    Public vgFrmLigneLivr As FrmLigneLivr

    Public vgC1FGPrGrid As C1FlexGrid
    Public vgStrSepDecimal As String
    Public vgIdElem, vgLibElem, vgIdGroupeEquip, vgIdFamilleEquip, vgIdGroupe, vgIdFamille, vgIdMagasin, vgIdAdresse As String
    ''' <summary>
    ''' Current piece id. It is set by Fb_RecherchePiece, ReceptionLigne and the multi-lot branch of
    ''' SortirPieceMagAdr, and read by RetourStockAdrBS as its input piece.
    ''' </summary>
    Public vgIdPiece As String
    Public vgDesignPiece As String
    Public vgIdPiece_Info, vgIdTiers_Info, vgIdElem_Info, vgBS_Info, vgTitrePrGrid As String
    ''' <summary>
    ''' Order number used by ReceptionLigne to find the order line, tag the stock movement and
    ''' update dempieces.
    ''' </summary>
    Public vgIdCde, vgIdTiers, vgDeviseCde As String
    Public vgEtatCde, vgActionCde, vgTypeLigneCde, vgActionLigneCde As Short
    Public SelGrEquip, TypeSelEquip As Short
    Public vgParamMagAdr, vgTypeInvent, vgActionNote, iColMemoTri As Short
    Public vgDateCreaCde As Date
    ''' <summary>
    ''' vgValChange multiplies the net order price in ReceptionLigne. vgQteLots is filled before the
    ''' lot dialogs are shown. The paper and margin fields are written by PreparePapier.
    ''' </summary>
    Public vgValChange, vgQteLots, HauteurPapier, LargeurPapier, MargeHauteChoisie, MargeGaucheChoisie As Decimal
    Public NbColEtiq, NbLignEtiq As Short
    Public EspaceInterColonnes, EspaceInterLignes As Decimal
    Public HauteurEtiquette, LargeurEtiquette As Decimal

    ''' <summary>
    ''' IComparer for ListView.ListViewItemSorter that orders items by the text of one subitem.
    ''' Sorting is by text, not by number, so "10" sorts before "9".
    ''' </summary>
    Public Class ListViewItemComparer
        Implements IComparer

        ''' <summary>
        ''' Index of the subitem to compare; 0 is the item's own text. Every item must have a
        ''' subitem at this index. Otherwise Compare fails, swallows the error and reports the two
        ''' items as equal.
        ''' </summary>
        Private col As Integer
        Private Ordredetri As Short

        Public Sub New()
            col = 0
            Ordredetri = 0
        End Sub

        Public Sub New(ByVal column As Integer)
            col = column
            Ordredetri = 0
        End Sub

        ''' <summary>
        ''' Any non-zero value is stored as 1, so the comparer has only two states: 0 ascending and
        ''' 1 descending.
        ''' </summary>
        Public Property OrdreTri() As Short
            Get
                Return Ordredetri
            End Get
            Set(ByVal Value As Short)
                If Value = 0 Then
                    Ordredetri = 0
                Else
                    Ordredetri = 1
                End If
            End Set
        End Property

        ''' <summary>
        ''' Descending order is obtained by swapping x and y rather than negating the result. A
        ''' failed cast or a missing subitem is caught and leaves the return value at its default 0.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            ' Compare the two items.

            Try
                If Ordredetri = 0 Then
                    Compare = [String].Compare(DirectCast(x, ListViewItem).SubItems(col).Text, _
                        DirectCast(y, ListViewItem).SubItems(col).Text)
                Else
                    Compare = [String].Compare(DirectCast(y, ListViewItem).SubItems(col).Text, _
                       DirectCast(x, ListViewItem).SubItems(col).Text)
                End If

            Catch
            End Try
        End Function

    End Class

    ''' <summary>
    ''' Reads a label-sheet layout from the first row of table 0 by column position: 5 rows, 6
    ''' columns, 7 label width, 8 label height, 9 top margin, 10 left margin, 11 column gap, 12 row
    ''' gap. It fills the module's paper and label fields, then returns False if the dataset is
    ''' empty or the grid of labels is larger than the page.
    ''' </summary>
    Public Function PreparePapier(ByRef objDataSet As DataSet) As Boolean
        Dim varlongueur, varlargeur As Decimal
        If objDataSet.Tables(0).Rows.Count > 0 Then
            ' In landscape the printer's PaperSize is still given portrait-wise, so height and
            ' width are swapped. LargeurPapier is then always the horizontal extent that the
            ' column check uses.
            If Imprimante.PrinterSettings.DefaultPageSettings.Landscape = True Then
                LargeurPapier = Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Height
                HauteurPapier = Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Width
                varlargeur = Imprimante.PrinterSettings.DefaultPageSettings.HardMarginY
                varlongueur = Imprimante.PrinterSettings.DefaultPageSettings.HardMarginX
            Else
                HauteurPapier = Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Height
                LargeurPapier = Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Width
                varlongueur = Imprimante.PrinterSettings.DefaultPageSettings.HardMarginY
                varlargeur = Imprimante.PrinterSettings.DefaultPageSettings.HardMarginX
            End If
            ' Every distance from the row is multiplied by the same factor. The checks below
            ' compare these scaled values directly with PaperSize, which System.Drawing.Printing
            ' reports in hundredths of an inch.
            MargeHauteChoisie = objDataSet.Tables(0).Rows(0).Item(9) * 3.93700787401575D
            MargeGaucheChoisie = objDataSet.Tables(0).Rows(0).Item(10) * 3.93700787401575D
            NbColEtiq = CShort(objDataSet.Tables(0).Rows(0).Item(6))
            NbLignEtiq = CShort(objDataSet.Tables(0).Rows(0).Item(5))
            EspaceInterColonnes = objDataSet.Tables(0).Rows(0).Item(11) * 3.93700787401575D
            EspaceInterLignes = objDataSet.Tables(0).Rows(0).Item(12) * 3.93700787401575D
            HauteurEtiquette = objDataSet.Tables(0).Rows(0).Item(8) * 3.93700787401575D
            LargeurEtiquette = objDataSet.Tables(0).Rows(0).Item(7) * 3.93700787401575D

            ' Width needed = left margin + columns × label width + (columns − 1) gaps. For
            ' example, margin 20, 3 labels of 250 and gaps of 10 need 20 + 750 + 20 = 790, which
            ' fits a page 827 wide; a fourth column would need 1050 and fail with message 568.
            If LargeurPapier < (MargeGaucheChoisie + (NbColEtiq * LargeurEtiquette) + ((NbColEtiq - 1) * EspaceInterColonnes)) Then
                Obj_Res_AdStocks.Message(568)
                Return False
            End If
            ' The same check for height, with rows, label height and row gaps; failing it shows
            ' message 567. The width check runs first, so only one message appears even when both
            ' dimensions are too large.
            If HauteurPapier < (MargeHauteChoisie + (NbLignEtiq * HauteurEtiquette) + ((NbLignEtiq - 1) * EspaceInterLignes)) Then
                Obj_Res_AdStocks.Message(567)
                Return False
            End If

            Return True
        Else : Return False
        End If
    End Function

#Region "Open, Execute"
    ''' <summary>
    ''' Always replaces the caller's variable with a new DataSet holding the result in Tables(0).
    ''' Callers therefore dispose the previous one before reusing the variable. Errors from the
    ''' query are not caught here and propagate to the caller, whose Try block may roll back.
    ''' </summary>
    Public Sub OuvrirDataSet(ByVal strRequete As String, ByRef ODataSet As DataSet)
        ODataSet = New DataSet
        Dim daSelect As OleDb.OleDbDataAdapter
        daSelect = New OleDb.OleDbDataAdapter(strRequete, vgConnexion)
        ' Joining the current transaction is required while one is open on vgConnexion, because
        ' commands on that connection must use it.
        If IsNothing(vgTransaction) = False Then daSelect.SelectCommand.Transaction = vgTransaction
        daSelect.Fill(ODataSet)
        daSelect.Dispose()
    End Sub
    ''' <summary>
    ''' Runs an INSERT, UPDATE or DELETE on vgConnexion, inside vgTransaction when one is set.
    ''' Exceptions propagate, which lets the transactional routines roll back everything done so
    ''' far.
    ''' </summary>
    Public Sub ExecuteSQL(ByVal ordreSQL As String)
        Dim objCmd As OleDb.OleDbCommand
        objCmd = New OleDb.OleDbCommand(ordreSQL)
        objCmd.Connection = vgConnexion
        If IsNothing(vgTransaction) = False Then
            objCmd.Transaction = vgTransaction
        End If
        objCmd.ExecuteNonQuery()
    End Sub
#End Region
#Region "Formatage SQL"
    ''' <summary>
    ''' Turns text into an SQL string literal by doubling each quote, so O'Hara becomes 'O''Hara'.
    ''' Empty text and Nothing (which VB compares equal to "") give the bare word null, so blank
    ''' fields are stored as NULL.
    ''' </summary>
    Public Function FcStr(ByVal VarChamp As String) As String
        On Error GoTo Erreur
        If VarChamp = "" Then
            Return ("null")
        End If
        Return ("'" & VarChamp.Replace("'", "''") & "'")
Erreur:
        Return ("null")
    End Function
    ''' <summary>
    ''' Picked at run time when an Object argument holds DBNull, as the DataRow.Item values passed
    ''' throughout this module do, so a null column round-trips to SQL null.
    ''' </summary>
    Public Function FcStr(ByVal VarChamp As System.DBNull) As String
        Return ("null")
    End Function

    ''' <summary>
    ''' Parses the text with CDate under the current culture and delegates to the Date overload.
    ''' Text that is not a date, or any parse error, falls through to "null".
    ''' </summary>
    Public Function FcDate(ByVal iType As Integer, ByVal varStrChamp As String) As String
        On Error GoTo Erreur
        If IsDate(varStrChamp) = True Then
            Dim varDate As Date = CDate(varStrChamp)
            Return (FcDate(iType, varDate))
        End If
Erreur:
        Return ("null")
    End Function
    ''' <summary>
    ''' iType 1 gives a date-only literal and iType 2 a date-and-time literal; any other iType gives
    ''' "null". The parts are concatenated without zero padding. The first two branches assign the
    ''' result and drop through the later If tests, which do not match, to Exit Function.
    ''' </summary>
    Public Function FcDate(ByVal iType As Integer, ByVal VarChamp As Date) As String
        On Error GoTo Erreur
        If TypeBaseDeDonnees <= 0 Or TypeBaseDeDonnees = 4 Then
            Select Case iType
                Case 1
                    ' Month comes first inside the # delimiters regardless of the user's culture,
                    ' which is what this literal form expects.
                    FcDate = "#" & VarChamp.Month & "/" & VarChamp.Day & "/" & VarChamp.Year & "#"
                Case 2
                    FcDate = "#" & VarChamp.Month & "/" & VarChamp.Day & "/" & VarChamp.Year & " " & _
                             VarChamp.Hour & ":" & VarChamp.Minute & ":" & VarChamp.Second & "#"
                Case Else
                    Return ("null")
            End Select
        End If
        If TypeBaseDeDonnees = 1 Then
            Select Case iType
                Case 1
                    ' Date parts are written day/month/year for CONVERT style 103. The date-time
                    ' form below uses year-month-day with style 120 instead, so each literal
                    ' matches the style number passed with it.
                    FcDate = "CONVERT(DATETIME,'" & VarChamp.Day & "/" & VarChamp.Month & "/" & VarChamp.Year & "',103)"
                Case 2
                    FcDate = "CONVERT(DATETIME,'" & VarChamp.Year & "-" & VarChamp.Month & "-" & VarChamp.Day & " " & _
                             VarChamp.Hour & ":" & VarChamp.Minute & ":" & VarChamp.Second & "',120)"
                Case Else
                    Return ("null")
            End Select
        End If
        If TypeBaseDeDonnees = 2 Then
            Select Case iType
                Case 1
                    ' This branch returns directly. The mask written next to the value tells the
                    ' database the order of the parts, so the missing zero padding is harmless.
                    Return ("TO_DATE('" & VarChamp.Day & "/" & VarChamp.Month & "/" & VarChamp.Year & "','DD/MM/YYYY')")
                Case 2
                    Return ("TO_DATE('" & VarChamp.Day & "/" & VarChamp.Month & "/" & VarChamp.Year & " " & _
                            VarChamp.Hour & ":" & VarChamp.Minute & ":" & VarChamp.Second & "','DD/MM/YYYY HH24:MI:SS')")
                Case Else
                    Return ("null")
            End Select
        End If
        Exit Function
Erreur:
        Return ("null")
    End Function
    Public Function FcDate(ByVal iType As Integer, ByVal VarChamp As System.DBNull) As String
        Return ("null")
    End Function

    ''' <summary>
    ''' Produces an SQL numeric literal from user or database text. If the text is not numeric in
    ''' the current culture, the first separator found is swapped (comma to point, or point to
    ''' comma) and the text is retried. For example, under a comma-decimal culture "12.5" becomes
    ''' "12,5", then 12.5, printed as "12,5" and returned as "12.5".
    ''' </summary>
    Public Function FcNum(ByVal VarChamp As String) As String
        Dim strResultat As String
        Try
            If IsNumeric(VarChamp) = False Then
                Dim i As Short
                i = InStr(1, VarChamp, ",")
                If i <> 0 Then
                    VarChamp = Replace(VarChamp, ",", ".")
                Else
                    i = InStr(1, VarChamp, ".")
                    If i <> 0 Then
                        VarChamp = Replace(VarChamp, ".", ",")
                    Else
                        ' Text with neither separator is replaced by the word null, which makes
                        ' CDec throw; the Catch then returns "null". Empty input ends the same
                        ' way.
                        VarChamp = "null"
                    End If
                End If
            End If
            strResultat = CDec(VarChamp).ToString
            ' Decimal.ToString uses the current culture, so a comma decimal separator is turned
            ' back into the point that SQL expects.
            strResultat = strResultat.Replace(",", ".")
            strResultat = strResultat.Replace("'", "''")
        Catch
            strResultat = "null"
        End Try
        Return (strResultat)
    End Function
    ''' <summary>
    ''' Numeric overloads skip the separator swap because the value is already a number; only the
    ''' culture's decimal comma is converted to a point. The Catch returns "0", not "null".
    ''' </summary>
    Public Function FcNum(ByVal VarChamp As Double) As String
        Dim strResultat As String
        Try
            strResultat = VarChamp.ToString
            strResultat = strResultat.Replace(",", ".")
            strResultat = strResultat.Replace("'", "''")
        Catch
            strResultat = "0"
        End Try
        Return (strResultat)
    End Function
    Public Function FcNum(ByVal VarChamp As Decimal) As String
        Dim strResultat As String
        Try
            strResultat = VarChamp.ToString
            strResultat = strResultat.Replace(",", ".")
            strResultat = strResultat.Replace("'", "''")
        Catch
            strResultat = "0"
        End Try
        Return (strResultat)
    End Function
    Public Function FcNum(ByVal VarChamp As System.DBNull) As String
        Return ("null")
    End Function
#End Region
#Region "Remplir"
    ''' <summary>
    ''' Fills a plain ComboBox with one column from a table. The optional leading entries are added
    ''' in a fixed order (resource strings 109, 55, 56) before the data. ClauseWhere is pasted right
    ''' after the table name, so it must include its own WHERE keyword or be empty.
    ''' </summary>
    Public Sub RemplirCbo(ByVal vNomTable As String, ByVal vNomChamp As String, ByVal ClauseWhere As String, ByRef vCbo As ComboBox, ByVal Rien As Boolean, ByVal Tout As Boolean, ByVal Nouveau As Boolean)
        Dim objDataSet As DataSet
        Dim i As Integer
        vCbo.Items.Clear()
        If Rien = True Then vCbo.Items.Add(LireChaine(109))
        If Tout = True Then vCbo.Items.Add(LireChaine(55))
        If Nouveau = True Then vCbo.Items.Add(LireChaine(56))
        OuvrirDataSet("select " & vNomChamp & " from " & vNomTable & " " & ClauseWhere & " order by " & vNomChamp, objDataSet)
        For i = 0 To objDataSet.Tables(0).Rows.Count - 1
            vCbo.Items.Add(objDataSet.Tables(0).Rows(i).Item(0))
        Next
        objDataSet.Dispose()
    End Sub
    ''' <summary>
    ''' Configures a C1Combo in AddItem mode and fills it with tab-separated rows from a query.
    ''' AddItemSeparator is set to tab before AddItemTitles and AddItem, so strTitreCols and every
    ''' row string must use tab between columns. NbChamp should match the number of fields in
    ''' strListeChamps.
    ''' </summary>
    Public Sub RemplirC1Combo(ByRef C1vCombo As C1.Win.C1List.C1Combo, ByVal strTitre As String, ByVal vNomTable As String, ByVal NbChamp As Short, _
                          ByVal strTitreCols As String, ByVal strListeChamps As String, ByVal ClauseWhere As String, ByVal strOrderBy As String, ByVal Rien As Boolean, Optional ByVal Tout As Boolean = False, Optional ByVal Nouveau As Boolean = False, Optional ByVal Chercher As Boolean = False)
        Dim objDataSet As DataSet
        Dim strChaine As String
        Dim i As Integer
        Dim j As Short
        With C1vCombo
            .ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownCombo
            .DataMode = C1.Win.C1List.DataModeEnum.AddItem
            .ClearItems()
            .AddItemCols = NbChamp
            .AddItemSeparator = Chr(9)
            .ColumnHeaders = True
            .Caption = strTitre
            .Text = strTitre
            .AddItemTitles(strTitreCols)
            .RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
            .ScrollTrack = False
            .HeadingStyle.BackColor = Color.Peru
            .HeadingStyle.BackColor2 = Color.SeaShell
            .HeadingStyle.GradientMode = C1.Win.C1List.GradientModeEnum.Vertical
            .Style.BackColor = Color.White
            .Style.GradientMode = C1.Win.C1List.GradientModeEnum.None
            .LimitToList = True
            .BackColor = Color.White
            .SelectedStyle.BackColor = Color.MediumSeaGreen
            .Styles("HighlightRow").BackColor = Color.ForestGreen
            .ExtendRightColumn = True
            .DropdownPosition = C1.Win.C1List.DropdownPositionEnum.Top_Left
            .AutoCompletion = True
            .MatchEntry = C1.Win.C1List.MatchEntryEnum.Extended
            .MaxDropDownItems = 10
        End With

        ' Optional leading entries come in a fixed order: resource strings 109, 55, 56 and 507.
        ' Each is a single piece of text, so only the first column of those rows is filled.
        If Rien = True Then
            C1vCombo.AddItem(LireChaine(109))
        End If
        If Tout = True Then
            C1vCombo.AddItem(LireChaine(55))
        End If
        If Nouveau = True Then
            C1vCombo.AddItem(LireChaine(56))
        End If
        If Chercher = True Then
            C1vCombo.AddItem(LireChaine(507))
        End If


        OuvrirDataSet("select " & strListeChamps & " from " & vNomTable & " " & ClauseWhere & " order by " & strOrderBy, objDataSet)
        For i = 0 To objDataSet.Tables(0).Rows.Count - 1
            ' The first column is assigned without AfficheStr, so it must not be null. The
            ' remaining columns go through AfficheStr, which turns DBNull into an empty cell.
            strChaine = objDataSet.Tables(0).Rows(i).Item(0)
            For j = 1 To objDataSet.Tables(0).Columns.Count - 1
                strChaine = strChaine & Chr(9) & AfficheStr(objDataSet.Tables(0).Rows(i).Item(j))
            Next
            C1vCombo.AddItem(strChaine)
        Next
        objDataSet.Dispose()
        ' With several columns the dropdown is twice the combo width, shared equally. For example,
        ' a combo 150 wide with 3 fields gives a 300-wide dropdown with columns of 100.
        If NbChamp > 1 Then
            C1vCombo.DropDownWidth = C1vCombo.Width * 2
            C1vCombo.ColumnWidth = (C1vCombo.DropDownWidth / NbChamp)
        End If
    End Sub

    ''' <summary>
    ''' Fills a ListView from table 0. TabChamps(i) gives the dataset column shown in display column
    ''' i, and TabTypes(i) its format: T text, S AfficheNum 4, N AfficheNum 5, D date, and any other
    ''' letter date-and-time. TabTypes(0) is not consulted; column 0 is the raw first field. Any
    ''' error stops filling silently and keeps the rows already added.
    ''' </summary>
    Public Sub RemplirLstV(ByRef ObjLstv As ListView, ByVal vDataset As DataSet, ByRef Cols As Short, ByVal TabChamps() As Short, ByVal TabTypes() As Char)
        Dim i As Short
        Dim j As Integer
        Dim Lst1 As System.Windows.Forms.ListViewItem
        ObjLstv.Items.Clear()
        On Error GoTo Erreur
        ' Removing the sorter keeps items in dataset order and avoids a sort on every Add; callers
        ' set a ListViewItemComparer again afterwards if they want sorting.
        ObjLstv.ListViewItemSorter = Nothing
        For j = 0 To vDataset.Tables(0).Rows.Count - 1
            Lst1 = ObjLstv.Items.Add(vDataset.Tables(0).Rows(j).Item(TabChamps(0)))
            For i = 1 To Cols - 1
                If IsDBNull(vDataset.Tables(0).Rows(j).Item(TabChamps(i))) = True Then
                    ' A new item has only SubItems(0), its own text. For a fresh item the Insert
                    ' line is therefore the one that runs, and inserting at index i when Count
                    ' equals i appends in order. The update line covers an item that already has
                    ' that subitem.
                    If Lst1.SubItems.Count > i Then Lst1.SubItems(i).Text = ""
                    If Lst1.SubItems.Count <= i Then Lst1.SubItems.Insert(i, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, ""))
                Else
                    If TabTypes(i) = "T" Then
                        If Lst1.SubItems.Count > i Then Lst1.SubItems(i).Text = vDataset.Tables(0).Rows(j).Item(TabChamps(i))
                        If Lst1.SubItems.Count <= i Then Lst1.SubItems.Insert(i, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, vDataset.Tables(0).Rows(j).Item(TabChamps(i))))
                    ElseIf TabTypes(i) = "S" Then
                        If Lst1.SubItems.Count > i Then Lst1.SubItems(i).Text = AfficheNum(4, vDataset.Tables(0).Rows(j).Item(TabChamps(i)))
                        If Lst1.SubItems.Count <= i Then Lst1.SubItems.Insert(i, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, AfficheNum(4, vDataset.Tables(0).Rows(j).Item(TabChamps(i)))))
                    ElseIf TabTypes(i) = "N" Then
                        If Lst1.SubItems.Count > i Then Lst1.SubItems(i).Text = AfficheNum(5, vDataset.Tables(0).Rows(j).Item(TabChamps(i)))
                        If Lst1.SubItems.Count <= i Then Lst1.SubItems.Insert(i, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, AfficheNum(5, vDataset.Tables(0).Rows(j).Item(TabChamps(i)))))
                    ElseIf TabTypes(i) = "D" Then
                        If Lst1.SubItems.Count > i Then Lst1.SubItems(i).Text = AfficheDate(0, vDataset.Tables(0).Rows(j).Item(TabChamps(i)))
                        If Lst1.SubItems.Count <= i Then Lst1.SubItems.Insert(i, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, AfficheDate(0, vDataset.Tables(0).Rows(j).Item(TabChamps(i)))))
                    Else
                        If Lst1.SubItems.Count > i Then Lst1.SubItems(i).Text = AfficheDate(1, vDataset.Tables(0).Rows(j).Item(TabChamps(i)))
                        If Lst1.SubItems.Count <= i Then Lst1.SubItems.Insert(i, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, AfficheDate(1, vDataset.Tables(0).Rows(j).Item(TabChamps(i)))))
                    End If
                End If
            Next i
        Next j
        Exit Sub
Erreur:
    End Sub
#End Region
#Region "Grid"
    ''' <summary>
    ''' Applies one of three read-only, non-draggable presets: 1 selects single cells, 2 whole rows,
    ''' 3 column ranges with the silver style. For any other vMode only the transparent empty area
    ''' and ExtendLastCol are applied.
    ''' </summary>
    Public Sub Init_C1FG(ByRef vC1FG As C1.Win.C1FlexGrid.C1FlexGrid, ByRef vMode As Short)
        Select Case vMode
            Case 1
                vC1FG.SelectionMode = SelectionModeEnum.Cell
                vC1FG.AllowEditing = False
                vC1FG.AllowDragging = AllowDraggingEnum.None
                vC1FG.ShowSortPosition = ShowSortPositionEnum.TextAndSeq
                vC1FG.ShowThemedHeaders = ShowThemedHeadersEnum.All
                vC1FG.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            Case 2
                vC1FG.SelectionMode = SelectionModeEnum.Row
                vC1FG.AllowEditing = False
                vC1FG.AllowDragging = AllowDraggingEnum.None
                vC1FG.ShowSortPosition = ShowSortPositionEnum.TextAndSeq
                vC1FG.ShowThemedHeaders = ShowThemedHeadersEnum.All
                vC1FG.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            Case 3
                vC1FG.SelectionMode = SelectionModeEnum.ColumnRange
                vC1FG.AllowEditing = False
                vC1FG.AllowDragging = AllowDraggingEnum.None
                vC1FG.ShowSortPosition = ShowSortPositionEnum.TextAndSeq
                vC1FG.ShowThemedHeaders = ShowThemedHeadersEnum.All
                vC1FG.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        End Select
        vC1FG.Styles.EmptyArea.BackColor = Color.Transparent
        vC1FG.ExtendLastCol = True
    End Sub

    ''' <summary>
    ''' Rebuilds the data rows of a C1FlexGrid from table 0, keeping the first iStartRow rows
    ''' (headers). Each row is built as one tab-separated string for AddItem. With iStartCol = 1 a
    ''' leading tab leaves column 0 empty, so data starts in column 1. Redraw is off during the
    ''' fill; on any error it is switched back on and the rows added so far remain.
    ''' </summary>
    Public Sub RemplirC1FG_DS(ByRef vC1FG As C1.Win.C1FlexGrid.C1FlexGrid, ByRef vDataset As DataSet, ByVal iStartRow As Short, ByVal iStartCol As Short, _
                       ByVal iNbCols As Short, ByVal TabChamps() As Short, ByVal TabTypes() As Char, ByVal vAutosizeColonnes As Boolean)
        Dim i, Auxi As Short
        Dim j As Integer
        Dim chaine As String
        vC1FG.Redraw = False
        vC1FG.Rows.Count = iStartRow
        Try
            For j = 0 To vDataset.Tables(0).Rows.Count - 1
                If iStartCol = 1 Then
                    chaine = Chr(9) & AfficheStr(vDataset.Tables(0).Rows(j).Item(TabChamps(0)))
                Else
                    chaine = AfficheStr(vDataset.Tables(0).Rows(j).Item(TabChamps(0)))
                End If
                For i = 1 To iNbCols - 1
                    ' Text cells show only up to the first carriage return. For example "ab" + CR
                    ' + "cd" gives Auxi = 3, and Left(…, 2) keeps "ab". Null text skips the search
                    ' with Auxi = 0.
                    If TabTypes(i) = "T" Then
                        If IsDBNull(vDataset.Tables(0).Rows(j).Item(TabChamps(i))) = True Then
                            Auxi = 0
                        Else
                            Auxi = InStr(1, vDataset.Tables(0).Rows(j).Item(TabChamps(i)), Chr(13))
                        End If
                        If Auxi <> 0 Then
                            chaine = chaine & Chr(9) & Microsoft.VisualBasic.Left(vDataset.Tables(0).Rows(j).Item(TabChamps(i)), Auxi - 1)
                        Else
                            chaine = chaine & Chr(9) & vDataset.Tables(0).Rows(j).Item(TabChamps(i))
                        End If
                    ElseIf TabTypes(i) = "N" Then
                        ' Number formats: N uses two decimals, V uses vgNbDeci decimals, and S
                        ' shows the value as it is (AfficheNum type 4).
                        chaine = chaine & Chr(9) & AfficheNum(5, vDataset.Tables(0).Rows(j).Item(TabChamps(i)))
                    ElseIf TabTypes(i) = "V" Then
                        chaine = chaine & Chr(9) & AfficheNum(7, vDataset.Tables(0).Rows(j).Item(TabChamps(i)))
                    ElseIf TabTypes(i) = "S" Then
                        chaine = chaine & Chr(9) & AfficheNum(4, vDataset.Tables(0).Rows(j).Item(TabChamps(i)))
                    ElseIf TabTypes(i) = "D" Then
                        chaine = chaine & Chr(9) & AfficheDate(0, vDataset.Tables(0).Rows(j).Item(TabChamps(i)))
                    Else
                        chaine = chaine & Chr(9) & AfficheDate(1, vDataset.Tables(0).Rows(j).Item(TabChamps(i)))
                    End If
                Next i
                vC1FG.AddItem(chaine)
            Next j

            ' Grid column i takes its alignment from type index i − iStartCol, matching the
            ' one-column shift of the leading tab. H and D are centred, numbers right-aligned and
            ' text left-aligned. Letters outside these leave the column's alignment unchanged.
            For i = iStartCol To iNbCols - 1
                Select Case TabTypes(i - iStartCol)
                    Case "T"
                        vC1FG.Cols(i).TextAlign = TextAlignEnum.LeftCenter
                    Case "N", "S", "V"
                        vC1FG.Cols(i).TextAlign = TextAlignEnum.RightCenter
                    Case "D"
                        vC1FG.Cols(i).TextAlign = TextAlignEnum.CenterCenter
                    Case "H"
                        vC1FG.Cols(i).TextAlign = TextAlignEnum.CenterCenter
                End Select
            Next
            If vAutosizeColonnes = True Then vC1FG.AutoSizeCols()
            vC1FG.Redraw = True
            Exit Sub
        Catch
            vC1FG.Redraw = True
        End Try
    End Sub

    ''' <summary>
    ''' Copies a grid into ObjGraphe with one series per grid column. Series titles come from header
    ''' row 0, starting at iColDebut. Category labels come from column Ecart, rows 1 to NbRow, and
    ''' values from each series column. ObjGraphe.NbCol and NbRow must already be set to the sizes
    ''' to copy. Any error returns False and leaves the graph partly filled.
    ''' </summary>
    Public Function DonneesSeriesEnLigne(ByVal iColDebut As Short, ByVal Ecart As Short, ByRef C1FlexGrid As C1.Win.C1FlexGrid.C1FlexGrid, ByRef ObjGraphe As Melnotra_ObjGraphique64.Melnotra_ObjGraphique, Optional ByVal IncHorizontal As Integer = -1) As Boolean
        Dim i, j As Short
        Dim DateRef As Date
        On Error GoTo Erreur

        For i = 0 To ObjGraphe.NbCol - 1
            ObjGraphe.SetTitre(CShort(i + 1), 0, C1FlexGrid.Item(0, iColDebut + i))
        Next

        ' When IncHorizontal is given, labels become day counts from the date in row 1 of that
        ' column. For example, a row dated 7 days after that reference gets the label 7. Row 1
        ' itself gets 0.
        If IncHorizontal >= 0 Then DateRef = C1FlexGrid.Item(1, IncHorizontal)

        For j = 1 To ObjGraphe.NbRow
            If IncHorizontal >= 0 Then
                ObjGraphe.SetTitre(0, j, DateDiff("d", DateRef, C1FlexGrid.Item(j, Ecart)))
            Else
                ObjGraphe.SetTitre(0, j, C1FlexGrid.Item(j, Ecart))
            End If
        Next j

        For i = 0 To ObjGraphe.NbCol - 1
            For j = 1 To ObjGraphe.NbRow
                ObjGraphe.SetValeur(CShort(i + 1), j, C1FlexGrid.Item(j, iColDebut + i))
            Next j
        Next i
        Return True
Erreur:
        Return False
    End Function

    ''' <summary>
    ''' Transposed copy: each grid row 1 to NbCol becomes a series titled by its cell in column
    ''' Ecart. Each grid column from iColDebut becomes a category titled by its header, so graph
    ''' category i reads grid column iColDebut + i − 1.
    ''' </summary>
    Public Function DonneesSeriesEnColonne(ByVal iColDebut As Short, ByVal Ecart As Short, ByRef C1FlexGrid As C1.Win.C1FlexGrid.C1FlexGrid, ByRef ObjGraphe As Melnotra_ObjGraphique64.Melnotra_ObjGraphique) As Boolean
        Dim i, j As Short
        Dim conv As Decimal
        On Error GoTo Erreur

        For j = 0 To ObjGraphe.NbCol - 1
            ObjGraphe.SetTitre(CShort(j + 1), 0, C1FlexGrid.Item(j + 1, Ecart))
        Next

        For i = 1 To ObjGraphe.NbRow
            ObjGraphe.SetTitre(0, i, C1FlexGrid.Item(0, iColDebut + i - 1))
        Next

        For i = 0 To ObjGraphe.NbRow - 1
            For j = 0 To ObjGraphe.NbCol - 1
                ' Cells that are not numeric, including empty ones, are plotted as 0 instead of
                ' aborting the copy.
                If IsNumeric(C1FlexGrid.Item(j + 1, iColDebut + i)) Then
                    conv = C1FlexGrid.Item(j + 1, iColDebut + i)
                Else
                    conv = CDec("0")
                End If
                ObjGraphe.SetValeur(CShort(j + 1), CShort(i + 1), conv)
            Next j
        Next i
        Return True
Erreur:
        Return False
    End Function

#End Region
#Region "Affiche"

    ''' <summary>
    ''' Overloads are chosen at run time for Object arguments, so a DBNull field becomes "" and a
    ''' string comes back unchanged.
    ''' </summary>
    Public Function AfficheStr(ByVal varChamp As String) As String
        Return (varChamp)
    End Function
    Public Function AfficheStr(ByVal varChamp As System.DBNull) As String
        Return ("")
    End Function
    ''' <summary>
    ''' Type 0 uses FD_Ecr and type 1 FDH_Ecr. Any other type gives the time alone, built from
    ''' vgStrSepHeure; with ":" it is HH:mm:ss.
    ''' </summary>
    Public Function AfficheDate(ByVal iType As Integer, ByVal varChamp As Date) As String
        Select Case iType
            Case 0
                Return (varChamp.ToString(FD_Ecr))
            Case 1
                Return (varChamp.ToString(FDH_Ecr))
            Case Else
                Return (varChamp.ToString("HH" & vgStrSepHeure & "mm" & vgStrSepHeure & "ss"))
        End Select
    End Function
    Public Function AfficheDate(ByVal iType As Integer, ByVal varChamp As System.DBNull) As String
        Return ("")
    End Function
    ''' <summary>
    ''' Uses the same separator swap as FcNum, but text with no separator at all becomes "0" instead
    ''' of null. Type 4 returns the possibly swapped text, type 7 uses vgNbDeci decimals and every
    ''' other type uses two. A CDec failure is not caught here and reaches the caller's handler.
    ''' </summary>
    Public Function AfficheNum(ByVal iType As Integer, ByVal varChamp As String) As String
        Dim i As Short
        Dim StrFormat As String
        If IsNumeric(varChamp) = False Then
            i = InStr(1, varChamp, ",")
            If i <> 0 Then
                varChamp = Replace(varChamp, ",", ".")
            Else
                i = InStr(1, varChamp, ".")
                If i <> 0 Then
                    varChamp = Replace(varChamp, ".", ",")
                Else
                    varChamp = "0"
                End If
            End If
        End If
        If iType = 4 Then
            Return (varChamp)
        ElseIf iType = 7 Then
            StrFormat = "{0:N" & CStr(vgNbDeci) & "}"
            ' For example, "3.14159" with vgNbDeci = 3 is shown as 3.142, with the culture's
            ' decimal and group separators.
            Return (String.Format(StrFormat, CDec(varChamp)))
        Else
            Return (String.Format("{0:N2}", CDec(varChamp)))
        End If
    End Function
    ''' <summary>
    ''' The Single, Double and Decimal overloads share one rule: type 4 returns CStr, type 7 uses
    ''' vgNbDeci decimals, and every other type uses N2.
    ''' </summary>
    Public Function AfficheNum(ByVal iType As Integer, ByVal varChamp As Single) As String
        If iType = 4 Then
            Return (CStr(varChamp))
        ElseIf iType = 7 Then
            Dim StrFormat As String
            StrFormat = "{0:N" & CStr(vgNbDeci) & "}"

            Return (String.Format(StrFormat, varChamp))
        Else
            Return (String.Format("{0:N2}", varChamp))
        End If
    End Function
    Public Function AfficheNum(ByVal iType As Integer, ByVal varChamp As Double) As String
        If iType = 4 Then
            Return (CStr(varChamp))
        ElseIf iType = 7 Then
            Dim StrFormat As String
            StrFormat = "{0:N" & CStr(vgNbDeci) & "}"
            Return (String.Format(StrFormat, varChamp))
        Else
            Return (String.Format("{0:N2}", varChamp))
        End If
    End Function
    Public Function AfficheNum(ByVal iType As Integer, ByVal varChamp As Decimal) As String
        If iType = 4 Then
            Return (CStr(varChamp))
        ElseIf iType = 7 Then
            Dim StrFormat As String
            StrFormat = "{0:N" & CStr(vgNbDeci) & "}"
            Return (String.Format(StrFormat, varChamp))
        Else
            Return (String.Format("{0:N2}", varChamp))
        End If
    End Function
    ''' <summary>
    ''' Null display differs by type: 4 gives "0", 6 gives an empty string, 5 gives zero with two
    ''' decimals, and any other type, including 7, gives zero with vgNbDeci decimals.
    ''' </summary>
    Public Function AfficheNum(ByVal iType As Integer, ByVal varChamp As System.DBNull) As String
        Dim StrFormat As String
        If iType = 4 Then
            Return ("0")
        ElseIf iType = 6 Then
            Return ("")
        ElseIf iType = 5 Then
            Return (String.Format("{0:N2}", 0))
        Else
            StrFormat = "{0:N" & CStr(vgNbDeci) & "}"

            Return (String.Format(StrFormat, 0))
        End If
    End Function

    ''' <summary>
    ''' Keeps a date textbox in dd, separator, mm, separator form while the user types. A trailing
    ''' non-digit is removed unless the text length is 3 or 6, where the separator belongs. A
    ''' separator typed after one digit gets a leading zero: typing 7 then "/" goes "7/", "07/",
    ''' then "07", and the second block puts the "/" back.
    ''' </summary>
    Public Sub ChangeChampDate(ByRef ChampTxtDate As TextBox)

        If Not IsNumeric(Microsoft.VisualBasic.Right(ChampTxtDate.Text, 1)) And _
        Not Len(ChampTxtDate.Text) = 3 And _
        Not Len(ChampTxtDate.Text) = 6 Then
            If Microsoft.VisualBasic.Right(ChampTxtDate.Text, 1) = vgStrSepDate Then
                If Len(ChampTxtDate.Text) = 2 Then ChampTxtDate.Text = "0" & ChampTxtDate.Text
                ' Pads the single-digit month in the same way: "07/4/" is rebuilt as "07/04/",
                ' trimmed to "07/04", and the separator is re-added below.
                If Len(ChampTxtDate.Text) = 5 Then ChampTxtDate.Text = Left(ChampTxtDate.Text, Len(ChampTxtDate.Text) - 2) & "0" & Right(ChampTxtDate.Text, 2)
            End If
            If Len(ChampTxtDate.Text) > 0 Then ChampTxtDate.Text = Left(ChampTxtDate.Text, Len(ChampTxtDate.Text) - 1)
            ChampTxtDate.SelectionStart = Len(ChampTxtDate.Text)
        End If
        ' Two digits typed with the caret at the end automatically get the separator, so "12"
        ' becomes "12/". The caret test stops this when the user is editing in the middle of the
        ' text.
        If (Len(ChampTxtDate.Text) = 2 And ChampTxtDate.SelectionStart = 2) Or (Len(ChampTxtDate.Text) = 5 And ChampTxtDate.SelectionStart = 5) Then
            ChampTxtDate.Text = ChampTxtDate.Text & vgStrSepDate
            ChampTxtDate.SelectionStart = Len(ChampTxtDate.Text)
        End If
    End Sub
    Public Sub DoubleClicChampDate(ByRef ChampTxtDate As TextBox)
        ' An invalid text is replaced by today so the dialog opens on a valid date. The box is
        ' updated only if the dialog returns True.
        If IsDate(ChampTxtDate.Text) = False Then ChampTxtDate.Text = AfficheDate(0, Today)
        Obj_Dates_AdStocks.Caption = (LireChaine(54))
        If Obj_Dates_AdStocks.LireDate(1, ChampTxtDate.Text) = True Then
            ChampTxtDate.Text = AfficheDate(0, Obj_Dates_AdStocks.Date1)
        End If
    End Sub
    Public Sub DoubleClicChampDH(ByRef ChampTxtDate As TextBox)
        If IsDate(ChampTxtDate.Text) = False Then ChampTxtDate.Text = AfficheDate(1, Now)
        Obj_Dates_AdStocks.Caption = (LireChaine(54))
        If Obj_Dates_AdStocks.LireDate(0, ChampTxtDate.Text) = True Then
            ' Joins the dialog's date (FD_Ecr) and time (HH, separator, mm, separator, ss) into
            ' one string and parses it with CDate. FD_Ecr and vgStrSepHeure must therefore produce
            ' text CDate can read in the current culture.
            ChampTxtDate.Text = AfficheDate(1, CDate(AfficheDate(0, Obj_Dates_AdStocks.Date1) & " " & AfficheDate(2, Obj_Dates_AdStocks.Heure)))
        End If
    End Sub
    Public Sub DoubleClicPlageDate(ByRef ChampTxtDateDeb As TextBox, ByRef ChampTxtDateFin As TextBox)
        If IsDate(ChampTxtDateDeb.Text) = False Then ChampTxtDateDeb.Text = AfficheDate(0, Today)
        If IsDate(ChampTxtDateFin.Text) = False Then ChampTxtDateFin.Text = AfficheDate(0, Today)
        Obj_Dates_AdStocks.Caption = LireChaine(413)
        ' Both boxes are rewritten only when the range dialog is confirmed. Before that, invalid
        ' values have already been set to today.
        If Obj_Dates_AdStocks.LirePlage(ChampTxtDateDeb.Text, ChampTxtDateFin.Text) = True Then
            ChampTxtDateDeb.Text = AfficheDate(0, Obj_Dates_AdStocks.Date1)
            ChampTxtDateFin.Text = AfficheDate(0, Obj_Dates_AdStocks.Date2)
        End If
    End Sub
    ''' <summary>
    ''' Normalises the box's text to FD_Ecr format; anything that is not a date becomes today.
    ''' QuitteChampDH does the same with FDH_Ecr and Now.
    ''' </summary>
    Public Sub QuitteChampDate(ByRef ChampTxtDate As TextBox)
        If IsDate(ChampTxtDate.Text) = True Then
            ChampTxtDate.Text = AfficheDate(0, CDate(ChampTxtDate.Text))
        Else : ChampTxtDate.Text = AfficheDate(0, Today)
        End If
    End Sub
    Public Sub QuitteChampDH(ByRef ChampTxtDate As TextBox)
        If IsDate(ChampTxtDate.Text) = True Then
            ChampTxtDate.Text = AfficheDate(1, CDate(ChampTxtDate.Text))
        Else : ChampTxtDate.Text = AfficheDate(1, Now)
        End If
    End Sub

#End Region
#Region "Lire"
    Public Function LireChaine(ByVal Index As Short) As String
        ' If the lookup throws, Resume Next skips the Return, and the function returns Nothing
        ' instead of failing.
        On Error Resume Next
        Return (Obj_Res_AdStocks.LireResChaine(Index))
    End Function
    Public Function LireNomPrenom(ByVal vIdUtil As String) As String
        Dim objDataSet As DataSet
        ' Gives "name - first name". The first name goes through AfficheStr, so a null first name
        ' shows as "name - ". An unknown user gives "".
        OuvrirDataSet("select nom,prenom from utilisateurs where id_util=" & FcStr(vIdUtil), objDataSet)
        If objDataSet.Tables(0).Rows.Count > 0 Then
            LireNomPrenom = objDataSet.Tables(0).Rows(0).Item(0) & " - " & AfficheStr(objDataSet.Tables(0).Rows(0).Item(1))
        Else : LireNomPrenom = ""
        End If
        objDataSet.Dispose()
    End Function

    Public Function LireDesignPiece(ByVal IdentPiece As String) As String
        Dim objDataSet As DataSet
        OuvrirDataSet("select des_piece from pieces where id_piece=" & FcStr(IdentPiece), objDataSet)
        If objDataSet.Tables(0).Rows.Count > 0 Then
            LireDesignPiece = objDataSet.Tables(0).Rows(0).Item(0)
        Else : LireDesignPiece = ""
        End If
        objDataSet.Dispose()
    End Function
    ''' <summary>
    ''' Builds the next BS number from a per-day counter in configuration (dd_bs, dnum_bs); the
    ''' table must hold a row. If the stored day is before today, the counter restarts at 1 and
    ''' today is stored. Otherwise the counter is incremented: with 4 stored, the number ends in
    ''' "-5" and 5 is written back. The "/" in the format is the culture's date separator.
    ''' </summary>
    Public Function ComposeNum(ByVal iValeur As Short) As String
        Dim objDataSet As DataSet
        OuvrirDataSet("select dd_bs,dnum_bs from configuration", objDataSet)
        ' Today carries no time, so a stored value from earlier today is not older than Today and
        ' does not reset the counter.
        If objDataSet.Tables(0).Rows(0).Item(0) < Today Then
            ComposeNum = "BS " & Format(Today, "dd/MM/yy") & "-" & 1
            ExecuteSQL("update configuration set dd_bs = " & FcDate(1, Today) & ",dnum_bs = 1")
        Else
            ComposeNum = "BS " & Format(objDataSet.Tables(0).Rows(0).Item(0), "dd/MM/yy") & "-" & objDataSet.Tables(0).Rows(0).Item(1) + 1
            ExecuteSQL("update configuration set dnum_bs = dnum_bs + 1")
        End If
        objDataSet.Dispose()
    End Function

#End Region
#Region "Cherche Cree"
    ''' <summary>
    ''' Applies a signed stock change numQteMvtee to a piece and writes a movement row. It returns
    ''' True on success and False on any exception; the piece must exist. For stock-managed pieces
    ''' qt_da is set to seuil − new stock − qt_cde, floored at 0. For example, seuil 10, stock 3,
    ''' movement −1 and qt_cde 5 give 10 − 2 − 5 = 3.
    ''' </summary>
    Public Function MajPiecesMvt(ByVal strPiece As String, ByVal numQteMvtee As Decimal, ByVal strExplication As String, ByVal strMag As String, _
                                 ByVal strAdr As String, ByVal TypeMouv As Short) As Boolean
        'retourne True si cela OK.
        Dim objDataSet As DataSet
        Dim numQteResult, numQteDAResult As Decimal
        Dim strMajQteDa As String
        Try
            ' Runs in vgTransaction only if the caller opened one. Without a transaction the
            ' update and the insert below each take effect on their own.
            OuvrirDataSet("select gest_stock,qte_stock,seuil,qt_cde,prix from pieces where id_piece=" & FcStr(strPiece), objDataSet)
            numQteResult = CDec(objDataSet.Tables(0).Rows(0).Item(1)) + numQteMvtee
            If objDataSet.Tables(0).Rows(0).Item(0) <> 0 Then
                numQteDAResult = objDataSet.Tables(0).Rows(0).Item(2) - numQteResult - CDec(objDataSet.Tables(0).Rows(0).Item(3))
                If numQteDAResult < 0 Then
                    numQteDAResult = 0
                End If
                strMajQteDa = ",qt_da = " & FcNum(numQteDAResult)
            Else : strMajQteDa = ""
            End If
            ExecuteSQL("update pieces set qte_stock=" & FcNum(numQteResult) & strMajQteDa & " where id_piece=" & FcStr(strPiece))
            ' Positional insert of 18 values into mvts_pieces. TypeMouv fills the same slot that
            ' SortirPieceMagAdr fills with 10, RetourStockAdrBS with 11 and ReceptionLigne with 1.
            ' The piece's current price is stored with the movement.
            ExecuteSQL("insert into mvts_pieces values(" & FcStr(strPiece) & "," & FcStr(strExplication) & "," & _
                          FcDate(2, Now) & "," & FcNum(numQteMvtee) & "," & FcNum(numQteResult) & "," & _
                          FcNum(objDataSet.Tables(0).Rows(0).Item(4)) & _
                          ",null,null,null," & FcStr(strMag) & "," & FcStr(strAdr) & ",null,null,null," & TypeMouv & ",null,null,null)")
            objDataSet.Dispose()
            MajPiecesMvt = True
            vgBoolCalcEcrPiece = True
        Catch
            Return (False)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when any piece (iType 0, on cbarres) or element (other iType, on id_second)
    ''' already has this code. strCB is pasted into the SQL as is, so the caller must pass a ready
    ''' SQL literal, quoted if it is text.
    ''' </summary>
    Public Function CBExisteDeja(ByVal iType As Short, ByVal strCB As String) As Boolean
        'retourne True si ce CB existe deja.
        Dim objDataSet As DataSet
        If iType = 0 Then
            OuvrirDataSet("select id_piece from pieces where cbarres=" & strCB, objDataSet)
        Else : OuvrirDataSet("select id_elem from elements where id_second=" & strCB, objDataSet)
        End If
        If objDataSet.Tables(0).Rows.Count = 0 Then
            CBExisteDeja = False
        Else : CBExisteDeja = True
        End If
        objDataSet.Dispose()
    End Function

    ''' <summary>
    ''' Same test, but it ignores the row whose own id is strId, so an edited record does not match
    ''' itself. strId is also pasted unquoted.
    ''' </summary>
    Public Function CBExisteDeja(ByVal iType As Short, ByVal strId As String, ByVal strCB As String) As Boolean
        'retourne True si ce CB existe deja pour un autre element que celui ayant l'Id strId.
        Dim objDataSet As DataSet
        If iType = 0 Then
            OuvrirDataSet("select id_piece from pieces where id_piece <> " & strId & " and cbarres=" & strCB, objDataSet)
        Else : OuvrirDataSet("select id_elem from elements where id_elem <> " & strId & " and id_second=" & strCB, objDataSet)
        End If
        If objDataSet.Tables(0).Rows.Count = 0 Then
            CBExisteDeja = False
        Else : CBExisteDeja = True
        End If
        objDataSet.Dispose()
    End Function

    ''' <summary>
    ''' Next code taken from the configuration counter: 99999 wraps to 0, and other values go up by
    ''' one. The result is zero-padded to six characters, so 41 gives "000042" and the wrap gives
    ''' "000000". The counter is only read here; this function does not store the new value.
    ''' </summary>
    Public Function ProchainCBPiece() As String
        Dim objDataSet As DataSet
        OuvrirDataSet("select ack_mail from configuration", objDataSet)
        If objDataSet.Tables(0).Rows(0).Item(0) = 99999 Then
            ProchainCBPiece = "0"
        Else : ProchainCBPiece = objDataSet.Tables(0).Rows(0).Item(0) + 1
        End If
        Do While Len(ProchainCBPiece) < 6
            ProchainCBPiece = "0" & ProchainCBPiece
        Loop

        objDataSet.Dispose()

    End Function

    ''' <summary>
    ''' Checks, for each magasin and address, that the summed lot quantities equal the summed stock
    ''' quantities. Both queries are grouped and sorted the same way, and the groups are compared by
    ''' position. For example, stock 5 and 3 against lots 5 and 2 gives False. No stock at all is
    ''' True only if there are no lots either.
    ''' </summary>
    Public Function VerifLotsStocks(ByVal strIdPiece As String) As Boolean
        'retourne True si cela lots.qterest=stock.qte_stockee
        'retourne False si cela lots.qteres<>stock.qte_stockee
        Dim DSstocks, DSlots As DataSet
        Dim i As Short
        OuvrirDataSet("select sum(qte_stockee) from stock where id_piece=" & FcStr(strIdPiece) & _
                      " group by id_mag,id_adr order by id_mag asc,id_adr asc", DSstocks)
        OuvrirDataSet("select sum(qterest) from lots where id_piece=" & FcStr(strIdPiece) & _
                      " group by id_mag,id_adr order by id_mag asc,id_adr asc", DSlots)
        If DSstocks.Tables(0).Rows.Count = 0 OrElse IsDBNull(DSstocks.Tables(0).Rows(0).Item(0)) = True Then
            If DSlots.Tables(0).Rows.Count = 0 OrElse IsDBNull(DSlots.Tables(0).Rows(0).Item(0)) = True Then
                VerifLotsStocks = True
            Else : VerifLotsStocks = False
            End If
        Else
            ' Different group counts mean the two tables do not cover the same locations, so the
            ' result is False without comparing values.
            If DSstocks.Tables(0).Rows.Count = DSlots.Tables(0).Rows.Count Then
                VerifLotsStocks = True
                For i = 0 To DSstocks.Tables(0).Rows.Count - 1
                    If DSstocks.Tables(0).Rows(i).Item(0) <> DSlots.Tables(0).Rows(i).Item(0) Then
                        VerifLotsStocks = False
                    End If
                Next i
            Else : VerifLotsStocks = False
            End If
        End If
        DSstocks.Dispose()
        DSlots.Dispose()
    End Function
#End Region
#Region "BS"

    ''' <summary>
    ''' Sums the etat of the element's lines on vgNumBS. A sum of 0 means no line is still marked 1,
    ''' and the header's etat is set to 0. With no lines the sum is null and the header is left as
    ''' is.
    ''' </summary>
    Public Sub ModifEtatBS(ByVal strElem As String)
        'met à jour le bs avec les états résultant des lignes bs : 0 si tout sorti sur le bs
        Dim objDataSet As DataSet
        OuvrirDataSet("select sum(etat) from lignes_bs where num_bs=" & FcStr(vgNumBS) & " and id_elem=" & FcStr(strElem), objDataSet)
        If IsDBNull(objDataSet.Tables(0).Rows(0).Item(0)) = False Then
            If objDataSet.Tables(0).Rows(0).Item(0) = 0 Then
                ExecuteSQL("update bs set etat=0 where num_bs=" & FcStr(vgNumBS) & " and id_elem=" & FcStr(strElem))
            End If
        End If
        objDataSet.Dispose()
    End Sub
#End Region
#Region "Recalcul"
    ''' <summary>
    ''' Recomputes the spend of every budget with etat_bud = 2 and marks it etat_bud = 1. Spend is
    ''' the sum of prix × vol_cde × (1 − v_remise/100) over order lines with the same id_cptimp and
    ''' date bounds, excluding orders whose etat_cde is 0. For example, 10 × 5 with a 20% discount
    ''' counts 40. It runs inside vgTransaction only if a caller opened one.
    ''' </summary>
    Public Sub RecalculBudgets(ByVal BoolMessage As Boolean)
        Dim DS, DSVoy As DataSet
        Dim i As Integer
        Dim DepBud As Decimal
        OuvrirDataSet("select id_cptimp,date_inf,date_sup,val_prev from budgets_cdes where etat_bud=2", DS)
        For i = 0 To DS.Tables(0).Rows.Count - 1
            OuvrirDataSet("select sum(prix*vol_cde*(1-(v_remise/100))) from lignes where n_cde not in (select n_cde from commandes where etat_cde=0)" & _
                                   " and id_cptimp=" & FcStr(DS.Tables(0).Rows(i).Item(0)) & _
                                   " and date_inf=" & FcDate(1, DS.Tables(0).Rows(i).Item(1)) & _
                                   " and date_sup=" & FcDate(1, DS.Tables(0).Rows(i).Item(2)), DSVoy)
            If IsDBNull(DSVoy.Tables(0).Rows(0).Item(0)) = True Then
                DepBud = 0
            Else : DepBud = DSVoy.Tables(0).Rows(0).Item(0)
            End If
            DSVoy.Dispose()
            ExecuteSQL("update budgets_cdes set val_dep=" & FcNum(DepBud) & _
                                ",etat_bud=1 where id_cptimp=" & FcStr(DS.Tables(0).Rows(i).Item(0)) & _
                                " and date_inf=" & FcDate(1, DS.Tables(0).Rows(i).Item(1)) & _
                                " and date_sup=" & FcDate(1, DS.Tables(0).Rows(i).Item(2)))
            ' Spend above val_prev flags the matching orders and lines with depbud = 1. With a
            ' forecast of 100 and spend of 120 the flags are set; spend of 100 or less resets them
            ' to 0 below.
            If DepBud > DS.Tables(0).Rows(i).Item(3) Then
                ExecuteSQL("update commandes set depbud=1 where id_cptimp=" & FcStr(DS.Tables(0).Rows(i).Item(0)) & _
                                       " and date_inf=" & FcDate(1, DS.Tables(0).Rows(i).Item(1)) & _
                                       " and date_sup=" & FcDate(1, DS.Tables(0).Rows(i).Item(2)) & _
                                       " and etat_cde <> 0")
                ExecuteSQL("update lignes set depbud=1 where id_cptimp=" & FcStr(DS.Tables(0).Rows(i).Item(0)) & _
                                       " and date_inf=" & FcDate(1, DS.Tables(0).Rows(i).Item(1)) & _
                                       " and date_sup=" & FcDate(1, DS.Tables(0).Rows(i).Item(2)) & _
                                       " and n_cde not in (select n_cde from commandes where etat_cde = 0)")
                ' With BoolMessage the overrun is shown immediately and also stored in the
                ' messages table with the account and date bounds appended to resource string 544.
                If BoolMessage = True Then
                    Obj_Res_AdStocks.Message(544, " : " & DS.Tables(0).Rows(i).Item(0) & " : " & DS.Tables(0).Rows(i).Item(1) & " - " & DS.Tables(0).Rows(i).Item(2))
                    ExecuteSQL("insert into messages values(" & FcDate(2, Now) & "," & FcStr(LireChaine(544) & " : " & DS.Tables(0).Rows(i).Item(0) & " : " & DS.Tables(0).Rows(i).Item(1) & " - " & DS.Tables(0).Rows(i).Item(2)) & ",'AdStocks','',0,-1)")
                End If
            Else
                ExecuteSQL("update commandes set depbud=0 where id_cptimp=" & FcStr(DS.Tables(0).Rows(i).Item(0)) & _
                                       " and date_inf=" & FcDate(1, DS.Tables(0).Rows(i).Item(1)) & _
                                       " and date_sup=" & FcDate(1, DS.Tables(0).Rows(i).Item(2)) & _
                                       " and etat_cde <> 0")
                ExecuteSQL("update lignes set depbud=0 where id_cptimp=" & FcStr(DS.Tables(0).Rows(i).Item(0)) & _
                                       " and date_inf=" & FcDate(1, DS.Tables(0).Rows(i).Item(1)) & _
                                       " and date_sup=" & FcDate(1, DS.Tables(0).Rows(i).Item(2)))
            End If
        Next i
        DS.Dispose()
    End Sub
#End Region
#Region "Piece"

    ''' <summary>
    ''' Records one piece going out on a BS inside a single transaction. It creates the header
    ''' (iNouveauBS = 0) or appends to the existing vgNumBS, adds the line, and when numQte is
    ''' non-zero calls SortirPieceMagAdr to move stock. Any exception rolls back, shows the error
    ''' and returns False.
    ''' </summary>
    Public Function SortiePieceSurBS(ByVal strPiece As String, ByVal numQte As Decimal, ByVal numQtePrev As Decimal, ByVal strMag As String, ByVal strAdr As String, _
                                     ByVal StrObjet As String, ByVal DateSortie As Date, ByVal strElement As String, ByVal strDem As String, ByVal iNouveauBS As Short) As Boolean
        Dim ObjDataset As DataSet
        Dim NoStr As Short
        ' vgConnexion must already be open. Because vgTransaction is the module field, every
        ' OuvrirDataSet, ExecuteSQL and ComposeNum call below joins this transaction.
        vgTransaction = vgConnexion.BeginTransaction()
        Try
            If iNouveauBS = 0 Then
                ' The new number is kept in vgNumBS, so SortirPieceMagAdr and the caller see the
                ' same BS. The first line of a new BS is numbered 1.
                vgNumBS = ComposeNum(2)
                NoStr = 1
                ExecuteSQL("insert into bs values(" & FcStr(strElement) & "," & FcStr(vgNumBS) & ",null," & FcStr(StrObjet) & ",null," & _
                                             FcDate(1, DateSortie) & "," & FcDate(1, DateSortie) & "," & FcDate(1, DateSortie) & ",0,0," & FcStr(strDem) & ",0,null,0,0,null)")
            Else
                ' On an existing BS the line number is one more than the element's highest nl_bs;
                ' with no lines, max returns null and numbering starts at 1.
                OuvrirDataSet("select max(nl_bs) from lignes_bs where num_bs=" & FcStr(vgNumBS) & " and id_elem=" & FcStr(strElement), ObjDataset)
                If ObjDataset.Tables(0).Rows.Count = 0 Then
                    NoStr = 1
                Else
                    If IsDBNull(ObjDataset.Tables(0).Rows(0).Item(0)) = True Then
                        NoStr = 1
                    Else : NoStr = ObjDataset.Tables(0).Rows(0).Item(0) + 1
                    End If
                End If
                ObjDataset.Dispose()
            End If
            ' creation d'une ligne de bs non satisfaite
            OuvrirDataSet("select prix from pieces where id_piece=" & FcStr(strPiece), ObjDataset)
            ' Line cost is the quantity times the piece's current price; for example, 3 at 12.50
            ' gives 37.50.
            Dim vcout As Decimal = numQte * ObjDataset.Tables(0).Rows(0).Item(0)
            ObjDataset.Dispose()
            Dim vetat As Short
            ' A zero quantity records a line with etat 0 and moves no stock. Any other quantity
            ' gets etat 1 and triggers the stock exit below.
            If numQte = 0 Then
                vetat = 0
            Else
                vetat = 1
            End If
            ExecuteSQL("insert into lignes_bs values(" & FcStr(strElement) & _
                                     "," & FcStr(vgNumBS) & "," & NoStr & "," & FcStr(strPiece) & "," & _
                                     FcNum(numQtePrev) & "," & FcStr(StrObjet) & "," & FcNum(numQte) & "," & _
                                     vetat & "," & FcDate(1, DateSortie) & "," & FcStr(strMag) & "," & _
                                     FcStr(strAdr) & "," & FcNum(vcout) & ",null)")
            If vetat = 1 Then
                Call SortirPieceMagAdr(strPiece, numQte, NoStr, strMag, strAdr, StrObjet, DateSortie, strElement, _
                                            strDem)
            End If
            ' SortirPieceMagAdr may commit and begin a fresh transaction when several lots must be
            ' chosen. This Commit then closes that second transaction, and a later failure can
            ' only roll back the work done after the lot dialog.
            vgTransaction.Commit()
            Return (True)
        Catch E As Exception
            vgTransaction.Rollback()
            Obj_Res_AdStocks.MessageErreur(E.Message)
            Return (False)
        End Try
    End Function

    ''' <summary>
    ''' Performs the stock exit for one BS line; the caller must set vgNumBS and normally
    ''' vgTransaction. It marks the BS etat 1 and links piece and element in pieces_elem. For
    ''' stock-managed pieces it lowers pieces.qte_stock, recomputes qt_da, reduces the location's
    ''' stock row, updates adr_bs and consumes lots. It ends with one movement row unless
    ''' lot-specific movements were written.
    ''' </summary>
    Public Sub SortirPieceMagAdr(ByVal strPiece As String, ByVal numQte As Decimal, ByVal numLigneBS As Short, ByVal strMag As String, _
                                     ByVal strAdr As String, ByVal StrObjet As String, ByVal DateSortie As Date, ByVal strElement As String, _
                                     ByVal strDem As String)
        'met à jour les qtes de pieces, lots, stocks, ad_bs ,etat_bs
        'ajoute une ligne de mouvement de stock
        Dim ObjDataset As DataSet
        Dim vCout As String
        Dim vQteStack, vPrix, vCoutAdr, vQteDAResult As Decimal
        Dim vAvecLot As Short
        Dim vEmplOK As Boolean = True

        ExecuteSQL("update bs set etat=1 where num_bs=" & FcStr(vgNumBS) & " and id_elem=" & FcStr(strElement))

        'création planning entretien si pas deja ds pieces_elem
        OuvrirDataSet("select qte from pieces_elem where id_piece=" & FcStr(strPiece) & _
                      " and id_elem=" & FcStr(strElement), ObjDataset)
        ' A missing piece–element link is created with quantity 1.
        If ObjDataset.Tables(0).Rows.Count = 0 Then ExecuteSQL("insert into pieces_elem values(" & FcStr(strPiece) & "," & FcStr(strElement) & ",1,'')")
        ObjDataset.Dispose()

        'recupère la gestion de stock, la qté du stock des pieces
        OuvrirDataSet("select prix,qte_stock,gest_stock,seuil,qt_da,qt_cde,aveclot,des_piece from pieces where id_piece=" & FcStr(strPiece), ObjDataset)
        ' vCout holds the price already formatted as an SQL literal, so it is pasted directly into
        ' the inserts below.
        vCout = FcNum(ObjDataset.Tables(0).Rows(0).Item(0))
        vPrix = ObjDataset.Tables(0).Rows(0).Item(0)
        If ObjDataset.Tables(0).Rows(0).Item(2) = 1 Then
            vAvecLot = CShort(ObjDataset.Tables(0).Rows(0).Item(6))
            vgDesignPiece = CStr(ObjDataset.Tables(0).Rows(0).Item(7))
            vQteStack = ObjDataset.Tables(0).Rows(0).Item(1) - numQte
            ' qt_da = seuil − new stock − qt_cde, floored at 0. For example, seuil 10, stock 8,
            ' exit 5 and qt_cde 2 give 10 − 3 − 2 = 5, and a message built from resource string
            ' 391 and the piece id is stored.
            vQteDAResult = ObjDataset.Tables(0).Rows(0).Item(3) - vQteStack - ObjDataset.Tables(0).Rows(0).Item(5)
            ObjDataset.Dispose()
            If vQteDAResult < 0 Then vQteDAResult = 0
            ExecuteSQL("update pieces set qte_stock=" & FcNum(vQteStack) & ",qt_da=" & FcNum(vQteDAResult) & _
                       " where id_piece=" & FcStr(strPiece))

            ' mettre un message si qte en demande d'achat > 0
            If vQteDAResult > 0 Then
                ExecuteSQL("insert into messages values(" & FcDate(2, Now) & "," & FcStr(LireChaine(391) & strPiece) & _
                           ",'AdStocks','',0,-1)")
            End If
            'lire et màj le stocks
            OuvrirDataSet("select qte_stockee from stock where id_piece=" & FcStr(strPiece) & _
                          " and id_mag=" & FcStr(strMag) & " and id_adr=" & FcStr(strAdr), ObjDataset)
            ' The location must have a stock row, or Rows(0) throws and the caller rolls back. An
            ' exit equal to the stored quantity deletes the row: 7 stored and 7 out deletes it,
            ' while 3 out leaves 4.
            If numQte = ObjDataset.Tables(0).Rows(0).Item(0) Then
                ExecuteSQL("delete from stock where id_piece=" & FcStr(strPiece) & " and id_mag=" & FcStr(strMag) & _
                      " and id_adr=" & FcStr(strAdr))
            Else : ExecuteSQL("update stock set qte_stockee=" & FcNum(CDec(ObjDataset.Tables(0).Rows(0).Item(0)) - numQte) & _
                              " where id_piece=" & FcStr(strPiece) & " and id_mag=" & FcStr(strMag) & _
                              " and id_adr=" & FcStr(strAdr))
            End If
            ObjDataset.Dispose()

            OuvrirDataSet("select prix,qte_sort from adr_bs where num_bs=" & FcStr(vgNumBS) & _
                          " and id_elem=" & FcStr(strElement) & _
                          " and nl_bs=" & numLigneBS & " and id_mag=" & FcStr(strMag) & _
                          " and id_adr=" & FcStr(strAdr), ObjDataset)
            'creation ou màj de ad_bs
            If ObjDataset.Tables(0).Rows.Count = 0 Then
                ExecuteSQL("insert into adr_bs values(" & FcStr(strElement) & "," & FcStr(vgNumBS) & "," & _
                                   numLigneBS & "," & FcStr(strMag) & "," & FcStr(strAdr) & "," & _
                                   FcNum(numQte) & "," & FcDate(1, DateSortie) & "," & vCout & ")")
            Else
                ' Keeps adr_bs.prix as the weighted average of all quantities taken from this
                ' location for the line. For example, 4 already out at 10 plus 2 now at 13 gives
                ' (26 + 40) / 6 = 11.
                vCoutAdr = (vPrix * numQte + CDec(ObjDataset.Tables(0).Rows(0).Item(0) * ObjDataset.Tables(0).Rows(0).Item(1))) / _
                           (CDec(ObjDataset.Tables(0).Rows(0).Item(1)) + numQte)
                ExecuteSQL("update adr_bs set qte_sort=qte_sort+" & FcNum(numQte) & _
                                   ",prix=" & FcNum(vCoutAdr) & " where num_bs=" & FcStr(vgNumBS) & _
                                   " and id_elem=" & FcStr(strElement) & _
                                   " and nl_bs=" & numLigneBS & " and id_mag=" & FcStr(strMag) & _
                                   " and id_adr=" & FcStr(strAdr))
            End If
            ' vérifier si cet article est géré avec des lots.
            If vAvecLot = 1 Then
                'Sélectionne l'emplacement
                ObjDataset.Dispose()
                OuvrirDataSet("select numlotp,dateperemp,qterest from lots where id_piece=" & _
                               FcStr(strPiece) & " and id_mag=" & FcStr(strMag) & " and id_adr=" & _
                               FcStr(strAdr), ObjDataset)
                'si un seul lot correspondant a l empl
                If ObjDataset.Tables(0).Rows.Count = 1 Then
                    ' creation d'1 ligne de mvt
                    ExecuteSQL("insert into mvts_pieces values(" & FcStr(strPiece) & _
                                   "," & FcStr(StrObjet) & _
                                   "," & FcDate(2, Now) & _
                                   "," & FcNum(numQte * (-1)) & _
                                   "," & FcNum(vQteStack) & "," & _
                                   vCout & "," & FcStr(strElement) & _
                                   ",null,null," & FcStr(strMag) & _
                                   "," & FcStr(strAdr) & _
                                   "," & FcStr(strDem) & _
                                   ",null," & FcStr(vgNumBS) & _
                                   ",10,null," & FcStr(ObjDataset.Tables(0).Rows(0).Item(0)) & _
                                   "," & FcDate(1, ObjDataset.Tables(0).Rows(0).Item(1)) & ")")
                    ' This lot-specific movement already carries the lot number and expiry date,
                    ' so the generic movement at the end is suppressed.
                    vEmplOK = False
                    ' verifie si on utilise qu'1 partie ou toute la qte du lot
                    If numQte = ObjDataset.Tables(0).Rows(0).Item(2) Then
                        'on supprime le lot 
                        ExecuteSQL("delete from lots where numlotp=" & FcStr(ObjDataset.Tables(0).Rows(0).Item(0)) & _
                                   " and id_piece=" & FcStr(strPiece) & " and id_mag=" & FcStr(strMag) & _
                                   " and id_adr=" & FcStr(strAdr))
                    Else
                        ' sinon on retranche le lot
                        ExecuteSQL("update lots set qterest=qterest-" & FcNum(numQte) & " where numlotp=" & FcStr(ObjDataset.Tables(0).Rows(0).Item(0)) & _
                                   " and id_piece=" & FcStr(strPiece) & " and id_mag=" & FcStr(strMag) & _
                                   " and id_adr=" & FcStr(strAdr))
                    End If
                Else
                    'sinon plusieurs lots sur l'empl.
                    If ObjDataset.Tables(0).Rows.Count > 0 Then
                        ' The pending work (pieces, stock, adr_bs) is committed before the modal
                        ' lot dialog opens. The four globals set here are also used by the loop
                        ' below to find each chosen lot.
                        ObjDataset.Dispose()
                        'valide les mouvements concernant les pieces, stock, adr_bs puisqu'  un by pass des lots est nécessaire
                        vgTransaction.Commit()
                        vgIdPiece = strPiece
                        vgQteLots = numQte
                        vgIdMagasin = strMag
                        vgIdAdresse = strAdr
                        Dim Fenetre As New FrmChoixLots
                        Fenetre.ShowDialog()
                        ' on relance la transaction pour continuer à sortir le reste de lots.
                        vgTransaction = vgConnexion.BeginTransaction()
                        ' Restores the balance from before this exit so each lot movement can
                        ' record a running balance. For example, 5 left after exiting 3 restarts
                        ' at 8, and lots of 2 then 1 record 6 then 5.
                        vQteStack = vQteStack + numQte
                        ' Row 0 of the dialog's grid is skipped as the header. Column 0 is the
                        ' quantity taken, column 1 the lot number and column 2 its expiry date;
                        ' rows with 0 are ignored.
                        For vInt As Short = 1 To Fenetre.C1FGLots.Rows.Count - 1
                            Dim vQterest As Decimal = CDec(Fenetre.C1FGLots.Item(vInt, 0))
                            If vQterest > 0 Then
                                ' creation d'1 mouvement de stock
                                ExecuteSQL("insert into mvts_pieces values(" & FcStr(strPiece) & _
                                               "," & FcStr(StrObjet) & _
                                               "," & FcDate(2, Now) & _
                                               "," & FcNum(vQterest * (-1)) & _
                                               "," & FcNum(vQteStack - vQterest) & "," & _
                                               vCout & "," & FcStr(strElement) & _
                                               ",null,null," & FcStr(strMag) & _
                                               "," & FcStr(strAdr) & _
                                               "," & FcStr(strDem) & _
                                               ",null," & FcStr(vgNumBS) & _
                                               ",10,null," & FcStr(Fenetre.C1FGLots.Item(vInt, 1)) & _
                                               "," & FcDate(1, Fenetre.C1FGLots.Item(vInt, 2)) & ")")
                                vQteStack = vQteStack - vQterest
                                'sortir le lot ds la table lots
                                OuvrirDataSet("select qterest from lots where numlotp=" & FcStr(Fenetre.C1FGLots.Item(vInt, 1)) & _
                                              " and id_piece=" & FcStr(vgIdPiece) & " and id_mag=" & FcStr(vgIdMagasin) & _
                                              " and id_adr=" & FcStr(vgIdAdresse), ObjDataset)
                                ' Taking a lot's whole remaining quantity deletes it; a partial
                                ' quantity is subtracted. The lot must still exist, or Rows(0)
                                ' throws.
                                If vQterest = ObjDataset.Tables(0).Rows(0).Item(0) Then
                                    ExecuteSQL("delete from lots where numlotp=" & FcStr(Fenetre.C1FGLots.Item(vInt, 1)) & _
                                               " and id_piece=" & FcStr(vgIdPiece) & " and id_mag=" & FcStr(vgIdMagasin) & _
                                               " and id_adr=" & FcStr(vgIdAdresse))
                                Else
                                    ExecuteSQL("update lots set qterest=qterest-" & FcNum(vQterest) & " where numlotp=" & FcStr(Fenetre.C1FGLots.Item(vInt, 1)) & _
                                               " and id_piece=" & FcStr(vgIdPiece) & " and id_mag=" & FcStr(vgIdMagasin) & _
                                               " and id_adr=" & FcStr(vgIdAdresse))
                                End If
                                ObjDataset.Dispose()
                            End If
                        Next
                        ' The grid is read after ShowDialog returns and before Close, because the
                        ' loop needs the form's data.
                        Fenetre.Close()
                    End If
                    ' In this branch the generic movement is skipped whatever the number of lot
                    ' rows, including when the location has none.
                    vEmplOK = False
                End If
            End If
        Else
            ' Pieces that are not stock-managed record a balance of 0 in the movement, and their
            ' stock, location rows and lots are not touched.
            vQteStack = 0
        End If

        If vEmplOK = True Then
            ExecuteSQL("insert into mvts_pieces values(" & FcStr(strPiece) & _
                              "," & FcStr(StrObjet) & _
                              "," & FcDate(2, Now) & _
                              "," & FcNum(numQte * (-1)) & _
                              "," & FcNum(vQteStack) & "," & _
                              vCout & "," & FcStr(strElement) & _
                              ",null,null," & FcStr(strMag) & _
                              "," & FcStr(strAdr) & _
                              "," & FcStr(strDem) & ",null," & FcStr(vgNumBS) & _
                              ",10,null,null,null)")
        End If
        ObjDataset.Dispose()
        vgBoolCalcEcrPiece = True
    End Sub

    ''' <summary>
    ''' Returns QteARetourner units of vgIdPiece from BS line (vgNumBS, vgIdElem, vgNLBS) to
    ''' location strMag/strAdr in one transaction. It writes the piece, a movement and the stock
    ''' row. After a successful commit it opens the lot dialog for lot-managed pieces. Returns True
    ''' on success and False after a rollback.
    ''' </summary>
    Public Function RetourStockAdrBS(ByVal QteARetourner As Decimal, ByVal strMag As String, ByVal strAdr As String) As Boolean
        'met à jour les qtes de pieces, lots, stocks, ad_bs 
        'ajoute une ligne de mouvement de stock 
        Dim MagInt, AdrInt, EmplSql As String
        vgTransaction = vgConnexion.BeginTransaction()
        Dim ObjDataSet, ObjDataset2 As DataSet
        Dim CoutPieceInit, cQteStock, QteDaInit, cQteStockAvt, cPrixAvt, QterestNw As Decimal
        Dim celot As Short
        Try
            ' Location literals are built once and reused. EmplSql begins with a space, so it can
            ' follow "where" directly.
            MagInt = FcStr(strMag)
            AdrInt = FcStr(strAdr)
            EmplSql = " id_mag=" & MagInt & " and id_adr=" & AdrInt
            ' chercher le prix de la piece
            OuvrirDataSet("select prix,qte_stock,gest_stock,seuil,qt_da,qt_cde,aveclot from pieces where id_piece=" & FcStr(vgIdPiece), ObjDataSet)
            If ObjDataSet.Tables(0).Rows(0).Item(2) = 1 Then
                celot = ObjDataSet.Tables(0).Rows(0).Item(6)
                cQteStock = ObjDataSet.Tables(0).Rows(0).Item(1) + QteARetourner
                ' After the return, qt_da = seuil − new stock − qt_cde, floored at 0.
                QteDaInit = ObjDataSet.Tables(0).Rows(0).Item(3) - cQteStock - ObjDataSet.Tables(0).Rows(0).Item(5)
                If QteDaInit < 0 Then QteDaInit = 0
                cQteStockAvt = ObjDataSet.Tables(0).Rows(0).Item(1)
                ' The unit cost of the returned parts is taken from adr_bs for this location when
                ' present. Otherwise it is the BS line's cout ÷ qs_bs; for example, 60 ÷ 4 gives
                ' 15.
                OuvrirDataSet("select prix from adr_bs where num_bs=" & FcStr(vgNumBS) & _
                              " and id_elem=" & FcStr(vgIdElem) & _
                              " and nl_bs=" & vgNLBS & _
                              " and " & EmplSql, ObjDataset2)
                'chercher le prix d'achat
                If ObjDataset2.Tables(0).Rows.Count > 0 Then
                    'prix present (différent de zero) ds ad_bs
                    CoutPieceInit = ObjDataset2.Tables(0).Rows(0).Item(0)
                Else
                    'Prix d'achat non present dans ad_bs, on prend le prix de lignes_bs
                    ObjDataset2.Dispose()
                    OuvrirDataSet("select cout,qs_bs from lignes_bs where num_bs=" & FcStr(vgNumBS) & _
                              " and id_elem=" & FcStr(vgIdElem) & _
                              " and nl_bs=" & vgNLBS, ObjDataset2)
                    CoutPieceInit = ObjDataset2.Tables(0).Rows(0).Item(0) / ObjDataset2.Tables(0).Rows(0).Item(1)
                End If
                ObjDataset2.Dispose()
                'si le stock etait inferieur avant le retour -> PMP
                If cQteStockAvt <= 0 Then
                    cPrixAvt = CoutPieceInit
                Else
                    'sinon le stock etait deja positif avant le retour -> on garde l'ancien PMP
                    If cQteStock > 0 Then
                        cPrixAvt = ((ObjDataSet.Tables(0).Rows(0).Item(0) * cQteStockAvt) + (CoutPieceInit * QteARetourner)) / cQteStock
                    Else
                        cPrixAvt = CoutPieceInit
                    End If
                End If
                ObjDataSet.Dispose()
                'ajout de l'emplacement s'il n'existe pas
                OuvrirDataSet("select * from ad_stockage where" & EmplSql, ObjDataSet)
                If ObjDataSet.Tables(0).Rows.Count = 0 Then
                    ObjDataSet.Dispose()
                    OuvrirDataSet("select * from magasins where id_mag=" & MagInt, ObjDataSet)
                    If ObjDataSet.Tables(0).Rows.Count = 0 Then _
                    ExecuteSQL("insert into magasins values (" & MagInt & ",null,'')")
                    ExecuteSQL("insert into ad_stockage values (" & MagInt & "," & AdrInt & ",'')")
                End If
            Else
                ' Pieces that are not stock-managed keep their price but have qte_stock and qt_da
                ' written as 0. Their unit cost always comes from the BS line.
                celot = 0
                cQteStock = 0
                QteDaInit = 0
                cQteStockAvt = 0
                cPrixAvt = ObjDataSet.Tables(0).Rows(0).Item(0)
                OuvrirDataSet("select cout,qs_bs from lignes_bs where num_bs=" & FcStr(vgNumBS) & _
                              " and id_elem=" & FcStr(vgIdElem) & _
                              " and nl_bs=" & vgNLBS, ObjDataset2)
                CoutPieceInit = ObjDataset2.Tables(0).Rows(0).Item(0) / ObjDataset2.Tables(0).Rows(0).Item(1)
                ObjDataset2.Dispose()
            End If
            ObjDataSet.Dispose()
            'màj de l'article
            ExecuteSQL("update pieces set qte_stock=" & FcNum(cQteStock) & _
                        ",qt_da=" & FcNum(QteDaInit) & ",prix=" & FcNum(cPrixAvt) & " where id_piece=" & FcStr(vgIdPiece))

            'création d'un mvt de stock avec explication sortie de 'vgIdPiece'
            ExecuteSQL("insert into mvts_pieces values(" & FcStr(vgIdPiece) & "," & FcStr(LireChaine(542)) & "," & _
       FcDate(2, Now) & _
       "," & FcNum(QteARetourner) & "," & FcNum(cQteStock) & "," & _
       FcNum(CoutPieceInit) & "," & FcStr(vgIdElem) & ",null,null," & MagInt & _
       "," & AdrInt & "," & FcStr(vgNomUtil) & ",null," & FcStr(vgNumBS) & ",11,null,null,null)")

            ' mettre à jour ou créer le stock de l'emplacement
            If cQteStock > 0 Then
                ' Only positive stock is placed in the location. After a negative balance only the
                ' new total is added: −2 before and 5 returned adds 3. Otherwise the full returned
                ' quantity is added. A total of 0 or less leaves the stock table untouched.
                If cQteStockAvt < 0 Then
                    QterestNw = cQteStock
                Else : QterestNw = QteARetourner
                End If

                OuvrirDataSet("select qte_stockee from stock where " & EmplSql & _
                          " and id_piece=" & FcStr(vgIdPiece) & _
                          "", ObjDataSet)
                If ObjDataSet.Tables(0).Rows.Count > 0 Then
                    ExecuteSQL("update stock set qte_stockee=qte_stockee+" & FcNum(QterestNw) & _
                               " where " & EmplSql & _
                               " and id_piece=" & FcStr(vgIdPiece))
                Else
                    ' creer un stock pour cette adr
                    ExecuteSQL("insert into stock values(" & FcStr(vgIdPiece) & "," & _
                                MagInt & "," & AdrInt & "," & FcNum(QterestNw) & ")")
                End If
                ObjDataSet.Dispose()
            End If
            vgTransaction.Commit()
            RetourStockAdrBS = True
        Catch
            vgTransaction.Rollback()
            If IsNothing(ObjDataSet) = False Then ObjDataSet.Dispose()
            RetourStockAdrBS = False
        End Try

        ' The lot dialog runs outside the committed transaction. It is given the piece's total
        ' stock and its default magasin and address, not strMag and strAdr.
        If RetourStockAdrBS = True And celot = 1 Then
            OuvrirDataSet("select qte_stock,des_piece,defmag,defadr from pieces where id_piece=" & FcStr(vgIdPiece), ObjDataSet)
            vgQteLots = ObjDataSet.Tables(0).Rows(0).Item(0)
            vgDesignPiece = CStr(ObjDataSet.Tables(0).Rows(0).Item(1))
            vgIdMagasin = CStr(ObjDataSet.Tables(0).Rows(0).Item(2))
            vgIdAdresse = CStr(ObjDataSet.Tables(0).Rows(0).Item(3))
            ObjDataSet.Dispose()

            Dim gestion_Lots As New FrmGestionLots
            gestion_Lots.ShowDialog()
        End If
        ' This flag is set whether the return succeeded or not.
        vgBoolCalcEcrPiece = True
    End Function

    ''' <summary>
    ''' Books a delivery of QteLivrable order units against line iNumLigneCde of order vgIdCde.
    ''' decCoefConv converts order units to stock units. The location is the piece's default one
    ''' (BoolEmplParDef) or StrMag/strAdr. Returns False without writing anything when no default
    ''' location is set, and False after a rollback on error.
    ''' </summary>
    Public Function ReceptionLigne(ByVal iNumLigneCde As Integer, ByVal strIdPiece As String, ByVal QteLivrable As Decimal, _
                                     ByVal decCoefConv As Decimal, ByVal BoolEmplParDef As Boolean, Optional ByVal StrMag As String = "", Optional ByVal strAdr As String = "") As Boolean
        Dim ObjDataSet As DataSet
        Dim vEmplOK As Boolean = True
        vgIdPiece = strIdPiece
        Dim StrMagEmpl, StrAdrEmpl As String
        If BoolEmplParDef = True Then
            OuvrirDataSet("select defmag,defadr from pieces where id_piece=" & FcStr(vgIdPiece), ObjDataSet)
            If IsDBNull(ObjDataSet.Tables(0).Rows(0).Item(0)) = False Then
                StrMagEmpl = ObjDataSet.Tables(0).Rows(0).Item(0)
                StrAdrEmpl = ObjDataSet.Tables(0).Rows(0).Item(1)
                ObjDataSet.Dispose()
            Else
                vEmplOK = False
                ObjDataSet.Dispose()
                Return (vEmplOK)
            End If
        Else
            StrMagEmpl = StrMag
            StrAdrEmpl = strAdr
        End If
        Dim StrReqPiecesAjout As String
        ' For example, 3 boxes with a coefficient of 12 enter 36 stock units.
        Dim QteLivrableUnitéStck As Decimal = decCoefConv * QteLivrable

        OuvrirDataSet("select prix,v_remise,qt_livr from lignes where n_cde=" & FcStr(vgIdCde) & _
                      " and id_ligne=" & iNumLigneCde, ObjDataSet)
        Dim QteAEntrer As Decimal

        ' Line amount after this delivery = net unit price × (already delivered + now delivered),
        ' in order units. For example, price 100, discount 10%, 2 delivered before and 3 now gives
        ' 90 × 5 = 450.
        Dim MtRecu As Decimal = ObjDataSet.Tables(0).Rows(0).Item(0) * (1 - (ObjDataSet.Tables(0).Rows(0).Item(1) / 100)) * _
                        (ObjDataSet.Tables(0).Rows(0).Item(2) + QteLivrable)
        ' Net price per stock unit in the converted currency. With the same line, vgValChange 1
        ' and a coefficient of 12 it is 90 ÷ 12 = 7.5.
        Dim PrixPieceCde As Decimal = (ObjDataSet.Tables(0).Rows(0).Item(0) * (1 - (ObjDataSet.Tables(0).Rows(0).Item(1) / 100)) * _
                                      vgValChange) / decCoefConv
        Dim QteRestant, NewPrix As Decimal
        ObjDataSet.Dispose()
        OuvrirDataSet("select gest_stock,qte_stock,qt_cde,seuil,prix,aveclot from pieces where id_piece=" & FcStr(vgIdPiece), ObjDataSet)
        ' When stock is negative, only the part above the deficit goes into the location's stock
        ' row. Stock −4 and 36 received puts 32 there, while pieces.qte_stock still rises by 36.
        If ObjDataSet.Tables(0).Rows(0).Item(1) < 0 Then
            QteAEntrer = QteLivrableUnitéStck + ObjDataSet.Tables(0).Rows(0).Item(1)
        Else : QteAEntrer = QteLivrableUnitéStck
        End If
        Dim NewQteRecue As Decimal = ObjDataSet.Tables(0).Rows(0).Item(1) + QteLivrableUnitéStck
        QteRestant = ObjDataSet.Tables(0).Rows(0).Item(2) - QteLivrableUnitéStck
        ' With negative stock the order price replaces the piece price. Otherwise it is the
        ' weighted average: 10 units at 6 plus 36 at 7.5 gives (60 + 270) / 46, about 7.17.
        If ObjDataSet.Tables(0).Rows(0).Item(1) < 0 Then
            NewPrix = PrixPieceCde
        Else : NewPrix = (ObjDataSet.Tables(0).Rows(0).Item(1) * ObjDataSet.Tables(0).Rows(0).Item(4) + QteLivrableUnitéStck * PrixPieceCde) / NewQteRecue
        End If
        Dim strAvecLot As Short
        Dim boolupdate As Boolean
        ' qt_cde is always lowered by the received stock units. Stock and qt_da are changed only
        ' for stock-managed pieces.
        StrReqPiecesAjout = ",qt_cde=" & FcNum(QteRestant)
        If ObjDataSet.Tables(0).Rows(0).Item(0) = 1 Then
            strAvecLot = CShort(ObjDataSet.Tables(0).Rows(0).Item(5))
            boolupdate = True
            ' qt_da = seuil − (stock + received) − quantity still on order, floored at 0.
            Dim qte_en_da As Decimal = ObjDataSet.Tables(0).Rows(0).Item(3) - (ObjDataSet.Tables(0).Rows(0).Item(1) + QteLivrableUnitéStck) - QteRestant
            If qte_en_da < 0 Then qte_en_da = 0
            StrReqPiecesAjout = StrReqPiecesAjout & _
                        ",qte_stock=qte_stock+" & FcNum(QteLivrableUnitéStck) & ",qt_da=" & FcNum(qte_en_da)
        Else
            strAvecLot = 0
            boolupdate = False
        End If
        ObjDataSet.Dispose()
        ' Everything read above happens before this transaction starts. Only the writes below are
        ' undone together on failure.
        vgTransaction = vgConnexion.BeginTransaction()
        Try
            'ajout dans le cas d'un ajout d'un stock
            If boolupdate = True Then
                OuvrirDataSet("select qte_stockee from stock where id_piece=" & FcStr(vgIdPiece) & _
                               " and id_mag=" & FcStr(StrMagEmpl) & _
                               " and id_adr=" & FcStr(StrAdrEmpl), ObjDataSet)
                If ObjDataSet.Tables(0).Rows.Count = 0 Then
                    ExecuteSQL("insert into stock values(" & FcStr(vgIdPiece) & "," & FcStr(StrMagEmpl) & _
                               "," & FcStr(StrAdrEmpl) & "," & FcNum(QteAEntrer) & ")")
                Else : ExecuteSQL("update stock set qte_stockee=qte_stockee+" & FcNum(QteAEntrer) & _
                                   " where id_piece=" & FcStr(vgIdPiece) & _
                                   " and id_mag=" & FcStr(StrMagEmpl) & _
                                   " and id_adr=" & FcStr(StrAdrEmpl))
                End If
                ObjDataSet.Dispose()
            End If

            'ajout d'une ligne de mvt de stock
            ExecuteSQL("insert into mvts_pieces values(" & FcStr(vgIdPiece) & "," & _
                           FcStr(LireChaine(509) & " " & vgIdCde) & "," & FcDate(2, Now) & "," & FcNum(QteLivrableUnitéStck) & "," & _
                           FcNum(NewQteRecue) & "," & FcNum(PrixPieceCde) & ",null," & FcStr(vgIdCde) & "," & _
                           iNumLigneCde & "," & FcStr(StrMagEmpl) & "," & FcStr(StrAdrEmpl) & ",null,null,null,1,null,null,null)")
            'màj ligne de cde 
            ExecuteSQL("update lignes set qt_livr=qt_livr+" & FcNum(QteLivrable) & ",qt_alivrer=0,mt_actu=" & _
                        FcNum(MtRecu) & ",dd_livr=" & FcDate(1, Now) & _
                        " where n_cde=" & FcStr(vgIdCde) & " and id_ligne=" & iNumLigneCde)
            'mise à jour du prix et de qte_recue de la piece
            ExecuteSQL("update pieces set prix=" & FcNum(NewPrix) & StrReqPiecesAjout & _
                               " where id_piece=" & FcStr(vgIdPiece))
            'maj de dempieces:qte_recue
            ExecuteSQL("update dempieces set qte_recue=qte_recue+" & FcNum(QteLivrableUnitéStck) & _
                       " where id_piece=" & FcStr(vgIdPiece) & _
                       " and numcde=" & FcStr(vgIdCde))
            ' The lot dialog below opens after the commit, so lot entry is not part of this
            ' transaction.
            vgTransaction.Commit()

            ' verification de la gestion par lot
            'Si la piece est gérée par lots
            If strAvecLot = 1 Then

                OuvrirDataSet("select qte_stock,des_piece from pieces where id_piece=" & FcStr(vgIdPiece), ObjDataSet)
                vgQteLots = ObjDataSet.Tables(0).Rows(0).Item(0)
                vgDesignPiece = CStr(ObjDataSet.Tables(0).Rows(0).Item(1))
                ObjDataSet.Dispose()

                ' For receptions the lot dialog gets the location actually used for the receipt.
                vgIdMagasin = StrMagEmpl
                vgIdAdresse = StrAdrEmpl

                Dim gestion_Lots As New FrmGestionLots
                gestion_Lots.ShowDialog()
            End If
            vgBoolCalcEcrPiece = True
        Catch
            vgTransaction.Rollback()
            vEmplOK = False
            If IsNothing(ObjDataSet) = False Then ObjDataSet.Dispose()
        End Try
        ReceptionLigne = vEmplOK
    End Function

#End Region
#Region "Selection_Cledetri"
    ''' <summary>
    ''' Finds a piece and returns its id in vgIdPiece. The search index selects the column: 1
    ''' description, 2 cbarres, 3 ref_fab, anything else id_piece, with the typed text upper-cased.
    ''' A family other than "*" is tried first: an empty family means pieces with no family, and
    ''' sub-family "*" means the whole family. If nothing matches there, the search is retried
    ''' without the filter.
    ''' </summary>
    Public Function Fsh_AffichePieceCherchee(ByVal vIndiceRecherche As Short, ByVal vboolRdBVal As Boolean, ByRef ObjTxtFamille As TextBox, _
                        ByRef ObjTxtSousFamille As TextBox, ByRef objTxtPieceCh As TextBox) As Short
        Dim vStrvar As String
        Select Case vIndiceRecherche
            Case 1
                vStrvar = "des_piece"
            Case 2
                vStrvar = "cbarres"
            Case 3
                vStrvar = "ref_fab"
            Case Else
                vStrvar = "id_piece"
                objTxtPieceCh.Text = UCase(objTxtPieceCh.Text)
        End Select
        Dim COba As Short = -1
        If ObjTxtFamille.Text <> "*" Then
            Dim Critere As String
            If ObjTxtFamille.Text = "" Then
                Critere = " id_grfp is null"
            ElseIf ObjTxtSousFamille.Text = "*" Then
                Critere = " id_grfp=" & FcStr(ObjTxtFamille.Text)
            Else : Critere = " id_grfp=" & FcStr(ObjTxtFamille.Text) & " and id_fp=" & FcStr(ObjTxtSousFamille.Text)
            End If
            COba = Fb_RecherchePiece("select id_piece,id_grfp,id_fp from pieces where " & Critere & _
                                     " and " & vStrvar & " like ", objTxtPieceCh.Text, vboolRdBVal, ObjTxtFamille, _
                                     ObjTxtSousFamille)
        End If
        If COba = -1 Then COba = Fb_RecherchePiece("select id_piece,id_grfp,id_fp from pieces where " & vStrvar & " like ", _
                                                   objTxtPieceCh.Text, vboolRdBVal, ObjTxtFamille, ObjTxtSousFamille)
        ' Result: −1 nothing found, 1 found with filter boxes left as they were, 2 found and the
        ' family boxes changed to fit the piece.
        Return (COba)
    End Function

    ''' <summary>
    ''' Tries the text as typed with LIKE, so any wildcards the user typed apply, then tries %text%
    ''' ordered by id_piece. Only the first row is used. It then adjusts the family boxes so they
    ''' show the found piece.
    ''' </summary>
    Private Function Fb_RecherchePiece(ByVal strDebutReq As String, ByVal strChaineCherchee As String, ByVal vboolRdBVal As Boolean, _
                                       ByRef ObjTxtFamille As TextBox, ByRef ObjTxtSousFamille As TextBox) As Short
        Dim objDataSet As DataSet
        Dim COba As Short
        OuvrirDataSet(strDebutReq & FcStr(strChaineCherchee), objDataSet)
        If objDataSet.Tables(0).Rows.Count > 0 Then
            COba = 1
            vgIdPiece = objDataSet.Tables(0).Rows(0).Item(0)
            If IsDBNull(objDataSet.Tables(0).Rows(0).Item(1)) = True Then
                ' A found piece with no family resets both boxes to "*" if a specific family was
                ' selected or vboolRdBVal is False. An empty family box already fits such a piece.
                If (ObjTxtFamille.Text <> "*" And ObjTxtFamille.Text <> "") Or vboolRdBVal = False Then
                    ObjTxtFamille.Text = "*"
                    ObjTxtSousFamille.Text = "*"
                    COba = 2
                End If
            Else
                ' Boxes are replaced by the piece's family and sub-family when they name another
                ' family, when vboolRdBVal is False, or when the family matches but the sub-family
                ' box is neither "*" nor the piece's. For example, A/"*" with a piece in A stays
                ' as is (1), while A/X with a piece in A/Y becomes A/Y (2).
                If ((ObjTxtFamille.Text <> "*" And _
                   ObjTxtFamille.Text <> objDataSet.Tables(0).Rows(0).Item(1)) Or _
                    vboolRdBVal = False) Or _
                   (ObjTxtFamille.Text = objDataSet.Tables(0).Rows(0).Item(1) And _
                   Not (ObjTxtSousFamille.Text = objDataSet.Tables(0).Rows(0).Item(2) Or _
                       ObjTxtSousFamille.Text = "*")) Then
                    ObjTxtFamille.Text = objDataSet.Tables(0).Rows(0).Item(1)
                    ObjTxtSousFamille.Text = objDataSet.Tables(0).Rows(0).Item(2)
                    COba = 2
                End If
            End If
        Else
            objDataSet.Dispose()
            OuvrirDataSet(strDebutReq & FcStr("%" & strChaineCherchee & "%") & " order by id_piece", objDataSet)
            If objDataSet.Tables(0).Rows.Count > 0 Then
                COba = 1
                vgIdPiece = objDataSet.Tables(0).Rows(0).Item(0)
                If IsDBNull(objDataSet.Tables(0).Rows(0).Item(1)) = True Then
                    If (ObjTxtFamille.Text <> "*" And ObjTxtFamille.Text <> "") Or vboolRdBVal = False Then
                        ObjTxtFamille.Text = "*"
                        ObjTxtSousFamille.Text = "*"
                        COba = 2
                    End If
                Else
                    If ((ObjTxtFamille.Text <> "*" And _
                        ObjTxtFamille.Text <> objDataSet.Tables(0).Rows(0).Item(1)) Or _
                        vboolRdBVal = False) Or _
                        (ObjTxtFamille.Text = objDataSet.Tables(0).Rows(0).Item(1) And _
                       Not (ObjTxtSousFamille.Text = objDataSet.Tables(0).Rows(0).Item(2) Or _
                           ObjTxtSousFamille.Text = "*")) Then
                        ObjTxtFamille.Text = objDataSet.Tables(0).Rows(0).Item(1)
                        ObjTxtSousFamille.Text = objDataSet.Tables(0).Rows(0).Item(2)
                        COba = 2
                    End If
                End If
            Else
                COba = -1
            End If
        End If
        objDataSet.Dispose()
        Return (COba)
    End Function
#End Region

    ''' <summary>
    ''' Validates a numeric textbox and fixes it in place. An empty box becomes "0". Non-numeric
    ''' text has its first comma, or failing that its first point, replaced by vgStrSepDecimal and
    ''' is re-tested. For example, with vgStrSepDecimal "," the text "2.5" becomes "2,5" and passes.
    ''' Text still invalid is left unchanged and the function returns False.
    ''' </summary>
    Public Function TesterNumerique_TxtBox(ByRef valATester As TextBox) As Boolean
        Dim strvarmem As String
        Dim Auxi As Short
        Try
            Dim vVal As Boolean = True
            'controle les valeurs num dans la textbox
            If valATester.Text = "" Then
                valATester.Text = "0"
            End If
            If IsNumeric(valATester.Text) = False Then
                strvarmem = valATester.Text
                Auxi = InStr(1, strvarmem, ",")
                If Auxi <> 0 Then
                    strvarmem = Microsoft.VisualBasic.Left(strvarmem, Auxi - 1) & _
                                vgStrSepDecimal & Microsoft.VisualBasic.Right(strvarmem, Len(strvarmem) - Auxi)
                    If IsNumeric(strvarmem) = False Then
                        vVal = False
                    Else
                        valATester.Text = strvarmem
                    End If
                Else
                    Auxi = InStr(1, strvarmem, ".")
                    If Auxi <> 0 Then
                        strvarmem = Microsoft.VisualBasic.Left(strvarmem, Auxi - 1) & _
                                    vgStrSepDecimal & Microsoft.VisualBasic.Right(strvarmem, Len(strvarmem) - Auxi)
                        If IsNumeric(strvarmem) = False Then
                            vVal = False
                        Else
                            valATester.Text = strvarmem
                        End If
                    Else
                        vVal = False
                    End If
                End If
            End If
            TesterNumerique_TxtBox = vVal
        Catch
            Return (False)
        End Try
    End Function

#Region "Exports graphiques et impression"

    ''' <summary>
    ''' Sets the subject and recipient of ObjImpression's message to the order number and an email
    ''' address. The address is that of the contact named in the order for its tiers, or the tiers'
    ''' own email when there is none. The order must exist, or Rows(0) throws.
    ''' </summary>
    Public Sub PrepareExportImpressionCde(ByVal strNumCde As String)
        Dim ISm As classe_ObjImpression.Messagerie
        Dim DS As DataSet
        Dim strMail, strContact, StrIdTiers As String
        strMail = ""
        OuvrirDataSet("select nomdestitiers,id_tiers from commandes where n_cde = " & FcStr(strNumCde), DS)
        StrIdTiers = DS.Tables(0).Rows(0).Item(1)
        If IsDBNull(DS.Tables(0).Rows(0).Item(0)) = False Then
            strContact = DS.Tables(0).Rows(0).Item(0)
            DS.Dispose()
            OuvrirDataSet("select email from contacts where id_tiers = " & FcStr(StrIdTiers) & " and nom_ct=" & FcStr(strContact), DS)
            If DS.Tables(0).Rows.Count > 0 Then
                If IsDBNull(DS.Tables(0).Rows(0).Item(0)) = False Then _
                                strMail = DS.Tables(0).Rows(0).Item(0)
            End If
        End If
        DS.Dispose()
        If strMail = "" Then
            OuvrirDataSet("select email from tiers where id_tiers = " & FcStr(StrIdTiers), DS)
            If IsDBNull(DS.Tables(0).Rows(0).Item(0)) = False Then _
                            strMail = DS.Tables(0).Rows(0).Item(0)
            DS.Dispose()
        End If

        'renvoie l'objet du messages et le destinataire
        ISm = ObjImpression.StructMessagerie
        ISm.SujetMessage = strNumCde
        ISm.EnvoiaMessage = strMail
        ObjImpression.StructMessagerie = ISm
    End Sub

    ''' <summary>
    ''' Sets the message subject to the BS number and the recipient to the email of the BS requester
    ''' found in intervenants. The address is read from column index 7 only when that table has
    ''' exactly 8 columns; otherwise the recipient is left empty.
    ''' </summary>
    Public Sub PrepareExportImpressionBS(ByVal strNumBS As String)
        Dim ISm As classe_ObjImpression.Messagerie
        Dim DS As DataSet
        Dim strNumInt, strMail As String
        strMail = ""
        OuvrirDataSet("select demandeur from bs where num_bs=" & FcStr(strNumBS), DS)
        If IsDBNull(DS.Tables(0).Rows(0).Item(0)) = False Then
            strNumInt = DS.Tables(0).Rows(0).Item(0)
            DS.Dispose()
            OuvrirDataSet("select * from intervenants where id_int=" & FcStr(strNumInt), DS)
            If DS.Tables(0).Columns.Count = 8 Then
                If DS.Tables(0).Rows.Count > 0 Then
                    If IsDBNull(DS.Tables(0).Rows(0).Item(7)) = False Then strMail = DS.Tables(0).Rows(0).Item(7)
                End If
            End If
        End If
        DS.Dispose()

        'renvoie l'objet du messages et le destinataire
        ISm = ObjImpression.StructMessagerie
        ISm.SujetMessage = strNumBS
        ISm.EnvoiaMessage = strMail
        ObjImpression.StructMessagerie = ISm
    End Sub

#End Region

End Module
