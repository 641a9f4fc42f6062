' Names that the forms use and that no file declared.
Module Constantes
    ' DortaDor resource string ids read through LireChaine: RAdStocks_N is string N.
    Public Enum LC_AdStocks
        RAdStocks_29 = 29
        RAdStocks_31 = 31
        RAdStocks_35 = 35
        RAdStocks_84 = 84
        RAdStocks_88 = 88
        RAdStocks_89 = 89
        RAdStocks_93 = 93
        RAdStocks_101 = 101
        RAdStocks_102 = 102
        RAdStocks_103 = 103
        RAdStocks_114 = 114
        RAdStocks_121 = 121
        RAdStocks_123 = 123
        RAdStocks_150 = 150
        RAdStocks_173 = 173
        RAdStocks_174 = 174
        RAdStocks_183 = 183
        RAdStocks_203 = 203
        RAdStocks_204 = 204
        RAdStocks_300 = 300
        RAdStocks_314 = 314
        RAdStocks_317 = 317
        RAdStocks_321 = 321
        RAdStocks_335 = 335
        RAdStocks_338 = 338
        RAdStocks_340 = 340
        RAdStocks_470 = 470
        RAdStocks_690 = 690
        RAdStocks_729 = 729
    End Enum

    ' vgTypeChoixG values, as FrmChoixGrille's numbered Select Case blocks read them (grid of each case).
    Public Const VChoixGr_Pieces As Short = 1 ' DS parts (C1FGPDS)
    Public Const VChoixGr_PieceEquip As Short = 2 ' 'DA / DO': no grid
    Public Const VChoixGr_PieceFourn As Short = 3
    Public Const VChoixGr_Elementive_La_Piece As Short = 4 ' spare parts, rechanges (C1FGPieces)
    Public Const VChoixGr_Selection_Fournisseur As Short = 5 ' known suppliers (C1FGFoConnus)
    Public Const VChoixGr_Tarif_Piece As Short = 6 ' equipment of a part (C1FGPiEquip)
    Public Const VChoixGr_Equipement_Piece As Short = 7 ' parts of a request (C1FGPDAM)
    Public Const VChoixGr_Piece_elem_tiers As Short = 12 ' parts of an element, pieces_elem (C1FGPieces)
    Public Const VChoixGr_Piece_Tiers As Short = 14 ' supplier catalogue (C1FGPieces)

    ' strTabVocab indexes (vocab columns: 0 nom_elem, 8 nom_famp, 9 nom_grfamp, 10 nom_ds, 15 nom_idpiece).
    Public Const VA_Pieces As Short = 15
    Public Const VA_Grille As Short = 9
    Public Const VA_GrFam As Short = 8
    Public Const VC_Pieces As Short = 15
    Public Const VC_DeviceName As Short = 0
    Public Const VC_DSNumIE As Short = 10

    ' DortaDor icon ids of the family-tree image list, as FrmDArboElem fills the same list (ico 6, 7, 8).
    Public Const ResIcoRGFamillevert As Short = 6
    Public Const ResIcoRGFamillerien As Short = 7
    Public Const ResIcoFaFamille As Short = 8

    ' FrmCBarres.iNatureDesCB: 0 parts, 1 equipment, 2 technicians.
    Public Enum NatureDesCB
        Piece = 0
        Equipement = 1
        Intervenant = 2
    End Enum
    ' FrmEditionLigne's kinds (vgTypeChoixG): each Case of PreChargement shows the group whose fields
    ' the same number's Case in CmdVa0_Click checks.
    Public Enum enumTypeCh
        avivassistant = 1 ' FraEdition0
        avibs = 2 ' FraEdition13
        avilots = 3 ' FraEdition3
        artrapide = 12 ' FraEdition1, the parts of an element (FrmChoixGrille case 12: quantity)
        tach = 5 ' FraEdition4
        tacheFollowTask = 6 ' FraEdition5
        tachInEvt = 7 ' FraEdition8
        act = 8 ' FraEdition6
        mailing = 9
        aff = 10 ' FraEdition7
        avipiece = 11 ' FraEdition10
        artid = 4 ' FraEdition1, the spare parts of a part (FrmChoixGrille case 4: priority)
        evt = 14
        travaux = 16 ' FraEdition9
        evtFollowTask = 17
    End Enum

    ' strTabVocab indexes of the element group and family (vocab nom_grfamel, nom_famel), as FrmChercheEquip reads them.
    Public Enum TVoc
        Famille = 5
        Groupe = 6
    End Enum

    ' DroitsTLBPieces position of the part requests right (FrmPrincipale enables CmdPiec4 from it).
    Public Const App1 As Short = 5
End Module
