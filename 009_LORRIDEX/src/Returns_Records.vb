''' <summary>
''' Lists member return-and-exchange summaries for a chosen date range and optional member, keeps
''' running totals in labels, and on a row click shows that order's return lines and replacement
''' lines in two detail grids. LoadVwList, tuihuojilu and huanhuojilu all add onto whatever number
''' each total label already holds, so every caller zeroes the labels first, as ButtonX1_Click and
''' DataGridViewX1_CellMouseClick do. The shared OleConn is opened on Load and closed on Disposed.
''' Three CallaFen objects, one per table, supply the rows.
''' </summary>
Public Class Returns_Records
    ''' <summary>
    ''' Bound to the Return_Of_Goods table and read only by tuihuojilu for the item lines of one
    ''' return order.
    ''' </summary>
    Dim mydd As New CallaFen.CallaFen(OleConn, "Return_Of_Goods")
    ''' <summary>
    ''' Bound to Return_Summary and read by LoadVwList for the top grid of one row per order.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(OleConn, "Return_Summary")  '定义类模块
    ''' <summary>
    ''' Bound to Replacement_Of_Goods and read by huanhuojilu, keyed by the same Returns_Order_ID as
    ''' the return lines.
    ''' </summary>
    Dim mybb As New CallaFen.CallaFen(OleConn, "Replacement_Of_Goods")

    ''' <summary>
    ''' Closes the shared connection when the form goes away, so it is not left open after the Load
    ''' handler opened it.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

    Private Sub TRACKRECORD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The connection is opened only from the Closed state; if it is already open it is reused
        ' as is.
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If

        '填充时间
        DateTime_track.Value = Now.AddMonths(-1)
        ' The default range runs from the same day one month earlier up to today, so the first
        ' search covers about a month of returns.
        DateTime_track1.Value = Now
    End Sub

    Public Sub LoadVwList()
        Dim data As New DataTable
        Dim listRowIndex As Integer
        Dim listRow As DataGridViewRow
        ' DateDiff in days makes both ends inclusive and ignores time of day. The first test keeps
        ' records on or after the start day, and the second keeps records on or before the end
        ' day. Dates go into Jet # literals using the current culture's short date format.
        Dim strSql As String = "DateDiff('d',Returns_time,#" & DateTime_track.Value.ToShortDateString & "#)<=0  and  DateDiff('d',Returns_time,#" & DateTime_track1.Value.ToShortDateString & "#)>=0"
        ' A non-empty entry must match the member name or the member number exactly. Single quotes
        ' are doubled so a name such as O'Neil stays inside the string literal.
        If huiyuan_text1.Text <> "" Then
            strSql += " and (MEMBER_NAME='" & huiyuan_text1.Text.Replace("'", "''") & "' Or MEMBER_NO='" & huiyuan_text1.Text.Replace("'", "''") & "')"
        End If
        data = mydb.Find("", strSql, "")
        ' Only the grid is cleared here. The total labels are not reset, so calling this without
        ' zeroing them first would add onto the old totals.
        DataGridViewX1.Rows.Clear()
        ' An empty result skips the loop, which leaves the grid empty and the totals and row count
        ' unchanged.
        For listRowIndex = 0 To data.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            ' The grid was just cleared and each Add appends a row, so grid row N matches data row
            ' N. Cells 0 to 24 must stay in the same order as the grid's columns.
            listRow = DataGridViewX1.Rows(listRowIndex)
            listRow.Cells(0).Value = data.Rows(listRowIndex)("Returns_Order_ID").ToString
            listRow.Cells(1).Value = data.Rows(listRowIndex)("Returns_time").ToString
            listRow.Cells(2).Value = data.Rows(listRowIndex)("MEMBER_NO").ToString
            listRow.Cells(3).Value = data.Rows(listRowIndex)("MEMBER_NAME").ToString
            listRow.Cells(4).Value = data.Rows(listRowIndex)("Be_returned_MONEY").ToString
            listRow.Cells(5).Value = data.Rows(listRowIndex)("Solid_Back_MONEY").ToString
            listRow.Cells(6).Value = data.Rows(listRowIndex)("Preferential_MONEY").ToString
            listRow.Cells(7).Value = data.Rows(listRowIndex)("Returns_Integral").ToString
            listRow.Cells(8).Value = data.Rows(listRowIndex)("Replacement_the_price").ToString
            listRow.Cells(9).Value = data.Rows(listRowIndex)("Replacement_Paid").ToString
            listRow.Cells(10).Value = data.Rows(listRowIndex)("Replacement_Total").ToString
            listRow.Cells(11).Value = data.Rows(listRowIndex)("Replacement_Integral").ToString
            listRow.Cells(12).Value = data.Rows(listRowIndex)("Replacement_Difference").ToString
            listRow.Cells(13).Value = data.Rows(listRowIndex)("Replacement_Points_Difference").ToString
            listRow.Cells(14).Value = data.Rows(listRowIndex)("Total_Receivables").ToString
            listRow.Cells(15).Value = data.Rows(listRowIndex)("Deduction_Money").ToString
            listRow.Cells(16).Value = data.Rows(listRowIndex)("Prepaid_Card").ToString
            listRow.Cells(17).Value = data.Rows(listRowIndex)("Total_Paid").ToString
            listRow.Cells(18).Value = data.Rows(listRowIndex)("Keep_The_Change").ToString
            listRow.Cells(19).Value = data.Rows(listRowIndex)("Points_deductions").ToString
            listRow.Cells(20).Value = data.Rows(listRowIndex)("Returns_classification").ToString
            listRow.Cells(21).Value = data.Rows(listRowIndex)("SHOPPING_GUIDE_ID").ToString
            listRow.Cells(22).Value = data.Rows(listRowIndex)("SHOPPING_GUIDE_NAME").ToString
            listRow.Cells(23).Value = data.Rows(listRowIndex)("COMMENT").ToString
            listRow.Cells(24).Value = data.Rows(listRowIndex)("OPERATOR_ID").ToString
            ' This is set inside the loop, so it is written only when at least one row exists;
            ' ButtonX1 presets it to 0 for the empty case.
            tiaosu.Text = DataGridViewX1.Rows.Count
            '应退总金额
            If data.Rows(listRowIndex)("Be_returned_MONEY").ToString <> "" Then
                ' A null field gives an empty string and falls to the Else branch, adding 0. For
                ' example, with the label at 0 and values 12.5 and 7.5, the label reads 12.5 and
                ' then 20.
                yingtui.Text = CDbl(yingtui.Text) + Val(data.Rows(listRowIndex)("Be_returned_MONEY"))
            Else
                ' Adding 0 still rewrites the label through CDbl, so it keeps holding plain
                ' numeric text for the next row.
                yingtui.Text = CDbl(yingtui.Text) + 0
            End If
            '实退总金额
            If data.Rows(listRowIndex)("Solid_Back_MONEY").ToString <> "" Then
                shitui.Text = CDbl(shitui.Text) + Val(data.Rows(listRowIndex)("Solid_Back_MONEY"))
            Else
                shitui.Text = CDbl(shitui.Text) + 0
            End If
            '总换货应收金额
            If data.Rows(listRowIndex)("Replacement_the_price").ToString <> "" Then
                huanhuoying.Text = CDbl(huanhuoying.Text) + Val(data.Rows(listRowIndex)("Replacement_the_price"))
            Else
                huanhuoying.Text = CDbl(huanhuoying.Text) + 0
            End If
            '总换货实收金额
            If data.Rows(listRowIndex)("Replacement_Paid").ToString <> "" Then
                huanhuoshi.Text = CDbl(huanhuoshi.Text) + Val(data.Rows(listRowIndex)("Replacement_Paid"))
            Else
                huanhuoshi.Text = CDbl(huanhuoshi.Text) + 0
            End If
            '换货总差价
            If data.Rows(listRowIndex)("Replacement_Difference").ToString <> "" Then
                huanhuocha.Text = CDbl(huanhuocha.Text) + Val(data.Rows(listRowIndex)("Replacement_Difference"))
            Else
                huanhuocha.Text = CDbl(huanhuocha.Text) + 0
            End If
            '总应收金额
            If data.Rows(listRowIndex)("Total_Receivables").ToString <> "" Then
                zongyingshuo.Text = CDbl(zongyingshuo.Text) + Val(data.Rows(listRowIndex)("Total_Receivables"))
            Else
                zongyingshuo.Text = CDbl(zongyingshuo.Text) + 0
            End If
            '总实收金额
            If data.Rows(listRowIndex)("Total_Paid").ToString <> "" Then
                zongshihuo.Text = CDbl(zongshihuo.Text) + Val(data.Rows(listRowIndex)("Total_Paid"))
            Else
                zongshihuo.Text = CDbl(zongshihuo.Text) + 0
            End If
        Next
        data = Nothing
        listRow = Nothing
    End Sub
    ''' <summary>
    ''' Fills the second grid with the item lines of one return order and adds them into three
    ''' totals. Val("") is 0, so a null price adds nothing here without the empty check LoadVwList
    ''' uses.
    ''' </summary>
    Public Sub tuihuojilu(ByVal tuihuo As String)
        Dim data As New DataTable
        Dim listRowIndex As Integer
        Dim listRow As DataGridViewRow
        ' The order ID must match exactly, with quotes doubled as in LoadVwList.
        Dim strSql As String = " Returns_Order_ID='" & tuihuo.Replace("'", "''") & "'"
        data = mydd.Find("", strSql, "")
        DataGridViewX2.Rows.Clear()
        For listRowIndex = 0 To data.Rows.Count - 1
            DataGridViewX2.Rows.Add()
            listRow = DataGridViewX2.Rows(listRowIndex)
            ' Cells 0 to 14 follow DataGridViewX2's column order.
            listRow.Cells(0).Value = data.Rows(listRowIndex)("Returns_Order_ID").ToString
            listRow.Cells(1).Value = data.Rows(listRowIndex)("Returns_time").ToString
            listRow.Cells(2).Value = data.Rows(listRowIndex)("MEMBER_NAME").ToString
            listRow.Cells(3).Value = data.Rows(listRowIndex)("Returns_number").ToString
            listRow.Cells(4).Value = data.Rows(listRowIndex)("Returns_name").ToString
            listRow.Cells(5).Value = data.Rows(listRowIndex)("Returns_shop_Classification").ToString
            listRow.Cells(6).Value = data.Rows(listRowIndex)("Returns_the_price").ToString
            listRow.Cells(7).Value = data.Rows(listRowIndex)("Returns_Nett").ToString
            listRow.Cells(8).Value = data.Rows(listRowIndex)("Returns_Quantity").ToString
            listRow.Cells(9).Value = data.Rows(listRowIndex)("Returns_Total").ToString
            listRow.Cells(10).Value = data.Rows(listRowIndex)("Returns_Integral").ToString
            listRow.Cells(11).Value = data.Rows(listRowIndex)("Returns_classification").ToString
            listRow.Cells(12).Value = data.Rows(listRowIndex)("SHOPPING_GUIDE_NAME").ToString
            listRow.Cells(13).Value = data.Rows(listRowIndex)("COMMENT").ToString
            listRow.Cells(14).Value = data.Rows(listRowIndex)("OPERATOR_ID").ToString
            '退货总销售价格
            tuihuoxiao.Text = CDbl(tuihuoxiao.Text) + Val(data.Rows(listRowIndex)("Returns_the_price").ToString)
            '退货实收总价格
            tuihuoshi.Text = CDbl(tuihuoshi.Text) + Val(data.Rows(listRowIndex)("Returns_Nett").ToString)
            '退货总价格
            tuihuozong.Text = CDbl(tuihuozong.Text) + Val(data.Rows(listRowIndex)("Returns_Total").ToString)
        Next
        data = Nothing
        listRow = Nothing
    End Sub
    ''' <summary>
    ''' Same pattern as tuihuojilu, but for the replacement lines of the order, shown in the third
    ''' grid with their own three totals.
    ''' </summary>
    Public Sub huanhuojilu(ByVal huanhuo As String)
        Dim data As New DataTable
        Dim listRowIndex As Integer
        Dim listRow As DataGridViewRow
        ' Replacement lines are found by the return order ID, which links an exchange to its
        ' return.
        Dim strSql As String = " Returns_Order_ID='" & huanhuo.Replace("'", "''") & "'"
        data = mybb.Find("", strSql, "")
        DataGridViewX3.Rows.Clear()
        For listRowIndex = 0 To data.Rows.Count - 1
            DataGridViewX3.Rows.Add()
            listRow = DataGridViewX3.Rows(listRowIndex)
            listRow.Cells(0).Value = data.Rows(listRowIndex)("Returns_Order_ID").ToString
            listRow.Cells(1).Value = data.Rows(listRowIndex)("Replacement_time").ToString
            listRow.Cells(2).Value = data.Rows(listRowIndex)("MEMBER_NAME").ToString
            listRow.Cells(3).Value = data.Rows(listRowIndex)("Replacement_Number").ToString
            listRow.Cells(4).Value = data.Rows(listRowIndex)("Replacement_name").ToString
            listRow.Cells(5).Value = data.Rows(listRowIndex)("Replacement_Classification").ToString
            listRow.Cells(6).Value = data.Rows(listRowIndex)("Replacement_the_price").ToString
            listRow.Cells(7).Value = data.Rows(listRowIndex)("Replacement_Paid").ToString
            listRow.Cells(8).Value = data.Rows(listRowIndex)("Replacement_Quantity").ToString
            listRow.Cells(9).Value = data.Rows(listRowIndex)("Replacement_Total").ToString
            listRow.Cells(10).Value = data.Rows(listRowIndex)("Returns_classification").ToString
            listRow.Cells(11).Value = data.Rows(listRowIndex)("SHOPPING_GUIDE_NAME").ToString
            listRow.Cells(12).Value = data.Rows(listRowIndex)("COMMENT").ToString
            listRow.Cells(13).Value = data.Rows(listRowIndex)("OPERATOR_ID").ToString
            '换货应收价格
            huanhuoyingshuo.Text = CDbl(huanhuoyingshuo.Text) + Val(data.Rows(listRowIndex)("Replacement_the_price").ToString)
            '换货实收价格
            huanhuoshishuo.Text = CDbl(huanhuoshishuo.Text) + Val(data.Rows(listRowIndex)("Replacement_Paid").ToString)
            '换货总价格
            huanhuozong.Text = CDbl(huanhuozong.Text) + Val(data.Rows(listRowIndex)("Replacement_Total").ToString)
        Next
        data = Nothing
        listRow = Nothing
    End Sub

    ''' <summary>
    ''' Resets all fourteen total labels, the summary and both detail sets, before reloading. The
    ''' CDbl additions need numeric text in each label. Zeroing tiaosu shows 0 when nothing matches.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        tiaosu.Text = 0
        yingtui.Text = 0
        shitui.Text = 0
        huanhuoying.Text = 0
        huanhuoshi.Text = 0
        huanhuocha.Text = 0
        zongyingshuo.Text = 0
        zongshihuo.Text = 0

        tuihuoxiao.Text = 0
        tuihuoshi.Text = 0
        tuihuozong.Text = 0
        huanhuoyingshuo.Text = 0
        huanhuoshishuo.Text = 0
        huanhuozong.Text = 0
        LoadVwList()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Export runs only when gongnenquanxian returns True for "SUJUDAOCHU"; otherwise a
        ' no-permission message is shown.
        If gongnenquanxian("SUJUDAOCHU") = True Then
            Dim strFileName As String = ""
            ' The default name ends with the current date without zero padding, so March 5 gives
            ' "3月5日".
            SaveFileDialog1.FileName = "会员退换货统计表_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                strFileName = SaveFileDialog1.FileName
                ' Exports DataGridViewX1 as currently filled, so the file holds the rows from the
                ' last search.
                DataToExecl(DataGridViewX1, strFileName)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "无操作权限")
        End If
    End Sub

    ''' <summary>
    ''' The order ID is taken from the first cell of the first selected row. The six detail totals
    ''' are zeroed, and then both detail grids are loaded for that ID. If no row is selected,
    ''' SelectedRows(0) throws, and the Catch ends the handler with nothing changed.
    ''' </summary>
    Private Sub DataGridViewX1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewX1.CellMouseClick
        Try
            Dim tuihuo As String
            If (DataGridViewX1.Columns.Count > 0) Then
                tuihuo = DataGridViewX1.SelectedRows(0).Cells(0).Value
                tuihuoxiao.Text = 0
                tuihuoshi.Text = 0
                tuihuozong.Text = 0
                huanhuoyingshuo.Text = 0
                huanhuoshishuo.Text = 0
                huanhuozong.Text = 0
                tuihuojilu(tuihuo)
                huanhuojilu(tuihuo)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both dialogs are created once with this form, so each button click reopens the same
    ''' instance.
    ''' </summary>
    Dim WithEvents MemberReturns As New Member_Returns       '会员退货设置
    Dim WithEvents MemberReplacement As New Member_Replacement       '会员换货设置

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' Opens modally. The summary grid is not reloaded afterwards, so a new search is needed to
        ' see new returns.
        MemberReturns.ShowDialog()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Opens the exchange dialog modally, with the same no-refresh behaviour as the returns
        ' dialog.
        MemberReplacement.ShowDialog()
    End Sub
End Class
