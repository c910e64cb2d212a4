' Runs SQL against the database named by MK.Connstr through three shared helpers: fill a
' DataTable, read one value, or run a statement and report whether rows changed. Each call puts a
' new connection in the shared field, and the two parameterised helpers reuse one shared command.
' No exception reaches callers: the message is shown in a box and Nothing or False is returned.
Imports System.Data.OleDb
Public Class AccessHandle

    Private Shared con As OleDbConnection    '声明连接对象
    Private Shared command As New OleDbCommand()
    Private Shared strconn As String = MK.Connstr
    Public Shared Function GetDataTable(ByVal tSql As String) As DataTable
        Dim dt As DataTable = Nothing
        Dim ds As New DataSet
        Try
            con = New OleDbConnection(strconn)
            con.ConnectionString = strconn
            Dim oleadapter As New OleDbDataAdapter(tSql, con)
            oleadapter.Fill(ds, "info")
            ' Returns Nothing rather than an empty table when the query yields no rows, so callers
            ' must test for Nothing.
            If ds.Tables.Count > 0 And ds.Tables(0).Rows.Count > 0 Then
                dt = ds.Tables(0)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return dt
    End Function
    ''' <summary>
    ''' 返回单值
    ''' </summary>
    ''' <param name="tSql">SQL语句</param>
    ''' <param name="values">参数数组</param>
    ''' <returns>返回object型</returns>
    ''' <remarks>返回object型</remarks>
    Public Shared Function GetObject(ByVal tSql As String, ByVal values() As Object) As Object
        Dim val As Object = Nothing
        Try
            con = New OleDbConnection(strconn)
            command.Connection = con
            command.CommandType = CommandType.Text
            command.CommandText = tSql
            ' The command is shared, so parameters left from the previous call must be removed
            ' before binding.
            command.Parameters.Clear()
            If Not values Is Nothing Then

                For i As Integer = 0 To values.Length - 1
                    ' OleDb binds by position: for "SELECT COUNT(*) FROM T WHERE A=? AND B=?" with
                    ' values {5, "x"}, 5 fills the first ? and "x" the second.
                    command.Parameters.Add(New OleDbParameter).Value = values(i)
                Next
            End If
            con.Open() '打开连接
            Dim scalar As Object = command.ExecuteScalar() '得到结果
            ' A database NULL becomes Nothing, the same as a failed call.
            If scalar Is DBNull.Value = False Then
                val = scalar
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message) '显示异常消息
        Finally
            con.Close()
            con.Dispose()
        End Try

        Return val
    End Function
    ''' <summary>
    ''' 执行Sql函数
    ''' </summary>
    ''' <param name="sql">传入的SQL语句</param>
    ''' <param name="values">传入的参数数组</param>
    ''' <returns></returns>
    ''' <remarks>执行Sql函数</remarks>
    Public Shared Function ExeTSql(ByVal sql As String, ByVal values() As Object) As Boolean
        Dim res As Boolean = False
        Try
            con = New OleDbConnection(strconn)
            command.Connection = con
            command.CommandType = CommandType.Text
            command.CommandText = sql
            command.Parameters.Clear()
            If Not values Is Nothing Then
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.Add(New OleDbParameter).Value = values(i)
                Next
            End If
            con.Open()
            Dim rowsAffected As Integer = command.ExecuteNonQuery()
            ' Zero affected rows, e.g. an UPDATE whose WHERE matched nothing, yields False, the
            ' same as an exception.
            If rowsAffected <> 0 Then
                res = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            con.Close()
            con.Dispose()
        End Try
        Return res
    End Function


End Class
