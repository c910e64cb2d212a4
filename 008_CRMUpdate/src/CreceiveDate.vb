Imports CallaFen
Imports System.Windows.Forms
Imports System.Threading
Public Class CreceiveDate
    Private _mydb As CallaFen.CallaFen
    Private _mySQldb As CallaFen.LanlaLinMySQlDb
    Private _conn As MySql.Data.MySqlClient.MySqlConnection
    Private _OleConn As OleDbConnection
    Private _Head_Office As String
    Private _Branch_Office As String
    ''' <summary>
    ''' Checked only after every fetched row has been processed, so setting it from another thread
    ''' ends the loop after the current batch, never in the middle of one.
    ''' </summary>
    Public isStop As Boolean = False
    Public Sub New(ByVal OleConn As OleDbConnection, _
                   ByVal conn As MySql.Data.MySqlClient.MySqlConnection, _
                   ByVal Head_Office As String, ByVal Branch_Office As String)
        _OleConn = OleConn
        _conn = conn
        _Head_Office = Head_Office
        _Branch_Office = Branch_Office
    End Sub
    ''' <summary>
    ''' Nothing becomes an empty string, so the filter below compares against '' rather than
    ''' failing. Any other value is escaped with MySqlHelper so quotes inside an office name cannot
    ''' break the filter.
    ''' </summary>
    Private Shared Function EscapeValue(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function
    ''' <summary>
    ''' Repeatedly fetches the MySQL sys_senddata rows for this head and branch office in ID order.
    ''' It runs each row's SendData text as a statement on the OleDb connection, then deletes that
    ''' row from MySQL.
    ''' </summary>
    Public Sub Receive()
        Dim OleDb As New OleDbCommand
        OleDb.Connection = _OleConn
        _mydb = New CallaFen.CallaFen(_OleConn, "Sys_SendData")
        _mySQldb = New CallaFen.LanlaLinMySQlDb(_conn, "sys_senddata")
        Try
            While (True)
                Dim dt As DataTable = _mySQldb.Find("", _
                                                    "Head_Office='" & EscapeValue(_Head_Office) & "' and Branch_Office='" & EscapeValue(_Branch_Office) & "'", _
                                                    "Sys_SendData_ID asc")
                For Each dr As DataRow In dt.Rows
                    Try
                        OleDb.CommandText = dr("SendData").ToString
                        If _OleConn.State = ConnectionState.Closed Then
                            _OleConn.Open()
                        End If
                        OleDb.ExecuteNonQuery()

                        If _conn.State = ConnectionState.Closed Then
                            _conn.Open()
                        End If
                        ' The delete runs only after the local statement succeeds. A failed row
                        ' stays queued and is retried on every later pass.
                        _mySQldb.Delete("Sys_SendData_ID=" & dr("Sys_SendData_ID"))
                    Catch ex As Exception
                        System.Diagnostics.Trace.TraceError("Sys_SendData_ID=" & dr("Sys_SendData_ID").ToString & ": " & ex.ToString)
                    End Try
                    ' Waits 500 ms after each row, whether it succeeded or failed.
                    Thread.Sleep(500)
                Next
                If isStop = True Then
                    Exit While
                End If
            End While
        Catch ex As Exception
            ' Only errors outside the per-row Try reach here, such as a failed fetch. They end the
            ' loop for good.
            MessageBox.Show(ex.Message, "Receive", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
