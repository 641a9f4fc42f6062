' Stand-in for System.Data.OleDb.OleDbCommand (OraOLEDB.Oracle provider): hands on to Npgsql.
Option Strict On
Imports Npgsql

Namespace Global.System.Data.OleDb

    Friend Class OleDbCommand

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public Property Transaction As OleDbTransaction

        Public Sub New(commandText As String)
            Me.CommandText = commandText
        End Sub

        Friend Sub New(commandText As String, connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        ' The Npgsql command, inside the transaction if it is still running.
        Friend Function ToNpgsql() As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(CommandText, Connection.Npg)
            If Transaction IsNot Nothing Then cmd.Transaction = Transaction.Npg
            Return cmd
        End Function

        ' As on Oracle, a failed statement inside a transaction undoes only itself, not the
        ' transaction (PostgreSQL would refuse every later statement of it).
        Friend Shared Function RunStatement(Of T)(cmd As NpgsqlCommand, run As Func(Of T)) As T
            If cmd.Transaction Is Nothing Then Return run()
            cmd.Transaction.Save("ole_stmt")
            Dim result As T
            Try
                result = run()
            Catch
                cmd.Transaction.Rollback("ole_stmt")
                cmd.Transaction.Release("ole_stmt")
                Throw
            End Try
            cmd.Transaction.Release("ole_stmt")
            Return result
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As NpgsqlCommand = ToNpgsql()
                Return RunStatement(cmd, Function() cmd.ExecuteNonQuery())
            End Using
        End Function

    End Class

End Namespace
