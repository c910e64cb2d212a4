' Shows a chosen member's deal history in a grid, adds up its money columns into summary text
' boxes, and opens a detail form for a chosen deal. Load opens the shared MK.OleConn connection
' and Disposed closes it. mydb queries DEAL_HISTORY over that connection. A member selection
' clears the totals and then calls LoadVwList, which refills the grid, adds to the totals and
' enables ButtonX1 only when records exist.
Imports System.Data.OleDb
Public Class ConsumeSearch
    ''' <summary>
    ''' Built over the shared MK.OleConn, so its queries depend on the connection that Load opens.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "DEAL_HISTORY")

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection is opened only when it is closed, so one that is already open is reused.
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If
        ' Stays disabled until a member with records is loaded, because the click handler reads
        ' SelectedRows(0).
        ButtonX1.Enabled = False
    End Sub


    Private Sub Consume_Search1_SelectMember(ByVal Member As System.Data.DataRow, ByVal MemberType As String, ByVal ChargeCount As System.Collections.Hashtable) Handles Consume_Search1.SelectMember
        ' LoadVwList only adds to these boxes, so without this reset the totals would carry over
        ' from the previous member.
        YINGSHOU_MONEY.Text = 0
        SHISHOU_MONEY.Text = 0
        YOUHUI_MONEY.Text = 0
        SHISHOU_CASH.Text = 0
        KOUCHU_CARD_BALANCE.Text = 0
        KOUCHU_DEALTIME.Text = 0
        GET_BONUS.Text = 0
        qiankuan.Text = 0
        LoadVwList(Member)
    End Sub
    Public Sub LoadVwList(ByVal Member As System.Data.DataRow)
        Dim t As New DataTable
        t = mydb.Find("", "MEMBER_NO=" & Member("Member_ID"), "")

        '设置查看商品销售明细按钮的状态
        If t.Rows.Count = 0 Then
            ButtonX1.Enabled = False
        Else
            ButtonX1.Enabled = True
        End If

        '填充数据格式
        DataGridViewX1.Rows.Clear()
        Dim Row As DataGridViewRow
        For i As Integer = 0 To t.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            ' Index i matches the row just added because the grid was cleared before the loop.
            Row = DataGridViewX1.Rows(i)
            Row.Cells(0).Value = t.Rows.Item(i)("DEAL_HISTORY_ID").ToString
            Row.Cells(1).Value = Member("MEMBER_NO").ToString
            Row.Cells(2).Value = t.Rows.Item(i)("DEAL_DATETIME").ToString
            Row.Cells(3).Value = t.Rows.Item(i)("YINGSHOU_MONEY").ToString
            Row.Cells(4).Value = t.Rows.Item(i)("SHISHOU_MONEY").ToString
            Row.Cells(5).Value = t.Rows.Item(i)("YOUHUI_MONEY").ToString
            Row.Cells(6).Value = t.Rows.Item(i)("Owe_Money").ToString
            Row.Cells(7).Value = t.Rows.Item(i)("SHISHOU_CASH").ToString
            Row.Cells(8).Value = t.Rows.Item(i)("KOUCHU_CARD_BALANCE").ToString
            Row.Cells(9).Value = t.Rows.Item(i)("KOUCHU_DEALTIME").ToString
            Row.Cells(10).Value = t.Rows.Item(i)("GET_BONUS").ToString
            Row.Cells(11).Value = t.Rows.Item(i)("PAY_TYPE").ToString
            Row.Cells(12).Value = t.Rows.Item(i)("Service_No").ToString
            Row.Cells(13).Value = t.Rows.Item(i)("COMMENT").ToString
            Row.Cells(14).Value = t.Rows.Item(i)("OPERATOR_ID").ToString
            ' VB turns the text and the value into numbers before adding, so "0" plus 10 and then
            ' 5.5 gives "15.5".
            YINGSHOU_MONEY.Text += t.Rows.Item(i)("YINGSHOU_MONEY")
            SHISHOU_MONEY.Text += t.Rows.Item(i)("SHISHOU_MONEY")
            YOUHUI_MONEY.Text += t.Rows.Item(i)("YOUHUI_MONEY")
            SHISHOU_CASH.Text += t.Rows.Item(i)("SHISHOU_CASH")
            KOUCHU_CARD_BALANCE.Text += t.Rows.Item(i)("KOUCHU_CARD_BALANCE")
            KOUCHU_DEALTIME.Text += t.Rows.Item(i)("KOUCHU_DEALTIME")
            GET_BONUS.Text += t.Rows.Item(i)("GET_BONUS")
            ' A null Owe_Money gives "" from ToString, so it counts as 0 instead of being added.
            If t.Rows.Item(i)("Owe_Money").ToString = "" Then
                qiankuan.Text += (0.0)
            Else
                qiankuan.Text += t.Rows.Item(i)("Owe_Money")
            End If
        Next
        t = Nothing
        Row = Nothing
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Dim dealId As String
        ' Cells(0) holds DEAL_HISTORY_ID.
        dealId = DataGridViewX1.SelectedRows(0).Cells(0).Value
        Dim form As New mingxiform
        form.mingxilv(dealId)
        form.ShowDialog()
    End Sub

    Private Sub DataGridViewX1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX1.CellDoubleClick
        ' A double-click can arrive with no row selected, so the handler returns early; otherwise
        ' it does the same as ButtonX1_Click.
        If DataGridViewX1.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        Dim dealId As String
        dealId = DataGridViewX1.SelectedRows(0).Cells(0).Value
        Dim form As New mingxiform
        form.mingxilv(dealId)
        form.ShowDialog()
    End Sub

End Class
