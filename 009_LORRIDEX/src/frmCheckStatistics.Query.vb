' Lets the user filter attendance-log rows by date range, optional user name and optional
' attendance status, then lists each row with its punch times and a computed deduction, and lets a
' selected row's status be changed afterwards. The query handler reads check_log through
' AccessHandle. For each row it uses HelperClass.GetStrNumber to get a number from the state text
' for each of the early-leave, late and absence keywords, then prices those numbers with the
' HelperClass rate fields, loading the rates once through InitBZ. Clicking a row copies its status
' into the edit combo. The update button writes that text back to the database and the row,
' reprices the row and shifts the running total by the difference. Both handlers share the
' form-level total_monery field and the list's fixed column layout: index 9 is status, 10 is date
' and 11 is deduction.
Partial Public Class frmCheckStatistics
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Keeps the edit combo in step with the clicked row, so the update button starts from the
    ''' row's current status; a click that leaves nothing selected is ignored.
    ''' </summary>
    Private Sub lstView_Info_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstView_Info.Click
        If lstView_Info.SelectedItems Is Nothing OrElse lstView_Info.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            ' Sub-item 9 is the status column in the layout the query handler builds.
            cbo_StaticUP.Text = lstView_Info.SelectedItems(0).SubItems(9).Text
        End If
    End Sub
    '更新记录
    Private Sub btn_UP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_UP.Click

        ' Both guards return before the code below indexes SelectedItems(0), which would fail on
        ' an empty list or an empty selection.
        If lstView_Info.Items.Count <= 0 Then  '如果没有用户退出
            MsgBox("  对不起!没有统计的项目。", MsgBoxStyle.Information, "错误提醒")
            Exit Sub
        End If
        If lstView_Info.SelectedItems.Count = 0 Then  '如果没有选择要更新的项目
            MsgBox("  请选择要更新的项目。", MsgBoxStyle.Information, "错误提醒")
            Exit Sub
        End If
        '-----------------------------------------
        Dim checkID As Integer  '标识
        Dim checkTime As DateTime  '考勤时间
        Dim oldnum As Double  '原款数
        ' Column 11 holds the deduction the row was last shown with. It must be read before the
        ' repricing overwrites it, because the total is adjusted by the difference between the old
        ' and new amounts.
        oldnum = Convert.ToDouble(lstView_Info.SelectedItems(0).SubItems(11).Text)  '扣款金额
        '记录ID
        checkID = Convert.ToInt32(lstView_Info.SelectedItems(0).Text)
        ' The item text that checkID comes from is the userID column, so the update targets a user
        ' on a given day rather than a single log-row key.
        Dim sql As String  'SQL语句
        '用户登记时间
        checkTime = Convert.ToDateTime(lstView_Info.SelectedItems(0).SubItems(10).Text)

        'ComboBox的值
        Dim bf As Integer = -1
        Dim cd As Integer = -1
        Dim kg As Integer = -1
        Dim money As Double

        ' The row is relabelled before the database write runs, so if the write throws, the list
        ' already shows the new status.
        lstView_Info.SelectedItems(0).SubItems(9).Text = cbo_StaticUP.Text '更新该行的考勤状态
        ' Rows are matched by user and by the date part of the column-10 value, written as an
        ' Access # date literal; single quotes in the status are doubled so the text stays inside
        ' its SQL string.
        sql = "update check_log set state='" & cbo_StaticUP.Text.Trim.Replace("'", "''") & "' where userId=" & checkID & " and checkTime=#" & checkTime.Date & "#"
        ' No parameters are passed; the whole statement is already built into the text above.
        AccessHandle.ExeTSql(sql, Nothing)
        ' The new status text is parsed with the same three keywords the query handler uses, so a
        ' status typed into the combo is priced the same way as a stored one.
        bf = HelperClass.GetStrNumber(cbo_StaticUP.Text, "早退")
        cd = HelperClass.GetStrNumber(cbo_StaticUP.Text, "迟到")
        kg = HelperClass.GetStrNumber(cbo_StaticUP.Text, "旷工")

        ' Example: one late arrival at a late rate of 10 and one early leave at an early rate of
        ' 20 give 30. Like the query, absence is charged once at the absence rate and replaces the
        ' late and early parts when kg is nonzero.
        If kg <> 0 Then
            money = 1 * HelperClass.BZ_noWorkMonery
        Else
            money = bf * HelperClass.BZ_earlyMonery + cd * HelperClass.BZ_belateMonery
        End If
        ' The cell is overwritten with the new amount, which the next update of this row will read
        ' back as its old amount.
        lstView_Info.SelectedItems(0).SubItems(11).Text = money.ToString
        ' Both branches amount to adding money minus oldnum: an old 30 and a new 50 raises the
        ' total by 20, while an old 50 and a new 30 lowers it by 20.
        If oldnum > money Then
            total_monery = total_monery - (oldnum - money)
        Else
            total_monery = total_monery + (money - oldnum)
        End If


        ' The status text is rebuilt from the shared running total, not by summing the list
        ' column.
        tssl_MoneryTotal.Text = "总扣款金额为：" & total_monery.ToString & " 元(￥)"
    End Sub


    '快速查找事件
    Private Sub btn_speedyQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_speedyQuery.Click

        ' The running total is shared with the update handler, so it must restart here before the
        ' list is refilled, or old sums would carry over.
        total_monery = 0.0  '每次都初始化扣款金额为0

        '处理月份
        Dim EDate As DateTime
        Dim UserNameSql As String = Nothing
        Dim SDate As DateTime
        Dim CheckStaSql As String = Nothing

        ' Month mode spans from the configured start day of the chosen month in the current year
        ' to that month's last day; for month 4 with a start day of 10, that is the 10th to the
        ' 30th. The month combo text must parse as a month number, since CInt and DaysInMonth both
        ' use it.
        If rdo_Month.Checked = True Then
            Dim sqlstr As String = "select baseBeginDay from check_baseSet"
            ' The start day is the single value read from check_baseSet and is joined into the
            ' date text as the day part.
            Dim beginDay As String = AccessHandle.GetObject(sqlstr, Nothing).ToString
            Dim startDateText As String
            Dim endDateText As String
            startDateText = DateTime.Now.Year & "-" & Me.cbo_Months.Text.Trim & "-" & beginDay
            endDateText = DateTime.Now.Year & "-" & Me.cbo_Months.Text.Trim & "-" & DateTime.DaysInMonth(DateTime.Now.Year, CInt(Me.cbo_Months.Text.Trim))
            ' Convert.ToDateTime parses the built year-month-day text, and only the date part is
            ' kept for both ends.
            SDate = Convert.ToDateTime(startDateText).Date
            EDate = Convert.ToDateTime(endDateText).Date
        End If

        ' Explicit range mode takes only the date parts of both pickers and rejects a start after
        ' the end; equal dates give a one-day range.
        If rdo_SEndDate.Checked = True Then
            SDate = dtp_StartDate.Value.Date
            EDate = dtp_EndDate.Value.Date
            If SDate > EDate Then
                MessageBox.Show("开始日期不能大于结束日期!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        ' A checked name filter with blank text stops the query and returns focus to the name
        ' combo.
        If chbox_Name.Checked = True Then
            If String.IsNullOrEmpty(Me.cbo_Names.Text.Trim) = True Then
                MessageBox.Show("请选择用户姓名")
                Me.cbo_Names.Focus()
                Exit Sub
            Else
                UserNameSql = Me.cbo_Names.Text.Trim
            End If
        End If


        '处理考勤状态选中时
        If chbox_checkStats.Checked = True Then
            ' Likewise, a checked status filter must have a status chosen before anything is read
            ' from the database.
            If String.IsNullOrEmpty(Me.cbo_CheckStats.Text.Trim) = True Then
                MessageBox.Show("请选择出勤状态")
                Me.cbo_CheckStats.Focus()
                Exit Sub
            Else
                CheckStaSql = Me.cbo_CheckStats.Text.Trim
            End If
        End If


        ' Placeholder shown while the statistics run; it is replaced by the real total once the
        ' loop finishes.
        Me.tssl_MoneryTotal.Text = "0000"
        Dim sql As String
        ' The name condition applies only when its box is checked and the combo is not on the
        ' all-users entry; otherwise every user's rows in the range are read. Both forms use
        ' BETWEEN on date literals, so both ends of the range are included and rows come back
        ' ordered by checkTime.
        If chbox_Name.Checked = True And cbo_Names.Text.Trim <> "全部用户" Then
            sql = "select * from check_log where userName='" & cbo_Names.Text.Trim.Replace("'", "''") & "'" & " and checkTime between #" & SDate.Date & "# and #" & EDate.Date & "# order by checkTime"
        Else
            sql = "select * from check_log" & " where checkTime between #" & SDate.Date & "# and #" & EDate.Date & "# order by checkTime"
        End If

        Dim checkLogs As DataTable

        '初始化
        If HelperClass.H_IsInit = False Then
            ' The deduction rates are loaded on the first query, before any row is priced, and are
            ' then reused by later queries and by the update handler.
            HelperClass.InitBZ()
        End If


        Dim tempState As String
        Dim i As Integer
        checkLogs = AccessHandle.GetDataTable(sql)
        ' Only a Nothing table is reported as not found. An empty table goes on, clears the list
        ' and shows a total of 0.
        If checkLogs Is Nothing Then
            MessageBox.Show("未找到你要的记录!")
            Me.tssl_MoneryTotal.Text = "0000"
            Me.tssl_info.Text = "就绪"
            StatusStrip1.Refresh()
            Exit Sub
        End If
        Me.lstView_Info.Items.Clear()
        '放置进度条
        ToolStripProgressBar1.Visible = True
        ' The bar's maximum is the row count and each pass sets its value to i + 1, so the bar
        ' reaches its maximum on the last row; with zero rows the loop does not run.
        ToolStripProgressBar1.Maximum = checkLogs.Rows.Count
        Me.tssl_info.Text = "统计中......"
        StatusStrip1.Refresh()
        For i = 0 To checkLogs.Rows.Count - 1
            Dim bf, cd, kg As Integer
            ' Each row's three numbers come only from its stored state text; the -1 starting
            ' values are overwritten straight away.
            bf = -1 : cd = -1 : kg = -1  '状态用 没有考勤设置
            tempState = checkLogs.Rows(i).Item("state").ToString

            bf = HelperClass.GetStrNumber(tempState, "早退")
            cd = HelperClass.GetStrNumber(tempState, "迟到")
            kg = HelperClass.GetStrNumber(tempState, "旷工")
            '这里是正常考勤的时候
            If Me.cbo_CheckStats.Text.Trim = "正常考勤" And Me.chbox_checkStats.Checked = True Then
                ' Normal rows are those whose three numbers are all zero; they are listed with a
                ' fixed 0.00 deduction and add nothing to the total.
                If bf = 0 And cd = 0 And kg = 0 Then
                    '正常考勤
                    Dim lvitem As ListViewItem
                    ' Sub-items are added in a fixed order, and that order defines the column
                    ' indexes that the click and update handlers rely on.
                    lvitem = New ListViewItem(checkLogs.Rows(i).Item("userID").ToString)
                    If checkLogs.Rows(i).Item("userName") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("userName").ToString)
                    Else
                        lvitem.SubItems.Add("")
                    End If
                    lvitem.SubItems.Add(checkLogs.Rows(i).Item("checkType").ToString)
                    '时间
                    If checkLogs.Rows(i).Item("oneTime") IsNot DBNull.Value Then
                        ' Only the text after the first space is kept, which leaves the time part
                        ' of a date-time value; with no space, IndexOf gives -1 and the whole text
                        ' is kept.
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("oneTime").ToString.Substring(checkLogs.Rows(i).Item("oneTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("twoTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("twoTime").ToString.Substring(checkLogs.Rows(i).Item("twoTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("threeTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("threeTime").ToString.Substring(checkLogs.Rows(i).Item("threeTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("fourTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("fourTime").ToString.Substring(checkLogs.Rows(i).Item("fourTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("fiveTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("fiveTime").ToString.Substring(checkLogs.Rows(i).Item("fiveTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("sixTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("sixTime").ToString.Substring(checkLogs.Rows(i).Item("sixTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    ' The status column gets the filter's label, not the stored state text.
                    lvitem.SubItems.Add("正常考勤")
                    ' The date column keeps the text before the first space, so checkTime's text
                    ' must contain a space; otherwise IndexOf gives -1 and Substring receives a
                    ' negative length.
                    lvitem.SubItems.Add(checkLogs.Rows(i).Item("checkTime").ToString.Substring(0, checkLogs.Rows(i).Item("checkTime").ToString.IndexOf(" ")))
                    lvitem.SubItems.Add("0.00")
                    total_monery = total_monery + 0
                    lstView_Info.Items.Add(lvitem)
                    lstView_Info.Refresh()
                End If '满足条件的处理
            ElseIf Me.cbo_CheckStats.Text.Trim = "迟到" And Me.chbox_checkStats.Checked = True Then
                '这里是迟到的情况
                If cd <> 0 And kg = 0 Then
                    ' Late rows need a nonzero late number and no absence; for example, a late
                    ' number of 2 at a late rate of 10 shows and adds 20.
                    Dim lvitem As ListViewItem
                    lvitem = New ListViewItem(checkLogs.Rows(i).Item("userID").ToString)
                    If checkLogs.Rows(i).Item("userName") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("userName").ToString)
                    Else
                        lvitem.SubItems.Add("")
                    End If
                    lvitem.SubItems.Add(checkLogs.Rows(i).Item("checkType").ToString)
                    '时间
                    If checkLogs.Rows(i).Item("oneTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("oneTime").ToString.Substring(checkLogs.Rows(i).Item("oneTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("twoTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("twoTime").ToString.Substring(checkLogs.Rows(i).Item("twoTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("threeTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("threeTime").ToString.Substring(checkLogs.Rows(i).Item("threeTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("fourTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("fourTime").ToString.Substring(checkLogs.Rows(i).Item("fourTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("fiveTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("fiveTime").ToString.Substring(checkLogs.Rows(i).Item("fiveTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("sixTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("sixTime").ToString.Substring(checkLogs.Rows(i).Item("sixTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    lvitem.SubItems.Add("迟到")
                    lvitem.SubItems.Add(checkLogs.Rows(i).Item("checkTime").ToString.Substring(0, checkLogs.Rows(i).Item("checkTime").ToString.IndexOf(" ")))
                    lvitem.SubItems.Add((cd * HelperClass.BZ_belateMonery).ToString)  '分值
                    total_monery = total_monery + cd * HelperClass.BZ_belateMonery
                    lstView_Info.Items.Add(lvitem)
                    lstView_Info.Refresh()
                End If '满足条件的处理
            ElseIf Me.cbo_CheckStats.Text.Trim = "早退" And Me.chbox_checkStats.Checked = True Then
                ' Early-leave rows mirror the late case with the early rate, and rows that also
                ' carry absence are left out.
                If bf <> 0 And kg = 0 Then
                    Dim lvitem As ListViewItem
                    lvitem = New ListViewItem(checkLogs.Rows(i).Item("userID").ToString)
                    If checkLogs.Rows(i).Item("userName") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("userName").ToString)
                    Else
                        lvitem.SubItems.Add("")
                    End If
                    lvitem.SubItems.Add(checkLogs.Rows(i).Item("checkType").ToString)
                    '时间
                    If checkLogs.Rows(i).Item("oneTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("oneTime").ToString.Substring(checkLogs.Rows(i).Item("oneTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("twoTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("twoTime").ToString.Substring(checkLogs.Rows(i).Item("twoTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("threeTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("threeTime").ToString.Substring(checkLogs.Rows(i).Item("threeTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("fourTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("fourTime").ToString.Substring(checkLogs.Rows(i).Item("fourTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("fiveTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("fiveTime").ToString.Substring(checkLogs.Rows(i).Item("fiveTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("sixTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("sixTime").ToString.Substring(checkLogs.Rows(i).Item("sixTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    lvitem.SubItems.Add("早退")
                    lvitem.SubItems.Add(checkLogs.Rows(i).Item("checkTime").ToString.Substring(0, checkLogs.Rows(i).Item("checkTime").ToString.IndexOf(" ")))
                    lvitem.SubItems.Add((bf * HelperClass.BZ_earlyMonery).ToString) '分值
                    total_monery = total_monery + bf * HelperClass.BZ_earlyMonery
                    lstView_Info.Items.Add(lvitem)
                    lstView_Info.Refresh()
                End If '满足条件的处理
            ElseIf Me.cbo_CheckStats.Text.Trim = "旷工" And Me.chbox_checkStats.Checked = True Then
                ' Absence rows are charged the absence rate once, however large kg is, which
                ' matches the pricing in the update handler.
                If kg <> 0 Then
                    Dim lvitem As ListViewItem
                    lvitem = New ListViewItem(checkLogs.Rows(i).Item("userID").ToString)
                    If checkLogs.Rows(i).Item("userName") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("userName").ToString)
                    Else
                        lvitem.SubItems.Add("")
                    End If
                    lvitem.SubItems.Add(checkLogs.Rows(i).Item("checkType").ToString)
                    '时间
                    If checkLogs.Rows(i).Item("oneTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("oneTime").ToString.Substring(checkLogs.Rows(i).Item("oneTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("twoTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("twoTime").ToString.Substring(checkLogs.Rows(i).Item("twoTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("threeTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("threeTime").ToString.Substring(checkLogs.Rows(i).Item("threeTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("fourTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("fourTime").ToString.Substring(checkLogs.Rows(i).Item("fourTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("fiveTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("fiveTime").ToString.Substring(checkLogs.Rows(i).Item("fiveTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    If checkLogs.Rows(i).Item("sixTime") IsNot DBNull.Value Then
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("sixTime").ToString.Substring(checkLogs.Rows(i).Item("sixTime").ToString.IndexOf(" ") + 1))
                    Else
                        lvitem.SubItems.Add("")
                    End If

                    lvitem.SubItems.Add("旷工")
                    lvitem.SubItems.Add(checkLogs.Rows(i).Item("checkTime").ToString.Substring(0, checkLogs.Rows(i).Item("checkTime").ToString.IndexOf(" ")))
                    lvitem.SubItems.Add((1 * HelperClass.BZ_noWorkMonery).ToString) '分值
                    total_monery = total_monery + 1 * HelperClass.BZ_noWorkMonery
                    lstView_Info.Items.Add(lvitem)
                    lstView_Info.Refresh()
                End If '满足条件的处理

            Else

                '不存在于上面的情况  全部考勤
                Dim lvitem As ListViewItem
                ' When the status box is unchecked, or its text matches none of the four labels,
                ' every row in the range is listed.
                lvitem = New ListViewItem(checkLogs.Rows(i).Item("userID").ToString)
                If checkLogs.Rows(i).Item("userName") IsNot DBNull.Value Then
                    lvitem.SubItems.Add(checkLogs.Rows(i).Item("userName").ToString)
                Else
                    lvitem.SubItems.Add("")
                End If
                lvitem.SubItems.Add(checkLogs.Rows(i).Item("checkType").ToString)
                '时间
                If checkLogs.Rows(i).Item("oneTime") IsNot DBNull.Value Then
                    lvitem.SubItems.Add(checkLogs.Rows(i).Item("oneTime").ToString.Substring(checkLogs.Rows(i).Item("oneTime").ToString.IndexOf(" ") + 1))
                Else
                    lvitem.SubItems.Add("")
                End If

                If checkLogs.Rows(i).Item("twoTime") IsNot DBNull.Value Then
                    lvitem.SubItems.Add(checkLogs.Rows(i).Item("twoTime").ToString.Substring(checkLogs.Rows(i).Item("twoTime").ToString.IndexOf(" ") + 1))
                Else
                    lvitem.SubItems.Add("")
                End If

                If checkLogs.Rows(i).Item("threeTime") IsNot DBNull.Value Then
                    lvitem.SubItems.Add(checkLogs.Rows(i).Item("threeTime").ToString.Substring(checkLogs.Rows(i).Item("threeTime").ToString.IndexOf(" ") + 1))
                Else
                    lvitem.SubItems.Add("")
                End If

                If checkLogs.Rows(i).Item("fourTime") IsNot DBNull.Value Then
                    lvitem.SubItems.Add(checkLogs.Rows(i).Item("fourTime").ToString.Substring(checkLogs.Rows(i).Item("fourTime").ToString.IndexOf(" ") + 1))
                Else
                    lvitem.SubItems.Add("")
                End If

                If checkLogs.Rows(i).Item("fiveTime") IsNot DBNull.Value Then
                    lvitem.SubItems.Add(checkLogs.Rows(i).Item("fiveTime").ToString.Substring(checkLogs.Rows(i).Item("fiveTime").ToString.IndexOf(" ") + 1))
                Else
                    lvitem.SubItems.Add("")
                End If

                If checkLogs.Rows(i).Item("sixTime") IsNot DBNull.Value Then
                    lvitem.SubItems.Add(checkLogs.Rows(i).Item("sixTime").ToString.Substring(checkLogs.Rows(i).Item("sixTime").ToString.IndexOf(" ") + 1))
                Else
                    lvitem.SubItems.Add("")
                End If
                ' Any absence replaces the stored text with the absence label, just as it replaces
                ' the late and early pricing below; a null state leaves the column empty.
                If checkLogs.Rows(i).Item("state") IsNot DBNull.Value Then
                    If kg <> 0 Then
                        lvitem.SubItems.Add("旷工")
                    Else
                        lvitem.SubItems.Add(checkLogs.Rows(i).Item("state").ToString)
                    End If
                Else
                    lvitem.SubItems.Add("")
                End If
                lvitem.SubItems.Add(checkLogs.Rows(i).Item("checkTime").ToString.Substring(0, checkLogs.Rows(i).Item("checkTime").ToString.IndexOf(" ")))
                ' Same pricing as the update handler: absence alone when kg is nonzero, otherwise
                ' the late and early amounts added together. For example, 1 late at 10 plus 2
                ' early at 20 gives 50.
                If kg <> 0 Then
                    lvitem.SubItems.Add((1 * HelperClass.BZ_noWorkMonery).ToString)
                    total_monery = total_monery + 1 * HelperClass.BZ_noWorkMonery
                Else
                    lvitem.SubItems.Add((cd * HelperClass.BZ_belateMonery + bf * HelperClass.BZ_earlyMonery).ToString)
                    total_monery = total_monery + cd * HelperClass.BZ_belateMonery + bf * HelperClass.BZ_earlyMonery
                End If
                ' Refreshing after each added item repaints the list while the loop runs, costing
                ' one repaint per row.
                lstView_Info.Items.Add(lvitem)
                lstView_Info.Refresh()
            End If
            '处理后更新进度条
            Me.ToolStripProgressBar1.Value = i + 1
            StatusStrip1.Refresh()
        Next

        ' The status bar shows completion and hides the progress bar before the final total is
        ' written.
        Me.tssl_info.Text = "完成"
        Me.ToolStripProgressBar1.Visible = False
        StatusStrip1.Refresh()
        ' The total shown is the running sum built during the loop, in the same units as the
        ' per-row amounts, and it is the starting point for later adjustments by the update
        ' handler.
        Me.tssl_MoneryTotal.Text = "总扣款金额为：" & total_monery.ToString & " 元(￥)"
        StatusStrip1.Refresh()
    End Sub
End Class
