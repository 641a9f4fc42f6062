' Manages stores and their storage locations, shown as a two-level tree, together with the stock
' of parts held at each location. LectureMag builds the tree from the magasins and ad_stockage
' tables under the zone filter. Selecting a node goes through AfficheApresSelection, which fills
' the header fields; for a location it also loads the stock grid and, optionally, the grid of
' parts whose default location is here but which hold no stock there. The TlbMagasins handler puts
' the header frame into an edit mode that CmdVa0 (save) or CmdVA1 (cancel) ends, and
' NumActionEnCours and ActionSurGroupe tell the save which table and operation to use. The
' TlbFonctions handler adds, corrects and moves stock through modal dialogs that report back
' through shared globals such as RetourValide, vgIdMagasin and vgIdAdresse, and it wraps its
' writes in vgTransaction.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports DortaDor.ClRAdStocks
#Disable Warning BC42301 ' Le commentaire XML n'est pas valide. Élément avec un nom de balise de début 'Remarque' correspondant à un nom de balise de fin 'Remarque' introuvable.
#Disable Warning BC42301 ' Le commentaire XML n'est pas valide. Élément avec un nom de balise de début 'Remarque' correspondant à un nom de balise de fin 'Remarque' introuvable.
#Disable Warning BC42301 ' Le commentaire XML n'est pas valide. Élément avec un nom de balise de début 'Remarque' correspondant à un nom de balise de fin 'Remarque' introuvable.
#Disable Warning BC42301 ' Le commentaire XML n'est pas valide. Élément avec un nom de balise de début 'Remarque' correspondant à un nom de balise de fin 'Remarque' introuvable.
Friend Class FrmMagasins
	Inherits System.Windows.Forms.Form
		
	''' <summary>
	''' Position of the TlbMagasins button (0, 2 or 4) whose edit is open, or -1 when no edit is
	''' open; CmdVa0 uses it to choose between insert and update.
	''' </summary>
	Dim NumActionEnCours As Short
	''' <summary>
	''' The node last displayed. Most handlers read it without a Nothing check and assume it is set
	''' whenever the tree has nodes; LectureMag, AfficheApresSelection and the delete case assign
	''' it.
	''' </summary>
	Dim NodeEnCours As System.Windows.Forms.TreeNode
	''' <summary>
	''' True when the open edit targets a store record in magasins, False when it targets a location
	''' record in ad_stockage.
	''' </summary>
	Dim ActionSurGroupe As Boolean
	''' <summary>
	''' True while the absent-parts grid is shown; the first TlbFonctions button toggles it, and the
	''' resize and refresh code read it.
	''' </summary>
	Dim AvecVide As Boolean

    ''' <summary>
    ''' Item 1 of CboZMag opens the zone entry dialog (FrmDElem with NumDElem 20). Afterwards the
    ''' list is refilled so the new zone can be picked, and the selection goes back to item 0 so the
    ''' entry item is not left selected.
    ''' </summary>
    Private Sub CboZMag_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CboZMag.SelectedIndexChanged
        ' Saisie à la volée
        If CboZMag.SelectedIndex = 1 Then
            NumDElem = 20
            Dim LoadFrmDElem As New FrmDElem
            LoadFrmDElem.ShowDialog()
            'Recharger le combo avec le nouvel enregistrement
            RemplirCbo("zmag", "id_zmag", "", CboZMag, True, False, True)
            CboZMag.SelectedIndex = 0
        End If

    End Sub
	
	''' <summary>
	''' Handles the stock actions for the current location. The button is found by its position in
	''' the strip; Load places the buttons at even positions 0 to 12. Position 0 toggles the absent
	''' grid, and positions 4 and 6 add stock and need a location node. The other positions act on
	''' the stock grid: 2 corrects a row, 12 opens FrmSortieUnePiece on a row, 10 moves every part
	''' of the location, and the remaining position moves part of one row.
	''' </summary>
	Private Sub TlbFonctions_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbFonctions_Button1.Click, _TlbFonctions_Button13.Click, _TlbFonctions_Button11.Click, _TlbFonctions_Button9.Click, _TlbFonctions_Button7.Click, _TlbFonctions_Button5.Click, _TlbFonctions_Button3.Click
		
		Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, ToolStripItem)
		Dim Ind As Short
		Dim rsLib As DataSet
		
		Ind = Button.Owner.Items.IndexOf(Button)
        If Ind = 0 Then
            'Affichage des pièces absentes
            If TRVMagasins.GetNodeCount(True) > 0 Then
                ' On an empty tree the toggle is skipped; RemplirAbsents then fills the grid only
                ' when the current node is a location.
                AvecVide = Not (AvecVide) 'Inverser la valeur de AvecVide
                If AvecVide Then
                    AfficheAbsents()
                Else
                    CacheAbsents()
                End If
            End If
        ElseIf Ind = 4 Or Ind = 6 Then
            If TRVMagasins.GetNodeCount(True) > 0 Then
                ' Stock can only be added to a location node (icon 2); a store node or an empty
                ' tree shows message 533. The location globals are set before branching so that
                ' either dialog opens with them already set.
                If NodeEnCours.ImageIndex = 2 Then
                    vgIdMagasin = NodeEnCours.Parent.Name
                    vgIdAdresse = ExtCodeFamille(NodeEnCours)
                    If Ind = 4 Then
                        ' *** AJOUT de Pieces *******************
                        'Afficher la fiche ajout de Pieces
                        Dim LoadFrmAjoutPiece As New FrmAjoutPiece
                        LoadFrmAjoutPiece.LblLieu0.Text = LireChaine(292) & vgIdMagasin
                        LoadFrmAjoutPiece.LblLieu1.Text = LireChaine(292) & vgIdAdresse
                        ' When the absent grid is visible and has a selected row, that part's code
                        ' and designation are prefilled, and the dialog's CmdVA0 is enabled.
                        If C1FGAbsents.Visible Then
                            'Filet absent
                            If C1FGAbsents.Row > 0 Then
                                LoadFrmAjoutPiece.TxtPieces0.Text = C1FGAbsents.Item(C1FGAbsents.Row, 0)
                                LoadFrmAjoutPiece.TxtPieces1.Text = C1FGAbsents.Item(C1FGAbsents.Row, 1)
                                LoadFrmAjoutPiece.CmdVA0.Enabled = True
                            End If
                        End If
                        LoadFrmAjoutPiece.ShowDialog()
                        ' The quantity entered is read from the dialog's text box after ShowDialog
                        ' returns; the dialog is closed only at the end of this branch, once the
                        ' box has been read.
                        If RetourValide Then

                            Dim vps1 As String = vgIdPiece
                            Dim vpd1 As Decimal = LoadFrmAjoutPiece.TxtPieces2.Text
                            ' From here on, any runtime error jumps to MAGASINS_Erreur, which
                            ' rolls back vgTransaction and shows message 285.
                            On Error GoTo MAGASINS_Erreur

                            'Démarrage de la transaction
                            vgTransaction = vgConnexion.BeginTransaction()
                            OuvrirDataSet("select gest_stock,qte_stock,des_piece,aveclot from pieces where id_piece=" & FcStr(vps1), rsLib)
                            ' Only parts with gest_stock = 1 are placed at a location. For other
                            ' parts the transaction is rolled back and message 301 is shown.
                            ' Rows(0) assumes that the part code returned by the dialog exists in
                            ' pieces.
                            If rsLib.Tables(0).Rows(0).Item(0) = 1 Then
                                Dim Retour As Decimal 'Quantite_Stock_NonEmplacementisé
                                Dim Design As String
                                Dim Avec_Lot As Short
                                Retour = rsLib.Tables(0).Rows(0).Item(1)
                                Design = rsLib.Tables(0).Rows(0).Item(2)
                                Avec_Lot = rsLib.Tables(0).Rows(0).Item(3)
                                rsLib.Dispose()
                                ' If the part already has a stock row at this location, its
                                ' quantity is increased; otherwise a new row is inserted with the
                                ' quantity entered.
                                OuvrirDataSet("select qte_stockee from stock where id_mag=" & FcStr(vgIdMagasin) & " and id_adr=" & FcStr(vgIdAdresse) & " and id_piece=" & FcStr(vps1), rsLib)
                                If rsLib.Tables(0).Rows.Count > 0 Then
                                    ExecuteSQL("update stock set qte_stockee=qte_stockee + " & FcNum(vpd1) & " where id_adr=" & FcStr(vgIdAdresse) & " and id_mag=" & FcStr(vgIdMagasin) & " and id_piece=" & FcStr(vps1))
                                Else
                                    ExecuteSQL("insert into stock values(" & FcStr(vps1) & "," & FcStr(vgIdMagasin) & "," & FcStr(vgIdAdresse) & "," & FcNum(vpd1) & ")")
                                End If
                                rsLib.Dispose()

                                vgBoolCalcEcrPiece = True
                                ' A negative part total is folded into the movement quantity. With
                                ' qte_stock -3 and 10 entered, the location row gains 10,
                                ' MajPiecesMvt receives 13, and vgQteLots below becomes -3 + 13 =
                                ' 10.
                                If Retour < 0 Then
                                    vpd1 = vpd1 - Retour
                                End If
                                ' A False return from MajPiecesMvt goes to the same rollback path
                                ' as a runtime error, so the stock row change is undone as well.
                                If Not MajPiecesMvt(vps1, vpd1, LireChaine(286), vgIdMagasin, vgIdAdresse, 8) Then
                                    GoTo MAGASINS_Erreur
                                End If
                                vgTransaction.Commit()

                                ' Once Commit has run, the rollback handler must not run, so later
                                ' errors are ignored. The default-location update and the lot
                                ' dialog therefore run outside the transaction.
                                On Error Resume Next
                                If LoadFrmAjoutPiece.ChkEmpl.CheckState = CheckState.Checked Then
                                    ExecuteSQL("update pieces set defmag=" & FcStr(vgIdMagasin) & ",defadr=" & FcStr(vgIdAdresse) & " where id_piece=" & FcStr(vps1))
                                End If
                                ' For parts with lots, FrmGestionLots is opened with the part
                                ' code, designation and lot quantity passed through globals.
                                If Avec_Lot = 1 Then
                                    vgIdPiece = vps1
                                    vgDesignPiece = Design
                                    vgQteLots = Retour + vpd1
                                    Dim LoadFrmGestionLots As New FrmGestionLots
                                    LoadFrmGestionLots.ShowDialog()
                                End If
                            Else
                                rsLib.Dispose()
                                vgTransaction.Rollback()
                                Obj_Res_AdStocks.Message(301, "")
                            End If
                            ' The stock grid is reloaded whether the part was placed or refused.
                            AfficheContenuEmplacement()
                        End If
                        LoadFrmAjoutPiece.Close()

                    Else
                        ' FrmEntrerPieces opens with vgIdMagasin and vgIdAdresse already set
                        ' above; the grid is reloaded only if the dialog reports success.
                        Dim LoadFrmEntrerPieces As New FrmEntrerPieces
                        LoadFrmEntrerPieces.ShowDialog()
                        If RetourValide Then
                            AfficheContenuEmplacement()
                        End If
                    End If
                Else
                    Obj_Res_AdStocks.Message(533, "")
                End If
            Else
                Obj_Res_AdStocks.Message(533, "")
            End If
        ElseIf C1FGStocks.Row > 0 Or (Ind = 10 And (C1FGStocks.Rows.Count > 1 Or C1FGAbsents.Rows.Count > 1)) Then
            If Ind = 12 Then
                'TRANSFERT de Piece
                Dim LoadFrmSortieUnePiece As New FrmSortieUnePiece
                vgIdMagasin = NodeEnCours.Parent.Name
                vgIdAdresse = ExtCodeFamille(NodeEnCours)
                LoadFrmSortieUnePiece.Text = LireChaine(76) & " : (" & vgIdMagasin & " / " & vgIdAdresse & ")"
                LoadFrmSortieUnePiece.LblIDPiece0.Text = C1FGStocks.Item(C1FGStocks.Row, 0)
                LoadFrmSortieUnePiece.LblIDPiece1.Text = C1FGStocks.Item(C1FGStocks.Row, 3)
                LoadFrmSortieUnePiece.TxtPieces3.Text = C1FGStocks.Item(C1FGStocks.Row, 1)
                LoadFrmSortieUnePiece.ShowDialog()
                If RetourValide Then
                    AfficheContenuEmplacement()
                End If
            Else
                ' ValObligPositive is set once, before the numeric-entry and location dialogs of
                ' every branch below open.
                ValObligPositive = True
                If Ind = 10 Then
                    'REINIT Emplacement de toutes les Pieces de l'emplacement
                    vgParamMagAdr = 2
                    Dim LoadFrmChoixAdrMag As New FrmChoixAdrMag
                    ' With only the header row in the stock grid, the loop below moves nothing and
                    ' only the default-location update after it can have an effect; in that case
                    ' the dialog opens with ChkEmplDef already checked.
                    If C1FGStocks.Rows.Count = 1 Then
                        LoadFrmChoixAdrMag.ChkEmplDef.Checked = True
                    End If
                    LoadFrmChoixAdrMag.ShowDialog()
                    If RetourValide Then
                        If Obj_Res_AdStocks.Dialogue(852, 853, "", "", "", "") Then
                            Dim vpMag0 As String = NodeEnCours.Parent.Name
                            Dim vpAdr0 As String = ExtCodeFamille(NodeEnCours)
                            ' Source and destination must differ; otherwise message 289 is shown
                            ' and nothing is written.
                            If vpMag0 <> vgIdMagasin Or vpAdr0 <> vgIdAdresse Then
                                Dim vps1 As String
                                Dim vpi2 As Short
                                vpi2 = 1
                                ' Row 0 is the grid header, so parts start at row 1. Each part is
                                ' moved in its own transaction, so a failure rolls back only the
                                ' current part and leaves earlier parts committed.
                                While vpi2 < C1FGStocks.Rows.Count
                                    vps1 = C1FGStocks.Item(vpi2, 0)
                                    ' The part's total qte_stock, designation and lot flag are
                                    ' read before the transaction opens; the total becomes
                                    ' vgQteLots if the lot dialog is needed.
                                    OuvrirDataSet("select qte_stock,des_piece,aveclot from pieces where id_piece=" & FcStr(vps1), rsLib)
                                    Dim vpd3 As Decimal = rsLib.Tables(0).Rows(0).Item(0)
                                    Dim Design As String = rsLib.Tables(0).Rows(0).Item(1)
                                    Dim Avec_Lot As Short = rsLib.Tables(0).Rows(0).Item(2)
                                    rsLib.Dispose()
                                    ' The rollback handler is armed again for every part, because
                                    ' the lot branch below switches it off.
                                    On Error GoTo MAGASINS_Erreur

                                    'Démarrage de la transaction
                                    vgTransaction = vgConnexion.BeginTransaction()

                                    Dim vpd As Decimal = C1FGStocks.Item(vpi2, 1)
                                    ' The source row is deleted whole, and its grid quantity is
                                    ' added at the destination, as an update if a row already
                                    ' exists there and as an insert otherwise.
                                    ExecuteSQL("delete from stock where id_adr=" & FcStr(vpAdr0) & " and id_mag=" & FcStr(vpMag0) & " and id_piece=" & FcStr(vps1))
                                    OuvrirDataSet("select qte_stockee from stock where id_mag=" & FcStr(vgIdMagasin) & " and id_adr=" & FcStr(vgIdAdresse) & " and id_piece=" & FcStr(vps1), rsLib)
                                    If rsLib.Tables(0).Rows.Count > 0 Then
                                        rsLib.Dispose()
                                        ExecuteSQL("update stock set qte_stockee=qte_stockee + " & FcNum(vpd) & " where id_adr=" & FcStr(vgIdAdresse) & " and id_mag=" & FcStr(vgIdMagasin) & " and id_piece=" & FcStr(vps1))
                                    Else
                                        rsLib.Dispose()
                                        ExecuteSQL("insert into stock values(" & FcStr(vps1) & "," & FcStr(vgIdMagasin) & "," & FcStr(vgIdAdresse) & "," & FcNum(vpd) & ")")
                                    End If
                                    ' With vgParamMagAdr 0, the part's default location is also
                                    ' pointed at the destination.
                                    If vgParamMagAdr = 0 Then
                                        'MAJ table PieceS 
                                        ExecuteSQL("update pieces set defmag=" & FcStr(vgIdMagasin) & ",defadr=" & FcStr(vgIdAdresse) & " where id_piece=" & FcStr(vps1))
                                    End If
                                    ' Lots follow the stock. If the destination already holds lots
                                    ' for the part, the work so far is committed and
                                    ' FrmGestionLots is opened with the part total. A new
                                    ' transaction is then begun so that the Commit at the end of
                                    ' the iteration has one to close. If the destination holds no
                                    ' lots, the source lot rows are reassigned to the destination
                                    ' instead.
                                    If Avec_Lot = 1 Then
                                        OuvrirDataSet("select numlotp from lots where id_mag=" & FcStr(vgIdMagasin) & " and id_adr=" & FcStr(vgIdAdresse) & " and id_piece=" & FcStr(vps1), rsLib)
                                        If rsLib.Tables(0).Rows.Count > 0 Then 'Il y a un LOT dans l'Emplacement de destination
                                            rsLib.Dispose()
                                            vgTransaction.Commit()
                                            On Error Resume Next
                                            vgIdPiece = vps1
                                            vgDesignPiece = Design
                                            vgQteLots = vpd3
                                            Dim LoadFrmGestionLots As New FrmGestionLots
                                            LoadFrmGestionLots.ShowDialog()
                                            vgTransaction = vgConnexion.BeginTransaction()
                                        Else 'Il n'y a pas de LOT dans l'Emplacement de destination
                                            rsLib.Dispose()
                                            ExecuteSQL("update lots set id_adr=" & FcStr(vgIdAdresse) & ",id_mag=" & FcStr(vgIdMagasin) & " where id_adr=" & FcStr(vpAdr0) & " and id_mag=" & FcStr(vpMag0) & " and id_piece=" & FcStr(vps1))
                                        End If
                                    End If
                                    vgTransaction.Commit()
                                    vpi2 = vpi2 + 1
                                End While

                                ' After the loop, every part whose default location is still the
                                ' source, including parts with no stock there, gets the
                                ' destination as its default.
                                If vgParamMagAdr = 0 Then
                                    ExecuteSQL("update pieces set defmag=" & FcStr(vgIdMagasin) & ",defadr=" & FcStr(vgIdAdresse) & " where defmag=" & FcStr(vpMag0) & " and defadr=" & FcStr(vpAdr0))
                                End If
                                vgBoolCalcEcrPiece = True
                                AfficheContenuEmplacement()
                            Else
                                Obj_Res_AdStocks.Message(289, "")
                            End If
                        End If 'Fin if dialogue
                    End If
                Else
                    ' The selected part's total, designation and lot flag are read first; Rows(0)
                    ' assumes the part still exists in pieces.
                    Dim vps1 As String = C1FGStocks.Item(C1FGStocks.Row, 0)
                    OuvrirDataSet("select qte_stock,des_piece,aveclot from pieces where id_piece=" & FcStr(vps1), rsLib)
                    Dim vpd3 As Decimal = rsLib.Tables(0).Rows(0).Item(0)
                    Dim Design As String = rsLib.Tables(0).Rows(0).Item(1)
                    Dim Avec_Lot As Short = rsLib.Tables(0).Rows(0).Item(2)
                    rsLib.Dispose()
                    If Ind = 2 Then
                        'Correction de Stock 
                        Dim LoadFrmLectNumExplic As New FrmLectNumExplic
                        LoadFrmLectNumExplic.TxtVNum.Text = C1FGStocks.Item(C1FGStocks.Row, 1)
                        LoadFrmLectNumExplic.LblVNum.Text = LireChaine(284)
                        LoadFrmLectNumExplic.ShowDialog()
                        If RetourValide Then
                            Dim vpd1, vpd As Decimal
                            vpd1 = LoadFrmLectNumExplic.TxtVNum.Text
                            vpd = C1FGStocks.Item(C1FGStocks.Row, 1)
                            On Error GoTo MAGASINS_Erreur

                            'Démarrage de la transaction
                            vgIdMagasin = NodeEnCours.Parent.Name
                            vgIdAdresse = ExtCodeFamille(NodeEnCours)
                            vgTransaction = vgConnexion.BeginTransaction()
                            ' A new quantity of 0 deletes the stock row instead of storing zero.
                            If vpd1 = 0 Then
                                ExecuteSQL("delete from stock where id_adr=" & FcStr(vgIdAdresse) & " and id_mag=" & FcStr(vgIdMagasin) & " and id_piece=" & FcStr(vps1))
                            Else
                                ExecuteSQL("update stock set qte_stockee=" & FcNum(vpd1) & " where id_adr=" & FcStr(vgIdAdresse) & " and id_mag=" & FcStr(vgIdMagasin) & " and id_piece=" & FcStr(vps1))
                            End If
                            ' The movement passed is the difference between the new and old
                            ' quantities. A grid value of 12 corrected to 9 gives -3, and with a
                            ' part total of 40 the lot quantity below becomes 40 + 9 - 12 = 37.
                            If Not MajPiecesMvt(vps1, vpd1 - vpd, LireChaine(286) & " : " & LoadFrmLectNumExplic.TxtExplic.Text, NodeEnCours.Parent.Name, ExtCodeFamille(NodeEnCours), 8) Then
                                GoTo MAGASINS_Erreur
                            End If
                            vgTransaction.Commit()

                            ' After Commit, errors are ignored and the grid row is updated in
                            ' place, or removed when the new quantity is 0, instead of reloading
                            ' the grid.
                            On Error Resume Next
                            If vpd1 = 0 Then
                                C1FGStocks.RemoveItem(C1FGStocks.Row)
                            Else
                                C1FGStocks.Item(C1FGStocks.Row, 1) = AfficheNum(4, vpd1)
                            End If
                            If Avec_Lot = 1 Then
                                vgIdPiece = vps1
                                vgDesignPiece = Design
                                vgQteLots = vpd3 + vpd1 - vpd
                                Dim LoadFrmGestionLots As New FrmGestionLots
                                LoadFrmGestionLots.ShowDialog()
                            End If
                            'MAJ pour la liste Pieces
                            vgBoolCalcEcrPiece = True
                        End If 'Fin RetourValide
                        LoadFrmLectNumExplic.Close()
                    Else
                        'TRANSFERT de Piece
                        Dim LoadFrmLectNum As New FrmLectNum
                        ' Partial move: the dialog starts at the row's full quantity, and an entry
                        ' above it is refused with a beep.
                        LoadFrmLectNum.TxtVNum.Text = C1FGStocks.Item(C1FGStocks.Row, 1)
                        LoadFrmLectNum.LblVNum.Text = LireChaine(287)
                        LoadFrmLectNum.ShowDialog()
                        If RetourValide Then
                            Dim vpd1, vpd As Decimal
                            vpd1 = LoadFrmLectNum.TxtVNum.Text 'Quantité saisie
                            vpd = C1FGStocks.Item(C1FGStocks.Row, 1) 'Quantite Stocké Totale au départ
                            If vpd1 <= vpd Then
                                vgParamMagAdr = 2
                                Dim LoadFrmChoixAdrMag As New FrmChoixAdrMag
                                LoadFrmChoixAdrMag.ShowDialog()
                                If RetourValide Then
                                    ' The destination chosen must differ from the current
                                    ' location; otherwise message 289 is shown.
                                    If NodeEnCours.Parent.Name <> vgIdMagasin Or ExtCodeFamille(NodeEnCours) <> vgIdAdresse Then
                                        On Error GoTo MAGASINS_Erreur

                                        'Démarrage de la transaction
                                        vgTransaction = vgConnexion.BeginTransaction()
                                        ' Moving the whole quantity deletes the source row;
                                        ' otherwise the source keeps the remainder. With 10 stored
                                        ' and 4 moved, 6 stay here and 4 are added at the
                                        ' destination.
                                        If vpd1 = vpd Then
                                            ExecuteSQL("delete from stock where id_adr=" & FcStr(ExtCodeFamille(NodeEnCours)) & " and id_mag=" & FcStr(NodeEnCours.Parent.Name) & " and id_piece=" & FcStr(vps1))
                                        Else
                                            ExecuteSQL("update stock set qte_stockee=" & FcNum(vpd - vpd1) & " where id_adr=" & FcStr(ExtCodeFamille(NodeEnCours)) & " and id_mag=" & FcStr(NodeEnCours.Parent.Name) & " and id_piece=" & FcStr(vps1))
                                        End If
                                        OuvrirDataSet("select qte_stockee from stock where id_mag=" & FcStr(vgIdMagasin) & " and id_adr=" & FcStr(vgIdAdresse) & " and id_piece=" & FcStr(vps1), rsLib)
                                        If rsLib.Tables(0).Rows.Count > 0 Then
                                            rsLib.Dispose()
                                            ExecuteSQL("update stock set qte_stockee=qte_stockee + " & FcNum(vpd1) & " where id_adr=" & FcStr(vgIdAdresse) & " and id_mag=" & FcStr(vgIdMagasin) & " and id_piece=" & FcStr(vps1))
                                        Else
                                            rsLib.Dispose()
                                            ExecuteSQL("insert into stock values(" & FcStr(vps1) & "," & FcStr(vgIdMagasin) & "," & FcStr(vgIdAdresse) & "," & FcNum(vpd1) & ")")
                                        End If
                                        If vgParamMagAdr = 0 Then
                                            'MAJ table PieceS que pour le premier choix
                                            ExecuteSQL("update pieces set defmag=" & FcStr(vgIdMagasin) & ",defadr=" & FcStr(vgIdAdresse) & " where id_piece=" & FcStr(vps1))
                                        End If
                                        vgTransaction.Commit()
                                        vgBoolCalcEcrPiece = True 'MAJ pour la liste Pieces

                                        ' As with the correction, the grid row is adjusted in
                                        ' place after Commit, and errors are ignored from here on.
                                        On Error Resume Next
                                        If vpd1 = vpd Then
                                            C1FGStocks.RemoveItem(C1FGStocks.Row)
                                        Else
                                            C1FGStocks.Item(C1FGStocks.Row, 1) = AfficheNum(4, vpd - vpd1)
                                        End If
                                        'Test si Piece à LOT
                                        If Avec_Lot = 1 Then
                                            ' A move leaves the part's total unchanged, so
                                            ' vgQteLots is the total read before the move.
                                            vgIdPiece = vps1
                                            vgDesignPiece = Design
                                            vgQteLots = vpd3
                                            Dim LoadFrmGestionLots As New FrmGestionLots
                                            LoadFrmGestionLots.ShowDialog()
                                        End If
                                    Else
                                        Obj_Res_AdStocks.Message(289, "")
                                    End If
                                End If 'Fin RetourValide
                            Else
                                Beep()
                            End If 'Fin vpd1 <= vpd
                        End If 'Fin RetourValide
                        LoadFrmLectNum.Close()
                    End If
                End If
            End If
        Else
            Obj_Res_AdStocks.Message(282, "")
        End If
        Exit Sub
' Reached from an armed error handler or from the explicit GoTo after a failed MajPiecesMvt; the
' Exit Sub above keeps normal paths out of it.
MAGASINS_Erreur:
        'Annulation des écritures de la transaction
        vgTransaction.Rollback()
        Obj_Res_AdStocks.Message(285, "")
    End Sub
	
	
	''' <summary>
	''' Fills the zone filter combo C1Cbo_ZMag and then rebuilds the tree, so the tree matches the
	''' filter just loaded.
	''' </summary>
	Private Sub RemplirCboFiltre()
		
		RemplirC1Combo(C1Cbo_ZMag, LireChaine(274), "zmag", 2, LireChaine(28) & ";" & LireChaine(29), "*", "", "id_zmag", True, True, True, False)
		LectureMag()
		
	End Sub
	
	''' <summary>
	''' Rebuilds the tree. It uses a left outer join of magasins and ad_stockage, so a store without
	''' locations still yields one row with a null location. In the filter, item 0 selects stores
	''' with no zone, item 1 or no selection selects all stores, and any other item selects the zone
	''' whose text is shown.
	''' </summary>
	Private Sub LectureMag()
		Dim rsLib As DataSet
		Dim Req As String
		Dim OldMag As String = ""
		Dim Noeud As System.Windows.Forms.TreeNode
		Dim Noeudf As System.Windows.Forms.TreeNode
		' Recherche et création des branches de l'arborescence
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		TRVMagasins.BeginUpdate()
		TRVMagasins.Nodes.Clear()
		If C1Cbo_ZMag.SelectedIndex = 0 Then
			Req = "where magasins.id_zmag is null"
			
		Else
			If C1Cbo_ZMag.SelectedIndex = 1 Or C1Cbo_ZMag.SelectedIndex = -1 Then
				Req = ""
			Else
				Req = "where magasins.id_zmag=" & FcStr(C1Cbo_ZMag.Text)
			End If
		End If
		' Ordering by store code keeps each store's rows together; the OldMag comparison relies on
		' this to create each root only once.
		OuvrirDataSet("select magasins.id_mag,lib_mag,id_adr,des_adr from magasins left outer join ad_stockage " & "on magasins.id_mag=ad_stockage.id_mag " & Req & " " & "order by magasins.id_mag,id_adr", rsLib)
		
		Dim V0 As Integer
		For V0 = 0 To rsLib.Tables(0).Rows.Count - 1
			If OldMag <> rsLib.Tables(0).Rows(V0).Item(0) Then
				Noeud = TRVMagasins.Nodes.Add(rsLib.Tables(0).Rows(V0).Item(0), rsLib.Tables(0).Rows(V0).Item(0) & " - " & rsLib.Tables(0).Rows(V0).Item(1))
				With Noeud
					.ImageIndex = 0
					.SelectedImageIndex = 0
				End With
				OldMag = rsLib.Tables(0).Rows(V0).Item(0)
			End If
			' A null location code marks a store with no locations, which gets icon 1. Children
			' get icon 2 and a key made of the store code followed by the location code, e.g. "M1"
			' and "A03" give "M1A03".
			If Not (IsDBNull(rsLib.Tables(0).Rows(V0).Item(2))) Then
				Noeudf = TRVMagasins.Nodes.Find(Noeud.Name, True)(0).Nodes.Add(Noeud.Name & rsLib.Tables(0).Rows(V0).Item(2), rsLib.Tables(0).Rows(V0).Item(2) & " - " & rsLib.Tables(0).Rows(V0).Item(3), 2, 2)
			Else
				With Noeud
					.ImageIndex = 1
					.SelectedImageIndex = 1
				End With
			End If
		Next 
		rsLib.Dispose()
		TRVMagasins.EndUpdate()
		' On an empty tree the header is cleared, and the tree and TlbMagasins positions 2, 4 and
		' 6 are disabled while position 0 stays usable. Otherwise the first root is displayed,
		' which also sets NodeEnCours.
		If TRVMagasins.GetNodeCount(True) = 0 Then
			EffaceEcran()
			TRVMagasins.Enabled = False
			TlbMagasins.Items.Item((2)).Enabled = False
			TlbMagasins.Items.Item((4)).Enabled = False
			TlbMagasins.Items.Item((6)).Enabled = False
		Else
			TRVMagasins.Enabled = True
			TlbMagasins.Items.Item((2)).Enabled = True
			TlbMagasins.Items.Item((4)).Enabled = True
			TlbMagasins.Items.Item((6)).Enabled = True
			NodeEnCours = TRVMagasins.Nodes.Item(0)
			AfficheApresSelection(NodeEnCours)
		End If
		Me.Cursor = System.Windows.Forms.Cursors.Default
		
	End Sub
	
	''' <summary>
	''' Clears the header fields, sets CboZMag back to item 0 and cuts both grids down to their
	''' header row.
	''' </summary>
	Private Sub EffaceEcran()
		TxtMag0.Text = ""
		TxtMag1.Text = ""
        CboZMag.SelectedIndex = 0
        C1FGStocks.Rows.Count = 1
        C1FGAbsents.Rows.Count = 1
    End Sub
	
	''' <summary>
	''' Loads the stock of the current location. The store code comes from NodeEnCours.Parent and
	''' the location code from TxtMag0, so AfficheApresSelection must have displayed a location node
	''' first. When there is no stock, only the header row is left.
	''' </summary>
	Private Sub AfficheContenuEmplacement()
		Dim rsLib As DataSet
		' Affichage Contenu des Magasins en fonction du treeview
		OuvrirDataSet("select stock.id_piece,stock.qte_stockee,pieces.id_unit,pieces.des_piece,pieces.cbarres " & "from stock,pieces where stock.id_piece=pieces.id_piece and " & "id_mag=" & FcStr(NodeEnCours.Parent.Name) & " and id_adr=" & FcStr(TxtMag0.Text) & " " & "order by stock.id_piece", rsLib)
		If rsLib.Tables(0).Rows.Count = 0 Then
			C1FGStocks.Rows.Count = 1
		Else
            ' The five selected fields fill the five grid columns in order; only the quantity
            ' column is marked "S", the others "T".
            RemplirC1FG_DS(C1FGStocks, rsLib, 1, 0, 5, New Short() {0, 1, 2, 3, 4}, New Char() {"T"c, "S"c, "T"c, "T"c, "T"c}, True)
		End If
		rsLib.Dispose()
		' The absent grid is refreshed together with the stock grid while it is shown.
		If AvecVide Then RemplirAbsents()
	End Sub
	
	''' <summary>
	''' Lists the parts whose default location (defmag/defadr) is this location but which have no
	''' stock row there. For a store node it does nothing, so the grid keeps its current rows.
	''' </summary>
	Private Sub RemplirAbsents()
		Dim rsLib As DataSet
		'Affichage des Pieces absentes dans un emplacement de magasin
		If NodeEnCours.ImageIndex = 2 Then
			OuvrirDataSet("select id_piece,des_piece,qte_stock,id_unit,cbarres from pieces " & "where defmag=" & FcStr(NodeEnCours.Parent.Name) & " and defadr=" & FcStr(TxtMag0.Text) & " and id_piece not in " & "(select id_piece from stock where id_mag=" & FcStr(NodeEnCours.Parent.Name) & " and id_adr=" & FcStr(TxtMag0.Text) & ") " & "order by id_piece", rsLib)
			If rsLib.Tables(0).Rows.Count = 0 Then
				C1FGAbsents.Rows.Count = 1
			Else
				RemplirC1FG_DS(C1FGAbsents, rsLib, 1, 0, 5, New Short() {0, 1, 2, 3, 4}, New Char() {"T"c, "T"c, "S"c, "T"c, "T"c}, True)
			End If
			rsLib.Dispose()
        End If
	End Sub
	
	''' <summary>
	''' Fills the absent grid, then splits the height above the toolbar. With a client height of
	''' 600, grid top 100 and toolbar 25, stocks get (600-100-25-10)/3 = 155, times 2 = 310; absents
	''' start at 415 with height 148; the toolbar moves to 565.
	''' </summary>
	Private Sub AfficheAbsents()

        RemplirAbsents()
        'Placer les Filets en conséquence
        C1FGStocks.Height = CShort((Me.ClientSize.Height - C1FGStocks.Top - TlbFonctions.Height - 10) / 3) * 2
        C1FGAbsents.Top = C1FGStocks.Top + C1FGStocks.Height + 5
        C1FGAbsents.Height = Me.ClientSize.Height - C1FGAbsents.Top - TlbFonctions.Height - 12
        TlbFonctions.Top = C1FGAbsents.Top + C1FGAbsents.Height + 2
        C1FGAbsents.Visible = True

    End Sub
	
	''' <summary>
	''' Gives the stock grid the full height above the toolbar, matching the branch of the resize
	''' handler used when AvecVide is False.
	''' </summary>
	Private Sub CacheAbsents()

        C1FGAbsents.Visible = False
        'Placer les Filets en conséquence
        C1FGStocks.Height = Me.ClientSize.Height - C1FGStocks.Top - TlbFonctions.Height - 12
        TlbFonctions.Top = C1FGStocks.Top + C1FGStocks.Height + 2
    End Sub

    ''' <summary>
    ''' Store icons follow expansion: 0 when collapsed and 1 when expanded. Icon 1 also marks stores
    ''' without locations at load time. Location nodes have no children, so they keep icon 2.
    ''' </summary>
    Private Sub trvmagasins_AfterCollapse(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TRVMagasins.AfterCollapse
        Dim nod As TreeNode = eventArgs.Node

        nod.ImageIndex = 0
		
	End Sub

    Private Sub trvmagasins_AfterExpand(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TRVMagasins.AfterExpand
        Dim nod As TreeNode = eventArgs.Node

        nod.ImageIndex = 1
		
	End Sub
	
	''' <summary>
	''' Makes Node the current node and fills the header. For a location, the code comes from
	''' ExtCodeFamille and the stock grid is loaded. For a store, the code is the node key, its zone
	''' is shown, and both grids are emptied. The label is the node text minus the code and " - ":
	''' "A03 - Shelf" (11 characters) with code "A03" gives Right(text, 11-3-3) = "Shelf".
	''' </summary>
	Private Sub AfficheApresSelection(ByRef Node As System.Windows.Forms.TreeNode)
		NodeEnCours = Node
		If Node.ImageIndex = 2 Then
			LblMag0.Text = strTabVocab(3)
			TxtMag0.Text = ExtCodeFamille(Node)
			TxtMag1.Text = VB.Right(Node.Text, Len(Node.Text) - Len(TxtMag0.Text) - 3)
			LblMag2.Visible = False
			CboZMag.Visible = False
			AfficheContenuEmplacement()
		Else
			LblMag0.Text = strTabVocab(2)
			TxtMag0.Text = Node.Name
			TxtMag1.Text = VB.Right(Node.Text, Len(Node.Text) - Len(Node.Name) - 3)
			LblMag2.Visible = True
			AfficheZMagasin(TxtMag0.Text)
			CboZMag.Visible = True
            C1FGStocks.Rows.Count = 1
			C1FGAbsents.Rows.Count = 1
		End If
		
	End Sub
	
	Private Sub TRVMagasins_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TRVMagasins.AfterSelect
		' The parentheses turn e.Node into an expression, so the ByRef parameter receives a
		' temporary copy of the reference instead of e.Node itself.
		AfficheApresSelection((e.Node))
		
	End Sub
	
	''' <summary>
	''' Shows the zone of store IdMaga. A null zone selects CboZMag item 0; otherwise the zone code
	''' becomes the combo text. Rows(0) assumes the store exists.
	''' </summary>
	Private Sub AfficheZMagasin(ByVal IdMaga As String)
		Dim rsLib As DataSet
		' Affichage de la Zone de Magasin d'un magasin
		OuvrirDataSet("select id_zmag from magasins where id_mag=" & FcStr(IdMaga), rsLib)
		If IsDBNull(rsLib.Tables(0).Rows(0).Item(0)) Then
			CboZMag.SelectedIndex = 0
		Else
			CboZMag.Text = rsLib.Tables(0).Rows(0).Item(0)
		End If
		rsLib.Dispose()
	End Sub
	
	''' <summary>
	''' Location code, i.e. the child key without the parent key as prefix: parent "M1" and child
	''' "M1A03" give Mid("M1A03", 3) = "A03". The node must have a parent.
	''' </summary>
	Private Function ExtCodeFamille(ByVal vNode As System.Windows.Forms.TreeNode) As String
		ExtCodeFamille = Mid(vNode.Name, Len(vNode.Parent.Name) + 1)
	End Function
	
	''' <summary>
	''' Saves the open edit. The code is trimmed and upper-cased, and a purely numeric code gets a
	''' "*" prefix, so "12" becomes "*12". Any error shows message 26 and leaves edit mode open.
	''' </summary>
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		
		Dim Node As System.Windows.Forms.TreeNode
		Dim vs1 As String
		Dim BoolAjout As Boolean = False
		
		' On force l'affichage en MAjuscule
		TxtMag0.Text = UCase(Trim(TxtMag0.Text))
		
		If IsNumeric(TxtMag0.Text) Then TxtMag0.Text = "*" & TxtMag0.Text
		On Error GoTo MAGASINS_Erreur_Insertion
		If ActionSurGroupe Then
			' For a store record, the zone is taken from CboZMag only above item 1; items 0 and 1
			' store null.
			If CboZMag.SelectedIndex > 1 Then
				vs1 = FcStr(CboZMag.Text)
			Else
				vs1 = "null"
			End If
			If NumActionEnCours = 0 Then
				ExecuteSQL("insert into magasins values(" & FcStr(TxtMag0.Text) & "," & vs1 & "," & FcStr(TxtMag1.Text) & ")")
				NodeEnCours = TRVMagasins.Nodes.Add(TxtMag0.Text, TxtMag0.Text & " - " & TxtMag1.Text, 1, 1)
			Else
				' Renaming a store updates magasins, moves the pieces defaults to the new code,
				' and then rewrites each child key by swapping the old prefix. With old "M1" (vi1
				' = 3), child "M1A03" and new "M2", the child becomes "M2A03". Children are walked
				' through NextNode, and the count stops the walk at the last one.
				ExecuteSQL("update magasins set id_mag=" & FcStr(TxtMag0.Text) & ",lib_mag=" & FcStr(TxtMag1.Text) & _
				",id_zmag=" & vs1 & " where id_mag=" & FcStr(NodeEnCours.Name))
				ExecuteSQL("update pieces set defmag=" & FcStr(TxtMag0.Text) & " where defmag=" & FcStr(NodeEnCours.Name))
				Dim vi1 As Short = Len(NodeEnCours.Name) + 1
				NodeEnCours.Name = TxtMag0.Text
				NodeEnCours.Text = TxtMag0.Text & " - " & TxtMag1.Text
				Node = NodeEnCours.FirstNode
				Dim vi2 As Short
				For vi2 = 1 To NodeEnCours.GetNodeCount(False)
					Node.Name = TxtMag0.Text & Mid(Node.Name, vi1)
					If vi2 <> NodeEnCours.GetNodeCount(False) Then
						Node = Node.NextNode
					End If
				Next vi2
			End If
		Else
			' Location record: positions 0 and 2 insert a location under the current store, which
			' is the parent when a location is selected. Position 4 renames the selected location
			' in ad_stockage, in the pieces defaults and in its node key.
			If NumActionEnCours = 0 Or NumActionEnCours = 2 Then
				If NodeEnCours.ImageIndex = 2 Then
					vs1 = NodeEnCours.Parent.Name
				Else
					vs1 = NodeEnCours.Name
				End If
				ExecuteSQL("insert into ad_stockage values(" & FcStr(vs1) & "," & FcStr(TxtMag0.Text) & "," & FcStr(TxtMag1.Text) & ")")
				NodeEnCours = TRVMagasins.Nodes.Find(vs1, True)(0).Nodes.Add(vs1 & TxtMag0.Text, TxtMag0.Text & " - " & TxtMag1.Text, 2, 2)
				' BoolAjout keeps the form in edit mode after a location insert.
				BoolAjout = True
			Else
				ExecuteSQL("update ad_stockage set id_adr=" & FcStr(TxtMag0.Text) & ",des_adr=" & FcStr(TxtMag1.Text) & " where id_adr=" & FcStr(ExtCodeFamille(NodeEnCours)) & " and id_mag=" & FcStr(NodeEnCours.Parent.Name))
				ExecuteSQL("update pieces set defadr=" & FcStr(TxtMag0.Text) & " where defadr=" & FcStr(ExtCodeFamille(NodeEnCours)) & " and defmag=" & FcStr(NodeEnCours.Parent.Name))
				NodeEnCours.Name = NodeEnCours.Parent.Name & TxtMag0.Text
				NodeEnCours.Text = TxtMag0.Text & " - " & TxtMag1.Text
			End If
		End If
		' When the tree is not empty, the saved node is selected and the buttons are enabled
		' again. A single root after a save that was not a location insert triggers a full reload;
		' this covers the first store just created.
		If (TRVMagasins.GetNodeCount(True) > 0) Then
			If Not (BoolAjout) Then TRVMagasins.Enabled = True 'En l'ajout les Nodes peuvent être repliés ?
			NodeEnCours.EnsureVisible()
			TRVMagasins.SelectedNode = NodeEnCours
			TlbMagasins.Items.Item((2)).Enabled = True
			TlbMagasins.Items.Item((4)).Enabled = True
			TlbMagasins.Items.Item((6)).Enabled = True
			If TRVMagasins.Nodes.Count = 1 And Not (BoolAjout) Then
				LectureMag()
			End If
		End If
		
		' Other saves leave edit mode the same way cancel does. A location insert instead clears
		' the fields and returns focus for the next entry.
		If Not (BoolAjout) Then
			LblExplique.Visible = False
			CmdVA0.Visible = False
			CmdVA1.Visible = False
			FraMagasins.Enabled = False
			TlbFonctions.Visible = True
			TlbMagasins.Enabled = True
            C1FGStocks.Enabled = True
            C1Cbo_ZMag.Enabled = True
            NumActionEnCours = -1
        Else
            TxtMag0.Text = ""
            TxtMag1.Text = ""
            TxtMag0.Focus()
        End If
		' vgBoolCalcEcrPiece is raised after every save that reaches this point without error.
		vgBoolCalcEcrPiece = True
        Exit Sub
MAGASINS_Erreur_Insertion:
        Obj_Res_AdStocks.Message(26, "")

    End Sub
	
	''' <summary>
	''' Positions 0, 2 and 4 open edit mode. The tree, the filter, the toolbar and the stock grid
	''' are disabled; the frame is enabled; save and cancel are shown; and NumActionEnCours records
	''' the position. Only position 4 keeps the current field values, the others clear them.
	''' </summary>
	Private Sub TlbMagasins_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbMagasins_Button13.Click, _TlbMagasins_Button12.Click, _TlbMagasins_Button11.Click, _TlbMagasins_Button10.Click, _TlbMagasins_Button9.Click, _TlbMagasins_Button8.Click, _TlbMagasins_Button7.Click, _TlbMagasins_Button6.Click, _TlbMagasins_Button5.Click, _TlbMagasins_Button4.Click, _TlbMagasins_Button3.Click, _TlbMagasins_Button2.Click, _TlbMagasins_Button1.Click
		
		Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, ToolStripItem)
		
		Select Case Button.Owner.Items.IndexOf(Button)
			Case 0, 2, 4 '0:Ajout,2:Modif,4:Ajout
				C1Cbo_ZMag.Enabled = False
                TRVMagasins.Enabled = False
				FraMagasins.Enabled = True
				TlbFonctions.Visible = False
				CmdVA0.Visible = True
				CmdVA1.Visible = True
				TlbMagasins.Enabled = False
                TxtMag0.Focus()
				C1FGStocks.Enabled = False
                NumActionEnCours = Button.Owner.Items.IndexOf(Button)

                If NumActionEnCours <> 4 Then
                    EffaceEcran()
                End If
                ' On an empty tree the only possible edit is a new store.
                If TRVMagasins.GetNodeCount(True) = 0 Then 'Ajout 1er Magasin
                    ActionSurGroupe = True
                    LblMag0.Text = strTabVocab(2)
                    LblMag2.Visible = True
                    CboZMag.Visible = True
                    If C1Cbo_ZMag.SelectedIndex > 1 Then
                        CboZMag.Text = C1Cbo_ZMag.Text
                    Else
                        CboZMag.SelectedIndex = 0
                    End If
					
                Else
                    'Est-ce un emplacement ?
                    If NodeEnCours.ImageIndex = 2 Then
                        ' When a location is selected, every position edits a location record; the
                        ' explanation label is shown except for position 4.
                        If Button.Owner.Items.IndexOf(Button) <> 4 Then
                            LblExplique.Visible = True
                        End If
                        ActionSurGroupe = False
                    Else
                        ' When a store is selected, position 2 switches the header to location
                        ' mode to create a location under it. Positions 0 and 4 stay on the store
                        ' record: position 4 reloads its zone, and position 0 takes the zone from
                        ' the filter when a real zone is selected there.
                        If NumActionEnCours = 2 Then
                            'Site Sélectionné Modif
                            LblMag0.Text = strTabVocab(3)
                            ActionSurGroupe = False
                            LblMag2.Visible = False
                            CboZMag.Visible = False
                            LblExplique.Visible = True
                        Else
                            'Site Sélectionné Ajout
                            ActionSurGroupe = True
                            If Button.Owner.Items.IndexOf(Button) = 4 Then
                                AfficheZMagasin(TxtMag0.Text)
                            Else
                                'Prendre la zmag du filtre COMBO
                                If C1Cbo_ZMag.SelectedIndex > 1 Then
                                    CboZMag.Text = C1Cbo_ZMag.Text
                                Else
                                    CboZMag.SelectedIndex = 0
                                End If
							
                            End If
						
                        End If
                    End If
                End If
			Case 6 '6:Suppression
				' Deletes after confirmation (messages 23 and 46). A database error shows message
				' 73 and leaves the tree untouched. Removing the node also removes its child nodes
				' from the tree.
				If Obj_Res_AdStocks.Dialogue(23, 46, "", "", "", "") Then
                    Try
                        If NodeEnCours.ImageIndex = 2 Then
                            ExecuteSQL("delete from ad_stockage where id_adr=" & FcStr(ExtCodeFamille(NodeEnCours)) & " and id_mag=" & FcStr(NodeEnCours.Parent.Name))
                        Else
                            ExecuteSQL("delete from magasins where id_mag=" & FcStr(NodeEnCours.Name))
                        End If
                    Catch
                        Obj_Res_AdStocks.Message(73, "")
                        Exit Select
                    End Try
                    TRVMagasins.Nodes.Remove(NodeEnCours)
                    ' Afterwards the first root becomes current; an empty tree goes through
                    ' LectureMag to reach the empty state.
                    If (TRVMagasins.GetNodeCount(True) > 0) Then
                        NodeEnCours = TRVMagasins.Nodes.Item(0)
                        TRVMagasins.SelectedNode = NodeEnCours
                        NodeEnCours.EnsureVisible()
                        AfficheApresSelection(NodeEnCours)
                    Else
                        LectureMag()
                    End If
                End If
            Case 8 '8:Edition Code Barre
                ' FrmCBarres is preloaded with iNatureDesCB 0 and shown only if Prechargement
                ' leaves RetourValide set. It is filtered on the current location, or on the
                ' current store with "*" in the location field.
                If TRVMagasins.GetNodeCount(True) > 0 Then
                    Dim LoadFrmCBarres As New FrmCBarres
                    LoadFrmCBarres.iNatureDesCB = 0
                    LoadFrmCBarres.Prechargement()
                    If RetourValide Then
                        If NodeEnCours.ImageIndex = 2 Then
                            LoadFrmCBarres.TxtMag0.Text = NodeEnCours.Parent.Name
                            LoadFrmCBarres.TxtMag1.Text = ExtCodeFamille(NodeEnCours)
                        Else
                            LoadFrmCBarres.TxtMag0.Text = NodeEnCours.Name
                            LoadFrmCBarres.TxtMag1.Text = "*"
                        End If
                        LoadFrmCBarres.RdbFiltre3.Checked = True
                        LoadFrmCBarres.ShowDialog()
                    Else
                        LoadFrmCBarres.Close()
                    End If
                End If
            Case 10 '10:Impression
                ' Printing runs only when vgUtilImprime is 1. ParamCourt limits the report to the
                ' current node and ParamLong repeats the zone filter of LectureMag, both in
                ' {table.field} syntax with values wrapped in ChrW(34) quotes.
                If vgUtilImprime = 1 Then
                    With ObjImpression
                        .IdFonction = 8
                        If TRVMagasins.GetNodeCount(True) > 0 Then
                            If NodeEnCours.ImageIndex = 2 Then
                                .ParamCourt = "({ad_stockage.id_adr}=" & ChrW(34) & ExtCodeFamille(NodeEnCours) & ChrW(34) & " AND {ad_stockage.id_mag}=" & ChrW(34) & NodeEnCours.Parent.Name & ChrW(34) & ")"
                            Else
                                .ParamCourt = "({magasins.id_mag}=" & ChrW(34) & NodeEnCours.Name & ChrW(34) & ")"
                            End If
                        Else
                            .ParamCourt = ""
                        End If
                        If C1Cbo_ZMag.SelectedIndex = 0 Then
                            .ParamLong = "isnull({magasins.id_zmag})"
                        Else
                            If C1Cbo_ZMag.SelectedIndex = 1 Or C1Cbo_ZMag.SelectedIndex = -1 Then
                                .ParamLong = ""
                            Else
                                .ParamLong = "({magasins.id_zmag}=" & ChrW(34) & C1Cbo_ZMag.Text & ChrW(34) & ")"
                            End If
                        End If
                        .Titre = LireChaine(330)
                        .Imprime()
                    End With
                End If
            Case 12 '12:Ferme Form
                Me.Close()
        End Select
		
	End Sub
	
	''' <summary>
	''' Cancel redisplays the current node to discard the field edits, enables the tree and buttons
	''' again, and sets NumActionEnCours back to -1.
	''' </summary>
	Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
		If (TRVMagasins.GetNodeCount(True) > 0) Then
			NodeEnCours.EnsureVisible()
			AfficheApresSelection(NodeEnCours)
			TRVMagasins.SelectedNode = NodeEnCours
			TRVMagasins.Enabled = True
			TlbMagasins.Items.Item((2)).Enabled = True
			TlbMagasins.Items.Item((4)).Enabled = True
			TlbMagasins.Items.Item((6)).Enabled = True
		End If
		LblExplique.Visible = False
		CmdVA0.Visible = False
		CmdVA1.Visible = False
		FraMagasins.Enabled = False
		TlbFonctions.Visible = True
		TlbMagasins.Enabled = True
        C1FGStocks.Enabled = True
        C1Cbo_ZMag.Enabled = True
        NumActionEnCours = -1
    End Sub

    ''' <summary>
    ''' A right click on a data row stores the part code, the grid and the form title in globals and
    ''' attaches the shared vgMenuPiece as the form's context menu.
    ''' </summary>
    Private Sub C1FGStocks_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGStocks.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right And C1FGStocks.Row > 0 Then
            'Stock des Pieces => Affichage des valeurs à la volée
            vgIdPiece_Info = C1FGStocks.Item(C1FGStocks.Row, 0)
            vgC1FGPrGrid = C1FGStocks
            vgTitrePrGrid = Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub

    ''' <summary>
    ''' Same as for the stock grid, using the selected absent part.
    ''' </summary>
    Private Sub C1FGAbsents_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGAbsents.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right And C1FGAbsents.Row > 0 Then
            'Stock des Pieces => Affichage des valeurs à la volée
            vgIdPiece_Info = C1FGAbsents.Item(C1FGAbsents.Row, 0)
            vgC1FGPrGrid = C1FGAbsents
            vgTitrePrGrid = Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub
	
	''' <summary>
	''' Sets the texts, then the tree image list, whose order gives icon indexes 0, 1 and 2. It then
	''' sets the grid headers and builds both toolbars at even positions, applies the user rights,
	''' fills the combos and finally builds the tree.
	''' </summary>
	Private Sub FrmMagasins_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'-VOCABULAIRE------------------------------------------------------------
		Me.Text = LireChaine(270)
		LblMag0.Text = strTabVocab(2)
		LblMag1.Text = LireChaine(29)
		LblMag2.Text = strTabVocab(1)
		LblExplique.Text = LireChaine(531)
		'-Images Arborescence-----------------------------------------------------------------------
		ImlDArbo.Images.Add(Obj_Res_AdStocks.LireResIcone(6))
        ImlDArbo.Images.Add(Obj_Res_AdStocks.LireResIcone(7))
        ImlDArbo.Images.Add(Obj_Res_AdStocks.LireResIcone(8))
        TRVMagasins.ImageList = ImlDArbo
		'-Images/vocabulaire des boutons----------------------------------------
		Obj_Res_AdStocks.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3, 0, 0)
        AvecVide = False

		'-Intialisation des Entêtes du C1FlexGrid---------------------------------------
        C1FGStocks.Cols(0).Caption = LireChaine(28) 'Code
        C1FGStocks.Cols(1).Caption = LireChaine(204) 'Quantité
        C1FGStocks.Cols(2).Caption = LireChaine(123) 'Unité
        C1FGStocks.Cols(3).Caption = LireChaine(29) 'Libellé
        C1FGStocks.Cols(4).Caption = LireChaine(121) 'Code Barre
        'Alimentation des propriétés du grid 
        Init_C1FG(C1FGStocks, 2)
        C1FGAbsents.Cols(0).Caption = LireChaine(28) 'Code
        C1FGAbsents.Cols(1).Caption = LireChaine(29) 'Libellé
        C1FGAbsents.Cols(2).Caption = LireChaine(115) 'Buffer
        C1FGAbsents.Cols(3).Caption = LireChaine(123) 'Unité
        C1FGAbsents.Cols(4).Caption = LireChaine(121) 'Code Barre
        'Alimentation des propriétés du grid 
        Init_C1FG(C1FGAbsents, 2)

        ' Construction du TlbMagasins
        Obj_Res_AdStocks.InitToolStrip(TlbMagasins, 7, New Short() {0, 2, 4, 6, 8, 10, 12}, New Short() {20, 21, 22, 23, 77, 26, 27}, New Short() {71, 275, 17, 18, 555, 21, 22})

        ' Construction du TlbFonctions
        Obj_Res_AdStocks.InitToolStrip(TlbFonctions, 7, New Short() {0, 2, 4, 6, 8, 10, 12}, New Short() {55, 44, 45, 51, 43, 63, 90}, New Short() {608, 279, 280, 532, 281, 851, 52})


		'-DROITS-----------------------------------------------------------------------------
		If VB.Mid(DroitsTLBPieces, 2, 1) <> "1" Then
			' Without the right at position 2 of DroitsTLBPieces, TlbMagasins items 0 to 11 and
			' TlbFonctions items 1 to 12 are hidden, which leaves only close and the absent
			' toggle.
			Dim i As Short 'Mise à invisible des boutons non accessibles par l'utilisateur
			For i = 0 To 11
				TlbMagasins.Items.Item(i).Visible = False
			Next i
            For i = 1 To 12
                TlbFonctions.Items.Item(i).Visible = False
            Next i
        Else
            'Utilisation ou non des Code Barres
            If vgUtiliseCB = 0 Then
                ' When bar codes are not used, positions 8 and 9 of TlbMagasins are hidden.
                TlbMagasins.Items.Item((8)).Visible = False
                TlbMagasins.Items.Item((9)).Visible = False
            End If
        End If
		'-Remplir les combos-------------------------------------------------------------------------
		RemplirCbo("zmag", "id_zmag", "", CboZMag, True, False, True)
		CboZMag.SelectedIndex = 0
        ' No edit is open before the tree is built.
        NumActionEnCours = -1
        RemplirCboFiltre()

    End Sub
	
	''' <summary>
	''' The tree takes a third of the width and the grids take the rest; the grid split follows
	''' AvecVide as in AfficheAbsents and CacheAbsents. Errors raised while setting sizes are
	''' ignored.
	''' </summary>
	Private Sub FrmMagasins_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		'Recalibrage de la form suivant la taille de la form
		
		On Error Resume Next
        ' With a client width of 900, the tree gets 300, the frame and grids start at 303, and the
        ' grids are 600 wide.
        TRVMagasins.Width = CShort(Me.ClientSize.Width / 3)
        C1Cbo_ZMag.Width = TRVMagasins.Width
		TRVMagasins.Height = Me.ClientSize.Height - TRVMagasins.Top - 2
		FraMagasins.Left = TRVMagasins.Width + 3
        C1FGStocks.Left = FraMagasins.Left
        C1FGStocks.Width = Me.ClientSize.Width - TRVMagasins.Width
        C1FGAbsents.Width = C1FGStocks.Width
        C1FGAbsents.Left = C1FGStocks.Left
        If AvecVide Then
            C1FGStocks.Height = CShort((Me.ClientSize.Height - C1FGStocks.Top - TlbFonctions.Height - 10) / 3 * 2)
            C1FGAbsents.Top = C1FGStocks.Top + C1FGStocks.Height + 5
            C1FGAbsents.Height = Me.ClientSize.Height - C1FGAbsents.Top - TlbFonctions.Height - 12
            TlbFonctions.Top = C1FGAbsents.Top + C1FGAbsents.Height + 2
        Else
            C1FGStocks.Height = Me.ClientSize.Height - C1FGStocks.Top - TlbFonctions.Height - 12
            TlbFonctions.Top = C1FGStocks.Top + C1FGStocks.Height + 2
        End If
		TlbFonctions.Left = FraMagasins.Left
		CmdVA0.Top = TlbFonctions.Top
		CmdVA1.Top = CmdVA0.Top
        ' Save and cancel are centred 120 apart over the stock grid, on the toolbar's row.
        CmdVA0.Left = C1FGStocks.Left + C1FGStocks.Width / 2 - 60
		CmdVA1.Left = CmdVA0.Left + 120
	End Sub

    ''' <summary>
    ''' Closing the filter list moves focus off the combo, so its LostFocus handler below rebuilds
    ''' the tree with the new filter.
    ''' </summary>
    Private Sub C1Cbo_ZMag_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_ZMag.Close
        If TRVMagasins.Enabled Then
            TRVMagasins.Select()
        Else
            TlbFonctions.Select()
        End If

    End Sub
	
	Private Sub C1Cbo_ZMag_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_ZMag.LostFocus
		' Item 2 of the filter opens the zone entry dialog and then refills both zone lists, which
		' rebuilds the tree; any other item rebuilds the tree directly.
		If C1Cbo_ZMag.SelectedIndex = 2 Then
			NumDElem = 20
			Dim LoadFrmDElem As New FrmDElem
			LoadFrmDElem.ShowDialog()
			'Recharger le combo avec le nouvel enregistrement
			RemplirCbo("zmag", "id_zmag", "", CboZMag, True, False, True)
			RemplirCboFiltre()
		Else
			LectureMag()
		End If
	End Sub
End Class
