' Stands in for System.Data.OleDb.OleDbConnection (Jet 4.0, MkData.mdb), which Mono does not
' implement. Declared in the global namespace, so it binds before the files'
' "Imports System.Data.OleDb". The file named by "Data Source=" is an SQLite database, opened
' through Mono.Data.Sqlite; the Access SQL sent to it is translated in JetSql.vb.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Public Class OleDbConnection
    Inherits DbConnection

    Private _ConnectionString As String = ""
    Private _Inner As SqliteConnection
    Private _Views As Dictionary(Of String, HashSet(Of String))

    Shared Sub New()
        JetSql.RegisterFunctions()
    End Sub

    Public Sub New()
    End Sub

    Public Sub New(ByVal connectionString As String)
        _ConnectionString = connectionString
    End Sub

    Public Overrides Property ConnectionString As String
        Get
            Return _ConnectionString
        End Get
        Set(ByVal value As String)
            _ConnectionString = value
        End Set
    End Property

    ' The file named by "Data Source=": backslashes become "/", a trailing space is dropped.
    Public Overrides ReadOnly Property DataSource As String
        Get
            For Each part As String In _ConnectionString.Split(";"c)
                Dim kv() As String = part.Split(New Char() {"="c}, 2)
                If kv.Length = 2 AndAlso kv(0).Trim.ToLowerInvariant = "data source" Then
                    Return kv(1).Replace("\", "/").Trim
                End If
            Next
            Return ""
        End Get
    End Property

    Public Overrides ReadOnly Property Database As String
        Get
            Return DataSource
        End Get
    End Property

    Public Overrides ReadOnly Property ServerVersion As String
        Get
            Return "04.00.0000"
        End Get
    End Property

    Public Overrides ReadOnly Property State As ConnectionState
        Get
            If _Inner Is Nothing Then Return ConnectionState.Closed
            Return _Inner.State
        End Get
    End Property

    ' Like Jet: a missing file is an error (not a new empty database), and so is opening twice.
    Public Overrides Sub Open()
        If State <> ConnectionState.Closed Then Throw New InvalidOperationException("The connection is already open.")
        If Not IO.File.Exists(DataSource) Then Throw New IO.FileNotFoundException("Could not find file '" & DataSource & "'.", DataSource)
        _Inner = New SqliteConnection("Data Source=" & DataSource)
        _Inner.Open()
    End Sub

    Public Overrides Sub Close()
        If _Inner IsNot Nothing Then _Inner.Dispose()
        _Inner = Nothing
        _Views = Nothing
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then Close()
        MyBase.Dispose(disposing)
    End Sub

    Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
        Throw New NotSupportedException()
    End Sub

    Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
        Throw New NotSupportedException()
    End Function

    Protected Overrides Function CreateDbCommand() As DbCommand
        Return New OleDbCommand("", Me)
    End Function

    Friend ReadOnly Property Inner As SqliteConnection
        Get
            If _Inner Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
            Return _Inner
        End Get
    End Property

    ' The saved queries (views) of the open file and their output column names, read once per Open.
    Friend Function Views() As Dictionary(Of String, HashSet(Of String))
        If _Views Is Nothing Then
            _Views = New Dictionary(Of String, HashSet(Of String))(StringComparer.OrdinalIgnoreCase)
            Dim names As New List(Of String)
            Using cmd As New SqliteCommand("select name from sqlite_master where type='view'", Inner)
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        names.Add(r.GetString(0))
                    End While
                End Using
            End Using
            For Each name As String In names
                Dim cols As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                Using cmd As New SqliteCommand("pragma table_info(""" & name & """)", Inner)
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        While r.Read()
                            cols.Add(r("name").ToString)
                        End While
                    End Using
                End Using
                _Views(name) = cols
            Next
        End If
        Return _Views
    End Function
End Class
