' Stand-in for System.Data.OleDb.OleDbDataAdapter (OraOLEDB.Oracle provider): hands on to Npgsql.
' Like the real adapter, Fill opens a closed connection itself and closes it again.
Option Strict On
Imports Npgsql

Namespace Global.System.Data.OleDb

    Friend Class OleDbDataAdapter
        Implements IDisposable

        Public Property SelectCommand As OleDbCommand

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(dataSet As DataSet) As Integer
            Return Fill(dataSet, "Table")
        End Function

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Using cmd As NpgsqlCommand = SelectCommand.ToNpgsql(), adapter As New NpgsqlDataAdapter(cmd)
                Return OleDbCommand.RunStatement(cmd, Function() adapter.Fill(dataSet, srcTable))
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace
