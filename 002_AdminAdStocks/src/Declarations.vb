Imports System.Data.OleDb

Module Declarations


    'Mot de passe (pas tres discret, ce mot de passe).
    Public MdPStr1 As String
    Public MdPStr2 As String
    Public MdPStr3 As String
    Public MdPStr4 As String

    'Repertoire de lancement de l'application (avec le "\" terminal).
    Public RepertoireApplication As String

    'Connection a la database :
    Public TypeBaseDeDonnees As Short
    Public NomBaseDeDonnees As String
    ''' <summary>
    ''' Every query helper opens its connections from this string, so it must be set before the
    ''' first call.
    ''' </summary>
    Public vgstrConnexionBdd As String

    'Pour les databases sur serveur :
    Public NomServeur As String
    Public NomUser As String
    Public PasswordUser As String

    'Formats d'affichage des dates.
    Public FormatDateEcr As String
    Public FormatDHEcr As String

    'Réponse IDOK ou IDCANCEL d'une boite de dialogue.
    Public ReponseOui As Boolean

    'Langage utilisé dans l'application :
    Public iLangage As Short

    'Utiliser pour les combo et listbox.
    Public ChaineCo As String

    'Saut de ligne.
    Public StrLineFeed As String

    'Séparateurs dates heures.
    Public vgStrSepDate, vgStrSepHeure As String

    'Form principale.
    Public vgFrmPrincipale As FrmAdmin_AdStocks

    Public Sub OuvrirDataSet(ByVal strRequete As String, ByRef ODataSet As DataSet)
        ' Any DataSet passed in is replaced, never filled on top of. The Using block closes the
        ' connection even when Fill throws.
        ODataSet = New DataSet

        Using OdbConnect As New OleDbConnection(vgstrConnexionBdd)

            Dim Odata As New OleDbDataAdapter(strRequete, OdbConnect)

            OdbConnect.Open()
            Odata.Fill(ODataSet)
            Odata.Dispose()

            OdbConnect.Close()

        End Using
    End Sub

    ' Cette procedure doit servir a toutes les executions de requetes SQL
    '  les seules exceptions sont : OuvrirDataSet et ExecuteSQLSurTransaction
    Public Sub ExecuteSQL(ByVal ordreSQL As String)
        ' Each call opens its own connection, so two calls never share a transaction. Statements
        ' that must succeed together go through ExecuteSQLsurTransaction.
        Using ocnn As New OleDbConnection(vgstrConnexionBdd)


            Dim ocmd As New OleDbCommand(ordreSQL)
            ocmd.Connection = ocnn

            ocnn.Open()
            ocmd.ExecuteNonQuery()
            ocnn.Close()
        End Using
    End Sub

    Public Sub ExecuteSQLsurTransaction(ByVal ordreSQL As String, ByRef objTransaction As OleDbTransaction)

        Dim command As New OleDbCommand(ordreSQL)
        ' The caller owns the transaction: its connection must already be open, and commit or
        ' rollback is left to the caller.
        command.Connection = objTransaction.Connection
        command.Transaction = objTransaction
        command.ExecuteNonQuery()
    End Sub

    Public Function AfficheStr(ByVal varChamp As String) As String
        Return varChamp
    End Function

    Public Function AfficheStr(ByVal varChamp As DBNull) As String
        Return ""
    End Function

    Public Function AfficheDate(ByVal iType As Integer, ByVal varChamp As Date) As String

        Select Case iType
            Case 0
                Return varChamp.ToString(FormatDateEcr)
            Case 1
                Return varChamp.ToString(FormatDHEcr)
            Case Else
                ' Any iType other than 0 or 1 shows only the time, on a 24-hour clock.
                Return varChamp.ToString("HH" & vgStrSepHeure & "mm" & vgStrSepHeure & "ss")
        End Select

    End Function

    Public Function AfficheDate(ByVal iType As Integer, ByVal varChamp As DBNull) As String
        Return ""


    End Function

    Public Function AfficheNum(ByVal iType As Integer, ByVal varChamp As String) As String

        ' N2 and N3 use the current culture's separators, for example 1234.5 as N2 is "1,234.50"
        ' under en-US. Apart from type 4, text that is not numeric makes CDbl throw.
        If iType = 4 Then   'Affichage d'un n° de telephone
            Return varChamp
        ElseIf iType = 7 Then
            '05072011, Affichage quantité PA
            Return String.Format("{0:N3}", CDbl(varChamp))
        Else
            Return String.Format("{0:N2}", CDbl(varChamp))
        End If

    End Function

    Public Function AfficheNum(ByVal iType As Integer, ByVal varChamp As Single) As String

        If iType = 4 Then   'Affichage d'un n° de telephone
            Return varChamp
        ElseIf iType = 7 Then
            '05072011, Affichage quantité PA
            Return String.Format("{0:N3}", varChamp)
        Else
            Return String.Format("{0:N2}", varChamp)
        End If

    End Function

    Public Function AfficheNum(ByVal iType As Integer, ByVal varChamp As Double) As String

        If iType = 4 Then   'Affichage d'un n° de telephone
            Return varChamp
        ElseIf iType = 7 Then
            '05072011, Affichage quantité PA
            Return String.Format("{0:N3}", (varChamp))
        Else
            Return String.Format("{0:N2}", (varChamp))
        End If

    End Function

    Public Function AfficheNum(ByVal iType As Integer, ByVal varChamp As DBNull) As String

        ' For a null amount, type 4 gives "0", type 6 gives empty text, type 5 gives 0 with two
        ' decimals and every other type gives 0 with three decimals.
        If iType = 4 Then   'Affichage d'un n° de telephone cas du champ null.
            Return "0"
        ElseIf iType = 6 Then
            Return ""
        ElseIf iType = 5 Then

            Return String.Format("{0:N2}", (0))
        Else
            '05072011, Affichage quantité PA
            Return String.Format("{0:N3}", (0))
        End If

    End Function

    Sub MessageErreur(ByVal strNumber As String, ByVal strDescription As String)
        ' 07102009, on ne peut pas utiliser cette procédure si la variable iLangage n'est pas assignée ...
        On Error Resume Next

        ' With Resume Next, a failing step is skipped silently, so the box may show partly empty
        ' or not at all.
        Dim frmMessage As New FrmMessage

        frmMessage.Text = LireChaine(3)
        frmMessage.lblTexte.Text = "N° " & strNumber & " : " & strDescription
        frmMessage.ShowDialog()
        frmMessage.Dispose()

    End Sub

    Sub Message(ByVal iVal As Short)
        ' 07102009, on ne peut pas utiliser cette procédure si la variable iLangage n'est pas assignée ...
        On Error Resume Next

        Dim frmMessage As New FrmMessage

        frmMessage.Text = LireChaine(2)
        frmMessage.lblTexte.Text = LireChaine(iVal)
        frmMessage.ShowDialog()
        frmMessage.Dispose()

    End Sub

    Public Sub Dialogue(ByVal indTitre As Short, ByVal indTexte As Short)

        ' The default form instance is used, so every call reuses the same FrmDialogue object.
        FrmDialogue.Text = LireChaine(indTitre)
        FrmDialogue.lblTexte.Text = LireChaine(indTexte)
        FrmDialogue.ShowDialog()

    End Sub

    Public Function LireChaine(ByVal index As Short) As String

        Dim strChaine As String

        Try
            ' & binds looser than +, so the number is added first: index 3 with iLangage 1 reads
            ' "str503". Each language owns a block of 500 keys. A missing key returns Nothing from
            ' the ResourceManager, not "*", which only marks an exception.
            strChaine = My.Resources.Resources.ResourceManager.GetString("str" & index + (500 * iLangage))

        Catch
            strChaine = "*"

        End Try

        Return strChaine

    End Function

    'Fonction de transformation d'un chaine de caractere
    ' en un format compatible avec les requetes SQL.
    Public Function FcStr(ByVal VarChamp As String) As String

        On Error GoTo L0

        ' Nothing compares equal to "" here, so both empty text and Nothing become SQL null, never
        ' an empty string literal.
        If VarChamp = "" Then
            Return "null"
        End If

        ' Doubling each quote keeps the literal closed: O'Brien becomes 'O''Brien'.
        Return "'" & VarChamp.Replace("'", "''") & "'"

L0:

        Return "null"

    End Function
    'Fonction de transformation d'un chaine de caratere null
    ' en un format compatible avec les requetes SQL.
    Public Function FcStr(ByVal VarChamp As DBNull) As String
        Return "null"
    End Function

    'Fonction de transformation d'une date harmonisée
    ' en une chaine de caractère au format des requetes SQL.
    Public Function FcDate(ByVal iType As Integer, ByVal varStrChamp As String) As String

        On Error GoTo L0

        ' IsDate and CDate read the text with the current culture, so the same day/month text can
        ' be read differently on another culture. Text that is not a date gives "null".
        If IsDate(varStrChamp) Then

            Dim dates As Date
            'Transformation de la date en chaine de caratere.
            dates = CDate(varStrChamp)
            Return FcDate(iType, dates)
        End If

L0:

        Return "null"
    End Function
    Public Function FcDate(ByVal iType As Integer, ByVal VarChamp As DateTime) As String

        On Error GoTo L1

        ' TypeBaseDeDonnees 0 or below and 4 take hash-delimited literals with the month first, 1
        ' uses CONVERT and 2 uses TO_DATE. Fields are not zero-padded, so 5 March 2024 gives
        ' #3/5/2024#. iType 1 drops the time, 2 keeps it, and any other iType gives "null".
        If (TypeBaseDeDonnees <= 0) Or (TypeBaseDeDonnees = 4) Then
            Select Case iType
                Case 1
                    'Format string "Date/Heure"
                    Return "#" & VarChamp.Month & "/" & VarChamp.Day & "/" &
                           VarChamp.Year & "#"

                Case 2
                    'Format string "Date et Heure"
                    Return "#" & VarChamp.Month & "/" & VarChamp.Day & "/" &
                           VarChamp.Year & " " & VarChamp.Hour & ":" &
                           VarChamp.Minute & ":" & VarChamp.Second & "#"
                Case Else
                    GoTo L1
            End Select
        End If

        If TypeBaseDeDonnees = 1 Then
            Select Case iType
                Case 1
                    'Format string "Date/Heure"
                    Return "CONVERT(DATETIME,'" & VarChamp.Day & "/" &
                                    VarChamp.Month & "/" & VarChamp.Year &
                                    "',103)"
                Case 2
                    'Format string "Date et Heure"
                    Return "CONVERT(DATETIME,'" & VarChamp.Year & "-" & VarChamp.Month & "-" &
                                      VarChamp.Day & " " & VarChamp.Hour & ":" &
                                      VarChamp.Minute & ":" & VarChamp.Second & "',120)"
                Case Else
                    'pas de heure
                    GoTo L1
            End Select
        End If
        If TypeBaseDeDonnees = 2 Then
            Select Case iType
                Case 1
                    'Format string "Date/Heure"
                    Return "TO_DATE('" & VarChamp.Day & "/" &
                                    VarChamp.Month & "/" & VarChamp.Year &
                                    "','DD/MM/YYYY')"
                Case 2
                    'Format string "Date et Heure"
                    Return "TO_DATE('" & VarChamp.Day & "/" & VarChamp.Month & "/" &
                                      VarChamp.Year & " " & VarChamp.Hour & ":" &
                                      VarChamp.Minute & ":" & VarChamp.Second & "','DD/MM/YYYY HH24:MI:SS')"
                Case Else
                    GoTo L1
            End Select
        End If

        Exit Function

L1:

        Return "null"

    End Function

    Public Function FcDate(ByVal iType As Integer, ByVal VarChamp As DBNull) As String
        Return "null"
    End Function

    'Fonction de transformation d'un double en format
    ' acceptable par SQL. (virgule -> .)
    Public Function FcNum(ByVal VarChamp As String) As String

        Try
            ' CDbl parses with the current culture and ToString writes the value back the same
            ' way, so a decimal comma has to be turned into a dot: "12,5" gives 12.5. Empty or
            ' non-numeric text throws and ends as "null". The value is held at double precision.
            FcNum = CDbl(VarChamp).ToString
            FcNum = FcNum.Replace(",", ".")
            FcNum = FcNum.Replace("'", "''")

        Catch
            'Null si pas un type numerique (Double).
            FcNum = "null"

        End Try

    End Function

    Public Function FcNum(ByVal VarChamp As DBNull) As String
        Return "null"
    End Function

End Module
