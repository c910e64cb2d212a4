Imports MySql.Data.MySqlClient
Public Class CMySQL
    ''' <summary>
    ''' The constructor replaces this new connection with the caller's. The single command object is
    ''' reused by every call, so calls on one instance must not overlap.
    ''' </summary>
    Private _Conn As New MySqlConnection
    Private _Cmd As New MySqlCommand
    '初始化数据连接
    Public Sub New(ByVal conn As MySqlConnection)
        _Conn = conn
    End Sub
    '添加记录
    Public Function Add(ByVal Sql As String) As Integer
        ' This opens only a closed connection and never closes it, so it stays open for later
        ' calls and the caller must close it.
        If _Conn.State = ConnectionState.Closed Then _Conn.Open()
        _Cmd.Connection = _Conn
        _Cmd.CommandText = Sql
        ' Add, Update and Delete differ only by name: each runs any SQL and returns the affected
        ' row count.
        Return _Cmd.ExecuteNonQuery
    End Function
    '更新数据
    Public Function Update(ByVal Sql As String) As Integer
        If _Conn.State = ConnectionState.Closed Then _Conn.Open()
        _Cmd.Connection = _Conn
        _Cmd.CommandText = Sql
        Return _Cmd.ExecuteNonQuery
    End Function
    '删除数据
    Public Function Delete(ByVal Sql As String) As Integer
        If _Conn.State = ConnectionState.Closed Then _Conn.Open()
        _Cmd.Connection = _Conn
        _Cmd.CommandText = Sql
        Return _Cmd.ExecuteNonQuery
    End Function
    '查询数据
    Public Function Find(ByVal Sql As String) As DataTable
        Dim _DataTable As New DataTable
        Dim _DataAdapter As New MySqlDataAdapter
        If _Conn.State = ConnectionState.Closed Then _Conn.Open()
        _Cmd.Connection = _Conn
        _Cmd.CommandText = Sql
        _DataAdapter.SelectCommand = _Cmd
        _DataAdapter.Fill(_DataTable)
        Return _DataTable
    End Function
End Class
