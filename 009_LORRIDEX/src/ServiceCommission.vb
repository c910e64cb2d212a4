''' <summary>
''' Lists service commission records for a date range, optionally filtered by employee, and totals
''' them. On load it opens the shared OLE connection, sets the range to the last month and enables
''' the query and export buttons only if a permission check passes. The query button resets the
''' totals, fills the grid from the Service_Commission table and shows the row count. The export
''' button writes the grid to a chosen file, and disposing the form closes the connection.
''' </summary>
Public Class ServiceCommission
    ''' <summary>
    ''' Bound to the shared connection and the Service_Commission table; every query in LoadVwList
    ''' goes through it.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(CALNELIA.OleConn, "Service_Commission")
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If CALNELIA.OleConn.State = ConnectionState.Open Then CALNELIA.OleConn.Close()
    End Sub
    Private Sub TRACKRECORD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opened only when closed, because calling Open on an already open connection throws.
        If CALNELIA.OleConn.State = ConnectionState.Closed Then CALNELIA.OleConn.Open()
        ' Default range runs from one month ago to today.
        DateTime_track.Value = Now.AddMonths(-1)
        DateTime_track1.Value = Now
        jieduanxuanxian()
    End Sub
    ''' <summary>
    ''' Holds the current row's service amount, reused for both the grid cell and the running total.
    ''' </summary>
    Dim jinge As Double      '服务金额
    Sub LoadVwList()
        Dim dt As New DataTable
        Dim i As Integer
        Dim row As DataGridViewRow
        ' The first DateDiff is zero or negative when the service day is on or after the start;
        ' the second is zero or positive when it is on or before the end. Both ends count by whole
        ' days, so a record at 10:00 on the start day gives 0 and is included.
        Dim condition As String = "DateDiff('d',Service_DATETIME,#" & DateTime_track.Value.ToShortDateString & "#)<=0  and  DateDiff('d',Service_DATETIME,#" & DateTime_track1.Value.ToShortDateString & "#)>=0"
        If yuangong_text.Text <> "" Then
            ' Matches the text exactly against either the name or the number; single quotes are
            ' doubled so they stay inside the SQL literal.
            condition = condition & " and (GUIDE_NAME='" & yuangong_text.Text.Replace("'", "''") & "' Or GUIDE_NO='" & yuangong_text.Text.Replace("'", "''") & "')"
        End If
        dt = mydb.Find("", condition, "")
        ' Clearing first keeps grid index i aligned with table row i, which the next lines rely
        ' on.
        DataGridViewX1.Rows.Clear()
        For i = 0 To dt.Rows.Count - 1 Step 1
            DataGridViewX1.Rows.Add()
            row = DataGridViewX1.Rows.Item(i)
            row.Cells(0).Value = dt.Rows(i).Item("CHARGE_HISTORY_NO").ToString
            If dt.Rows(i).Item("Service_No").ToString <> "" Then
                row.Cells(1).Value = dt.Rows(i).Item("Service_No").ToString
            Else
                row.Cells(1).Value = ""
            End If
            If dt.Rows(i).Item("GUIDE_NO").ToString <> "" Then
                row.Cells(2).Value = dt.Rows(i).Item("GUIDE_NO").ToString
            Else
                row.Cells(2).Value = ""
            End If
            row.Cells(3).Value = dt.Rows(i).Item("GUIDE_NAME").ToString
            If dt.Rows(i).Item("Service_DATETIME").ToString <> "" Then
                row.Cells(4).Value = dt.Rows(i).Item("Service_DATETIME").ToString
            Else
                row.Cells(4).Value = ""
            End If
            row.Cells(5).Value = dt.Rows(i).Item("PRODUCT_NO").ToString
            row.Cells(6).Value = dt.Rows(i).Item("PRODUCT_NAME").ToString
            row.Cells(7).Value = dt.Rows(i).Item("GROUP_NAME").ToString
            row.Cells(8).Value = dt.Rows(i).Item("SALE_PRICE").ToString
            row.Cells(9).Value = dt.Rows(i).Item("BUY_COUNT").ToString
            row.Cells(10).Value = dt.Rows(i).Item("Total_Amount").ToString
            row.Cells(11).Value = dt.Rows(i).Item("Commission_percentage").ToString
            ' An empty amount becomes 0 so CDbl never sees a blank value.
            If dt.Rows(i).Item("Service_Amount").ToString <> "" Then
                jinge = CDbl(dt.Rows(i).Item("Service_Amount"))
            Else
                jinge = 0
            End If
            row.Cells(12).Value = jinge
            row.Cells(13).Value = dt.Rows(i).Item("MEMBER_NAME").ToString
            row.Cells(14).Value = dt.Rows(i).Item("Classification").ToString
            row.Cells(15).Value = dt.Rows(i).Item("Commission_Type").ToString
            row.Cells(16).Value = dt.Rows(i).Item("OPERATOR_ID").ToString
            row.Cells(17).Value = dt.Rows(i).Item("COMMENT").ToString
            ' Adds price times count to the label text, e.g. price 50 and count 2 add 100; callers
            ' must reset the label first or totals accumulate across queries.
            jinghuo1.Text = Val(jinghuo1.Text) + Val(dt.Rows(i).Item("SALE_PRICE").ToString) * Val(dt.Rows(i).Item("BUY_COUNT").ToString)
            xiaoshuo1.Text = Val(xiaoshuo1.Text) + jinge
        Next
        dt = Nothing
        row = Nothing
    End Sub
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Export runs only with this permission; otherwise a notice is shown instead.
        If CALNELIA.gongnenquanxian("SUJUDAOCHU") Then
            Dim dd As String = ""
            ' The default name ends with year, month and day, e.g. 2024年3月5日.
            SaveFileDialog1.FileName = "会员服务消费员工提成(业绩)明细表_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                dd = SaveFileDialog1.FileName

                CALNELIA.DataToExecl(DataGridViewX1, dd)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Zeroed because LoadVwList adds onto whatever these labels already show.
        xiaoshuo1.Text = 0
        jinghuo1.Text = 0
        SULIANG_MONEY1.Text = 0
        LoadVwList()
        SULIANG_MONEY1.Text = DataGridViewX1.Rows.Count
    End Sub
    Public Sub jieduanxuanxian()
        ' Without the permission, both buttons are disabled and the tishi notice is shown.
        If CALNELIA.gongnenquanxian("FUWUTICHENG") Then
            tishi.Visible = False
            ButtonX1.Enabled = True
            ButtonX2.Enabled = True
        Else
            tishi.Visible = True
            ButtonX1.Enabled = False
            ButtonX2.Enabled = False
        End If
    End Sub
End Class
