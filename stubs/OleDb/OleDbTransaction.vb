' Stand-in for System.Data.OleDb.OleDbTransaction (OraOLEDB.Oracle provider): hands on to Npgsql.
' Once committed or rolled back it counts as no transaction: Connection gives Nothing and a
' command given it runs outside any transaction.
Option Strict On
Imports Npgsql

Namespace Global.System.Data.OleDb

    Friend Class OleDbTransaction

        Private ReadOnly cnx As OleDbConnection
        Private npgTran As NpgsqlTransaction

        Friend Sub New(connection As OleDbConnection, transaction As NpgsqlTransaction)
            cnx = connection
            npgTran = transaction
        End Sub

        ' The Npgsql transaction while it is running, else Nothing.
        Friend ReadOnly Property Npg As NpgsqlTransaction
            Get
                Return npgTran
            End Get
        End Property

        Public ReadOnly Property Connection As OleDbConnection
            Get
                If npgTran Is Nothing Then Return Nothing
                Return cnx
            End Get
        End Property

        Public Sub Commit()
            If npgTran Is Nothing Then Throw New InvalidOperationException("This transaction has completed; it is no longer usable.")
            npgTran.Commit()
            npgTran = Nothing
        End Sub

        Public Sub Rollback()
            If npgTran Is Nothing Then Throw New InvalidOperationException("This transaction has completed; it is no longer usable.")
            npgTran.Rollback()
            npgTran = Nothing
        End Sub

    End Class

End Namespace
