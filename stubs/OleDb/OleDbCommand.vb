' Stands in for System.Data.OleDb.OleDbCommand, OleDbParameter and OleDbParameterCollection
' (global namespace, see OleDbConnection.vb). Each execution hands the translated SQL text
' (JetSql.Translate) and the "?" parameters, in order, to a Mono.Data.Sqlite command.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Public Class OleDbCommand
    Inherits DbCommand

    Private _Connection As OleDbConnection
    Private _CommandText As String = ""
    Private _CommandType As CommandType = CommandType.Text
    Private ReadOnly _Parameters As New OleDbParameterCollection

    Public Sub New()
    End Sub

    Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
        _CommandText = cmdText
        _Connection = connection
    End Sub

    Public Overrides Property CommandText As String
        Get
            Return _CommandText
        End Get
        Set(ByVal value As String)
            _CommandText = value
        End Set
    End Property

    Public Overrides Property CommandType As CommandType
        Get
            Return _CommandType
        End Get
        Set(ByVal value As CommandType)
            _CommandType = value
        End Set
    End Property

    Public Overrides Property CommandTimeout As Integer
    Public Overrides Property DesignTimeVisible As Boolean
    Public Overrides Property UpdatedRowSource As UpdateRowSource

    Protected Overrides Property DbConnection As DbConnection
        Get
            Return _Connection
        End Get
        Set(ByVal value As DbConnection)
            _Connection = DirectCast(value, OleDbConnection)
        End Set
    End Property

    Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
        Get
            Return _Parameters
        End Get
    End Property

    Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
        Get
            Return Nothing
        End Get
    End Property

    Protected Overrides Property DbTransaction As DbTransaction

    Public Overrides Function ExecuteNonQuery() As Integer
        Using cmd As SqliteCommand = Build()
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Public Overrides Function ExecuteScalar() As Object
        Using cmd As SqliteCommand = Build()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
        Return Build().ExecuteReader(behavior)
    End Function

    Public Overrides Sub Cancel()
    End Sub

    Public Overrides Sub Prepare()
    End Sub

    Protected Overrides Function CreateDbParameter() As DbParameter
        Throw New NotSupportedException()
    End Function

    Private Function Build() As SqliteCommand
        If _Connection Is Nothing Then Throw New InvalidOperationException("ExecuteReader: Connection property has not been initialized.")
        Dim cmd As New SqliteCommand(JetSql.Translate(_CommandText, _Connection), _Connection.Inner)
        For Each p As OleDbParameter In _Parameters
            cmd.Parameters.Add(New SqliteParameter() With {.Value = JetSql.ParameterValue(p.Value)})
        Next
        Return cmd
    End Function
End Class

Public Class OleDbParameter
    Public Property Value As Object
End Class

Public Class OleDbParameterCollection
    Inherits System.Collections.ObjectModel.Collection(Of OleDbParameter)

    Public Shadows Function Add(ByVal value As OleDbParameter) As OleDbParameter
        MyBase.Add(value)
        Return value
    End Function
End Class
