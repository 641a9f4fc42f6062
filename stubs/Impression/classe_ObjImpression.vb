' Stand-in for the print object classe_ObjImpression (with its nested structure Messagerie) of the
' outside report engine, which cannot be had. It prints nothing: Imprime appends what it was asked
' as ONE line to the text file "Impressions.txt" in the current working folder (UTF-8), fields
' tab-separated, each written label=value, in this order:
'   IdFonction=<n><TAB>Titre=<s><TAB>ParamCourt=<s><TAB>ParamLong=<s><TAB>FormatFichier=<n><TAB>EnvoiaMessage=<s><TAB>SujetMessage=<s>
' (FormatFichier, EnvoiaMessage and SujetMessage are the export format and recipient held in
' StructMessagerie; tabs and line breaks inside a value are written as spaces.)
' The connection and language members only hold their values.
Namespace Melnotra_ObjImpression64

    Public Class classe_ObjImpression

        ' E-mail export settings, copied out, changed and written back by the callers.
        Public Structure Messagerie
            Public FormatFichier As Short
            Public SujetMessage As String
            Public EnvoiaMessage As String
            Public ccaMessage As String
            Public CorpsMessage As String
            Public ExpeditMessage As String
            Public MethEnvoi As Short
            Public Serveur As String
            Public NumPortSMTP As Short
            Public AuthentifSMTP As Short
            Public UserSMTP As String
            Public PasswSMTP As String
            Public Separ As String
            Public PhraseCde As String
            Public PhraseExpa As String
            Public PhraseSujet As String
            Public PhraseCorps As String
            Public PhrasePieceJ As String
            Public PhraseFin As String
            Public PhraseCC As String
        End Structure

        Public Const FichierImpressions As String = "Impressions.txt"

        Public Property IdFonction As Integer
        Public Property Titre As String = ""
        Public Property ParamCourt As String = ""
        Public Property ParamLong As String = ""
        Public Property StructMessagerie As Messagerie
        Public Property Langue As Short
        Public Property CodeService As Short
        Public Property BaseDeDonnees As String = ""
        Public Property Serveur As String = ""
        Public Property Utilisateur As String = ""
        Public Property Password As String = ""
        Public Property ChaineConnexion As String = ""
        Public Property VoirNomFichier As Boolean

        Public Sub Imprime()
            Dim m As Messagerie = StructMessagerie
            EcrireLigne(FichierImpressions, _
                "IdFonction=" & IdFonction, _
                "Titre=" & Titre, _
                "ParamCourt=" & ParamCourt, _
                "ParamLong=" & ParamLong, _
                "FormatFichier=" & m.FormatFichier, _
                "EnvoiaMessage=" & m.EnvoiaMessage, _
                "SujetMessage=" & m.SujetMessage)
        End Sub

        ' Appends the fields as one tab-separated line to the named file in the working folder.
        Friend Shared Sub EcrireLigne(ByVal fichier As String, ByVal ParamArray champs() As String)
            For i As Integer = 0 To champs.Length - 1
                champs(i) = champs(i).Replace(vbCrLf, " ").Replace(vbCr, " ").Replace(vbLf, " ").Replace(vbTab, " ")
            Next
            File.AppendAllText(Path.Combine(Directory.GetCurrentDirectory(), fichier), String.Join(vbTab, champs) & vbLf)
        End Sub

    End Class

End Namespace
