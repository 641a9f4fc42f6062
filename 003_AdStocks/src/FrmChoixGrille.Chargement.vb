' Sets up a multi-purpose grid-selection form whose layout and data depend on the mode held in
' vgTypeChoixG, which must be set before the form loads, along with the keys a mode uses (strElem,
' strNumDS, strPiece, strTiers). On load, each mode shows its own frames, sets localized column
' captions, runs one query into DsObjet and copies the selected columns into a detail grid.
' Several modes then fill the general pieces grid through RemplirGrPieces. Toolbar visibility
' follows one character of a shared rights string. A search button opens a modal piece finder and
' moves the grids to the chosen piece.
Option Strict Off
Option Explicit On
Imports C1.Win.C1List
Imports C1.Win.C1FlexGrid
Imports DortaDor
Partial Friend Class FrmChoixGrille
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' Runs once when the form is shown. DsObjet is shared by all cases and disposed once after the
    ''' Select, so each case must leave at most one open dataset in it when it finishes.
    ''' </summary>
    Private Sub FrmChoixGrille_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim DsObjet As Data.DataSet

        ' The numeric arguments are indices passed to the shared resource helper. They pick what
        ' each button and toolbar item shows, so changing them changes the displayed images or
        ' texts.
        Obj_Res_AdStocks.InitBouton(CmdVA0, 2)
        Obj_Res_AdStocks.InitBouton(CmdVA1, 3)

        Obj_Res_AdStocks.InitBouton(CmdPiece, 46, 295)

        Obj_Res_AdStocks.InitToolStrip(TlbChoixG, 1, New Short() {0}, New Short() {30}, New Short() {75}) 'refermer
        Obj_Res_AdStocks.InitToolStrip(TlbFonctions0, 2, New Short() {0, 2}, New Short() {39, 40}, New Short() {213, 214})
        Obj_Res_AdStocks.InitToolStrip(TlbFonctions1, 1, New Short() {0}, New Short() {41}, New Short() {211})

        LblPiece.Text = LireChaine(LC_AdStocks.RAdStocks_203) & strTabVocab(VA_Pieces)

        ' The search index starts at zero. CmdPiece_Click resets it again before each new search,
        ' so a search never continues from an earlier position.
        shIndiceRecherche = 0

        FraFam.Text = strTabVocab(VA_Grille) & " / " & strTabVocab(VA_GrFam)

        ' Each case must match a mode constant. VChoixGr_PieceEquip and VChoixGr_PieceFourn do
        ' nothing, so those modes get only the common positioning at the end.
        Select Case vgTypeChoixG
            Case VChoixGr_Pieces
                '    1233 N° travail        1237 Equipement  1238 Element
                '205  Imputation/Géograph 1230 Référence.1 231  Designation.1 126  N° ligne 204  Quantite 314 Prix unitaire
                FraChoixG0.Visible = True
                FraFam.Visible = True
                CmdGrFam0.Visible = True
                CmdGrFam1.Visible = True
                TlbChoixG.Visible = True

                Me.Text = strTabVocab(VC_Pieces)

                C1FGPG0.Cols(0).Caption = strTabVocab(VA_Pieces) 'Réf pièce
                C1FGPG0.Cols(1).Caption = LireChaine(LC_AdStocks.RAdStocks_29) 'Désignation
                C1FGPG0.Cols(2).Caption = strTabVocab(0) 'Addition
                C1FGPG0.Cols(3).Caption = strTabVocab(3) 'Soustraction
                C1FGPG0.Cols(4).Caption = LireChaine(LC_AdStocks.RAdStocks_35) 'unité
                C1FGPG0.Cols(5).Caption = LireChaine(LC_AdStocks.RAdStocks_121) 'Commentaire
                ' Init_C1FG runs after the captions are set, for every grid in this file.
                Init_C1FG(C1FGPG0, 2)

                C1FGPDS.Cols(0).Caption = LireChaine(LC_AdStocks.RAdStocks_174) & strTabVocab(3) 'objet soust
                C1FGPDS.Cols(1).Caption = LireChaine(LC_AdStocks.RAdStocks_173) & strTabVocab(0) 'objet add
                C1FGPDS.Cols(2).Caption = strTabVocab(0) 'Addition
                C1FGPDS.Cols(3).Caption = strTabVocab(3) 'Soustraction
                C1FGPDS.Cols(4).Caption = strTabVocab(VA_Pieces) 'n° piece(ref pieces)
                C1FGPDS.Cols(5).Caption = LireChaine(LC_AdStocks.RAdStocks_29)
                C1FGPDS.Cols(6).Caption = LireChaine(LC_AdStocks.RAdStocks_314)
                Init_C1FG(C1FGPDS, 2)

                ' Reads the lines of one DS for element strElem and number strNumDS, joined to
                ' pieces for the description, in line-number order.
                OuvrirDataSet("select nl_ds,qte_ds,id_mag,id_adr,lignes_ds.id_piece,des_piece,objet from lignes_ds,pieces where lignes_ds.id_piece = pieces.id_piece and id_elem =" & FcStr(strElem) & " and num_ds=" & FcStr(strNumDS) & " order by nl_ds", DsObjet)
                ' Seven grid columns are filled. The Short array gives, for grid column k, the
                ' dataset column to copy, and the Char array gives one type code per copied
                ' column. Both arrays must keep the same length as the column count.
                RemplirC1FG_DS(C1FGPDS, DsObjet, 1, 0, 7, New Short() {0, 1, 2, 3, 4, 5, 6}, New Char() {"N"c, "S"c, "T"c, "T"c, "T"c, "T"c, "T"c}, True)

                ' The toolbar depends only on the first character of DroitsTLBPieces, which
                ' overrides the Visible = True set above. Any value other than "1", including an
                ' empty string, hides it.
                If Mid(DroitsTLBPieces, 1, 1) <> "1" Then
                    TlbChoixG.Visible = False
                Else
                    TlbChoixG.Visible = True
                End If

                ' TxtFam0 is set before RemplirGrPieces is called, so the grid fill runs with "*"
                ' as the family value.
                TxtFam0.Text = "*"
                RemplirGrPieces()


            Case VChoixGr_Elementive_La_Piece
                '126 N° ligne   28  Repère 205  Quantite 314 Prix unitaire 315 Q. Stock
                '31  Commantaires 316 Tiers préféré
                Me.Text = LireChaine(LC_AdStocks.RAdStocks_335)
                FraChoixG1.Visible = True
                FraFam.Visible = True
                CmdGrFam0.Visible = True
                CmdGrFam1.Visible = True
                ' The toolbar is hidden first, but the rights check below can show it again.
                TlbChoixG.Visible = False
                C1FGPGene.Cols(0).Caption = strTabVocab(VA_Pieces) 'Réf pièce
                C1FGPGene.Cols(1).Caption = LireChaine(LC_AdStocks.RAdStocks_29) 'Désignation
                C1FGPGene.Cols(2).Caption = LireChaine(LC_AdStocks.RAdStocks_35) 'unité
                C1FGPGene.Cols(3).Caption = LireChaine(LC_AdStocks.RAdStocks_121) 'Commentaire
                Init_C1FG(C1FGPGene, 2)

                C1FGPieces.Cols(0).Caption = LireChaine(LC_AdStocks.RAdStocks_183) 'repere
                ' Column 0 holds the priorite values, so it is typed Short so that they stay
                ' numbers in the grid.
                C1FGPieces.Cols(0).DataType = GetType(Short)
                C1FGPieces.Cols(1).Caption = strTabVocab(VA_Pieces) 'Réf pièce
                C1FGPieces.Cols(2).Caption = LireChaine(LC_AdStocks.RAdStocks_29) 'Désignation
                C1FGPieces.Cols(3).Caption = LireChaine(LC_AdStocks.RAdStocks_31) 'Remarque
                Init_C1FG(C1FGPieces, 2)

                ' Lists the rechanges rows of piece strPiece. Each row is joined through id_rech
                ' to pieces to get the description of the linked piece.
                OuvrirDataSet("select priorite,id_rech,des_piece,rechanges.commentaire from rechanges,pieces where rechanges.id_rech = pieces.id_piece and rechanges.id_piece=" & FcStr(strPiece), DsObjet)
                RemplirC1FG_DS(C1FGPieces, DsObjet, 1, 0, 4, New Short() {0, 1, 2, 3}, New Char() {"S"c, "T"c, "T"c, "T"c}, True)

                If Mid(DroitsTLBPieces, 1, 1) <> "1" Then
                    TlbChoixG.Visible = False
                Else
                    TlbChoixG.Visible = True
                End If

                TxtFam0.Text = "*"
                RemplirGrPieces()

            ' Supplier mode hides the piece search frame and loads the catalogue entries of
            ' strPiece. RemplirCboFiltre then fills the trade combo and the supplier grid.
            Case VChoixGr_Selection_Fournisseur
                C1Cbo_Metiers.Visible = True
                FraChoixG4.Visible = True
                FraCherchePiece.Visible = False
                Me.Text = LireChaine(LC_AdStocks.RAdStocks_317)
                C1FGFourni.Cols(0).Caption = LireChaine(LC_AdStocks.RAdStocks_84) 'id tiers
                C1FGFourni.Cols(1).Caption = LireChaine(LC_AdStocks.RAdStocks_88) 'nom tiers
                C1FGFourni.Cols(2).Caption = LireChaine(LC_AdStocks.RAdStocks_93) 'ville
                Init_C1FG(C1FGFourni, 2)
                C1FGFoConnus.Cols(0).Caption = LireChaine(LC_AdStocks.RAdStocks_84) 'id tiers
                C1FGFoConnus.Cols(1).Caption = LireChaine(LC_AdStocks.RAdStocks_114) 'nom tiers
                C1FGFoConnus.Cols(2).Caption = LireChaine(LC_AdStocks.RAdStocks_101) 'ref siretravail
                C1FGFoConnus.Cols(3).Caption = LireChaine(LC_AdStocks.RAdStocks_103) 'equipement
                C1FGFoConnus.Cols(4).Caption = LireChaine(LC_AdStocks.RAdStocks_321) 'element
                C1FGFoConnus.Cols(5).Caption = LireChaine(LC_AdStocks.RAdStocks_300) 'repere
                C1FGFoConnus.Cols(6).Caption = LireChaine(LC_AdStocks.RAdStocks_123) 'ref
                C1FGFoConnus.Cols(7).Caption = LireChaine(LC_AdStocks.RAdStocks_338) 'unite
                C1FGFoConnus.Cols(8).Caption = LireChaine(LC_AdStocks.RAdStocks_102) 'prix
                C1FGFoConnus.Cols(9).Caption = LireChaine(LC_AdStocks.RAdStocks_31) 'commentaires
                Init_C1FG(C1FGFoConnus, 2)
                ' This mode checks the fourth character of DroitsTLBEnvi, not DroitsTLBPieces.
                If Mid(DroitsTLBEnvi, 4, 1) <> "1" Then
                    TlbChoixG.Visible = False
                Else
                    TlbChoixG.Visible = True
                End If
                OuvrirDataSet("select * from catalogues where id_piece=" & FcStr(strPiece), DsObjet)
                ' Ten grid columns come from dataset columns 0 and 2 to 10, so dataset column 1 is
                ' skipped. Because the query uses select *, this mapping holds only while the
                ' catalogues column order stays the same.
                RemplirC1FG_DS(C1FGFoConnus, DsObjet, 1, 0, 10, New Short() {0, 2, 3, 4, 5, 6, 7, 8, 9, 10}, New Char() {"T"c, "V"c, "N"c, "T"c, "S"c, "T"c, "T"c, "N"c, "N"c, "T"c}, True)
                ' RemplirCboFiltre does any work only when vgTypeChoixG is 5.
                RemplirCboFiltre()

            Case VChoixGr_Tarif_Piece
                Me.Text = LireChaine(LC_AdStocks.RAdStocks_340)
                FraChoixG3.Visible = True
                TxtFiltre.Visible = True
                CmdFiltre.Visible = True
                TlbChoixG.Visible = False
                FraCherchePiece.Visible = False
                C1FGEquip.Cols(0).Caption = strTabVocab(2) 'Equipement
                C1FGEquip.Cols(1).Caption = LireChaine(LC_AdStocks.RAdStocks_29) 'Designation Piece
                Init_C1FG(C1FGEquip, 2)
                C1FGPiEquip.Cols(0).Caption = LireChaine(LC_AdStocks.RAdStocks_150) 'Element
                C1FGPiEquip.Cols(1).Caption = strTabVocab(VA_Pieces) 'Reference équipement
                C1FGPiEquip.Cols(2).Caption = LireChaine(LC_AdStocks.RAdStocks_31) 'remarque
                Init_C1FG(C1FGPiEquip, 2)

                ' Loads the element links of strPiece, ordered by id_elem. The map {1, 2, 3} fills
                ' three grid columns and skips dataset column 0.
                OuvrirDataSet("select * from pieces_elem where id_piece = " & FcStr(strPiece) & " order by id_elem", DsObjet)
                RemplirC1FG_DS(C1FGPiEquip, DsObjet, 1, 0, 3, New Short() {1, 2, 3}, New Char() {"T"c, "N"c, "T"c}, True)
                ' TxtFiltre is set before RemplirGrelements, which runs next, so the element grid
                ' is filled with vgIdElem in the filter box.
                TxtFiltre.Text = vgIdElem


                RemplirGrelements()

            Case VChoixGr_Equipement_Piece
                FraChoixG2.Visible = True
                FraFam.Visible = True
                CmdGrFam0.Visible = True
                CmdGrFam1.Visible = True
                TlbChoixG.Visible = True
                Me.Text = LireChaine(LC_AdStocks.RAdStocks_470)
                C1FGPG1.Cols(0).Caption = strTabVocab(VA_Pieces) 'Réf pièce
                C1FGPG1.Cols(1).Caption = LireChaine(LC_AdStocks.RAdStocks_29) 'Désignation
                C1FGPG1.Cols(2).Caption = strTabVocab(0) 'Addition
                C1FGPG1.Cols(3).Caption = strTabVocab(3) 'Soustraction
                C1FGPG1.Cols(4).Caption = LireChaine(LC_AdStocks.RAdStocks_35) 'unité
                C1FGPG1.Cols(5).Caption = LireChaine(LC_AdStocks.RAdStocks_121) 'Commentaire
                Init_C1FG(C1FGPG1, 2)

                C1FGPDAM.Cols(0).Caption = strTabVocab(VA_Pieces) 'Reference Piece
                C1FGPDAM.Cols(1).Caption = LireChaine(LC_AdStocks.RAdStocks_29) 'designation piece
                C1FGPDAM.Cols(2).Caption = LireChaine(LC_AdStocks.RAdStocks_204) 'quantite
                C1FGPDAM.Cols(3).Caption = LireChaine(LC_AdStocks.RAdStocks_314) 'konr
                C1FGPDAM.Cols(4).Caption = LireChaine(LC_AdStocks.RAdStocks_183) 'repere
                C1FGPDAM.Cols(5).Caption = strTabVocab(4) 'unite
                Init_C1FG(C1FGPDAM, 2)

                If Mid(DroitsTLBPieces, 1, 1) <> "1" Then
                    TlbChoixG.Visible = False
                Else
                    TlbChoixG.Visible = True
                End If

                TxtFam0.Text = "*"
                ' Unlike the other modes, this one runs no query, and it clears strElem and
                ' StrObjet after the pieces grid is filled. Code that reads them afterwards gets
                ' empty strings.
                RemplirGrPieces()
                strElem = ""
                StrObjet = ""
            Case VChoixGr_Piece_elem_tiers
                '204  Quantite  Reference Tiers Designation Tiers    toutes les donnees concernant le tiers de la piece d'equipement
                FraChoixG1.Visible = True
                FraFam.Visible = True
                CmdGrFam0.Visible = True
                CmdGrFam1.Visible = True
                TlbChoixG.Visible = True
                Me.Text = LireChaine(LC_AdStocks.RAdStocks_690) & " " & strElem

                C1FGPGene.Cols(0).Caption = strTabVocab(VA_Pieces) 'Réf pièce
                C1FGPGene.Cols(1).Caption = LireChaine(LC_AdStocks.RAdStocks_29) 'Désignation
                C1FGPGene.Cols(2).Caption = LireChaine(LC_AdStocks.RAdStocks_35) 'unité
                C1FGPGene.Cols(3).Caption = LireChaine(LC_AdStocks.RAdStocks_121) 'Commentaire
                Init_C1FG(C1FGPGene, 2)

                C1FGPieces.Cols(0).Caption = LireChaine(LC_AdStocks.RAdStocks_204) 'quantite
                C1FGPieces.Cols(1).Caption = strTabVocab(VA_Pieces) 'Réf pièce
                C1FGPieces.Cols(2).Caption = LireChaine(LC_AdStocks.RAdStocks_29) 'Désignation
                C1FGPieces.Cols(3).Caption = LireChaine(LC_AdStocks.RAdStocks_31) 'Remarque
                Init_C1FG(C1FGPieces, 2)

                ' Lists the pieces attached to element strElem, with quantity, description and the
                ' link comment. In this mode grid column 0 holds the quantity, so the same grid
                ' shows a different column 0 than in the rechanges mode.
                OuvrirDataSet("select qte,pieces_elem.id_piece,des_piece,pieces_elem.commentaire from pieces_elem,pieces where pieces_elem.id_piece = pieces.id_piece and id_elem =" & FcStr(strElem), DsObjet)
                RemplirC1FG_DS(C1FGPieces, DsObjet, 1, 0, 4, New Short() {0, 1, 2, 3}, New Char() {"N"c, "T"c, "T"c, "T"c}, True)
                If Mid(DroitsTLBPieces, 1, 1) <> "1" Then
                    TlbChoixG.Visible = False
                Else
                    TlbChoixG.Visible = True
                End If

                TxtFam0.Text = "*"
                RemplirGrPieces()

            Case VChoixGr_Piece_Tiers
                '204  Quantite 2380 Id element    VA_Pieces ref Pièce    29  Designation   98  Prix d'achat 122  HT/TTC    114  Nom du tiers 103  Designation Grappe
                '101  Id travail 340 Code article 300 Repère        338  Unité                  102  Catalogue    31  Remarques          156  Last prix achat    1238 Id element 1237 IdEquip
                FraChoixG1.Visible = True
                FraFam.Visible = True
                CmdGrFam0.Visible = True
                CmdGrFam1.Visible = True
                TlbChoixG.Visible = True
                Me.Text = LireChaine(LC_AdStocks.RAdStocks_729) & " " & strTiers

                C1FGPGene.Cols(0).Caption = strTabVocab(VA_Pieces) 'Réf pièce
                C1FGPGene.Cols(1).Caption = LireChaine(LC_AdStocks.RAdStocks_29) 'Désignation
                C1FGPGene.Cols(2).Caption = LireChaine(LC_AdStocks.RAdStocks_35) 'unité
                C1FGPGene.Cols(3).Caption = LireChaine(LC_AdStocks.RAdStocks_121) 'Commentaire
                Init_C1FG(C1FGPGene, 2)

                ' C1FGPieces is shared with modes that use four columns. It is widened to 11 here
                ' before any caption or type is set on columns 4 to 10.
                C1FGPieces.Cols.Count = 11
                C1FGPieces.Cols(0).Caption = strTabVocab(VA_Pieces) 'id piece
                C1FGPieces.Cols(1).Caption = LireChaine(LC_AdStocks.RAdStocks_29) 'designation piece
                C1FGPieces.Cols(2).Caption = LireChaine(LC_AdStocks.RAdStocks_114) 'Prix d`achat
                C1FGPieces.Cols(3).Caption = LireChaine(LC_AdStocks.RAdStocks_101) 'Prix HT/TTC 
                C1FGPieces.Cols(4).Caption = LireChaine(LC_AdStocks.RAdStocks_103) 'tiers
                C1FGPieces.Cols(5).Caption = LireChaine(LC_AdStocks.RAdStocks_321) 'designation grappe
                C1FGPieces.Cols(6).Caption = LireChaine(LC_AdStocks.RAdStocks_300) 'id travail
                C1FGPieces.Cols(7).Caption = LireChaine(LC_AdStocks.RAdStocks_123) 'code article
                C1FGPieces.Cols(8).Caption = LireChaine(LC_AdStocks.RAdStocks_338) 'repere
                C1FGPieces.Cols(9).Caption = LireChaine(LC_AdStocks.RAdStocks_102) 'unité
                C1FGPieces.Cols(10).Caption = LireChaine(LC_AdStocks.RAdStocks_31) ' catalogue
                ' The types are set per column before Init_C1FG and before the fill. Columns 2, 3,
                ' 8 and 9 are typed Single, and column 5 is typed Short.
                C1FGPieces.Cols(0).DataType = GetType(String)
                C1FGPieces.Cols(2).DataType = GetType(Single)
                C1FGPieces.Cols(3).DataType = GetType(Single)
                C1FGPieces.Cols(4).DataType = GetType(String)
                C1FGPieces.Cols(5).DataType = GetType(Short) 'booleen
                C1FGPieces.Cols(6).DataType = GetType(String)
                C1FGPieces.Cols(7).DataType = GetType(String)
                C1FGPieces.Cols(8).DataType = GetType(Single)
                C1FGPieces.Cols(9).DataType = GetType(Single)
                C1FGPieces.Cols(10).DataType = GetType(String)
                Init_C1FG(C1FGPieces, 2)
                If Mid(DroitsTLBPieces, 1, 1) <> "1" Then
                    TlbChoixG.Visible = False
                Else
                    TlbChoixG.Visible = True
                End If

                OuvrirDataSet("select catalogues.*,des_piece from catalogues,pieces where catalogues.id_piece=pieces.id_piece and id_tiers=" & FcStr(strTiers) & " order by catalogues.id_piece", DsObjet)
                ' Grid column 0 takes dataset column 1 and grid column 1 takes dataset column 12.
                ' Because des_piece follows catalogues.* in the select list, index 12 reaches
                ' des_piece only while catalogues has exactly 12 columns.
                RemplirC1FG_DS(C1FGPieces, DsObjet, 1, 0, 11, New Short() {1, 12, 2, 3, 4, 5, 6, 7, 8, 9, 10}, New Char() {"T"c, "T"c, "V"c, "N"c, "T"c, "N"c, "T"c, "T"c, "N"c, "N"c, "T"c}, True)

                TxtFam0.Text = "*"
                RemplirGrPieces()

                ' The first dataset is disposed before DsObjet is reused for the tiers query, so
                ' only the second one is left for the common disposal at the end.
                DsObjet.Dispose()
                ' Reads the supplier's default currency, delay, discount and tax. Rows(0) needs a
                ' tiers row for strTiers, because an empty result table raises an error on the
                ' first access.
                OuvrirDataSet("select id_devise,delai,v_remise,v_tva from tiers where id_tiers=" & FcStr(strTiers), DsObjet)
                ' Each value that is DBNull gets a fallback: the currency falls back to vgDevise,
                ' and the delay, discount and tax fall back to 0. For example, a supplier with no
                ' discount stored gets vRemise = 0.
                If Not IsDBNull(DsObjet.Tables(0).Rows(0).Item(0)) Then
                    vDevise = DsObjet.Tables(0).Rows(0).Item(0)
                Else
                    vDevise = vgDevise
                End If

                If Not IsDBNull(DsObjet.Tables(0).Rows(0).Item(1)) Then
                    vDelai = DsObjet.Tables(0).Rows(0).Item(1)
                Else
                    vDelai = 0
                End If

                If Not IsDBNull(DsObjet.Tables(0).Rows(0).Item(2)) Then
                    vRemise = DsObjet.Tables(0).Rows(0).Item(2)
                Else
                    vRemise = 0
                End If

                If Not IsDBNull(DsObjet.Tables(0).Rows(0).Item(3)) Then
                    vTva = DsObjet.Tables(0).Rows(0).Item(3)
                Else
                    vTva = 0
                End If

            Case VChoixGr_PieceEquip

            Case VChoixGr_PieceFourn

        End Select

        ' DsObjet stays Nothing in modes that run no query, such as VChoixGr_Equipement_Piece and
        ' the two empty cases. The check stops Dispose from being called on Nothing.
        If Not IsNothing(DsObjet) Then DsObjet.Dispose()
        ' Whatever the mode, the form is placed at the left edge and stretched to the full width
        ' of the primary screen.
        Me.Left = 0
        Me.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
    End Sub
    ''' <summary>
    ''' Fills the filter combo and the supplier list for the mode whose value is 5. For any other
    ''' value it does nothing.
    ''' </summary>
    Private Sub RemplirCboFiltre()
        Select Case vgTypeChoixG
            Case 5
                ' Loads the trade combo from metiers_tiers with id_mt as the key and "*" as a
                ' further argument. The supplier grid is filled right after, once the combo has
                ' its items.
                RemplirC1Combo(C1Cbo_Metiers, LireChaine(339), "metiers_tiers", 2, LireChaine(28) & ";" & LireChaine(29), "*", "", "id_mt", True, True, True, False)
                RemplirGrFournisseurs()

        End Select
    End Sub

    ''' <summary>
    ''' Opens the piece finder modally. After it closes, RetourValide and vgIdPiece are read to
    ''' decide whether to move to a piece.
    ''' </summary>
    Private Sub CmdPiece_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPiece.Click
        Dim T As Short
        Dim FrmChercheObjet As New FrmCherchePiece

        FrmChercheObjet.ShowDialog()

        If RetourValide Then
            TxtPieceCh.Text = vgIdPiece
            shIndiceRecherche = 0
            ' The label text is rebuilt for search mode from a string resource and a vocabulary
            ' entry.
            LblPiece.Text = LireChaine(486) & strTabVocab(15)
            ' T decides what follows. With -1 the form only beeps, with 1 nothing is refilled, and
            ' with 2 the pieces grid is refilled. Any positive T then shows the element of
            ' vgIdPiece, so T = 2 refills and then shows it, while 0 or -1 shows nothing.
            T = Fsh_AffichePieceCherchee(shIndiceRecherche, True, TxtFam0, TxtFam1, TxtPieceCh)

            Select Case T
                Case -1
                    Beep()

                Case 1

                Case 2
                    RemplirGrPieces()
            End Select
            If T > 0 Then AfficheElement(vgIdPiece)
        Else
            ' When the finder is cancelled, the search box is cleared and the grids are left as
            ' they were.
            TxtPieceCh.Text = ""
        End If

        ' A form shown with ShowDialog is not disposed when it closes, so Dispose is called
        ' explicitly after Close.
        FrmChercheObjet.Close()
        FrmChercheObjet.Dispose()
    End Sub

End Class
