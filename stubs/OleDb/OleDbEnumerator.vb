' Stand-in for System.Data.OleDb.OleDbEnumerator: lists the OLE DB providers installed, and
' there are none here (the only one served is the OraOLEDB.Oracle stand-in over PostgreSQL).
Option Strict On

Namespace Global.System.Data.OleDb

    Friend Class OleDbEnumerator

        Public Function GetElements() As DataTable
            Dim table As New DataTable("SOURCES")
            table.Columns.Add("SOURCES_NAME", GetType(String))
            table.Columns.Add("SOURCES_PARSENAME", GetType(String))
            table.Columns.Add("SOURCES_DESCRIPTION", GetType(String))
            Return table
        End Function

    End Class

End Namespace
