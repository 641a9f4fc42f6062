''' <summary>
''' The ProgId names the class for COM clients that create it from this string.
''' </summary>
<System.Runtime.InteropServices.ProgId("ctlCB_AdStocks_NET.ctlCB_AdStocks")> _
Public Class ctlCB_AdStocks
#Region "Declaration de variables"

    'Structure utlisée pour composer une étiquette avec un texte au dessus et un autre en dessous

    Public Structure EtiquetteImp
        Dim TexteHaut As String
        Dim TexteBas As String
        Dim DessinCB As Image
        Dim RectangleTH As Rectangle
        Dim RectangleTB As Rectangle
        Dim RectangleImage As Rectangle
    End Structure

    Private strTexteACoder As String    'Chaine à coder
    Private strIDPiece As String        'Identifiant de l'objet
    Private strDesignPiece As String    'Désignation de l'objet
    Private strRefFab As String         'Reférence du fabriquant de l'objet
    Private strAdr As String            'Adresse de l'objet
    Private strChpLib As String         'Champ libre
    Private iVoirBarres As Short        'Position des codes barres. 0 = au milieu; 1 = dessus; 2 = au dessous
    Private iVoirTexteCB As Short       'Voir la cahine codifiée
    Private iVoirIdPiece As Short       'Voir identifiant de la pièce
    Private iVoirDesign As Short        'Voir Designation
    Private iVoirRefFab As Short        'Voir Réference Fabriquant
    Private iVoirAdr As Short           'Voir Adresse
    Private iVoirChpLibre As Short      'Voir Champ libre
    Private strTexteAuDessus As String  'Chaine mise au DESSUS de l'image des codes
    Private strTexteEnDessous As String  'Chaine mise an DESSOUS de l'image des codes
    Private NbLignesTexteEnDessous As Short 'Nombre de lignes du texte en dessous
    Private NbLignesTexteAuDessus As Short  'Nombre de lignes du texte en dessus
    Private HauteurObjet As Decimal     'Hauteur de l'objet
    Private HteurBarrespixels As Decimal    'Hauteur de l'image des barres à l'écran
    Private LargeurObjet As Decimal     'Largeur de l'objet
    Private iTypeCodification As Short  'Codage des donnés 0: 3 du 9 - autres code 128B 
    Private iQuietZone As Short         'Espace blanc de part et d'autre
    Private str_CB As String            'Image des barres à utiliser
    Private PasDeTexte As Boolean       'si AUCUN texte : On reste centre quelque soit
    Private bChaineCodifie As Boolean   'Si un itération sur CodageBarres a été faite

    Private vEtiqImpr As EtiquetteImp

    'ComposerImpr : 2 textes (haut et bas) image tj au milieu
    Private Event ComposerImpr()
    'Redessiner : Forcer le redessin
    Private Event Redessiner()
#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Defaults are set before the handlers are attached and before any property setter can
        ' run.
        UserControl_Initialize()
        ' Handlers are attached once per instance. Both events are private, so only Dessiner and
        ' ComposerImpression raise them.
        AddHandler ComposerImpr, AddressOf CompoEtiq
        AddHandler Redessiner, AddressOf Pic_ObjCBPaint
    End Sub

#Region "Propriétés"

    'Chaine de caractères à coder en image.
    Public WriteOnly Property ChaineACodifier() As String
        Set(ByVal Value As String)
            strTexteACoder = Value
            ' Marks the pattern as stale, so the next Dessiner or ComposerImpression codes the new
            ' text.
            bChaineCodifie = False
        End Set
    End Property

    'Les préférences spéciales sont gérées par des nombres correspondant à
    'une option sur une table :
    '   0 =>                Code 3 du 9
    '   autres (valeur par défaut 1) => Code 128B
    Public WriteOnly Property Codification() As Short
        Set(ByVal Value As Short)
            ' 0 selects Code 39 and any other value selects Code 128B. The change only shows once
            ' the text is coded again.
            iTypeCodification = Value
            bChaineCodifie = False
        End Set
    End Property

    'Signifie l'identifiant que l'on pourrait donner à l'objet : id_piece ou
    'n'importe quoi d'autre.
    Public WriteOnly Property Identifiant() As String
        Set(ByVal Value As String)
            strIDPiece = Value
        End Set
    End Property

    'La désignation de l'objet, si elle existe de cette manière.
    Public WriteOnly Property Designation() As String
        Set(ByVal Value As String)
            strDesignPiece = Value
        End Set
    End Property

    'La référence du fabricant, telle qu'elle est éventuellement
    'défini sur la patte de pied.
    Public WriteOnly Property ReferenceFab() As String
        Set(ByVal Value As String)
            strRefFab = Value
        End Set
    End Property

    'Signifie l'adresse à laquelle la pièce est repérée 
    'bloc.X.Y.Z par convention
    Public WriteOnly Property Adresse() As String
        Set(ByVal Value As String)
            strAdr = Value
        End Set
    End Property

    'Une chaine pouvant être utilisée pour joindre des renseignements
    'intéressant ou utiles.
    Public WriteOnly Property ChampLibre() As String
        Set(ByVal Value As String)
            strChpLib = Value
        End Set
    End Property

    'Voir où sont dessinés les codes barres.
    '   0 =>                milieu
    '   1 =>                dessus
    '   2 (valeur par défaut) => dessous
    Public WriteOnly Property VoirBarres() As Short
        Set(ByVal Value As Short)
            ' This is the slot of the bars among the same 1 to 7 slots used by the Voir
            ' properties. It decides which fields fall above and which fall below.
            iVoirBarres = Value
        End Set
    End Property

    'Voir le texte de la chaine CODIFIEE en dessous
    Public WriteOnly Property VoirTxtCodifie() As Short
        Set(ByVal Value As Short)
            ' The value is a slot number, not a flag: 0 hides the text, and 1 to 7 places it
            ' relative to iVoirBarres.
            iVoirTexteCB = Value
        End Set
    End Property

    'Voir le texte de l'IDENTIFIANT en dessous
    Public WriteOnly Property VoirIdentifiant() As Short
        Set(ByVal Value As Short)
            iVoirIdPiece = Value
        End Set
    End Property

    'Voir le texte de la designation en dessous
    Public WriteOnly Property VoirDesignation() As Short
        Set(ByVal Value As Short)
            iVoirDesign = Value
        End Set
    End Property

    'Voir le texte de la REFERENCE FABRIQUANT en dessous
    Public WriteOnly Property VoirRefFabriquant() As Short
        Set(ByVal Value As Short)
            iVoirRefFab = Value
        End Set
    End Property

    'Voir le texte de l'ADRESSE en dessous
    Public WriteOnly Property VoirAdresse() As Short
        Set(ByVal Value As Short)
            iVoirAdr = Value
        End Set
    End Property

    'Voir le texte du CHAMP LIBRE en dessous
    Public WriteOnly Property VoirChampLibre() As Short
        Set(ByVal Value As Short)
            iVoirChpLibre = Value

        End Set
    End Property

    'Haueur du code barres à l'impression
    Public WriteOnly Property HauteurBarre() As Decimal
        Set(ByVal Value As Decimal)
            'Value en mm => PIXELS ecran (dpiX)
            Using g As Graphics = CreateGraphics()
                HteurBarrespixels = Value * g.DpiX / 25.4
            End Using
        End Set
    End Property

    'Hauteur de l'étiquette à l'impression
    Public WriteOnly Property HauteurEtiquette() As Decimal
        Set(ByVal Value As Decimal)
            'Value en mm => PIXELS ecran (dpiY)
            Using g As Graphics = CreateGraphics()
                Height = Value * g.DpiY / 25.4
            End Using
            ' Height is an Integer, so the converted value is rounded to the nearest pixel before
            ' it is stored. For example, 30 mm at 96 dpi gives 113.39, stored as 113. The DPI
            ' comes from the control's screen graphics, not from a printer.
            HauteurObjet = Height
        End Set
    End Property

    'Longueur de l'étiquette à l'impression
    Public WriteOnly Property LargeurEtiquette() As Decimal
        Set(ByVal Value As Decimal)
            'Value en mm => PIXELS ecran (dpiX)
            Using g As Graphics = CreateGraphics()
                Width = Value * g.DpiX / 25.4
            End Using
            ' Width is rounded the same way. For example, 50 mm at 96 dpi gives 188.98, stored as
            ' 189.
            LargeurObjet = Width
        End Set
    End Property

    'Retourne l'image de l'objet
    Public ReadOnly Property ImageCB() As Image
        Get
            ' Returns the picture box's current Image reference, which is Nothing until an image
            ' is assigned.
            Return Pic_ObjCB.Image
        End Get
    End Property

    'Retourne l'étiquette composée
    Public ReadOnly Property EtiquetteImpr() As EtiquetteImp
        Get
            ' EtiquetteImp is a structure, so the caller gets a copy of its fields. DessinCB in
            ' that copy still refers to the same Image object.
            Return vEtiqImpr
        End Get
    End Property


#End Region

#Region "Méthodes Publiques"

    'Affichage/rafraichichement de l'image/objet
    Public Sub Dessiner()
        ' EtablirChaineCB runs first so that str_CB is current before the redraw event fires.
        EtablirChaineCB()
        Pic_ObjCB.Top = 0
        Pic_ObjCB.Left = 0
        Pic_ObjCB.Height = Height
        Pic_ObjCB.Width = Width

        ' RaiseEvent calls the handler attached in New synchronously, before Dessiner returns.
        RaiseEvent Redessiner()

    End Sub

    'Création de l'étiquette par la Classe.
    Public Sub ComposerImpression()
        EtablirChaineCB()
        ' Only the width is copied here; the picture keeps its previous height and position.
        Pic_ObjCB.Width = Width
        RaiseEvent ComposerImpr()

    End Sub

#End Region

#Region "Méthodes privées"
    'Etablir le codage de la chaine. bChaineCodifie est déclarée à False si un nouveau codage a été demandée
    'Son utilité est de ne pas refaire ce codage de chaine à chque redémarrage de dessin
    'Le code barres
    Private Sub EtablirChaineCB()
        ' str_CB is rebuilt only when bChaineCodifie is False, and only the ChaineACodifier and
        ' Codification setters clear it.
        If bChaineCodifie = False Then
            Dim iCompteur As Short, ikey As Integer
            str_CB = ""
            If iTypeCodification = 0 Then
                'Pour 3 du 9
                For iCompteur = 1 To Len(strTexteACoder)
                    ' Mid is 1-based, so the loop runs from 1 to Len. An empty or Nothing text
                    ' skips the loop and leaves only the start and stop patterns.
                    str_CB = str_CB & Codification_39(Asc(Mid(strTexteACoder, iCompteur, 1)))
                Next
                'Compléter début et fin
                str_CB = "1211212111" & str_CB & "1211212112"
            Else

                'Pour 128B
                'Codification
                For iCompteur = 1 To Len(strTexteACoder)
                    str_CB = str_CB & Codification_128B(Asc(Mid(strTexteACoder, iCompteur, 1)))
                Next
                ' Weighted Code 128 checksum. Start from 104, the Start B value, and add each
                ' character's value (code minus 32) times its position. For "AB": 104 + 33*1 +
                ' 34*2 = 205, and 205 Mod 103 = 102.
                ikey = 104
                For iCompteur = 1 To Len(strTexteACoder)
                    ikey = ikey + (Asc(Mid(strTexteACoder, iCompteur, 1)) - 32) * iCompteur
                Next
                ikey = ikey Mod 103

                ' The check value goes back through the table by adding 32, so values 95 to 102
                ' use entries 127 to 134; in the example 102 uses entry 134. The order is start,
                ' data, check, then the 7-width stop. An empty text gives check value 104 Mod 103
                ' = 1, coded through entry 33.
                str_CB = "211214" & str_CB & Codification_128B(ikey + 32) & "2331112"
            End If
            bChaineCodifie = True
        End If
    End Sub


    'Retourner le texte a coller en dessous. Le calcul de la place sera fait ensuite
    Private Function RetourneTexteInf() As String
        Dim iCompt2 As Short, iPosDebut As Short, strTexte As String = ""
        If iVoirBarres = 0 Then
            iPosDebut = 7
        Else
            ' Slots run from 1 to 7, and a field goes below when its slot is greater than
            ' iVoirBarres. With iVoirBarres = 2, slots 3 to 7 go below, slot 1 goes above, and a
            ' field on slot 2 is in neither text.
            iPosDebut = iVoirBarres + 1
        End If
        NbLignesTexteEnDessous = 0
        ' Within one slot, fields are appended in a fixed order: coded text, identifier,
        ' designation, maker reference, address, free field. A visibility value of 0 is never
        ' reached by the loop, so it hides the field.
        For iCompt2 = iPosDebut To 7
            If iVoirTexteCB = iCompt2 Then
                If strTexte = "" Then
                    strTexte = strTexteACoder
                Else : strTexte = strTexte & vbLf & strTexteACoder
                End If
                NbLignesTexteEnDessous = NbLignesTexteEnDessous + 1
            End If
            If iVoirIdPiece = iCompt2 Then
                If strTexte = "" Then
                    strTexte = strIDPiece
                Else : strTexte = strTexte & vbLf & strIDPiece
                End If
                NbLignesTexteEnDessous = NbLignesTexteEnDessous + 1
            End If

            If iVoirDesign = iCompt2 Then
                If strTexte = "" Then
                    strTexte = strDesignPiece
                Else : strTexte = strTexte & vbLf & strDesignPiece
                End If
                ' Designation adds 2 to the line count even though it appends a single
                ' vbLf-separated entry. Every shown field adds to the count even when its text is
                ' empty.
                NbLignesTexteEnDessous = NbLignesTexteEnDessous + 2
            End If
            If iVoirRefFab = iCompt2 Then
                If strTexte = "" Then
                    strTexte = strRefFab
                Else : strTexte = strTexte & vbLf & strRefFab
                End If
                NbLignesTexteEnDessous = NbLignesTexteEnDessous + 1
            End If
            If iVoirAdr = iCompt2 Then
                If strTexte = "" Then
                    strTexte = strAdr
                Else : strTexte = strTexte & vbLf & strAdr
                End If
                NbLignesTexteEnDessous = NbLignesTexteEnDessous + 1
            End If
            If iVoirChpLibre = iCompt2 Then
                If strTexte = "" Then
                    strTexte = strChpLib
                Else : strTexte = strTexte & vbLf & strChpLib

                End If
                NbLignesTexteEnDessous = NbLignesTexteEnDessous + 1
            End If
        Next iCompt2
        Return strTexte
    End Function

    'Retourner le texte a coller AU DESSUS. Le calcul de la place sera fait ensuite

    Private Function RetourneTexteSup() As String
        Dim iCompt2 As Short, iPosFin As Short, strTexte As String = ""
        If iVoirBarres = 0 Then
            iPosFin = 6
        Else
            ' A field goes above when its slot is below iVoirBarres. With iVoirBarres = 0, slots 1
            ' to 6 are taken here, while RetourneTexteInf takes slot 7.
            iPosFin = iVoirBarres - 1
        End If
        NbLignesTexteAuDessus = 0
        For iCompt2 = 1 To iPosFin
            If iVoirTexteCB = iCompt2 Then
                If strTexte = "" Then
                    strTexte = strTexteACoder
                Else : strTexte = strTexte & vbLf & strTexteACoder
                End If
                NbLignesTexteAuDessus = NbLignesTexteAuDessus + 1
            End If
            If iVoirIdPiece = iCompt2 Then
                If strTexte = "" Then
                    strTexte = strIDPiece
                Else : strTexte = strTexte & vbLf & strIDPiece
                End If
                NbLignesTexteAuDessus = NbLignesTexteAuDessus + 1
            End If

            If iVoirDesign = iCompt2 Then
                If strTexte = "" Then
                    strTexte = strDesignPiece
                Else : strTexte = strTexte & vbLf & strDesignPiece
                End If
                ' Same rule as below the bars: designation counts two lines, every other field
                ' one.
                NbLignesTexteAuDessus = NbLignesTexteAuDessus + 2
            End If
            If iVoirRefFab = iCompt2 Then
                If strTexte = "" Then
                    strTexte = strRefFab
                Else : strTexte = strTexte & vbLf & strRefFab
                End If
                NbLignesTexteAuDessus = NbLignesTexteAuDessus + 1
            End If
            If iVoirAdr = iCompt2 Then
                If strTexte = "" Then
                    strTexte = strAdr
                Else : strTexte = strTexte & vbLf & strAdr
                End If
                NbLignesTexteAuDessus = NbLignesTexteAuDessus + 1
            End If
            If iVoirChpLibre = iCompt2 Then
                If strTexte = "" Then
                    strTexte = strChpLib
                Else : strTexte = strTexte & vbLf & strChpLib
                End If
                NbLignesTexteAuDessus = NbLignesTexteAuDessus + 1
            End If
        Next iCompt2
        Return strTexte
    End Function


    'Retourne la chaine de chiffres pour codifier un caractère passé en paramètres
    Private Function Codification_39(ByVal iValue As Short) As String
        Dim strCodif As String
        Select Case iValue
            Case 32 '            ESPACE
                strCodif = "122111211"
            Case 36 '            $
                strCodif = "121212111"
            Case 37 '            %
                strCodif = "111212121"
            Case 42 '            *
                strCodif = "121121211"
            Case 43 '            +
                strCodif = "121112121"
            Case 45 '            -
                strCodif = "121111212"
            Case 46 '            .
                strCodif = "221111211"
            Case 47 '            /
                strCodif = "121211121"
            Case 48 '            0
                strCodif = "111221211"
            Case 49 '            1 
                strCodif = "211211112"
            Case 50 '            2 
                strCodif = "112211112"
            Case 51 '            3 
                strCodif = "212211111"
            Case 52 '            4 
                strCodif = "111221112"
            Case 53 '            5 
                strCodif = "211221111"
            Case 54 '            6 
                strCodif = "112221111"
            Case 55 '            7 
                strCodif = "111211212"
            Case 56 '            8 
                strCodif = "211211211"
            Case 57 '            9 
                strCodif = "112211211"
            Case 65 '            A
                strCodif = "211112112"
            Case 66 '            B 
                strCodif = "112112112"
            Case 67 '            C
                strCodif = "212112111"
            Case 68 '            D 
                strCodif = "111122112"
            Case 69 '            E 
                strCodif = "211122111"
            Case 70 '            F 
                strCodif = "112122111"
            Case 71 '            G
                strCodif = "111112212"
            Case 72 '            H 
                strCodif = "211112211"
            Case 73 '            I
                strCodif = "112112211"
            Case 74 '            J 
                strCodif = "111122211"
            Case 75 '            K
                strCodif = "211111122"
            Case 76 '            L
                strCodif = "112111122"
            Case 77 '            M 
                strCodif = "212111121"
            Case 78 '            N 
                strCodif = "111121122"
            Case 79 '            O 
                strCodif = "211121121"
            Case 80 '            P 
                strCodif = "112121121"
            Case 81 '            Q 
                strCodif = "111111222"
            Case 82 '            R 
                strCodif = "211111221"
            Case 83 '            S 
                strCodif = "112111221"
            Case 84 '            T
                strCodif = "111121221"
            Case 85 '            U 
                strCodif = "221111112"
            Case 86 '            V 
                strCodif = "122111112"
            Case 87 '            W 
                strCodif = "222111111"
            Case 88 '            X
                strCodif = "121121112"
            Case 89 '            Y 
                strCodif = "221121111"
            Case 90 '            Z 
                strCodif = "122121111"
            ' Any character with no case of its own, lowercase letters included, is coded with
            ' this pattern.
            Case Else
                strCodif = "122111211"
        End Select
        ' The trailing 1 is the narrow gap between characters. Each table entry is nine widths,
        ' where 1 is narrow and 2 is wide.
        strCodif = strCodif & "1"
        Return strCodif
    End Function

    'Retourne la chaine de chiffres pour codifier un caractère passé en paramètres
    Private Function Codification_128B(ByVal iValue As Short) As String
        Dim strCodif As String = ""
        'Rechercher la bonne chaine de caractères.
        If iValue < 65 Then
            ' Each entry is six bar and space widths adding up to 11 modules. A value with no
            ' case, such as a control character or a code above 138, returns an empty string and
            ' adds no bars, but it still enters the checksum sum.
            Select Case iValue
                Case 32 '            Espace
                    strCodif = "212222"
                Case 33 '            !
                    strCodif = "222122"
                Case 34 '            "
                    strCodif = "222221"
                Case 35 '            #
                    strCodif = "121223"
                Case 36 '            $
                    strCodif = "121322"
                Case 37 '            %
                    strCodif = "131222"
                Case 38 '            &
                    strCodif = "122213"
                Case 39 '            '
                    strCodif = "122312"
                Case 40 '            (
                    strCodif = "132212"
                Case 41 '            )
                    strCodif = "221213"
                Case 42 '            *
                    strCodif = "221312"
                Case 43 '            +
                    strCodif = "231212"
                Case 44 '            ,
                    strCodif = "112232"
                Case 45 '            -
                    strCodif = "122132"
                Case 46 '            .
                    strCodif = "122231"
                Case 47 '            /
                    strCodif = "113222"
                Case 48 '            0
                    strCodif = "123122"
                Case 49 '            1 
                    strCodif = "123221"
                Case 50 '            2 
                    strCodif = "223211"
                Case 51 '            3 
                    strCodif = "221132"
                Case 52 '            4 
                    strCodif = "221231"
                Case 53 '            5 
                    strCodif = "213212"
                Case 54 '            6 
                    strCodif = "223112"
                Case 55 '            7 
                    strCodif = "312131"
                Case 56 '            8 
                    strCodif = "311222"
                Case 57 '            9 
                    strCodif = "321122"
                Case 58 '            :
                    strCodif = "321221"
                Case 59 '            ;
                    strCodif = "312212"
                Case 60 '            <
                    strCodif = "322112"
                Case 61 '            =
                    strCodif = "322211"
                Case 62 '            >
                    strCodif = "212123"
                Case 63 '            ?
                    strCodif = "212321"
                Case 64 '            @
                    strCodif = "232121"
            End Select
        Else
            'Supérieur ou égal à 65
            Select Case iValue
                Case 65 '            A
                    strCodif = "111323"
                Case 66 '            B 
                    strCodif = "131123"
                Case 67 '            C
                    strCodif = "131321"
                Case 68 '            D 
                    strCodif = "112313"
                Case 69 '            E 
                    strCodif = "132113"
                Case 70 '            F 
                    strCodif = "132311"
                Case 71 '            G
                    strCodif = "211313"
                Case 72 '            H 
                    strCodif = "231113"
                Case 73 '            I
                    strCodif = "231311"
                Case 74 '            J 
                    strCodif = "112133"
                Case 75 '            K
                    strCodif = "112331"
                Case 76 '            L
                    strCodif = "132131"
                Case 77 '            M 
                    strCodif = "113123"
                Case 78 '            N 
                    strCodif = "113321"
                Case 79 '            O 
                    strCodif = "133121"
                Case 80 '            P 
                    strCodif = "313121"
                Case 81 '            Q 
                    strCodif = "211331"
                Case 82 '            R 
                    strCodif = "231131"
                Case 83 '            S 
                    strCodif = "213113"
                Case 84 '            T
                    strCodif = "213311"
                Case 85 '            U 
                    strCodif = "213131"
                Case 86 '            V 
                    strCodif = "311123"
                Case 87 '            W 
                    strCodif = "311321"
                Case 88 '            X
                    strCodif = "331121"
                Case 89 '            Y 
                    strCodif = "312113"
                Case 90 '            Z 
                    strCodif = "312311"
                Case 91 '            [
                    strCodif = "332111"
                Case 92 '            \
                    strCodif = "314111"
                Case 93 '            ]
                    strCodif = "221411"
                Case 94 '            ^
                    strCodif = "431111"
                Case 95 '            _
                    strCodif = "111224"
                Case 96 '            '
                    strCodif = "111422"
                Case 97 '            a
                    strCodif = "121124"
                Case 98 '            b
                    strCodif = "121421"
                Case 99 '            c
                    strCodif = "141122"
                Case 100 '           d
                    strCodif = "141221"
                Case 101 '           e
                    strCodif = "112214"
                Case 102 '           f
                    strCodif = "112412"
                Case 103 '           g
                    strCodif = "122114"
                Case 104 '           h
                    strCodif = "122411"
                Case 105 '           i
                    strCodif = "142112"
                Case 106 '           j
                    strCodif = "142211"
                Case 107 '           k
                    strCodif = "241211"
                Case 108 '           l
                    strCodif = "221114"
                Case 109 '           m
                    strCodif = "413111"
                Case 110 '           n
                    strCodif = "241112"
                Case 111 '           o
                    strCodif = "134111"
                Case 112 '           p
                    strCodif = "111242"
                Case 113 '           q
                    strCodif = "121142"
                Case 114 '           r
                    strCodif = "121241"
                Case 115 '           s
                    strCodif = "114212"
                Case 116 '           t
                    strCodif = "124112"
                Case 117 '           u
                    strCodif = "124211"
                Case 118 '           v
                    strCodif = "411212"
                Case 119 '           w
                    strCodif = "421112"
                Case 120 '           x
                    strCodif = "421211"
                Case 121 '           y
                    strCodif = "212141"
                Case 122 '           z
                    strCodif = "214121"
                Case 123 '           {
                    strCodif = "412121"
                Case 124 '           |
                    strCodif = "111143"
                Case 125 '           }
                    strCodif = "111341"
                Case 126 '           ~
                    strCodif = "131141"
                Case 127 '           *
                    strCodif = "114113"
                Case 128 '           *
                    strCodif = "114311"
                Case 129 '           *
                    strCodif = "411113"
                Case 130 '           *
                    strCodif = "411311"
                Case 131 '           *
                    strCodif = "113141"
                Case 132 '           *
                    strCodif = "114131"
                Case 133 '           *
                    strCodif = "311141"
                Case 134 '           *
                    strCodif = "411131"
                Case 135 '           *
                    strCodif = "211412"
                Case 136 '           *
                    strCodif = "211214"
                Case 137 '           *
                    strCodif = "211232"
                ' Entry 138 holds the same 7-width stop pattern that is appended literally at the
                ' end of str_CB.
                Case 138 '           Stop
                    strCodif = "2331112"
            End Select
        End If
        Return strCodif
    End Function

    'Image des barres : str_CB donne les largeurs (en modules) des barres et des espaces, alternés à partir d'une barre,
    'entre deux zones blanches de iQuietZone modules.
    Private Function DessinBarres(ByVal Largeur As Integer, ByVal Hauteur As Integer) As Bitmap
        Dim Img As New Bitmap(Math.Max(Largeur, 1), Math.Max(Hauteur, 1))
        Dim i As Integer, NbModules As Integer = 2 * iQuietZone, x As Single
        For i = 1 To Len(str_CB)
            NbModules = NbModules + Val(Mid(str_CB, i, 1))
        Next
        Dim LargModule As Single = Img.Width / NbModules
        Using g As Graphics = Graphics.FromImage(Img)
            g.Clear(Color.White)
            x = iQuietZone * LargModule
            For i = 1 To Len(str_CB)
                If i Mod 2 = 1 Then g.FillRectangle(Brushes.Black, x, 0!, CSng(Val(Mid(str_CB, i, 1)) * LargModule), CSng(Img.Height))
                x = x + Val(Mid(str_CB, i, 1)) * LargModule
            Next
        End Using
        Return Img
    End Function

    'Composition de l'étiquette (ComposerImpr) : texte du dessus, barres, texte du dessous ; la hauteur laissée par les
    'barres est partagée entre les deux textes selon leur nombre de lignes. Sans texte, les barres prennent tout.
    Private Sub CompoEtiq()
        Dim HautBarres, HautTexte As Integer
        vEtiqImpr.TexteHaut = RetourneTexteSup()
        vEtiqImpr.TexteBas = RetourneTexteInf()
        PasDeTexte = (NbLignesTexteAuDessus + NbLignesTexteEnDessous = 0)
        If PasDeTexte Then
            HautBarres = Height
        Else
            HautBarres = Math.Min(CInt(HteurBarrespixels), Height)
            HautTexte = (Height - HautBarres) * NbLignesTexteAuDessus \ (NbLignesTexteAuDessus + NbLignesTexteEnDessous)
        End If
        vEtiqImpr.RectangleTH = New Rectangle(0, 0, Width, HautTexte)
        vEtiqImpr.RectangleImage = New Rectangle(0, HautTexte, Width, HautBarres)
        vEtiqImpr.RectangleTB = New Rectangle(0, HautTexte + HautBarres, Width, Height - HautTexte - HautBarres)
        vEtiqImpr.DessinCB = DessinBarres(Width, HautBarres)
    End Sub

    'Affichage (Redessiner) : l'étiquette composée est dessinée dans Pic_ObjCB.
    Private Sub Pic_ObjCBPaint()
        CompoEtiq()
        Dim Img As New Bitmap(Math.Max(Pic_ObjCB.Width, 1), Math.Max(Pic_ObjCB.Height, 1))
        Dim Centre As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
        Using g As Graphics = Graphics.FromImage(Img)
            g.Clear(Color.White)
            g.DrawString(vEtiqImpr.TexteHaut, Font, Brushes.Black, vEtiqImpr.RectangleTH, Centre)
            g.DrawImage(vEtiqImpr.DessinCB, vEtiqImpr.RectangleImage)
            g.DrawString(vEtiqImpr.TexteBas, Font, Brushes.Black, vEtiqImpr.RectangleTB, Centre)
        End Using
        Pic_ObjCB.Image = Img
    End Sub

    'Initialisations des propriétés de l'objet
    Private Sub UserControl_Initialize()
        ' With these defaults the bars sit on slot 2 and the coded text on slot 1, so "AdStocks"
        ' is printed above the bars in Code 128B.
        iVoirBarres = 2                         'Position des codes barres. 0 = au milieu; 1 = dessus; 2 = au dessous
        strTexteACoder = "AdStocks"             'Chaine à coder
        iVoirTexteCB = 1                        'Voir la chaine codifiée
        strIDPiece = ""                         'Identifiant de l'objet
        ' 0 leaves a field out, because the text loops start at slot 1.
        iVoirIdPiece = 0               'Voir identifiant de la pièce
        strDesignPiece = ""                     'Désignation de l'objet
        iVoirDesign = 0                'Voir Designation
        strRefFab = ""                          'Reférence du fabriquant de l'objet
        iVoirRefFab = 0                'Voir Réference Fabriquant
        strAdr = ""                             'Adresse de l'objet
        iVoirAdr = 0                   'Voir Adresse
        strChpLib = ""                          'Champ libre
        iVoirChpLibre = 0              'Voir Champ libre
        HauteurObjet = 100                      'Hauteur de l'objet
        HteurBarrespixels = 50                  'Hauteur de l'image des barres à l'écran
        iQuietZone = 10
        iTypeCodification = 1                   'Codage des donnés 0: 3 du 9 - autres code 128B 
        bChaineCodifie = False                  'chaine pas codifiée
    End Sub

#End Region

End Class
