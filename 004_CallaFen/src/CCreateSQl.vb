''' <summary>
''' Turns a table name and column values into SQL text for insert, update, delete and select
''' statements; nothing here runs the SQL. The table name is fixed at construction and used by every
''' method. Add and Update walk a Hashtable of column name to value. They write Nothing as NULL,
''' strings in single quotes with each quote doubled (and each backslash doubled when the MySql flag
''' is set), dates as 'yyyy-MM-dd HH:mm:ss', and anything else unquoted. Where and order-by text is
''' appended as given after trimming, and only when it is not blank.
''' </summary>
Public Class CCreateSQl
    Private _DbName As String = ""
    Private _MySql As Boolean = False
    'MySql: the SQL goes to MySQL, which reads a backslash in a quoted value as an escape
    Public Sub New(ByVal DbName As String, Optional ByVal MySql As Boolean = False)
        _DbName = DbName
        _MySql = MySql
    End Sub
    ''' <summary>
    ''' An empty Hashtable returns an empty string. The column list and the value list are built in
    ''' the same pass, so they line up even though Hashtable order is not fixed. Example:
    ''' {Name:"O'Neil", Age:3} gives insert into T(Name,Age) values('O''Neil',3), with the two
    ''' columns possibly swapped.
    ''' </summary>
    Public Function Add(ByVal Fields As Hashtable) As String
        Dim _Sql As String = ""
        Dim _Key As String
        Dim _Value As Object
        Dim _FieldsStr, _ValuesStr As String
        ' Returning here also keeps Remove from being called on an empty string with index -1,
        ' which would throw.
        If Fields.Count = 0 Then
            Return _Sql
        End If
        _FieldsStr = ""
        _ValuesStr = ""
        For Each _Key In Fields.Keys
            _FieldsStr = _FieldsStr & _Key & ","
            _Value = Fields(_Key)
            If _Value Is Nothing Then
                _ValuesStr = _ValuesStr & "NULL,"
            ElseIf _Value.GetType.Name = "String" Then
                If _MySql Then _Value = CStr(_Value).Replace("\", "\\")
                _Value = CStr(_Value).Replace("'", "''")
                _ValuesStr = _ValuesStr & "'" & _Value & "',"
            ElseIf TypeOf _Value Is Date Then
                _ValuesStr = _ValuesStr & "'" & CDate(_Value).ToString("yyyy-MM-dd HH:mm:ss") & "',"
            Else
                _ValuesStr = _ValuesStr & _Value & ","
            End If
        Next
        _Sql = "insert into " & _DbName & "(" & _
        _FieldsStr.Remove(_FieldsStr.Length - 1, 1) & ") values(" & _
        _ValuesStr.Remove(_ValuesStr.Length - 1, 1) & ")"
        Return _Sql
    End Function
    Public Function Update(ByVal Fields As Hashtable, ByVal Where As String) As String
        Dim _Sql, _Key As String
        Dim _Value As Object
        _Sql = ""
        If Fields.Count = 0 Then
            Return _Sql
        End If
        Dim _Str As String = ""
        For Each _Key In Fields.Keys
            _Value = Fields(_Key)
            If _Value Is Nothing Then
                _Str = _Str & _Key & "= NULL,"
            ElseIf _Value.GetType.Name = "String" Then
                If _MySql Then _Value = CStr(_Value).Replace("\", "\\")
                _Value = CStr(_Value).Replace("'", "''")
                _Str = _Str & _Key & "= '" & _Value & "',"
            ElseIf TypeOf _Value Is Date Then
                _Str = _Str & _Key & "= '" & CDate(_Value).ToString("yyyy-MM-dd HH:mm:ss") & "',"
            Else
                _Str = _Str & _Key & "= " & _Value & ","
            End If
        Next
        ' A blank Where leaves the statement without a where clause, so it applies to every row.
        _Sql = "Update " & _DbName & "  set " & _Str.Remove(_Str.Length - 1, 1)
        If Where.Trim <> "" Then _Sql = _Sql & " where " & Where.Trim
        Return _Sql
    End Function
    Public Function Delete(ByVal Where As String) As String
        Dim _Sql As String = ""
        _Sql = "Delete From " & _DbName
        If Where.Trim <> "" Then _Sql = _Sql & " where " & Where.Trim
        Return _Sql
    End Function
    Public Function Find(ByVal Fields As String, ByVal Where As String, ByVal OrderByFieldAndType As String) As String
        Dim _Sql As String
        ' For example, Find("", "Id=1", "") gives SELECT * from T where Id=1.
        If Fields.Trim = "" Then Fields = "*"
        _Sql = "SELECT " & Fields & " from " & _DbName
        If Where.Trim <> "" Then _Sql = _Sql & " where " & Where.Trim
        If OrderByFieldAndType.Trim <> "" Then _Sql = _Sql & " order by " & OrderByFieldAndType.Trim
        Return _Sql
    End Function
End Class
