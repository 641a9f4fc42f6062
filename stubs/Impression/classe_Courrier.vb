' Stand-in for classe_Courrier of the outside print library, which hands a message to the
' machine's mail program. It sends nothing: EnvoiCourrier appends the message it was asked to
' send as ONE line to the text file "Courriers.txt" in the current working folder (UTF-8),
' fields tab-separated, each written label=value, in this order:
'   Mode=<n><TAB>Destinataires=<a;b;...><TAB>Sujet=<s><TAB>Corps=<s><TAB>PiecesJointes=<p;q;...>
' (recipients and attachments in the order added, joined by ";"; tabs and line breaks inside a
' value are written as spaces.)
Namespace Melnotra_ObjImpression64

    Public Class classe_Courrier

        Private ReadOnly Destinataires As New List(Of String)
        Private ReadOnly PiecesJointes As New List(Of String)

        Public Const FichierCourriers As String = "Courriers.txt"

        Public Sub AjoutDestinataire(ByVal adresse As String)
            Destinataires.Add(adresse)
        End Sub

        Public Sub AjoutPJ(ByVal fichier As String)
            PiecesJointes.Add(fichier)
        End Sub

        Public Sub EnvoiCourrier(ByVal mode As Integer, ByVal sujet As String, ByVal corps As String)
            classe_ObjImpression.EcrireLigne(FichierCourriers, _
                "Mode=" & mode, _
                "Destinataires=" & String.Join(";", Destinataires), _
                "Sujet=" & sujet, _
                "Corps=" & corps, _
                "PiecesJointes=" & String.Join(";", PiecesJointes))
        End Sub

    End Class

End Namespace
