' Lists member returns dated within a chosen day range, optionally narrowed to one member, in a
' grid with six summary totals. Loading opens the shared connection, sets the range to the past
' month and runs the query. The search button reruns it. The export button saves the grid to a
' user-chosen file. Disposal closes the connection. The totals are zeroed before each query
' because LoadVwList adds onto whatever the labels already hold.
Imports CallaFen.CallaFen
Imports System.Data
Imports System.Data.OleDb
Imports System.Math
Public Class Member_Returns
    ''' <summary>
    ''' The helper is built from OleConn and the table name "Return_Of_Goods" when the form is
    ''' created, which is before Load opens the connection.
    ''' </summary>
    Private mydb As New CallaFen.CallaFen(OleConn, "Return_Of_Goods")

    '关闭设置页面时 自动关闭数据库连接
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' State 1 is ConnectionState.Open and 0 is Closed, so the connection is only closed if it
        ' is open and only opened if it is closed.
        If OleConn.State = 1 Then
            OleConn.Close()
        End If
    End Sub

    Private Sub TRACKRECORD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If OleConn.State = 0 Then
            OleConn.Open()
        End If
        DateTime_track.Value = Now.AddMonths(-1)
        DateTime_track1.Value = Now
        ' The zeros must come before LoadVwList, since it adds each row's values onto these
        ' labels.
        chaxunji.Text = 0
        tuihuoxiao.Text = 0
        tuihuoshiji.Text = 0
        tuihuozong.Text = 0
        tuihuoji.Text = 0
        tuihuoshu.Text = 0

        LoadVwList()

    End Sub

    Public Sub LoadVwList()
        Dim dtbTemp As New DataTable
        Dim r As Integer              '视图的第几行
        Dim row As DataGridViewRow  '视图的行
        ' The day-based DateDiff keeps rows from the start day through the end day, whatever their
        ' time of day. For a start of 3/5, a row on 3/7 gives -2, which is <=0, so it is kept. The
        ' invariant MM/dd/yyyy form keeps the #...# date literals in month-first order regardless
        ' of the machine's culture.
        Dim strFilter As String = "DateDiff('d',Returns_time,#" & DateTime_track.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "#)<=0 " & " and  DateDiff('d',Returns_time,#" & DateTime_track1.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "#)>=0"
        If huiyuan_text1.Text <> "" Then
            ' The same text is matched exactly against either the member number or the member
            ' name, with quotes doubled.
            strFilter = strFilter & " and (MEMBER_NO='" & huiyuan_text1.Text.Replace("'", "''") & "' Or MEMBER_NAME='" & huiyuan_text1.Text.Replace("'", "''") & "')"
        End If

        dtbTemp = mydb.Find("", strFilter, "")

        With DataGridViewX1 ''视图
            .Rows.Clear()   '清空原有的数据

            ' An empty result gives -1, so the loop is skipped and the totals keep their zeros.
            Dim iCount As Integer = dtbTemp.Rows.Count - 1       '解释器中数据的条数
            For r = 0 To iCount           '循环解释器中的数据，从第一条到最后一条
                .Rows.Add()                 '在视图中添加一个空白行
                row = .Rows(r)

                row.Cells(0).Value = dtbTemp.Rows(r).Item("Returns_Order_ID").ToString
                row.Cells(1).Value = dtbTemp.Rows(r).Item("Returns_time").ToString
                row.Cells(2).Value = dtbTemp.Rows(r).Item("MEMBER_NO").ToString
                row.Cells(3).Value = dtbTemp.Rows(r).Item("MEMBER_NAME").ToString
                row.Cells(4).Value = dtbTemp.Rows(r).Item("Returns_number").ToString
                row.Cells(5).Value = dtbTemp.Rows(r).Item("Returns_name").ToString
                row.Cells(6).Value = dtbTemp.Rows(r).Item("Returns_shop_Classification").ToString
                row.Cells(7).Value = dtbTemp.Rows(r).Item("Returns_the_price").ToString
                row.Cells(8).Value = dtbTemp.Rows(r).Item("Returns_Nett").ToString
                row.Cells(9).Value = dtbTemp.Rows(r).Item("Returns_Quantity").ToString
                row.Cells(10).Value = dtbTemp.Rows(r).Item("Returns_Total").ToString
                row.Cells(11).Value = dtbTemp.Rows(r).Item("Returns_Integral").ToString
                row.Cells(12).Value = dtbTemp.Rows(r).Item("Returns_classification").ToString
                row.Cells(13).Value = dtbTemp.Rows(r).Item("SHOPPING_GUIDE_ID").ToString
                row.Cells(14).Value = dtbTemp.Rows(r).Item("SHOPPING_GUIDE_NAME").ToString
                row.Cells(15).Value = dtbTemp.Rows(r).Item("COMMENT").ToString
                row.Cells(16).Value = dtbTemp.Rows(r).Item("OPERATOR_ID").ToString

                ' This is rewritten on every pass, so it ends with the grid's row count.
                chaxunji.Text = DataGridViewX1.Rows.Count()
                ' The label's string and Val's Double are added numerically and stored back as
                ' text, so "0" plus 12.5 gives "12.5". Val yields 0 for text that does not begin
                ' with a number.
                tuihuoxiao.Text = tuihuoxiao.Text + Val(dtbTemp.Rows(r).Item("Returns_the_price")) '原价
                tuihuoshiji.Text = tuihuoshiji.Text + Val(dtbTemp.Rows(r).Item("Returns_Nett")) '实价
                tuihuozong.Text = tuihuozong.Text + Val(dtbTemp.Rows(r).Item("Returns_Total")) '退货总金额
                tuihuoji.Text = tuihuoji.Text + Val(dtbTemp.Rows(r).Item("Returns_Integral"))
                tuihuoshu.Text = tuihuoshu.Text + Val(dtbTemp.Rows(r).Item("Returns_Quantity"))
            Next
        End With
        dtbTemp = Nothing
        row = Nothing
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Without this reset, each search would add onto the previous totals.
        chaxunji.Text = 0
        tuihuoxiao.Text = 0
        tuihuoshiji.Text = 0
        tuihuozong.Text = 0
        tuihuoji.Text = 0
        tuihuoshu.Text = 0

        LoadVwList()
    End Sub

#Region "导出查询结果"
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Export runs only when the gongnenquanxian check on "SUJUDAOCHU" passes. Otherwise a
        ' message is shown.
        If gongnenquanxian("SUJUDAOCHU") Then
            Dim FileName As String = ""
            ' The suggested name ends with today's year, month and day.
            SaveFileDialog1.FileName = "会员退货明细表_" & Year(Now()) & "年" & Month(Now()) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                FileName = SaveFileDialog1.FileName
                DataToExecl(DataGridViewX1, FileName)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub
#End Region

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.Close()
    End Sub
End Class
