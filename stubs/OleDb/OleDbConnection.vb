' Stand-in for System.Data.OleDb.OleDbConnection with the OraOLEDB.Oracle provider: hands on to
' Npgsql (PostgreSQL stands in for the Oracle server). Only the members the programs call.
Option Strict On
Imports Npgsql

Namespace Global.System.Data.OleDb

    Friend Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Npg As New NpgsqlConnection()

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString As String

        ' "provider=OraOLEDB.Oracle;Data Source=host[:port][/dbname];User ID=..;Password=..;OLEDB.NET=True;"
        ' The Data Source in Oracle easy-connect form gives Npgsql's Host, Port and Database. As
        ' with OLE DB, a provider that isn't there fails when the connection opens.
        Public Sub Open()
            Dim ole As New Common.DbConnectionStringBuilder()
            ole.ConnectionString = ConnectionString
            Dim npgB As New NpgsqlConnectionStringBuilder()
            Dim o As Object = Nothing
            If Not ole.TryGetValue("provider", o) OrElse Not CStr(o).StartsWith("OraOLEDB", StringComparison.OrdinalIgnoreCase) Then
                Throw New InvalidOperationException("The '" & CStr(o) & "' provider is not registered on the local machine.")
            End If
            If ole.TryGetValue("data source", o) Then
                Dim source As String = CStr(o)
                Dim slash As Integer = source.IndexOf("/"c)
                If slash >= 0 Then
                    npgB.Database = source.Substring(slash + 1)
                    source = source.Substring(0, slash)
                End If
                Dim colon As Integer = source.LastIndexOf(":"c)
                If colon >= 0 Then
                    npgB.Port = CInt(source.Substring(colon + 1))
                    source = source.Substring(0, colon)
                End If
                npgB.Host = source
            End If
            If ole.TryGetValue("user id", o) Then npgB.Username = CStr(o)
            If ole.TryGetValue("password", o) Then npgB.Password = CStr(o)
            Npg.ConnectionString = npgB.ConnectionString
            Npg.Open()
        End Sub

        Public Sub Close()
            Npg.Close()
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Me, Npg.BeginTransaction())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Npg.Dispose()
        End Sub

    End Class

End Namespace
