' Stands in for System.Data.OleDb.OleDbDataAdapter (global namespace, see OleDbConnection.vb).
' Fill comes from DbDataAdapter: it opens a closed connection, reads through
' OleDbCommand.ExecuteReader and closes the connection again.
Imports System.Data.Common

Public Class OleDbDataAdapter
    Inherits DbDataAdapter

    Public Sub New()
    End Sub

    Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
        SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
    End Sub
End Class
