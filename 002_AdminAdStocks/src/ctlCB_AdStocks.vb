<System.Runtime.InteropServices.ProgId("ctlCB_AdStocks_NET.ctlCB_AdStocks")> Partial Public Class ctlCB_AdStocks
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Holds the text turned into bars and also printed as the coded-text field; setting it through
    ''' ChaineACodifier clears bChaineCodifie so the next Dessiner rebuilds str_CB.
    ''' </summary>
    Dim strTexteACoder As String
    ''' <summary>
    ''' Printed field values, stored as given by their setters and used only when RetourneTexteSup
    ''' and RetourneTexteInf join them into the captions.
    ''' </summary>
    Dim strIDPiece As String
    Dim strDesignPiece As String
    Dim strRefFab As String
    Dim strAdr As String
    Dim strChpLib As String
    ''' <summary>
    ''' Line positions for each printed item. 0 hides a field; fields numbered below iVoirBarres go
    ''' above the bars, those numbered above it go below.
    ''' </summary>
    Dim iVoirBarres As Short
    ''' <summary>
    ''' These use the same position scheme as iVoirBarres. With bars at a position from 1 to 7, only
    ''' positions 1 to 7 are scanned, so a field above 7 does not print, and a field at the bars'
    ''' own position falls in neither range and does not print either; e.g. bars at 3 put positions
    ''' 1 and 2 above and 4 to 7 below.
    ''' </summary>
    Dim iVoirTexteCB As Short
    Dim iVoirIdPiece As Short
    Dim iVoirDesign As Short
    Dim iVoirRefFab As Short
    Dim iVoirAdr As Short
    Dim iVoirChpLibre As Short
    Dim strTexteAuDessus As String
    Dim strTexteEnDessous As String
    ''' <summary>
    ''' Line count of the lower caption, recomputed by RetourneTexteInf on each call.
    ''' </summary>
    Dim NbLignesTexteEnDessous As Short
    ''' <summary>
    ''' Line count of the upper caption, recomputed by RetourneTexteSup on each call; the paint
    ''' routine reads it to place the top of the bars.
    ''' </summary>
    Dim NbLignesTexteAuDessus As Short
    ''' <summary>
    ''' Control height in pixels, as read back after HauteurEtiquette sets Height; starts at 100.
    ''' </summary>
    Dim HauteurObjet As Single
    ''' <summary>
    ''' Bar height in pixels. The paint routine uses it as the height of every bar and adds it to y
    ''' before drawing the lower caption.
    ''' </summary>
    Dim HteurBarrespixels As Single
    ''' <summary>
    ''' Control width in pixels, as read back after LargeurEtiquette sets Width.
    ''' </summary>
    Dim LargeurObjet As Single
    ''' <summary>
    ''' Symbology selector read by Dessiner.
    ''' </summary>
    Dim iTypeCodification As Short
    ''' <summary>
    ''' Concatenated element widths built by Dessiner, one digit per bar or space, with bars at odd
    ''' indexes; kept between calls while bChaineCodifie is True.
    ''' </summary>
    Dim str_CB As String
    ''' <summary>
    ''' Blank margin in pixels on each side of the bars; the caption rectangles use the same margin.
    ''' Only UserControl_Initialize sets it.
    ''' </summary>
    Dim iQuietZone As Short
    Dim PasDeTexte As Boolean
    ''' <summary>
    ''' Cache flag for str_CB. Only the text and symbology setters clear it; the field, position and
    ''' size setters leave it set because they do not alter the bar pattern.
    ''' </summary>
    Dim bChaineCodifie As Boolean

    ''' <summary>
    ''' Dessiner raises this private event and New attaches Pic_ObjCBPaint to it, so raising it runs
    ''' the paint routine before Dessiner returns.
    ''' </summary>
    Private Delegate Sub RedessinerEventHandler()
    Private Event Redessiner As RedessinerEventHandler

    ''' <summary>
    ''' None of the setters redraw. After changing any value the caller must call Dessiner for
    ''' ImageCB to show it.
    ''' </summary>
    Public WriteOnly Property ChaineACodifier() As String
        Set(ByVal Value As String)
            strTexteACoder = Value
            bChaineCodifie = False
        End Set
    End Property

    ''' <summary>
    ''' There is no range check, so values such as 2 or -1 also give Code 128B.
    ''' </summary>
    Public WriteOnly Property Codification() As Short
        Set(ByVal Value As Short)
            ' 0 selects Code 39; every other value selects Code 128B.
            iTypeCodification = Value
            bChaineCodifie = False
        End Set
    End Property


    ''' <summary>
    ''' Stored only; it prints when VoirIdentifiant gives it a position in a caption's range.
    ''' </summary>
    Public WriteOnly Property Identifiant() As String
        Set(ByVal Value As String)
            strIDPiece = Value
        End Set
    End Property
    Public WriteOnly Property Designation() As String
        Set(ByVal Value As String)
            strDesignPiece = Value
        End Set
    End Property

    Public WriteOnly Property ReferenceFab() As String
        Set(ByVal Value As String)
            strRefFab = Value
        End Set
    End Property

    Public WriteOnly Property Adresse() As String
        Set(ByVal Value As String)
            strAdr = Value
        End Set
    End Property

    Public WriteOnly Property ChampLibre() As String
        Set(ByVal Value As String)
            strChpLib = Value
        End Set
    End Property
    ''' <summary>
    ''' Zero or below keeps the paint routine from drawing bars. Zero also changes how captions
    ''' split: positions 1 to 6 go above and 7 below.
    ''' </summary>
    Public WriteOnly Property VoirBarres() As Short
        Set(ByVal Value As Short)
            iVoirBarres = Value
        End Set
    End Property
    ''' <summary>
    ''' Position of the coded text, printed as the raw string in strTexteACoder and not as the
    ''' pattern digits.
    ''' </summary>
    Public WriteOnly Property VoirTxtCodifie() As Short
        Set(ByVal Value As Short)
            iVoirTexteCB = Value
        End Set
    End Property
    Public WriteOnly Property VoirIdentifiant() As Short
        Set(ByVal Value As Short)
            iVoirIdPiece = Value
        End Set
    End Property
    Public WriteOnly Property VoirDesignation() As Short
        Set(ByVal Value As Short)
            iVoirDesign = Value
        End Set
    End Property
    Public WriteOnly Property VoirRefFabriquant() As Short
        Set(ByVal Value As Short)
            iVoirRefFab = Value
        End Set
    End Property
    Public WriteOnly Property VoirAdresse() As Short
        Set(ByVal Value As Short)
            iVoirAdr = Value
        End Set
    End Property
    Public WriteOnly Property VoirChampLibre() As Short
        Set(ByVal Value As Short)
            iVoirChpLibre = Value
        End Set
    End Property
    ''' <summary>
    ''' Only the converted pixel value is kept; the millimetre value is not stored.
    ''' </summary>
    Public WriteOnly Property HauteurBarre() As Single
        Set(ByVal Value As Single)
            ' Value is in millimetres, 25.4 per inch; e.g. 15 mm at 96 dpi is about 56.7 pixels.
            Using g As System.Drawing.Graphics = Me.CreateGraphics()
                HteurBarrespixels = Value * g.DpiX / 25.4
            End Using
        End Set
    End Property

    Public WriteOnly Property HauteurEtiquette() As Single
        Set(ByVal Value As Single)
            ' Height is an integer, so HauteurObjet keeps the rounded value read back, e.g. 30 mm
            ' at 96 dpi is 113.39 and stores 113.
            Using g As System.Drawing.Graphics = Me.CreateGraphics()
                Me.Height = Value * g.DpiY / 25.4
            End Using
            HauteurObjet = Me.Height
        End Set
    End Property
    ''' <summary>
    ''' Width is an integer, e.g. 50 mm at 96 dpi gives 188.98 and stores 189. That width later sets
    ''' the bitmap width and so the module size.
    ''' </summary>
    Public WriteOnly Property LargeurEtiquette() As Single
        Set(ByVal Value As Single)
            Using g As System.Drawing.Graphics = Me.CreateGraphics()
                Me.Width = Value * g.DpiX / 25.4
            End Using
            LargeurObjet = Me.Width
        End Set
    End Property
    ''' <summary>
    ''' Returns the bitmap from the latest Dessiner call. Values set after that call show only once
    ''' Dessiner runs again.
    ''' </summary>
    Public ReadOnly Property ImageCB() As System.Drawing.Image
        Get
            ImageCB = Pic_ObjCB.Image
        End Get
    End Property

    ''' <summary>
    ''' Builds the bar pattern once per text, then sizes the picture box and raises Redessiner. Each
    ''' digit in str_CB is the width in modules of one element, bars and spaces alternating.
    ''' </summary>
    Public Sub Dessiner()
        Dim i, j As Short
        Dim SommeOfEtiq As Integer
        Dim l, k As Short

        ' Rebuilds only when the cache flag is False, so calling Dessiner again after a size
        ' change reuses str_CB and only repaints.
        If bChaineCodifie = False Then
            ' Cleared before appending; otherwise a rebuilt pattern would be added onto the
            ' previous one.
            str_CB = ""
            Select Case iTypeCodification
                Case 0
                    ' Each character is looked up by its Asc code; this symbology adds no check
                    ' character here.
                    l = Len(strTexteACoder)
                    ' Example for "A": Asc gives 65, whose entry "211112112" plus the gap "1" sums
                    ' to 13 modules, so the full symbol is start 13 + 13 + stop 14 = 40 modules.
                    For i = 1 To l
                        str_CB = str_CB & Me.Codification_39(Asc(Mid(strTexteACoder, i, 1)))
                    Next i
                    ' Both ends use the pattern of Case 42, the Code 39 start/stop character, with
                    ' the inter-character gap.
                    str_CB = "1211212111" & str_CB & "1211212112"
                Case Else
                    ' Each character's Asc code is used directly as a table key, because the table
                    ' expects the Code 128 value plus 32; e.g. "A" (65) is value 33 and gives
                    ' "111323". Characters without a key add no bars.
                    l = Len(strTexteACoder)
                    For i = 1 To l
                        str_CB = str_CB & Me.Codification_128B(Asc(Mid(strTexteACoder, i, 1)))
                    Next i
                    ' Code 128 checksum: start value 104 plus each character value (code minus 32)
                    ' times its position, modulo 103. Example "AB": 104 + 33×1 + 34×2 = 205, and
                    ' 205 mod 103 = 102.
                    SommeOfEtiq = 104
                    k = Len(strTexteACoder)
                    For j = 1 To k
                        ' Asc minus 32 is the same Code 128 value whose pattern was appended
                        ' above, weighted by its 1-based position j.
                        SommeOfEtiq = SommeOfEtiq + ((Asc(Mid(strTexteACoder, j, 1)) - 32) * j)
                    Next j
                    ' For printable input the remainder is 0 to 102, so the key passed below falls
                    ' in 32 to 134, and each of those has an entry.
                    SommeOfEtiq = SommeOfEtiq Mod 103
                    ' Adding 32 turns the check value back into a table key, e.g. 102 becomes 134.
                    ' The start pattern equals entry 136 (value 104) and the stop equals entry
                    ' 138.
                    str_CB = "211214" & str_CB & Me.Codification_128B(SommeOfEtiq + 32) & "2331112"
            End Select
            ' The pattern stays current until ChaineACodifier or Codification clears the flag.
            bChaineCodifie = True
        End If

        ' The picture box is stretched over the whole control each time, so the paint routine's
        ' bitmap takes the size last given by HauteurEtiquette and LargeurEtiquette.
        Pic_ObjCB.Top = 0
        Pic_ObjCB.Left = 0
        Pic_ObjCB.Height = Me.Height
        Pic_ObjCB.Width = Me.Width

        ' Redessiner has a subscriber only once New has attached Pic_ObjCBPaint.
        RaiseEvent Redessiner()
    End Sub

    ''' <summary>
    ''' Joins with line feeds the fields positioned after the bars, up to position 7, and counts
    ''' their lines in NbLignesTexteEnDessous. With bars hidden it takes position 7 alone.
    ''' </summary>
    Private Function RetourneTexteInf() As String
        Dim i, j As Short
        RetourneTexteInf = ""
        If iVoirBarres = 0 Then
            j = 7
        Else
            j = iVoirBarres + 1
        End If
        ' The count is reset on every call, so repeated paints do not accumulate lines.
        NbLignesTexteEnDessous = 0
        ' Fields sharing one position come out in fixed order: coded text, identifier,
        ' designation, reference, address, free field.
        For i = j To 7
            If iVoirTexteCB = i Then
                ' An empty result is replaced, not extended, so an empty leading field leaves no
                ' blank line but still adds to the line count.
                If RetourneTexteInf = "" Then
                    RetourneTexteInf = strTexteACoder
                Else
                    RetourneTexteInf = RetourneTexteInf & vbLf & strTexteACoder
                End If
                NbLignesTexteEnDessous = NbLignesTexteEnDessous + 1
            End If
            If iVoirIdPiece = i Then
                If RetourneTexteInf = "" Then
                    RetourneTexteInf = strIDPiece
                Else
                    RetourneTexteInf = RetourneTexteInf & vbLf & strIDPiece
                End If
                NbLignesTexteEnDessous = NbLignesTexteEnDessous + 1
            End If
            If iVoirDesign = i Then
                If RetourneTexteInf = "" Then
                    RetourneTexteInf = strDesignPiece
                Else
                    RetourneTexteInf = RetourneTexteInf & vbLf & strDesignPiece
                End If
                ' The designation counts as two lines in the total; every other field counts one.
                NbLignesTexteEnDessous = NbLignesTexteEnDessous + 2
            End If
            If iVoirRefFab = i Then
                If RetourneTexteInf = "" Then
                    RetourneTexteInf = strRefFab
                Else
                    RetourneTexteInf = RetourneTexteInf & vbLf & strRefFab
                End If
                NbLignesTexteEnDessous = NbLignesTexteEnDessous + 1
            End If
            If iVoirAdr = i Then
                If RetourneTexteInf = "" Then
                    RetourneTexteInf = strAdr
                Else
                    RetourneTexteInf = RetourneTexteInf & vbLf & strAdr
                End If
                NbLignesTexteEnDessous = NbLignesTexteEnDessous + 1
            End If
            If iVoirChpLibre = i Then
                If RetourneTexteInf = "" Then
                    RetourneTexteInf = strChpLib
                Else
                    RetourneTexteInf = RetourneTexteInf & vbLf & strChpLib
                End If
                NbLignesTexteEnDessous = NbLignesTexteEnDessous + 1
            End If
        Next i
    End Function

    ''' <summary>
    ''' Collects fields positioned before the bars into the caption above, counted in
    ''' NbLignesTexteAuDessus. With bars hidden it scans 1 to 6, and RetourneTexteInf takes 7.
    ''' </summary>
    Private Function RetourneTexteSup() As String
        Dim i, j As Short
        RetourneTexteSup = ""
        If iVoirBarres = 0 Then
            j = 6
        Else
            ' Bars at position 1 give j = 0 and an empty loop, so no text goes above.
            j = iVoirBarres - 1
        End If
        ' Reset on every call; the paint routine multiplies this count by the font height to find
        ' where the bars start.
        NbLignesTexteAuDessus = 0
        ' Example with bars at 4, designation at 1 and identifier at 3: the result is the
        ' designation, a line feed, then the identifier, with a count of 3, so the bars start
        ' three font heights down although only two strings were joined.
        For i = 1 To j
            If iVoirTexteCB = i Then
                If RetourneTexteSup = "" Then
                    RetourneTexteSup = strTexteACoder
                Else
                    RetourneTexteSup = RetourneTexteSup & vbLf & strTexteACoder
                End If
                NbLignesTexteAuDessus = NbLignesTexteAuDessus + 1
            End If
            If iVoirIdPiece = i Then
                If RetourneTexteSup = "" Then
                    RetourneTexteSup = strIDPiece
                Else
                    RetourneTexteSup = RetourneTexteSup & vbLf & strIDPiece
                End If
                NbLignesTexteAuDessus = NbLignesTexteAuDessus + 1
            End If
            If iVoirDesign = i Then
                If RetourneTexteSup = "" Then
                    RetourneTexteSup = strDesignPiece
                Else
                    RetourneTexteSup = RetourneTexteSup & vbLf & strDesignPiece
                End If
                NbLignesTexteAuDessus = NbLignesTexteAuDessus + 2
            End If
            If iVoirRefFab = i Then
                If RetourneTexteSup = "" Then
                    RetourneTexteSup = strRefFab
                Else
                    RetourneTexteSup = RetourneTexteSup & vbLf & strRefFab
                End If
                NbLignesTexteAuDessus = NbLignesTexteAuDessus + 1
            End If
            If iVoirAdr = i Then
                If RetourneTexteSup = "" Then
                    RetourneTexteSup = strAdr
                Else
                    RetourneTexteSup = RetourneTexteSup & vbLf & strAdr
                End If
                NbLignesTexteAuDessus = NbLignesTexteAuDessus + 1
            End If
            If iVoirChpLibre = i Then
                If RetourneTexteSup = "" Then
                    RetourneTexteSup = strChpLib
                Else
                    RetourneTexteSup = RetourneTexteSup & vbLf & strChpLib
                End If
                NbLignesTexteAuDessus = NbLignesTexteAuDessus + 1
            End If

        Next i
    End Function

    ''' <summary>
    ''' Returns nine widths for one character (1 narrow, 2 wide) plus a trailing 1 for the gap
    ''' between characters. Only space, digits, upper-case letters and $ % * + - . / have entries;
    ''' anything else, lower case included, gets the space pattern.
    ''' </summary>
    Private Function Codification_39(ByVal iValue As Short) As String

        Dim sMotif As String

        ' The key is the character's Asc code, e.g. "0" is 48.
        Select Case iValue
            Case 32
                sMotif = "122111211"
            Case 36
                sMotif = "121212111"
            Case 37
                sMotif = "111212121"
            Case 42
                sMotif = "121121211"
            Case 43
                sMotif = "121112121"
            Case 45
                sMotif = "121111212"
            Case 46
                sMotif = "221111211"
            Case 47
                sMotif = "121211121"
            Case 48
                sMotif = "111221211"
            Case 49
                sMotif = "211211112"
            Case 50
                sMotif = "112211112"
            Case 51
                sMotif = "212211111"
            Case 52
                sMotif = "111221112"
            Case 53
                sMotif = "211221111"
            Case 54
                sMotif = "112221111"
            Case 55
                sMotif = "111211212"
            Case 56
                sMotif = "211211211"
            Case 57
                sMotif = "112211211"
            Case 65
                sMotif = "211112112"
            Case 66
                sMotif = "112112112"
            Case 67
                sMotif = "212112111"
            Case 68
                sMotif = "111122112"
            Case 69
                sMotif = "211122111"
            Case 70
                sMotif = "112122111"
            Case 71
                sMotif = "111112212"
            Case 72
                sMotif = "211112211"
            Case 73
                sMotif = "112112211"
            Case 74
                sMotif = "111122211"
            Case 75
                sMotif = "211111122"
            Case 76
                sMotif = "112111122"
            Case 77
                sMotif = "212111121"
            Case 78
                sMotif = "111121122"
            Case 79
                sMotif = "211121121"
            Case 80
                sMotif = "112121121"
            Case 81
                sMotif = "111111222"
            Case 82
                sMotif = "211111221"
            Case 83
                sMotif = "112111221"
            Case 84
                sMotif = "111121221"
            Case 85
                sMotif = "221111112"
            Case 86
                sMotif = "122111112"
            Case 87
                sMotif = "222111111"
            Case 88
                sMotif = "121121112"
            Case 89
                sMotif = "221121111"
            Case 90
                sMotif = "122121111"
            Case Else
                sMotif = "122111211"
        End Select
        ' Every result has ten digits, an even count, so the next character starts again on an odd
        ' index and its first element is drawn as a bar. A character with three wide and six
        ' narrow elements totals 12 + 1 = 13 modules.
        Codification_39 = sMotif & "1"

    End Function

    ''' <summary>
    ''' Takes a Code 128 value plus 32 and returns its six widths; key 138 returns the seven-element
    ''' stop. Keys outside 32 to 138 return an empty string, adding no bars while still weighing in
    ''' the checksum.
    ''' </summary>
    Private Function Codification_128B(ByVal iValue As Short) As String

        ' This default is returned when no inner Case matches, including keys below 32.
        Codification_128B = ""

        Select Case iValue
            ' The split at 65 only groups the cases; keys below 32 enter this branch and match
            ' nothing.
            Case Is < 65

                Select Case iValue
                    Case 32
                        ' Each six-digit entry sums to 11 modules, e.g. "212222" is 2+1+2+2+2+2.
                        ' The even digit count keeps bars at odd indexes in str_CB.
                        Codification_128B = "212222"
                    Case 33
                        Codification_128B = "222122"
                    Case 34
                        Codification_128B = "222221"
                    Case 35
                        Codification_128B = "121223"
                    Case 36
                        Codification_128B = "121322"
                    Case 37
                        Codification_128B = "131222"
                    Case 38
                        Codification_128B = "122213"
                    Case 39
                        Codification_128B = "122312"
                    Case 40
                        Codification_128B = "132212"
                    Case 41
                        Codification_128B = "221213"
                    Case 42
                        Codification_128B = "221312"
                    Case 43
                        Codification_128B = "231212"
                    Case 44
                        Codification_128B = "112232"
                    Case 45
                        Codification_128B = "122132"
                    Case 46
                        Codification_128B = "122231"
                    Case 47
                        Codification_128B = "113222"
                    Case 48
                        Codification_128B = "123122"
                    Case 49
                        Codification_128B = "123221"
                    Case 50
                        Codification_128B = "223211"
                    Case 51
                        Codification_128B = "221132"
                    Case 52
                        Codification_128B = "221231"
                    Case 53
                        Codification_128B = "213212"
                    Case 54
                        Codification_128B = "223112"
                    Case 55
                        Codification_128B = "312131"
                    Case 56
                        Codification_128B = "311222"
                    Case 57
                        Codification_128B = "321122"
                    Case 58
                        Codification_128B = "321221"
                    Case 59
                        Codification_128B = "312212"
                    Case 60
                        Codification_128B = "322112"
                    Case 61
                        Codification_128B = "322211"
                    Case 62
                        Codification_128B = "212123"
                    Case 63
                        Codification_128B = "212321"
                    Case 64
                        Codification_128B = "232121"

                End Select

            Case Else
                Select Case iValue
                    Case 65
                        Codification_128B = "111323"
                    Case 66
                        Codification_128B = "131123"
                    Case 67
                        Codification_128B = "131321"
                    Case 68
                        Codification_128B = "112313"
                    Case 69
                        Codification_128B = "132113"
                    Case 70
                        Codification_128B = "132311"
                    Case 71
                        Codification_128B = "211313"
                    Case 72
                        Codification_128B = "231113"
                    Case 73
                        Codification_128B = "231311"
                    Case 74
                        Codification_128B = "112133"
                    Case 75
                        Codification_128B = "112331"
                    Case 76
                        Codification_128B = "132131"
                    Case 77
                        Codification_128B = "113123"
                    Case 78
                        Codification_128B = "113321"
                    Case 79
                        Codification_128B = "133121"
                    Case 80
                        Codification_128B = "313121"
                    Case 81
                        Codification_128B = "211331"
                    Case 82
                        Codification_128B = "231131"
                    Case 83
                        Codification_128B = "213113"
                    Case 84
                        Codification_128B = "213311"
                    Case 85
                        Codification_128B = "213131"
                    Case 86
                        Codification_128B = "311123"
                    Case 87
                        Codification_128B = "311321"
                    Case 88
                        Codification_128B = "331121"
                    Case 89
                        Codification_128B = "312113"
                    Case 90
                        Codification_128B = "312311"
                    Case 91
                        Codification_128B = "332111"
                    Case 92
                        Codification_128B = "314111"
                    Case 93
                        Codification_128B = "221411"
                    Case 94
                        Codification_128B = "431111"
                    Case 95
                        Codification_128B = "111224"
                    Case 96
                        Codification_128B = "111422"
                    Case 97
                        Codification_128B = "121124"
                    Case 98
                        Codification_128B = "121421"
                    Case 99
                        Codification_128B = "141122"
                    Case 100
                        Codification_128B = "141221"
                    Case 101
                        Codification_128B = "112214"
                    Case 102
                        Codification_128B = "112412"
                    Case 103
                        Codification_128B = "122114"
                    Case 104
                        Codification_128B = "122411"
                    Case 105
                        Codification_128B = "142112"
                    Case 106
                        Codification_128B = "142211"
                    Case 107
                        Codification_128B = "241211"
                    Case 108
                        Codification_128B = "221114"
                    Case 109
                        Codification_128B = "413111"
                    Case 110
                        Codification_128B = "241112"
                    Case 111
                        Codification_128B = "134111"
                    Case 112
                        Codification_128B = "111242"
                    Case 113
                        Codification_128B = "121142"
                    Case 114
                        Codification_128B = "121241"
                    Case 115
                        Codification_128B = "114212"
                    Case 116
                        Codification_128B = "124112"
                    Case 117
                        Codification_128B = "124211"
                    Case 118
                        Codification_128B = "411212"
                    Case 119
                        Codification_128B = "421112"
                    Case 120
                        Codification_128B = "421211"
                    Case 121
                        Codification_128B = "212141"
                    Case 122
                        Codification_128B = "214121"
                    Case 123
                        Codification_128B = "412121"
                    Case 124
                        Codification_128B = "111143"
                    Case 125
                        Codification_128B = "111341"
                    Case 126
                        Codification_128B = "131141"
                    Case 127
                        Codification_128B = "114113"
                    Case 128
                        Codification_128B = "114311"
                    Case 129
                        Codification_128B = "411113"
                    Case 130
                        Codification_128B = "411311"
                    Case 131
                        Codification_128B = "113141"
                    Case 132
                        Codification_128B = "114131"
                    Case 133
                        Codification_128B = "311141"
                    Case 134
                        Codification_128B = "411131"
                    Case 135
                        Codification_128B = "211412"
                    Case 136
                        Codification_128B = "211214"
                    Case 137
                        Codification_128B = "211232"
                    Case 138
                        ' The stop entry has seven digits summing to 13 modules. As the last
                        ' pattern, its odd length shifts no later element.
                        Codification_128B = "2331112"
                End Select
        End Select

    End Function

    ''' <summary>
    ''' Defaults: Code 128B, the text "AdStocks" at position 1 above bars at position 2, every other
    ''' field hidden.
    ''' </summary>
    Private Sub UserControl_Initialize()


        ' Bars at 2 leave position 1 above for the coded text and 3 to 7 below, where nothing is
        ' placed by default.
        iVoirBarres = 2

        strTexteACoder = "AdStocks"
        iVoirTexteCB = 1

        strIDPiece = ""
        iVoirIdPiece = 0

        strDesignPiece = ""
        iVoirDesign = 0

        strRefFab = ""
        iVoirRefFab = 0

        strAdr = ""
        iVoirAdr = 0

        strChpLib = ""
        iVoirChpLibre = 0

        ' These start in pixels, the unit the height setters store.
        HauteurObjet = 100
        HteurBarrespixels = 50
        ' Ten pixels per side; no property sets this value.
        iQuietZone = 10

        iTypeCodification = 1
        ' Forces the first Dessiner to build the pattern for the default text.
        bChaineCodifie = False

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Defaults are set after InitializeComponent so the designer cannot overwrite them.
        UserControl_Initialize()
        ' Without this handler, RaiseEvent in Dessiner would do nothing and no image would be
        ' produced.
        AddHandler Redessiner, AddressOf Pic_ObjCBPaint
    End Sub

    ' Draws the label: text above, bars (odd digits of str_CB, in modules across the width less the quiet zones), text below.
    Private Sub Pic_ObjCBPaint()
        ' Math.Max keeps the bitmap at least 1 by 1, because a Bitmap with zero width or height
        ' throws ArgumentException. The picture box can be zero-sized before the label size is
        ' set.
        Dim bmp As New Bitmap(Math.Max(Pic_ObjCB.Width, 1), Math.Max(Pic_ObjCB.Height, 1))
        Dim g As Graphics = Graphics.FromImage(bmp)
        ' The caption functions must run before y is computed on the next line, because they set
        ' NbLignesTexteAuDessus as a side effect.
        Dim strSup As String = RetourneTexteSup(), strInf As String = RetourneTexteInf()
        ' The upper caption gets exactly its counted lines of font height; e.g. two lines at 15 px
        ' put the bars at y = 30.
        Dim y As Single = NbLignesTexteAuDessus * Font.GetHeight(g), x As Single = iQuietZone
        Dim i, iModules As Integer
        g.Clear(Color.White)
        ' The upper caption is laid out in a rectangle of height y, so text wrapped onto more
        ' lines than counted is cut at the rectangle's edge.
        g.DrawString(strSup, Font, Brushes.Black, New RectangleF(iQuietZone, 0, bmp.Width - 2 * iQuietZone, y))
        ' With bars hidden, y stays at the caption height and the lower caption starts right below
        ' the upper one.
        If iVoirBarres > 0 Then
            ' The sum of all widths gives the module count; e.g. Code 128B "AB" is start 11 + 22 +
            ' check 11 + stop 13 = 57 modules.
            For i = 1 To Len(str_CB) : iModules += Val(Mid(str_CB, i, 1)) : Next
            ' Module size is the drawable width over the count; for a 189 px label, (189 - 20) /
            ' 57 is about 2.96 px. Max prevents division by zero when str_CB is empty.
            Dim sModule As Single = (bmp.Width - 2 * iQuietZone) / Math.Max(iModules, 1)
            For i = 1 To Len(str_CB)
                ' Odd indexes are bars, filled black; even indexes are spaces, left white by the
                ' Clear above.
                If i Mod 2 = 1 Then g.FillRectangle(Brushes.Black, x, y, CSng(Val(Mid(str_CB, i, 1)) * sModule), HteurBarrespixels)
                ' x advances for every element, bar or space, so each space leaves a gap of its
                ' width.
                x += Val(Mid(str_CB, i, 1)) * sModule
            Next
            ' The lower caption begins right under the bars.
            y += HteurBarrespixels
        End If
        ' The lower caption takes all the remaining height down to the bitmap's bottom.
        g.DrawString(strInf, Font, Brushes.Black, New RectangleF(iQuietZone, y, bmp.Width - 2 * iQuietZone, bmp.Height - y))
        ' The Graphics object is released before the bitmap is handed to the picture box.
        g.Dispose()
        ' Assigning the new bitmap displays it and makes it what ImageCB returns.
        Pic_ObjCB.Image = bmp
    End Sub
End Class
