Imports MySql.Data.MySqlClient
''' <summary>
''' Same flow as CallaFen but over MySQL: SQL text comes from CCreateSQl and runs through CMySQL on
''' the connection passed in.
''' </summary>
Public Class LanlaLinMySQlDb
    Private _DbName As String = ""
    Private _CMySQL As CMySQL
    Private _CCreateSQl As CCreateSQl
    '更新数据库对象
    Public Sub New(ByVal conn As MySqlConnection, ByVal DbName As String)
        _CMySQL = New CMySQL(conn)
        ' True makes string values double their backslashes before quoting, so C:\a is written as
        ' 'C:\\a'.
        _CCreateSQl = New CCreateSQl(DbName, True)
    End Sub
    '添加
    Public Function Add(ByVal Fields As Hashtable) As Integer
        Dim _nResult As Integer = 0
        If Fields.Count = 0 Then
            Return _nResult
        End If
        _nResult = _CMySQL.Add(_CCreateSQl.Add(Fields))
        Return _nResult
    End Function
    '更新
    Public Function Update(ByVal Fields As Hashtable, ByVal Where As String) As Integer
        Dim _nResult As Integer = 0
        ' With no fields there is nothing to set, so 0 is returned and no SQL is run.
        If Fields.Count = 0 Then
            Return _nResult
        End If
        _nResult = _CMySQL.Update(_CCreateSQl.Update(Fields, Where))
        Return _nResult
    End Function
    '删除
    Public Function Delete(ByVal Where As String) As Integer
        ' Passing a blank Where removes all rows.
        Return _CMySQL.Delete(_CCreateSQl.Delete(Where))
    End Function
    '查询
    Public Function Find(ByVal Fields As String, ByVal Where As String, ByVal OrderByFieldAndType As String) As DataTable
        Return _CMySQL.Find(_CCreateSQl.Find(Fields, Where, OrderByFieldAndType))
    End Function
    '直接  查询数据
    Public Function Find(ByVal Sql As String) As DataTable
        ' The SQL is sent as given, with no quoting applied.
        Return _CMySQL.Find(Sql)
    End Function
End Class
