Imports System.IO
Imports AdStocks

''' <summary>A database of its own (first-launch rows from db/start.sh) and a working folder whose AdStocks.ini points at it.</summary>
Public Class BaseDeTest
    Public ReadOnly Dossier As String
    Private ReadOnly Connexion As String

    Public Sub New()
        Me.New("adstocks_tests_login")
    End Sub

    ''' <summary>Each test class's fixture passes a database name of its own.</summary>
    Protected Sub New(Nom As String)
        Dim racine = Path.GetDirectoryName(GetType(BaseDeTest).Assembly.Location)
        Do Until File.Exists(Path.Combine(racine, "db", "start.sh"))
            racine = Path.GetDirectoryName(racine)
        Loop
        Dim p = Process.Start(New ProcessStartInfo("bash", "db/start.sh " & Nom) With {.WorkingDirectory = racine, .UseShellExecute = False})
        p.WaitForExit()
        Assert.Equal(0, p.ExitCode)
        ' Connections pooled by an earlier test class against the database just dropped are dead.
        Npgsql.NpgsqlConnection.ClearAllPools()
        Dossier = Path.Combine(Path.GetTempPath(), Nom)
        Directory.CreateDirectory(Dossier)
        Dim ini = File.ReadAllText(Path.Combine(racine, "AdStocks.ini"))
        ' The repository's INI with this database in place of the shipped one.
        ini = Text.RegularExpressions.Regex.Replace(ini, "(?m)^(NOMBDD *=).*$", "$1 " & Nom)
        File.WriteAllText(Path.Combine(Dossier, "AdStocks.ini"), Text.RegularExpressions.Regex.Replace(ini, "(SERVEURBDD = [^/\r\n]*/)\w+", "${1}" & Nom))
        Connexion = "Host=localhost;Database=" & Nom & ";Username=adstocks;Password=adstocks"
    End Sub

    ''' <summary>Runs sql on this base, values passed as parameters @p0, @p1...; returns the first column of the first row (Nothing when there is none).</summary>
    Public Function Valeur(sql As String, ParamArray valeurs() As Object) As Object
        Using cn As New Npgsql.NpgsqlConnection(Connexion)
            cn.Open()
            Using cmd As New Npgsql.NpgsqlCommand(sql, cn)
                For i = 0 To valeurs.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, valeurs(i))
                Next
                Dim v = cmd.ExecuteScalar()
                Return If(TypeOf v Is DBNull, Nothing, v)
            End Using
        End Using
    End Function

    ''' <summary>Logs the shipped user in through FrmPrincipale itself, in this base's working folder, as a user starts the program.</summary>
    Friend Function Connecter() As FrmPrincipale
        Directory.SetCurrentDirectory(Dossier)
        Dim f As New FrmPrincipale
        f.Show()
        Application.DoEvents()
        f.TxtMdP0.Text = "ADS"
        f.TxtMdP1.Text = "ADS"
        f.CmdVA0.PerformClick()
        Application.DoEvents()
        Return f
    End Function
End Class

