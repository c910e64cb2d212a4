' Gives an administrator a form of buttons that empty or reset whole database tables, each action
' gated by the password typed into AdminPassWord. The form opens the shared OleConn on load and
' closes it on dispose, so every handler in between relies on that connection being open. Each
' button passes table names to ClearData, passes SYS_INFO to ClearReg, or, for member bonus, runs
' its own copy of the same gate. The gate always runs in one order: reject an empty password,
' check it against SYS_ADMIN through isAdminPWS, then ask for Yes/No confirmation before any
' CallaFen write.
Imports CallaFen
Public Class DataClear

    ''' <summary>
    ''' Pairs with the Load handler: the connection opened there is closed here, and only when it is
    ''' still open.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opens only from the Closed state; any other state is left as it is.
        If OleConn.State = ConnectionState.Closed Then OleConn.Open()

    End Sub
    ''' <summary>
    ''' Reads ADMIN_PASSWORD for ADMIN_ID 'admin' and returns True if any returned value matches the
    ''' input exactly. String.Equals is ordinal and case-sensitive, so "Abc" does not match "abc".
    ''' No rows gives False.
    ''' </summary>
    Public Function isAdminPWS(ByVal AdminPWS As String) As Boolean
        isAdminPWS = False
        Dim xbSet As CallaFen.CallaFen = New CallaFen.CallaFen(OleConn, "SYS_ADMIN")
        Dim dt As DataTable = xbSet.Find("ADMIN_PASSWORD", "ADMIN_ID='admin'", "")
        ' The loop does not stop at a match; the result can only flip from False to True.
        For Each dr As DataRow In dt.Rows
            If String.Equals(Convert.ToString(dr("ADMIN_PASSWORD")), AdminPWS) Then
                isAdminPWS = True
            End If
        Next
    End Function
    Public Sub ClearData(ByVal TableName As String)
        ' The blank check runs first, so isAdminPWS is never queried for an empty password.
        If AdminPassWord.Text = "" Then
            MsgBox("    请先输入[操作密码]。   " & vbCrLf & vbCrLf & "    如果不知道操作密码，请和软件供应商联系。", vbInformation, "数据清除")
        ElseIf isAdminPWS(AdminPassWord.Text) = True Then
            If MsgBox("  数据清除后不能恢复，您确认要清除？", vbInformation + MsgBoxStyle.YesNo, "数据清除") = MsgBoxResult.Yes Then
                Dim xbSet As CallaFen.CallaFen = New CallaFen.CallaFen(OleConn, TableName)
                ' Both the CallaFen Delete and DeleteSQL run on the table, in that order, and only
                ' after the user answers Yes.
                xbSet.Delete("")
                DeleteSQL(TableName, "", "")
                MsgBox("    数据清除成功!    ", vbInformation, "数据清除")
            End If
        Else
            MsgBox("    只有输入正确的[操作密码]才能执行数据清除操作。   " & vbCrLf & vbCrLf & "    如果不知道操作密码，请和软件供应商联系。", vbInformation, "数据清除")
        End If
    End Sub
    Public Sub ClearData(ByVal TableName1 As String, ByVal TableName2 As String)
        If AdminPassWord.Text = "" Then
            MsgBox("    请先输入[操作密码]。   " & vbCrLf & vbCrLf & "    如果不知道操作密码，请和软件供应商联系。", vbInformation, "数据清除")
        ElseIf isAdminPWS(AdminPassWord.Text) = True Then
            If MsgBox("  数据清除后不能恢复，您确认要清除？", vbInformation + MsgBoxStyle.YesNo, "数据清除") = MsgBoxResult.Yes Then
                Dim xbSet As CallaFen.CallaFen = New CallaFen.CallaFen(OleConn, TableName1)
                xbSet.Delete("")
                DeleteSQL(TableName1, "", "")
                ' The second table is handled only after the first finishes. ButtonX4, for
                ' example, clears DEAL_DETAIL before DEAL_HISTORY, and an exception on the first
                ' leaves the second untouched.
                xbSet = New CallaFen.CallaFen(OleConn, TableName2)
                xbSet.Delete("")
                DeleteSQL(TableName2, "", "")
                MsgBox("    数据清除成功!    ", vbInformation, "数据清除")
            End If
        Else
            MsgBox("    只有输入正确的[操作密码]才能执行数据清除操作。   " & vbCrLf & vbCrLf & "    如果不知道操作密码，请和软件供应商联系。", vbInformation, "数据清除")
        End If
    End Sub

    Public Sub ClearReg(ByVal TableName1 As String)
        If AdminPassWord.Text = "" Then
            MsgBox("    请先输入[操作密码]。   " & vbCrLf & vbCrLf & "    如果不知道操作密码，请和软件供应商联系。", vbInformation, "数据清除")
        ElseIf isAdminPWS(AdminPassWord.Text) = True Then
            If MsgBox("  数据清除后不能恢复，您确认要清除？", vbInformation + MsgBoxStyle.YesNo, "记录清除") = MsgBoxResult.Yes Then
                ' Instead of deleting, this writes empty strings into ValDate, UserType and MAC
                ' through Update with an empty condition argument, so the rows themselves stay in
                ' the table.
                Dim xbSet As CallaFen.CallaFen = New CallaFen.CallaFen(OleConn, TableName1)
                Dim ht As Hashtable = New Hashtable
                ht.Add("ValDate", "")
                ht.Add("UserType", "")
                ht.Add("MAC", "")
                xbSet.Update(ht, "")
                MsgBox("    注册记录数据清除成功!    ", vbInformation, "记录清除")
                ht = Nothing
            End If
        Else
            MsgBox("    只有输入正确的[操作密码]才能执行数据清除操作。   " & vbCrLf & vbCrLf & "    如果不知道操作密码，请和软件供应商联系。", vbInformation, "数据清除")
        End If
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ClearData("SMS_SEND_HISTORY")
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ClearData("BONUS_EXCHANGE_HISTORY")
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ClearData("CHARGE_HISTORY")
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ClearData("DEAL_DETAIL", "DEAL_HISTORY")
    End Sub

    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ClearData("PRODUCT_INFO")
    End Sub

    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        ClearData("EVENT_ALERT")
    End Sub

    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        ' Repeats the ClearData gate inline. The action it guards is an Update that sets BONUS to
        ' 0 on MEMBER rather than a delete.
        If AdminPassWord.Text = "" Then
            MsgBox("    请先输入[操作密码]。   " & vbCrLf & vbCrLf & "    如果不知道操作密码，请和软件供应商联系。", vbInformation, "数据清除")
        ElseIf isAdminPWS(AdminPassWord.Text) = True Then
            If MsgBox("  数据清除后不能恢复，您确认要清除？", vbInformation + MsgBoxStyle.YesNo, "数据清除") = MsgBoxResult.Yes Then
                Dim xbSet As CallaFen.CallaFen = New CallaFen.CallaFen(OleConn, "MEMBER")
                Dim ht As Hashtable = New Hashtable
                ht.Add("BONUS", 0)
                xbSet.Update(ht, "")
                MsgBox("    数据清除成功!    ", vbInformation, "数据清除")
            End If
        Else
            MsgBox("    只有输入正确的[操作密码]才能执行数据清除操作。   " & vbCrLf & vbCrLf & "    如果不知道操作密码，请和软件供应商联系。", vbInformation, "数据清除")
        End If
    End Sub

    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        ' Unlike ButtonX7, which only zeroes BONUS, this passes MEMBER to ClearData, so the member
        ' table goes through Delete and DeleteSQL.
        ClearData("MEMBER")
    End Sub

    Private Sub ButtonX9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX9.Click
        ClearReg("SYS_INFO")
    End Sub
End Class
