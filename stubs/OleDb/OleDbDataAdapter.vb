' Stand-in for System.Data.OleDb.OleDbDataAdapter (OraOLEDB.Oracle provider): hands on to Npgsql.
' Like the real adapter, Fill opens a closed connection itself and closes it again.
Option Strict On
Imports System.Globalization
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
            Dim cnx As OleDbConnection = SelectCommand.Connection
            Dim opened As Boolean = (cnx.Npg.State = ConnectionState.Closed)
            If opened Then cnx.Open()
            Try
                Using cmd As NpgsqlCommand = SelectCommand.ToNpgsql()
                    Return OleDbCommand.RunStatement(cmd, Function() Lire(cmd, dataSet, srcTable))
                End Using
            Finally
                If opened Then cnx.Close()
            End Try
        End Function

        ' Numeric columns come as text, rounded into Decimal: Oracle-style NUMBER arithmetic
        ' (1/3, sums of discounted prices) gives more digits than Decimal holds, which Npgsql 4.1
        ' cannot read in binary form without breaking the connection. As Oracle's NUMBER, a value
        ' keeps no trailing zeros (2.50 reads 2.5).
        Private Shared Function Lire(cmd As NpgsqlCommand, dataSet As DataSet, srcTable As String) As Integer
            Dim numeric As New List(Of Boolean)
            Using r As NpgsqlDataReader = cmd.ExecuteReader(CommandBehavior.SchemaOnly)
                For i As Integer = 0 To r.FieldCount - 1
                    numeric.Add(r.GetDataTypeName(i) = "numeric")
                Next
            End Using
            If numeric.Contains(True) Then cmd.UnknownResultTypeList = numeric.ToArray()
            Dim table As DataTable = dataSet.Tables(srcTable)
            If table Is Nothing Then table = dataSet.Tables.Add(srcTable)
            Dim count As Integer = 0
            Using r As NpgsqlDataReader = cmd.ExecuteReader()
                If table.Columns.Count = 0 Then
                    For i As Integer = 0 To r.FieldCount - 1
                        ' Columns with the same name (sum, sum) are told apart as sum, sum1...
                        Dim name As String = r.GetName(i), unique As String = name
                        Dim k As Integer = 1
                        While table.Columns.Contains(unique)
                            unique = name & k
                            k += 1
                        End While
                        table.Columns.Add(unique, If(numeric(i), GetType(Decimal), r.GetFieldType(i)))
                    Next
                End If
                Dim values(r.FieldCount - 1) As Object
                While r.Read()
                    For i As Integer = 0 To r.FieldCount - 1
                        If r.IsDBNull(i) Then
                            values(i) = DBNull.Value
                        ElseIf numeric(i) Then
                            Dim text As String = r.GetString(i)
                            If text.Contains(".") Then text = text.TrimEnd("0"c).TrimEnd("."c)
                            values(i) = Decimal.Parse(text, NumberStyles.Float, CultureInfo.InvariantCulture)
                        Else
                            values(i) = r.GetValue(i)
                        End If
                    Next
                    table.LoadDataRow(values, True)
                    count += 1
                End While
            End Using
            Return count
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace
