''' <summary>
''' Shows a chosen member's bonus exchange history in a grid, sums its bonus and money amounts into
''' two text boxes, and can export the grid to a file. The shared OleConn is opened when the form
''' loads and closed when it is disposed, and mydb runs its queries against the
''' BONUS_EXCHANGE_HISTORY table. Selecting a member resets the totals and then calls LoadVwList.
''' </summary>
Public Class IntegralSearch
    Dim mydb As New CallaFen.CallaFen(OleConn, "BONUS_EXCHANGE_HISTORY")
    '销毁，关闭连接
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub
    Private Sub MemberTypeSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
    End Sub

    '选择了会员
    Private Sub Consume_Search1_SelectMember(ByVal Member As System.Data.DataRow, ByVal MemberType As String, ByVal ChargeCount As System.Collections.Hashtable) Handles Consume_Search1.SelectMember
        ' The totals must start at 0 because LoadVwList adds each row onto the current text.
        BONUS_NUM.Text = 0
        MONEY_NUM.Text = 0
        LoadVwList(Member)
    End Sub

    '过程
    Public Sub LoadVwList(ByVal Member As System.Data.DataRow)

        Dim dt As New DataTable
        ' The filter is built by joining strings, so a Member_ID of 15 gives "MEMBER_NO=15".
        dt = mydb.Find("", ("MEMBER_NO=" & Member("Member_ID")), "")

        ' Clearing the grid first keeps grid row i matched to table row i.
        DataGridViewX1.Rows.Clear()
        Dim row As DataGridViewRow
        For i = 0 To dt.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            row = DataGridViewX1.Rows.Item(i)
            row.Cells(0).Value = Member("MEMBER_NO")
            row.Cells(1).Value = dt.Rows(i)("EXCHANGE_DATETIME").ToString()
            row.Cells(2).Value = dt.Rows(i)("BONUS_NUM").ToString()
            row.Cells(3).Value = dt.Rows(i)("MONEY_NUM").ToString()
            row.Cells(4).Value = dt.Rows(i)("OPERATOR_ID").ToString()
            ' Adds to the running total, so "0" plus a bonus of 5 gives 5.
            BONUS_NUM.Text = BONUS_NUM.Text + CDbl(dt.Rows(i)("BONUS_NUM"))
            MONEY_NUM.Text = MONEY_NUM.Text + dt.Rows(i)("MONEY_NUM")
        Next
        '置空对象
        dt = Nothing
        row = Nothing


    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' The export runs only when gongnenquanxian returns True for "SUJUDAOCHU".
        If gongnenquanxian("SUJUDAOCHU") = True Then
            Dim FilePath1 As String = ""
            ' The default file name ends with today's year, month and day.
            SaveFileDialog1.FileName = "积分兑换记录_" & Year(Now) & "年" & Month(Now) & "月" & DateAndTime.Day(Now) & "日"
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                FilePath1 = SaveFileDialog1.FileName
                MK.DataToExecl(DataGridViewX1, FilePath1)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub
End Class
