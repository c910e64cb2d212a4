' Runs two filtered charge-history queries over the shared OleDb connection and shows the results
' in grids, with running totals in text boxes. One is a summary list read through mydb and the
' other a per-item detail list read through mybb. Loading the form opens the connection, sets
' every date picker to now and gives the operator combo boxes a blank first entry; disposing the
' form closes the connection. Each search button zeroes its total boxes and then calls its loader,
' which builds an Access-style WHERE clause from a day range, an optional operator, member search
' text and, for details, a product group. The export button is gated by a feature permission
' check.
Imports LORRIDEX.MK
Partial Public Class AddFondsStat1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closes the connection that the load handler opened. The state check skips the close when the
    ''' connection is not open.
    ''' </summary>
    Private Sub PruductSet_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

    Private Sub MemberTypeSet_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Fades the window in over 200 ms through the Win32 AnimateWindow call before the rest of
        ' the setup runs.
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE Or AW_BLEND)
        Me.UpdateStyles()
        ' The connection is opened only when it is fully closed, so one that is already open is
        ' left as it is.
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
        ' Both date ranges start at today, so a first search with no changes covers only the
        ' current day, because the filters compare whole days.
        StarData.Value = Now
        EndData.Value = Now
        DateTimeInput10.Value = Now
        DateTimeInput9.Value = Now
        DateTimeInput12.Value = Now
        DateTimeInput11.Value = Now
        ' A blank entry is put at index 0 and selected, so the operator filter starts empty; the
        ' loaders add the operator clause only for non-empty text.
        ADMIN_GRADE(OPERATOR_ID)
        OPERATOR_ID.Items.Insert(0, "")
        OPERATOR_ID.Text = ""
        ADMIN_GRADE(ComboBoxEx5)
        ComboBoxEx5.Items.Insert(0, "")
        ComboBoxEx5.Text = ""

        ADMIN_GRADE(ComboBoxEx7)
        ComboBoxEx7.Items.Insert(0, "")
        ComboBoxEx7.Text = ""
        CreateServerClassList1()
        CreateServerClassList2()
    End Sub

    Public Sub LoadVwSumList()


        Dim objdatatable As New DataTable
        Dim str As String = ""
        ' DateDiff('d', CHARGE_DATETIME, end) >= 0 keeps charges on or before the end day, and the
        ' second test keeps charges on or after the start day. With a start of day D and an end of
        ' day D+2, charges at any time from D through D+2 are kept.
        str = " DateDiff('d',CHARGE_DATETIME,#" & EndData.Value.ToShortDateString() & "#)>=0  " _
            & "and  DateDiff('d',CHARGE_DATETIME,#" & StarData.Value.ToShortDateString() & "#)<=0"
        If OPERATOR_ID.Text <> "" Then
            ' Single quotes are doubled so the typed text stays inside the SQL string literal.
            str = str + " and  OPERATOR_ID='" + OPERATOR_ID.Text.Replace("'", "''") + "'"

        End If
        ' Matches the search text anywhere in the member number or name. With an empty box the
        ' pattern is '%%', which matches any non-null value.
        str = str & "and (MEMBER.MEMBER_NO like'%" & shangping_text1.Text.Replace("'", "''") & "%'or MEMBER_NAME like'%" & shangping_text1.Text.Replace("'", "''") & "%')"

        objdatatable = mydb.Find("", str, "")


        '先清空数据表
        DataGridViewX1.Rows.Clear()
        ' The grid was just cleared, so the row added for result row i lands at index i, and
        ' Rows(i) is that new row.
        For i As Int32 = 0 To objdatatable.Rows.Count - 1
            DataGridViewX1.Rows.Add()
            Dim dgr As DataGridViewRow = DataGridViewX1.Rows(i)
            dgr.Cells(0).Value = objdatatable.Rows(i).Item("CHARGE_HISTORY_NO").ToString
            dgr.Cells(1).Value = objdatatable.Rows(i).Item("CHARGE_DATETIME").ToString
            dgr.Cells(2).Value = objdatatable.Rows(i).Item("MEMBER.MEMBER_NO").ToString
            dgr.Cells(3).Value = objdatatable.Rows(i).Item("MEMBER_NAME").ToString
            dgr.Cells(4).Value = objdatatable.Rows(i).Item("CHARGE_NUM").ToString
            dgr.Cells(5).Value = objdatatable.Rows(i).Item("Package_amount").ToString
            dgr.Cells(6).Value = objdatatable.Rows(i).Item("Owe_Money").ToString
            dgr.Cells(7).Value = objdatatable.Rows(i).Item("BONUS").ToString
            dgr.Cells(8).Value = objdatatable.Rows(i).Item("LEAVING_DEAL_TIMES").ToString
            dgr.Cells(9).Value = objdatatable.Rows(i).Item("Payment_of_arrears").ToString
            dgr.Cells(10).Value = objdatatable.Rows(i).Item("SHISHOU_MONEY").ToString
            dgr.Cells(11).Value = objdatatable.Rows(i).Item("COMMENT").ToString
            dgr.Cells(12).Value = objdatatable.Rows(i).Item("OPERATOR_ID").ToString

            ' The totals use VB's late-bound +, which turns the box text into a number and adds
            ' the row value. For example, "0" plus 120 gives "120", then plus 30 gives "150", so
            ' the boxes must hold numbers before the loop starts.
            CHARGE_NUM.Text += objdatatable.Rows(i).Item("CHARGE_NUM")
            BONUS1.Text += objdatatable.Rows(i).Item("BONUS")
            LEAVING_DEAL_TIMES.Text += objdatatable.Rows(i).Item("LEAVING_DEAL_TIMES")
            SHISHOU_MONEY.Text += objdatatable.Rows(i).Item("SHISHOU_MONEY")
            ' A DBNull value gives an empty string through ToString, so empty amounts add 0
            ' instead of the raw value.
            If objdatatable.Rows(i).Item("Owe_Money").ToString <> "" Then
                qiankuan.Text += objdatatable.Rows(i).Item("Owe_Money")
            Else
                qiankuan.Text += 0
            End If
            If objdatatable.Rows(i).Item("Payment_of_arrears").ToString <> "" Then
                TextBoxX9.Text += objdatatable.Rows(i).Item("Payment_of_arrears")
            Else
                TextBoxX9.Text += 0
            End If
            If objdatatable.Rows(i).Item("Package_amount").ToString <> "" Then
                zongtaocan.Text += objdatatable.Rows(i).Item("Package_amount")
            Else
                zongtaocan.Text += 0
            End If


        Next

        objdatatable = Nothing

        Dim dgr1 As DataGridViewRow


        dgr1 = Nothing
    End Sub
    Public Sub mingxi()


        Dim objdatatable As New DataTable
        Dim str As String = ""
        ' This is the same whole-day range filter as in the summary, with DateTimeInput9 as the
        ' end day and DateTimeInput10 as the start day.
        str = " DateDiff('d',CHARGE_DATETIME,#" & DateTimeInput9.Value.ToShortDateString() & "#)>=0  " _
            & "and  DateDiff('d',CHARGE_DATETIME,#" & DateTimeInput10.Value.ToShortDateString() & "#)<=0"
        If ComboBoxEx5.Text <> "" Then
            str = str + " and  OPERATOR_ID='" + ComboBoxEx5.Text.Replace("'", "''") + "'"

        End If
        str = str & "and (MEMBER.MEMBER_NO like'%" & TextBoxX8.Text.Replace("'", "''") & "%'or MEMBER_NAME like'%" & TextBoxX8.Text.Replace("'", "''") & "%')"

        ' The group clause is added only when a specific group is chosen; the all-categories entry
        ' leaves the group unfiltered.
        If PRODUCT_GROUP_ID2.SelectedItem.ToString = "全部类别" Then
        Else : str = str + "and GROUP_NAME='" + PRODUCT_GROUP_ID2.SelectedItem.ToString.Replace("'", "''") + "'"

        End If

        objdatatable = mybb.Find("", str, "")


        '先清空数据表
        DataGridViewX3.Rows.Clear()
        For i As Int32 = 0 To objdatatable.Rows.Count - 1
            DataGridViewX3.Rows.Add()
            Dim dgr As DataGridViewRow = DataGridViewX3.Rows(i)
            dgr.Cells(0).Value = objdatatable.Rows(i).Item("CHARGE_HISTORY_NO").ToString
            dgr.Cells(1).Value = objdatatable.Rows(i).Item("CHARGE_DATETIME").ToString
            dgr.Cells(2).Value = objdatatable.Rows(i).Item("MEMBER_NO").ToString
            dgr.Cells(3).Value = objdatatable.Rows(i).Item("MEMBER_NAME").ToString
            dgr.Cells(4).Value = objdatatable.Rows(i).Item("PRODUCT_NO").ToString
            dgr.Cells(5).Value = objdatatable.Rows(i).Item("GROUP_NAME").ToString
            dgr.Cells(6).Value = objdatatable.Rows(i).Item("PRODUCT_NAME").ToString
            dgr.Cells(7).Value = objdatatable.Rows(i).Item("DEAL_TIMES_Money").ToString
            dgr.Cells(8).Value = objdatatable.Rows(i).Item("Charge_package").ToString
            dgr.Cells(9).Value = objdatatable.Rows(i).Item("Owe_Money").ToString
            ' Cell 10 repeats the DEAL_TIMES_Money of cell 7, but only for the two classification
            ' values checked here; for other rows it stays blank.
            If objdatatable.Rows(i).Item("Recharge_classification").ToString = "按套餐(卡内金额转服务)" Or objdatatable.Rows(i).Item("Recharge_classification").ToString = "按单项(卡内金额转服务)" Then
                dgr.Cells(10).Value = objdatatable.Rows(i).Item("DEAL_TIMES_Money").ToString
            End If

            dgr.Cells(11).Value = objdatatable.Rows(i).Item("LEAVING_DEAL_TIMES").ToString
            dgr.Cells(12).Value = objdatatable.Rows(i).Item("GUIDE_NAME").ToString
            dgr.Cells(13).Value = objdatatable.Rows(i).Item("Recharge_classification").ToString
            dgr.Cells(14).Value = objdatatable.Rows(i).Item("COMMENT").ToString
            dgr.Cells(15).Value = objdatatable.Rows(i).Item("OPERATOR_ID").ToString

            TextBoxX12.Text += objdatatable.Rows(i).Item("DEAL_TIMES_Money")
            TextBoxX11.Text += objdatatable.Rows(i).Item("LEAVING_DEAL_TIMES")
            If objdatatable.Rows(i).Item("Owe_Money").ToString <> "" Then
                TextBoxX10.Text += objdatatable.Rows(i).Item("Owe_Money")
            Else
                TextBoxX10.Text += 0
            End If
            If objdatatable.Rows(i).Item("Charge_package").ToString <> "" Then
                taocan.Text += objdatatable.Rows(i).Item("Charge_package")
            Else

                taocan.Text += 0
            End If

            ' zhuanfuwu adds DEAL_TIMES_Money for the same two classifications as cell 10, so it
            ' equals the sum of that column.
            If objdatatable.Rows(i).Item("Recharge_classification").ToString = "按套餐(卡内金额转服务)" Or objdatatable.Rows(i).Item("Recharge_classification").ToString = "按单项(卡内金额转服务)" Then
                zhuanfuwu.Text += objdatatable.Rows(i).Item("DEAL_TIMES_Money")
            Else

                zhuanfuwu.Text += 0
            End If


        Next
        ' Adds the grid's row count onto the box. ButtonX12 sets the box to 0 first, so it ends up
        ' showing the number of rows loaded.
        TextBoxX7.Text = TextBoxX7.Text + DataGridViewX3.Rows.Count

        objdatatable = Nothing

        Dim dgr1 As DataGridViewRow


        dgr1 = Nothing
    End Sub

    Private Sub ButtonX4_Click_1(sender As System.Object, e As System.EventArgs) Handles ButtonX4.Click
        ' The boxes are zeroed before the reload because LoadVwSumList adds each row onto their
        ' current values. Without this, a second search would add onto the first search's totals.
        CHARGE_NUM.Text = 0
        BONUS1.Text = 0
        LEAVING_DEAL_TIMES.Text = 0
        SHISHOU_MONEY.Text = 0
        qiankuan.Text = 0
        TextBoxX9.Text = 0
        zongtaocan.Text = 0
        LoadVwSumList()
    End Sub

    Private Sub ButtonX12_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX12.Click
        ' The detail totals and the row-count box are reset for the same reason, because mingxi
        ' adds onto their current values.
        TextBoxX12.Text = 0
        TextBoxX10.Text = 0
        TextBoxX11.Text = 0
        TextBoxX7.Text = 0
        taocan.Text = 0
        zhuanfuwu.Text = 0
        mingxi()
    End Sub

    Private Sub ButtonX11_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX11.Click
        ' Export stops with a message unless MK.gongnenquanxian grants the SUJUDAOCHU feature key.
        If MK.gongnenquanxian("SUJUDAOCHU") = False Then
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
            Return
        End If


        Dim CardTypeFileName As String
        CardTypeFileName = ""
        ' The default file name is built from the current year, month and day as plain numbers
        ' with no zero padding.
        SaveFileDialog1.FileName = "会员服务充值明细_" & Year(Now) & "年" & Month(Now) & "月" & DateAndTime.Day(Now) & "日"

        ' If the dialog is cancelled, nothing is written.
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            CardTypeFileName = SaveFileDialog1.FileName
            ' Only DataGridViewX3, the detail grid, is written to the file.
            MK.DataToExecl(DataGridViewX3, CardTypeFileName)
        End If

    End Sub

End Class
