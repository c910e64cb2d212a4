Imports CallaFen
Imports System.Windows.Forms
Imports System.Threading
Public Class CsendDate
    Private _mydb As CallaFen.CallaFen
    Private _mySQldb As CallaFen.LanlaLinMySQlDb
    Private _conn As MySql.Data.MySqlClient.MySqlConnection
    Private _OleConn As OleDbConnection
    Public isStop As Boolean = False
    ''' <summary>
    ''' Holds the IDs whose remote step has succeeded but whose local row is not yet deleted. If the
    ''' local delete fails, the next pass skips the remote step and retries only the delete. An ID
    ''' is removed once its delete succeeds.
    ''' </summary>
    Private _sentIds As New System.Collections.Generic.List(Of String)
    Public Sub New(ByVal OleConn As OleDbConnection, ByVal conn As MySql.Data.MySqlClient.MySqlConnection)
        _OleConn = OleConn
        _conn = conn
    End Sub
    ''' <summary>
    ''' Repeatedly reads every local Sys_SendData row in ID order. A row with an empty Head_Office
    ''' is run directly as SQL on MySQL. Any other row is copied into the MySQL sys_senddata table
    ''' for the receiving side. In both cases the local row is then deleted.
    ''' </summary>
    Public Sub Send()
        Dim MySQLcmd As New MySql.Data.MySqlClient.MySqlCommand
        MySQLcmd.Connection = _conn
        _mydb = New CallaFen.CallaFen(_OleConn, "Sys_SendData")
        _mySQldb = New CallaFen.LanlaLinMySQlDb(_conn, "sys_senddata")
        While (True)
            Dim dt As DataTable = _mydb.Find("", "", "Sys_SendData_ID asc")
            For Each dr As DataRow In dt.Rows
                Try
                    If dr("Head_Office").ToString = "" Then
                        If _conn.State = ConnectionState.Closed Then
                            _conn.Open()
                        End If
                        If Not _sentIds.Contains(dr("Sys_SendData_ID").ToString) Then
                            ' Sets the session character set before each statement, so the GBK
                            ' text in SendData is read correctly.
                            MySQLcmd.CommandText = "set names gbk"
                            MySQLcmd.ExecuteNonQuery()
                            MySQLcmd.CommandText = dr("SendData").ToString
                            MySQLcmd.ExecuteNonQuery()
                            ' The ID is recorded only after execution succeeds. A failure before
                            ' this point leaves the row to be executed again on the next pass.
                            _sentIds.Add(dr("Sys_SendData_ID").ToString)
                        End If
                        If _OleConn.State = ConnectionState.Closed Then
                            _OleConn.Open()
                        End If
                        _mydb.Delete("Sys_SendData_ID=" & dr("Sys_SendData_ID"))
                        _sentIds.Remove(dr("Sys_SendData_ID").ToString)
                    Else
                        ' Maps column names to values for the remote insert. The local
                        ' Sys_SendData_ID is not copied.
                        Dim h As New Hashtable
                        h.Add("SendData", dr("SendData").ToString)
                        h.Add("MemberType", dr("MemberType").ToString)
                        h.Add("Branch_Office", dr("Branch_Office").ToString)
                        h.Add("Head_Office", dr("Head_Office").ToString)
                        If Not _sentIds.Contains(dr("Sys_SendData_ID").ToString) Then
                            _mySQldb.Add(h)
                            _sentIds.Add(dr("Sys_SendData_ID").ToString)
                        End If
                        If _OleConn.State = ConnectionState.Closed Then
                            _OleConn.Open()
                        End If
                        _mydb.Delete("Sys_SendData_ID=" & dr("Sys_SendData_ID"))
                        _sentIds.Remove(dr("Sys_SendData_ID").ToString)
                    End If
                Catch ex As Exception
                    ' The row is left in the local table and is tried again on the next pass.
                    System.Diagnostics.Trace.TraceError("Sys_SendData_ID=" & dr("Sys_SendData_ID").ToString & ": " & ex.ToString)
                End Try
                ' Waits one second after each row.
                Thread.Sleep(1000)
            Next
            ' Send has no outer Try, so an error from the fetch escapes to the caller.
            If isStop = True Then
                Exit While
            End If
        End While
    End Sub
End Class
