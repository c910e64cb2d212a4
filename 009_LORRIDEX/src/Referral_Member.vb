''' <summary>
''' Shows consumption referral points for a date range as summary rows with running totals, plus a
''' detail grid for one order. Load opens the shared connection and sets a default one-month range.
''' ButtonX1 zeroes every total box and calls LoadVwList, which fills DataGridViewX1 from the
''' summary table. Clicking a summary row passes its order number to zuanjiejifen, which fills
''' DataGridViewX2 from the detail table. Totals are added onto whatever the text boxes already
''' hold, so callers must zero them first. Disposing the form closes the shared connection.
''' </summary>
Public Class Referral_Member
    '消费转介绍积分明细
    Dim mydd As New CallaFen.CallaFen(MK.OleConn, "Points_Referral_Summary")
    ''' <summary>
    ''' Accessor for the per-order detail table; only zuanjiejifen queries it.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "Referral_Points")
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' MK.OleConn is shared, so closing it here also closes it for any other code that uses it.
        If MK.OleConn.State = ConnectionState.Open Then MK.OleConn.Close()
    End Sub
    Private Sub TRACKRECORD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Find is only called after this, so the queries rely on the connection being opened here.
        If OleConn.State = ConnectionState.Closed Then OleConn.Open()
        ' The default range starts one month before today and ends today.
        DateTime_track.Value = Now.AddMonths(-1)
        DateTime_track1.Value = Now
    End Sub
    
    Public Sub LoadVwList()
        Dim myDt As New DataTable, i As Integer
        Dim dgrow As DataGridViewRow, strWhere As String

        ' DateDiff('d',Summary_time,#start#)<=0 keeps rows on or after the start day, and DateDiff
        ' against #end# >=0 keeps rows on or before the end day. A record dated on either boundary
        ' day gives 0 and passes, so both days are included.
        strWhere = "DateDiff('d',Summary_time,#" & DateTime_track.Value.ToShortDateString & "#)<=0  and  DateDiff('d',Summary_time,#" & DateTime_track1.Value.ToShortDateString & "#)>=0"
        ' A non-empty search box also requires MEMBER_NAME or MEMBER_NO to contain the text.
        ' Doubling single quotes keeps the typed text inside the string literal.
        If huiyuan_text1.Text <> "" Then
            strWhere = strWhere & " and (MEMBER_NAME like'%" & Me.huiyuan_text1.Text.Replace("'", "''") & "%'" & _
            " Or MEMBER_NO like'%" & Me.huiyuan_text1.Text.Replace("'", "''") & "%')"
        End If

        ' The DataTable returned for the built filter is the only source for the grid and the
        ' totals below.
        myDt = mydd.Find("", strWhere, "")
        '逐行读取数据并加载进DataGridView中
        Me.DataGridViewX1.Rows.Clear()
        ' The grid was just cleared, so this shows 0 until the loop updates the count after each
        ' added row.
        Me.tiaosu.Text = DataGridViewX1.Rows.Count
        For i = 0 To myDt.Rows.Count - 1
            Me.DataGridViewX1.Rows.Add()
            dgrow = Me.DataGridViewX1.Rows(i)
            dgrow.Cells(0).Value = myDt.Rows(i).Item("Order_No").ToString
            dgrow.Cells(1).Value = myDt.Rows(i).Item("Summary_time").ToString
            dgrow.Cells(2).Value = myDt.Rows(i).Item("MEMBER_NO").ToString
            dgrow.Cells(3).Value = myDt.Rows(i).Item("MEMBER_NAME").ToString
            dgrow.Cells(4).Value = myDt.Rows(i).Item("Product_Accounts").ToString
            dgrow.Cells(5).Value = myDt.Rows(i).Item("The_amount_paid").ToString
            dgrow.Cells(6).Value = myDt.Rows(i).Item("Discount_rate").ToString
            dgrow.Cells(7).Value = myDt.Rows(i).Item("Total_score_obtained").ToString
            dgrow.Cells(8).Value = myDt.Rows(i).Item("Referral_Member_ID").ToString
            dgrow.Cells(9).Value = myDt.Rows(i).Item("Referral_Member_Name").ToString
            dgrow.Cells(10).Value = myDt.Rows(i).Item("Referral_Points").ToString
            dgrow.Cells(11).Value = myDt.Rows(i).Item("Referral_Name").ToString
            dgrow.Cells(12).Value = myDt.Rows(i).Item("COMMENT").ToString
            dgrow.Cells(13).Value = myDt.Rows(i).Item("OPERATOR_ID").ToString
            Me.tiaosu.Text = DataGridViewX1.Rows.Count
            ' An empty or null value gives "" from ToString and adds nothing. Text plus Val is
            ' numeric addition, so "0" plus 12.5 gives "12.5", and a later blank row leaves
            ' "12.5".
            If myDt.Rows(i).Item("Product_Accounts").ToString <> "" Then
                Me.yingshuo.Text = Me.yingshuo.Text + Val(myDt.Rows(i).Item("Product_Accounts"))
            Else
                Me.yingshuo.Text = Me.yingshuo.Text + 0
            End If
            If myDt.Rows(i).Item("The_amount_paid").ToString <> "" Then
                Me.shishuo.Text = Me.shishuo.Text + Val(myDt.Rows(i).Item("The_amount_paid"))
            Else
                Me.shishuo.Text = Me.shishuo.Text + 0
            End If

            If myDt.Rows(i).Item("Discount_rate").ToString <> "" Then
                Me.yuohui.Text = Me.yuohui.Text + Val(myDt.Rows(i).Item("Discount_rate"))
            Else
                Me.yuohui.Text = Me.yuohui.Text + 0
            End If
            If myDt.Rows(i).Item("Total_score_obtained").ToString <> "" Then
                Me.zongjifen.Text = Me.zongjifen.Text + Val(myDt.Rows(i).Item("Total_score_obtained"))
            Else
                Me.zongjifen.Text = Me.zongjifen.Text + 0
            End If
            If myDt.Rows(i).Item("Referral_Points").ToString <> "" Then
                Me.jieshaojifen.Text = Me.jieshaojifen.Text + Val(myDt.Rows(i).Item("Referral_Points"))
            Else
                Me.jieshaojifen.Text = Me.jieshaojifen.Text + 0
            End If
        Next
        myDt = Nothing
        dgrow = Nothing

    End Sub
    ''' <summary>
    ''' Fills DataGridViewX2 with the detail rows whose Order_No equals the given number. It adds
    ''' their prices and points onto the detail total boxes, which the caller must zero first.
    ''' </summary>
    Public Sub zuanjiejifen(ByVal zhuanjifen As String)
        Dim myDt As New DataTable, i As Integer
        Dim dgrow As DataGridViewRow, strWhere As String
        ' Quotes are doubled here for the same reason as in the member search in LoadVwList.
        strWhere = " Order_No='" & zhuanjifen.Replace("'", "''") & "'"
        myDt = mydb.Find("", strWhere, "")
        '逐行读取数据并加载进DataGridView中
        Me.DataGridViewX2.Rows.Clear()
        For i = 0 To myDt.Rows.Count - 1
            Me.DataGridViewX2.Rows.Add()
            dgrow = Me.DataGridViewX2.Rows(i)
            dgrow.Cells(0).Value = myDt.Rows(i).Item("Order_No").ToString
            dgrow.Cells(1).Value = myDt.Rows(i).Item("Points_time").ToString
            dgrow.Cells(2).Value = myDt.Rows(i).Item("MEMBER_NO").ToString
            dgrow.Cells(3).Value = myDt.Rows(i).Item("MEMBER_NAME").ToString
            dgrow.Cells(4).Value = myDt.Rows(i).Item("Product_Number").ToString()
            dgrow.Cells(5).Value = myDt.Rows(i).Item("Product_Name").ToString
            dgrow.Cells(6).Value = myDt.Rows(i).Item("Category").ToString
            dgrow.Cells(7).Value = myDt.Rows(i).Item("Quantity").ToString
            dgrow.Cells(8).Value = myDt.Rows(i).Item("Sales_price").ToString
            dgrow.Cells(9).Value = myDt.Rows(i).Item("Purchase_price").ToString
            dgrow.Cells(10).Value = myDt.Rows(i).Item("Total_price").ToString
            dgrow.Cells(11).Value = myDt.Rows(i).Item("Earn_points").ToString
            dgrow.Cells(12).Value = myDt.Rows(i).Item("Referral_MEMBER_NO").ToString
            dgrow.Cells(13).Value = myDt.Rows(i).Item("Referral_MEMBER_Name").ToString
            dgrow.Cells(14).Value = myDt.Rows(i).Item("Referral_Integral").ToString
            dgrow.Cells(15).Value = myDt.Rows(i).Item("Referral_NO").ToString
            dgrow.Cells(16).Value = myDt.Rows(i).Item("Referral_Name").ToString
            dgrow.Cells(17).Value = myDt.Rows(i).Item("COMMENT").ToString
            dgrow.Cells(18).Value = myDt.Rows(i).Item("OPERATOR_ID").ToString
            ' Unlike LoadVwList, these sums apply Val directly without checking for empty values
            ' first.
            Me.shanhuoxiao.Text = Me.shanhuoxiao.Text + Val(myDt.Rows(i).Item("Sales_price"))
            Me.shanshiji.Text = Me.shanshiji.Text + Val(myDt.Rows(i).Item("Purchase_price"))
            Me.shanzongjia.Text = Me.shanzongjia.Text + Val(myDt.Rows(i).Item("Total_price"))
            Me.huojifen.Text = Me.huojifen.Text + Val(myDt.Rows(i).Item("Earn_points"))
            Me.jiejifen.Text = Me.jiejifen.Text + Val(myDt.Rows(i).Item("Referral_Integral"))
        Next
        myDt = Nothing
        dgrow = Nothing
    End Sub

    ''' <summary>
    ''' Zeroes both the summary and the detail totals before reloading, because LoadVwList only adds
    ''' to what the boxes already show.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.yingshuo.Text = 0
        Me.yingshuo.Text = 0
        Me.shishuo.Text = 0
        Me.yuohui.Text = 0
        Me.zongjifen.Text = 0
        Me.jieshaojifen.Text = 0
        Me.shanhuoxiao.Text = 0
        Me.shanshiji.Text = 0
        Me.shanzongjia.Text = 0
        Me.huojifen.Text = 0
        Me.jiejifen.Text = 0
        LoadVwList()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Export runs only when gongnenquanxian grants "SUJUDAOCHU". Otherwise the no-permission
        ' message is shown.
        If gongnenquanxian("SUJUDAOCHU") Then
            Dim FileName As String = ""
            ' The suggested file name ends with the current year, month and day.
            SaveFileDialog1.FileName = "会员消费转介绍积分统计_" & Year(Now()) & "年" & Month(Now()) & "月" & Now().Day & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                FileName = SaveFileDialog1.FileName
                ' Only the summary grid, DataGridViewX1, is exported. The detail grid is not.
                DataToExecl(Me.DataGridViewX1, FileName)
            Else
                ' Cancelling the dialog leaves without writing anything.
                Exit Sub
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub

    ''' <summary>
    ''' Any exception is swallowed. For example, if no row is selected, SelectedRows.Item(0) throws
    ''' and the detail grid and its totals stay as they were.
    ''' </summary>
    Private Sub DataGridViewX1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewX1.CellMouseClick
        Try
            If DataGridViewX1.Columns.Count > 0 Then
                ' The first cell holds Order_No, as filled in LoadVwList, and it becomes the key
                ' for the detail query.
                Dim zhuanjifen As String = Me.DataGridViewX1.SelectedRows.Item(0).Cells(0).Value
                ' The detail totals are zeroed before zuanjiejifen runs, because that method only
                ' adds to them.
                Me.shanhuoxiao.Text = 0
                Me.shanshiji.Text = 0
                Me.shanzongjia.Text = 0
                Me.shanhuoxiao.Text = 0
                Me.shanshiji.Text = 0
                Me.shanzongjia.Text = 0
                Me.huojifen.Text = 0
                Me.jiejifen.Text = 0
                zuanjiejifen(zhuanjifen)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' One instance is created with the form and reused for every click, so its state carries over
    ''' between openings. ShowDialog does not dispose it when it closes.
    ''' </summary>
    Private WithEvents huiyuanjifenzhuan As New huiyuanjifenzhuan
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        huiyuanjifenzhuan.ShowDialog()
    End Sub

  
End Class
