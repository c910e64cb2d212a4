' Lists referral-point records for a date range, optionally narrowed to one member, in a grid with
' running totals, and can export that grid to a spreadsheet file. Loading the form opens the
' connection, sets the range to the last month and zeroes the total labels, then calls LoadVwList.
' The query button repeats that reset and reload. The reset must come first, because LoadVwList
' adds onto whatever the total labels already hold. Disposing the form closes the connection
' again.
Imports CallaFen
Public Class huiyuanjifenzhuan
    ''' <summary>
    ''' Every query in this form goes through this object, which uses the connection opened on load
    ''' and closed on dispose.
    ''' </summary>
    Private mydb As New CallaFen.CallaFen(MK.OleConn, "Referral_Points") '数据表

#Region " 窗体Load和Close 加载数据 "
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If MK.OleConn.State = ConnectionState.Open Then MK.OleConn.Close()
    End Sub
    Private Sub TRACKRECORD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If
        ' The default range runs from one month back to today, so a form opened on 15 March shows
        ' 15 February to 15 March.
        DateTime_track.Value = Now.AddMonths(-1)
        DateTime_track1.Value = Now
        suliang.Text = 0
        xiaoshuojia.Text = 0
        shangshiji.Text = 0
        shangzongjia.Text = 0
        huojifen.Text = 0
        jiejifen.Text = 0
        LoadVwList()
    End Sub

#End Region

    Public Sub LoadVwList()
        Dim dt As New DataTable
        Dim i As Integer
        Dim row As DataGridViewRow
        Dim strWhere As String
        ' Both ends are inclusive and compared by whole days, so any time of day on the start or
        ' end date still matches. The dates are written year first (yyyy-MM-dd) inside # literals,
        ' which Jet and the OleDb stand-in read alike in any culture.
        strWhere = "DateDiff('d',Points_time,#" & DateTime_track.Value.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture) & "#)<=0  and  DateDiff('d',Points_time,#" & DateTime_track1.Value.ToString("yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture) & "#)>=0"
        ' One text box matches either the member number or the member name. Quotes are doubled so
        ' that a name containing an apostrophe does not end the SQL literal early.
        If huiyuan_text1.Text <> "" Then strWhere = strWhere & " and (MEMBER_NO='" & huiyuan_text1.Text.Replace("'", "''") & "' Or MEMBER_NAME='" & huiyuan_text1.Text.Replace("'", "''") & "')" '按照条件查询出其中一个会员的信息
        dt = mydb.Find("", strWhere, "")

        ' Rows are filled by index i below, which only lines up with the query rows when the grid
        ' starts empty.
        DataGridViewX1.Rows.Clear() '清除先前数据

        For i = 0 To dt.Rows.Count - 1
            DataGridViewX1.Rows.Add()  '添加新行

            row = DataGridViewX1.Rows(i)
            row.Cells(0).Value = dt.Rows(i).Item("Order_No").ToString
            row.Cells(1).Value = dt.Rows(i).Item("Points_time").ToString
            row.Cells(2).Value = dt.Rows(i).Item("MEMBER_NO").ToString
            row.Cells(3).Value = dt.Rows(i).Item("MEMBER_NAME").ToString
            row.Cells(4).Value = dt.Rows(i).Item("Product_Number").ToString
            row.Cells(5).Value = dt.Rows(i).Item("Product_Name").ToString
            row.Cells(6).Value = dt.Rows(i).Item("Category").ToString
            row.Cells(7).Value = dt.Rows(i).Item("Quantity").ToString
            row.Cells(8).Value = dt.Rows(i).Item("Sales_price").ToString
            row.Cells(9).Value = dt.Rows(i).Item("Purchase_price").ToString
            row.Cells(10).Value = dt.Rows(i).Item("Total_price").ToString
            row.Cells(11).Value = dt.Rows(i).Item("Earn_points").ToString
            row.Cells(12).Value = dt.Rows(i).Item("Referral_MEMBER_NO").ToString
            row.Cells(13).Value = dt.Rows(i).Item("Referral_MEMBER_Name").ToString
            row.Cells(14).Value = dt.Rows(i).Item("Referral_Integral").ToString
            row.Cells(15).Value = dt.Rows(i).Item("Referral_NO").ToString
            row.Cells(16).Value = dt.Rows(i).Item("Referral_Name").ToString
            row.Cells(17).Value = dt.Rows(i).Item("COMMENT").ToString
            row.Cells(18).Value = dt.Rows(i).Item("OPERATOR_ID").ToString
            ' This is reset to the grid's row count on every pass, so after the loop it holds the
            ' number of records shown.
            suliang.Text = DataGridViewX1.Rows.Count
            ' Null fields become "" through ToString and take the else branch, so they add
            ' nothing. The other four totals are handled the same way.
            If dt.Rows(i).Item("Sales_price").ToString <> "" Then
                ' Adding a number to the label's text converts it to a number, then writes the sum
                ' back as text. Labels at "0" with rows of 12.5 and 7 end at "19.5".
                xiaoshuojia.Text += Val(dt.Rows(i).Item("Sales_price"))
            Else
                xiaoshuojia.Text += 0
            End If
            If dt.Rows(i).Item("Purchase_price").ToString <> "" Then
                shangshiji.Text += Val(dt.Rows(i).Item("Purchase_price"))
            Else
                shangshiji.Text += 0
            End If
            If dt.Rows(i).Item("Total_price").ToString <> "" Then
                shangzongjia.Text += Val(dt.Rows(i).Item("Total_price"))
            Else
                shangzongjia.Text += 0
            End If

            If dt.Rows(i).Item("Earn_points").ToString <> "" Then
                huojifen.Text += Val(dt.Rows(i).Item("Earn_points"))
            Else
                huojifen.Text += 0
            End If
            If dt.Rows(i).Item("Referral_Integral").ToString <> "" Then
                jiejifen.Text += Val(dt.Rows(i).Item("Referral_Integral"))
            Else
                jiejifen.Text += 0
            End If
        Next
        dt = Nothing
        row = Nothing
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Without this reset, each search would add its totals onto those of the previous search.
        suliang.Text = 0
        xiaoshuojia.Text = 0
        shangshiji.Text = 0
        shangzongjia.Text = 0
        huojifen.Text = 0
        jiejifen.Text = 0
        LoadVwList()
    End Sub

#Region "    导出到EXCL文件   "


    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If gongnenquanxian("SUJUDAOCHU") = True Then  '系数导出功能，防止免费用户使用该功能
            Dim filerr As String = ""
            ' Month and day are not zero-padded, so a date of 5 March gives a name ending in 3月5日.
            SaveFileDialog1.FileName = "会员消费转介绍积分明细表_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                filerr = SaveFileDialog1.FileName
                ' The grid itself is passed here, so the export holds the rows of the last query
                ' without running it again.
                DataToExecl(DataGridViewX1, filerr)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", vbInformation, "无操作权限")
            Exit Sub
        End If
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.Close()
    End Sub

#End Region

End Class
