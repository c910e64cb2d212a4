' Rebuilds each day's attendance record from raw punches, then lists the records with deduction
' amounts on this form. GetDateInfo first fixes a date range, from either a month choice or two
' date pickers, and checks the optional name and status filters. For every pairing of a day and a
' user found in check_templog, it deletes and reinserts a check_log row, merges punches that are
' close together, and writes up to six punch times plus a state string built through HelperClass.
' It then reads check_log back for the range, filters rows by the chosen status, fills
' lstView_Info and keeps a running sum in the form field total_monery, which the status bar shows
' at the end. HelperClass must have its BZ_ settings loaded through InitBZ before they are read,
' and the loop does that lazily.
Imports DevComponents.DotNetBar
Imports System.Data
Imports System.Data.OleDb

Partial Public Class frmCheckStatistics
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' 获取考勤信息
    ''' </summary>
    Private Sub GetDateInfo()
        ' The total is form-level state, so it is reset before any early return; a run that stops
        ' early leaves it at zero rather than carrying the previous run's sum.
        total_monery = 0.0
        Dim sql_day As String
        Dim sql_user As String
        ' If neither rdo_Month nor rdo_SEndDate is checked, date_Begin and date_End keep the Date
        ' default value, and that value is what goes into the queries below.
        Dim date_Begin As Date
        Dim str_username As String = Nothing
        Dim date_End As Date
        Dim str_CheckStats As String = Nothing
        ' Any failure while building the month range, such as a missing baseBeginDay row or a
        ' non-numeric month, shows its message and ends the run.
        Try
            ' In month mode the range starts on the baseBeginDay stored in check_baseSet, in the
            ' chosen month of the current year. Example: month 3 with baseBeginDay 5 gives the 5th
            ' to the 31st of March.
            If rdo_Month.Checked = True Then
                Dim base_sql As String = "select baseBeginDay from check_baseSet"
                ' The stored begin day is joined as text, so it must form a valid date with the
                ' year and month; otherwise Convert.ToDateTime throws into the Catch.
                Dim strbaseBeginDay As String = AccessHandle.GetObject(base_sql, Nothing).ToString
                Dim str_date As String = Date.Now.Year & "-" & Me.cbo_Months.Text.Trim & "-" & strbaseBeginDay
                ' The month ends on its last day. For month 1 the range ends on the 31st.
                Dim str_date_E As String = Date.Now.Year & "-" & Me.cbo_Months.Text.Trim & "-" & Date.DaysInMonth(Date.Now.Year, CInt(Me.cbo_Months.Text.Trim))
                ' .Date drops any time part, so the between filters below compare whole days.
                date_Begin = Convert.ToDateTime(str_date).Date
                date_End = Convert.ToDateTime(str_date_E).Date
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        If rdo_SEndDate.Checked = True Then
            ' The picker range is only checked for order; equal dates are allowed and give a
            ' single day.
            date_Begin = Me.dtp_StartDate.Value.Date
            date_End = Me.dtp_EndDate.Value.Date
            '判断开始日期是否大于结束日期                  
            If date_Begin > date_End Then
                MessageBox.Show("开始日期不能大于结束日期!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        End If
        ' The name filter is only required to be filled here. The rebuild below still covers every
        ' user in the range, and the name is applied only when check_log is read back.
        If chbox_Name.Checked = True Then
            If String.IsNullOrEmpty(cbo_Names.Text.Trim) Then
                MessageBox.Show("请选择用户姓名")
                Me.cbo_Names.Focus()
                Return
            Else
                str_username = cbo_Names.Text.Trim
            End If
        End If
        ' The status filter is likewise only validated here; its text is read again from
        ' cbo_CheckStats when the rows are listed.
        If chbox_checkStats.Checked = True Then
            If String.IsNullOrEmpty(cbo_CheckStats.Text.Trim) Then
                MessageBox.Show("请选择出勤状态")
                Me.cbo_CheckStats.Focus()
                Return
            Else
                str_CheckStats = cbo_CheckStats.Text.Trim
            End If
        End If
        ' Refresh repaints the strip at once, so the text shows while the loops below keep the
        ' thread busy.
        tssl_MoneryTotal.Text = "0000"
        tssl_info.Text = "正在汇总数据......"
        StatusStrip1.Refresh()
        ' Both queries take distinct values through a group by inside a subquery and sort them
        ' outside. The dates are spliced into Access #...# literals using the Date's default
        ' string form, so the current culture decides their text.
        sql_day = "select date from (select date from check_templog where date between #" & date_Begin.Date & "# and " & "#" & date_End.Date & "# group by date) order by date"
        ' The user list covers anyone with a punch anywhere in the range, so a user listed here
        ' may have no punches on a given day.
        sql_user = "select userId from (select userId from check_templog where date between #" & date_Begin.Date & "# and " & "#" & date_End.Date & "# group by userId) order by userId"
        Dim dt_Day As DataTable = AccessHandle.GetDataTable(sql_day)
        Dim dt_User As DataTable = AccessHandle.GetDataTable(sql_user)
        ' Every pairing of a listed day with a listed user is visited; pairs whose punch query
        ' returns Nothing are skipped.
        If dt_Day IsNot Nothing Then
            For i As Integer = 0 To dt_Day.Rows.Count - 1
                For j As Integer = 0 To dt_User.Rows.Count - 1
                    ' The day is cut from the date's string form up to the first space, which
                    ' drops the time part. Punches are ordered by time so the merging below sees
                    ' them in sequence.
                    Dim sql_do As String = "select * from check_templog where userId=" & Convert.ToInt32(dt_User.Rows(j)("userId").ToString) & " and date=#" & dt_Day.Rows(i)("date").ToString.Substring(0, dt_Day.Rows(i)("date").ToString.IndexOf(" ")) & "# order by time"
                    Dim dt As DataTable = AccessHandle.GetDataTable(sql_do)
                    Dim state_str As String = ""
                    ' checkTime collects the kept punches as time text, in order; its Count later
                    ' picks the update statement.
                    Dim checkTime As New ArrayList
                    Dim checkUserID As Integer
                    Dim checkUserName As String
                    Dim verifyMode As String
                    Dim check_date As Date
                    If dt IsNot Nothing Then
                        ' Name, verify mode and day come from the first punch; every row shares
                        ' the user and day fixed by the query.
                        checkUserID = Convert.ToInt32(dt.Rows(0)("userId"))
                        checkUserName = dt.Rows(0)("userName").ToString
                        verifyMode = dt.Rows(0)("verifyMode").ToString
                        check_date = Convert.ToDateTime(dt.Rows(0)("date")).Date
                        ' Deleting before inserting makes a rerun over the same range replace the
                        ' day's check_log row instead of adding a second one. The new row starts
                        ' with all six times and the state null, and the update below fills them.
                        Dim sql_del As String = "delete from check_log where userID=" & checkUserID & " and checkTime=#" & check_date & "#"
                        AccessHandle.ExeTSql(sql_del, Nothing)
                        Dim sql_insert As String = "insert into check_log([userID],[userName],[checkType],[oneTime],[twoTime],[threeTime],[fourTime],[fiveTime],[sixTime],[state],[checkTime]) values(" & checkUserID & ",'" & checkUserName.Replace("'", "''") & "','" & verifyMode.Replace("'", "''") & "',null,null,null,null,null,null,null,#" & check_date & "#)"

                        ' A failed insert stops the whole run. Rows already rewritten for earlier
                        ' pairs stay written, and nothing is listed.
                        If AccessHandle.ExeTSql(sql_insert, Nothing) = False Then
                            MessageBox.Show("添加记录失败！")
                            tssl_MoneryTotal.Text = "0000"
                            tssl_info.Text = "就绪"
                            StatusStrip1.Refresh()
                            Return
                        End If
                        ' InitBZ loads the BZ_ settings used below; the H_IsInit test skips the
                        ' call once that flag is set.
                        If HelperClass.H_IsInit = False Then
                            HelperClass.InitBZ()
                        End If
                        ''''''''''''''''''''''''''''''''初始化考勤数
                        Dim hour_0 As DateTime
                        ' Punch merging: the first punch is always kept. A later punch is kept
                        ' only when its time of day is more than BZ_scope_time minutes past the
                        ' last kept punch, and it then becomes the new reference. Example with
                        ' BZ_scope_time 5: punches at 08:00, 08:03 and 08:10 keep 08:00 and 08:10,
                        ' since 3 minutes is not more than 5 and 10 is.
                        For k As Integer = 0 To dt.Rows.Count - 1
                            If k = 0 Then
                                hour_0 = Convert.ToDateTime(dt.Rows(k)("time"))
                                Dim str_time As String = ""
                                ' Each kept punch is passed with the day and user to
                                ' GetTimeScopeNameByTime. Any non-empty name left in str_time is
                                ' appended after a +, so two named punches give a state of the
                                ' form +first+second.
                                HelperClass.GetTimeScopeNameByTime(hour_0, str_time, check_date.Date, checkUserID)
                                If String.IsNullOrEmpty(str_time) = False Then
                                    state_str = state_str & "+" & str_time
                                End If
                                ' Only the text after the first space of the DateTime's string
                                ' form, its time part, is stored; it is later parsed back and
                                ' spliced into #...# literals.
                                checkTime.Add(hour_0.ToString.Substring(hour_0.ToString.IndexOf(" ") + 1))
                            Else
                                Dim hour_1 As DateTime = Convert.ToDateTime(dt.Rows(k)("time"))
                                ' Subtracting each value's own Date leaves only the time of day,
                                ' so the date part held in the time column plays no role.
                                Dim tmp_time_scope As TimeSpan = hour_1.Subtract(hour_1.Date) - hour_0.Subtract(hour_0.Date)
                                If tmp_time_scope.TotalMinutes > HelperClass.BZ_scope_time Then
                                    Dim str_time As String = ""
                                    HelperClass.GetTimeScopeNameByTime(hour_1, str_time, check_date.Date, checkUserID)
                                    If String.IsNullOrEmpty(str_time) = False Then
                                        state_str = state_str & "+" & str_time
                                    End If
                                    checkTime.Add(hour_1.ToString.Substring(hour_1.ToString.IndexOf(" ") + 1))
                                    hour_0 = hour_1
                                End If
                            End If
                        Next
                        ' bj_count is GetStrNumber's result for 旷工 in the built state. The rules
                        ' below replace state_str only when it is 0, so a state holding 旷工 is
                        ' never overwritten.
                        Dim bj_count As Integer = HelperClass.GetStrNumber(state_str, "旷工")
                        Dim str_sql As String = ""
                        ' The number of kept punches picks which of the six time columns are
                        ' filled. Counts above six match no case and leave str_sql empty.
                        Select Case checkTime.Count
                            Case 1  '一次
                                ' With BZ_count 2, a single punch is treated as whichever end of
                                ' the day it sits nearer. Closer to BZ_monringStartWorkTime gives
                                ' BZ_noOffdutyLog; otherwise, including equal distances, it gives
                                ' BZ_noWorkLog. Example: start 08:30, off duty 17:30 and a punch
                                ' at 09:00 give 30 against 510 minutes, so BZ_noOffdutyLog.
                                If HelperClass.BZ_count = 2 Then
                                    Dim strTmp As DateTime = Convert.ToDateTime(checkTime(0))
                                    ' checkTime(0) holds only a time, so Convert.ToDateTime places
                                    ' it on today's date; subtracting .Date again keeps only the
                                    ' time of day.
                                    Dim tmp_date_time As TimeSpan = strTmp.Subtract(strTmp.Date) - HelperClass.BZ_monringStartWorkTime.Subtract(HelperClass.BZ_monringStartWorkTime.Date)
                                    Dim tmp_date_time_0 As TimeSpan = HelperClass.BZ_afternoonOffdutyTime.Subtract(HelperClass.BZ_afternoonOffdutyTime.Date) - strTmp.Subtract(strTmp.Date)
                                    If tmp_date_time.TotalMinutes < tmp_date_time_0.TotalMinutes Then
                                        If bj_count = 0 Then
                                            state_str = HelperClass.BZ_noOffdutyLog
                                        End If
                                    Else
                                        If bj_count = 0 Then
                                            state_str = HelperClass.BZ_noWorkLog
                                        End If
                                    End If
                                ElseIf (HelperClass.BZ_count = 4 Or HelperClass.BZ_count = 6) And bj_count = 0 Then
                                    state_str = "早退"
                                End If

                                ' The update targets the row inserted above, matched by user and
                                ' day.
                                str_sql = "update check_log set oneTime=#" & checkTime(0) & "#,state='" & state_str & "' where userId=" & checkUserID & " and checkTime=#" & check_date.Date & "#"
                            Case 2  '二次
                                ' Keeping fewer punches than BZ_count replaces the whole state
                                ' with 早退 when it has no 旷工 marker. This drops the scope names
                                ' gathered above.
                                If (HelperClass.BZ_count = 4 Or HelperClass.BZ_count = 6) And bj_count = 0 Then
                                    state_str = "早退"
                                End If
                                str_sql = "update check_log set oneTime=#" & checkTime(0) & "#,twoTime=#" & checkTime(1) & "#,state='" & state_str & "' where userId=" & checkUserID & " and checkTime=#" & check_date.Date & "#"
                            ' Three kept punches follow the same rule as two.
                            Case 3  '三次
                                If (HelperClass.BZ_count = 4 Or HelperClass.BZ_count = 6) And bj_count = 0 Then
                                    state_str = "早退"
                                End If
                                str_sql = "update check_log set oneTime=#" & checkTime(0) & "#,twoTime=#" & checkTime(1) & "#,threeTime=#" & checkTime(2) & "#,state='" & state_str & "' where userId=" & checkUserID & " and checkTime=#" & check_date.Date & "#"
                            Case 4  '四次
                                ' Four or five kept punches fall short only when BZ_count is 6, so
                                ' only then is the state replaced with 早退.
                                If HelperClass.BZ_count = 6 And bj_count = 0 Then
                                    state_str = "早退"
                                End If
                                str_sql = "update check_log set oneTime=#" & checkTime(0) & "#,twoTime=#" & checkTime(1) & "#,threeTime=#" & checkTime(2) & "#,fourTime=#" & checkTime(3) & "#,state='" & state_str & "' where userId=" & checkUserID & " and checkTime=#" & check_date.Date & "#"
                            Case 5
                                If HelperClass.BZ_count = 6 And bj_count = 0 Then
                                    state_str = "早退"
                                End If
                                str_sql = "update check_log set oneTime=#" & checkTime(0) & "#,twoTime=#" & checkTime(1) & "#,threeTime=#" & checkTime(2) & "#,fourTime=#" & checkTime(3) & "#,fiveTime=#" & checkTime(4) & "#,state='" & state_str & "' where userId=" & checkUserID & " and checkTime=#" & check_date.Date & "#"
                            ' Six kept punches fill every column and never replace the state.
                            Case 6
                                str_sql = "update check_log set oneTime=#" & checkTime(0) & "#,twoTime=#" & checkTime(1) & "#,threeTime=#" & checkTime(2) & "#,fourTime=#" & checkTime(3) & "#,fiveTime=#" & checkTime(4) & "#,sixTime=#" & checkTime(5) & "#,state='" & state_str & "' where userId=" & checkUserID & " and checkTime=#" & check_date.Date & "#"
                        End Select
                        ' Because And evaluates both sides, ExeTSql runs even with an empty
                        ' str_sql. Only a failure on a non-empty statement stops the run, and
                        ' pairs already written stay written.
                        If AccessHandle.ExeTSql(str_sql, Nothing) = False And String.IsNullOrEmpty(str_sql) = False Then
                            MessageBox.Show("更新记录失败！")
                            tssl_MoneryTotal.Text = "0000"
                            tssl_info.Text = "就绪"
                            StatusStrip1.Refresh()
                            Return
                        End If
                    End If
                Next
            Next
            ' Second phase: whatever check_log holds for the range is listed. That includes rows
            ' for days with no punches in check_templog, which the first phase never touched.
            Dim sql As String
            ' The 全部用户 choice, or an unchecked name box, lists every name.
            If chbox_Name.Checked = True And cbo_Names.Text.Trim <> "全部用户" Then
                ' The name filter matches userName exactly, with single quotes doubled for the SQL
                ' literal.
                sql = "select * from check_log where userName='" & cbo_Names.Text.Trim.Replace("'", "''") & "'"
                sql = sql & " and checkTime between #" & date_Begin.Date & "# and " & "#" & date_End.Date & "# order by checkTime"
            Else
                sql = "select * from check_log"
                sql = sql & " where checkTime between #" & date_Begin.Date & "# and " & "#" & date_End.Date & "# order by checkTime"
            End If
            Dim dt1 As DataTable = AccessHandle.GetDataTable(sql)
            ' This test covers only a Nothing table; the progress bar below is sized to dt1's row
            ' count.
            If dt1 Is Nothing Then
                MessageBox.Show("未找到你要的记录!")
                tssl_MoneryTotal.Text = "0000"
                tssl_info.Text = "就绪"
                StatusStrip1.Refresh()
                Return
            End If
            lstView_Info.Items.Clear()
            ToolStripProgressBar1.Visible = True
            ' Maximum equals the row count, and Value is set to i + 1 after each row, so the bar
            ' ends full.
            ToolStripProgressBar1.Maximum = dt1.Rows.Count
            tssl_info.Text = "统计中......"
            StatusStrip1.Refresh()
            For i As Integer = 0 To dt1.Rows.Count - 1
                Dim giItem As ListViewItem
                Dim banji_num As Integer = -1
                Dim beChidao_num As Integer = -1
                Dim beZaoTui_num As Integer = -1
                ' The three counts come from GetStrNumber on the stored state: banji_num for 早退,
                ' beChidao_num for 迟到 and beZaoTui_num for 旷工. The -1 starting values are always
                ' overwritten.
                Dim state_000 As String = dt1.Rows(i)("state").ToString
                banji_num = HelperClass.GetStrNumber(state_000, "早退")
                beChidao_num = HelperClass.GetStrNumber(state_000, "迟到")
                beZaoTui_num = HelperClass.GetStrNumber(state_000, "旷工")
                ' The status filter applies only while chbox_checkStats is checked. Otherwise, or
                ' for any other combo text, the final Else lists every row.
                If cbo_CheckStats.Text.Trim = "正常考勤" And chbox_checkStats.Checked = True Then
                    ' 正常考勤 needs all three counts at zero and adds nothing to the total.
                    If banji_num = 0 And beChidao_num = 0 And beZaoTui_num = 0 Then
                        giItem = New ListViewItem(dt1.Rows(i)("userID").ToString)
                        If dt1.Rows(i)("userName") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("userName").ToString)
                        Else
                            giItem.SubItems.Add("")
                        End If
                        giItem.SubItems.Add(dt1.Rows(i)("checkType").ToString)
                        ' Each time column shows the text after the first space of the stored
                        ' value's string form, which is its time part; a null column shows empty.
                        If dt1.Rows(i)("oneTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("oneTime").ToString.Substring(dt1.Rows(i)("oneTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("twoTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("twoTime").ToString.Substring(dt1.Rows(i)("twoTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("threeTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("threeTime").ToString.Substring(dt1.Rows(i)("threeTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("fourTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("fourTime").ToString.Substring(dt1.Rows(i)("fourTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("fiveTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("fiveTime").ToString.Substring(dt1.Rows(i)("fiveTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("sixTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("sixTime").ToString.Substring(dt1.Rows(i)("sixTime").ToString.IndexOf(" ") + 1))

                        Else
                            giItem.SubItems.Add("")
                        End If

                        giItem.SubItems.Add("正常考勤")
                        ' The day column shows the text before the first space of checkTime's
                        ' string form.
                        giItem.SubItems.Add(dt1.Rows(i)("checkTime").ToString.Substring(0, dt1.Rows(i)("checkTime").ToString.IndexOf(" ")))
                        giItem.SubItems.Add("0.00")
                        total_monery = total_monery + 0.0
                        lstView_Info.Items.Add(giItem)
                        lstView_Info.Refresh()
                    End If
                ElseIf cbo_CheckStats.Text.Trim = "迟到" And chbox_checkStats.Checked = True Then
                    ' 迟到 lists rows with at least one late mark and no 旷工. The deduction is the
                    ' late count times BZ_belateMonery, so 2 marks at 10 give 20.
                    If beChidao_num <> 0 And beZaoTui_num = 0 Then
                        giItem = New ListViewItem(dt1.Rows(i)("userID").ToString)
                        If dt1.Rows(i)("userName") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("userName").ToString)
                        Else
                            giItem.SubItems.Add("")
                        End If
                        giItem.SubItems.Add(dt1.Rows(i)("checkType").ToString)
                        If dt1.Rows(i)("oneTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("oneTime").ToString.Substring(dt1.Rows(i)("oneTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("twoTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("twoTime").ToString.Substring(dt1.Rows(i)("twoTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("threeTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("threeTime").ToString.Substring(dt1.Rows(i)("threeTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("fourTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("fourTime").ToString.Substring(dt1.Rows(i)("fourTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("fiveTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("fiveTime").ToString.Substring(dt1.Rows(i)("fiveTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("sixTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("sixTime").ToString.Substring(dt1.Rows(i)("sixTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        giItem.SubItems.Add("迟到")
                        giItem.SubItems.Add(dt1.Rows(i)("checkTime").ToString.Substring(0, dt1.Rows(i)("checkTime").ToString.IndexOf(" ")))
                        ' The listed amount and the added total use the same product, so the
                        ' column adds up to the total shown at the end.
                        giItem.SubItems.Add((beChidao_num * HelperClass.BZ_belateMonery).ToString)
                        total_monery = total_monery + beChidao_num * HelperClass.BZ_belateMonery
                        lstView_Info.Items.Add(giItem)
                        lstView_Info.Refresh()
                    End If
                ElseIf cbo_CheckStats.Text.Trim = "早退" And chbox_checkStats.Checked = True Then
                    ' 早退 mirrors 迟到, using the 早退 count and BZ_earlyMonery. A row carrying both
                    ' kinds of mark is listed under each filter, charged only for that filter's
                    ' kind.
                    If banji_num <> 0 And beZaoTui_num = 0 Then
                        giItem = New ListViewItem(dt1.Rows(i)("userID").ToString)
                        If dt1.Rows(i)("userName") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("userName").ToString)
                        Else
                            giItem.SubItems.Add("")
                        End If
                        giItem.SubItems.Add(dt1.Rows(i)("checkType").ToString)
                        If dt1.Rows(i)("oneTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("oneTime").ToString.Substring(dt1.Rows(i)("oneTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("twoTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("twoTime").ToString.Substring(dt1.Rows(i)("twoTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("threeTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("threeTime").ToString.Substring(dt1.Rows(i)("threeTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("fourTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("fourTime").ToString.Substring(dt1.Rows(i)("fourTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("fiveTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("fiveTime").ToString.Substring(dt1.Rows(i)("fiveTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("sixTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("sixTime").ToString.Substring(dt1.Rows(i)("sixTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        giItem.SubItems.Add("早退")
                        giItem.SubItems.Add(dt1.Rows(i)("checkTime").ToString.Substring(0, dt1.Rows(i)("checkTime").ToString.IndexOf(" ")))
                        giItem.SubItems.Add((banji_num * HelperClass.BZ_earlyMonery).ToString)
                        total_monery = total_monery + banji_num * HelperClass.BZ_earlyMonery
                        lstView_Info.Items.Add(giItem)
                        lstView_Info.Refresh()
                    End If
                ElseIf cbo_CheckStats.Text.Trim = "旷工" And chbox_checkStats.Checked = True Then
                    ' Any 旷工 mark lists the row with one flat BZ_noWorkMonery charge, whatever the
                    ' count or the other marks.
                    If beZaoTui_num <> 0 Then
                        giItem = New ListViewItem(dt1.Rows(i)("userID").ToString)
                        If dt1.Rows(i)("userName") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("userName").ToString)
                        Else
                            giItem.SubItems.Add("")
                        End If
                        giItem.SubItems.Add(dt1.Rows(i)("checkType").ToString)
                        If dt1.Rows(i)("oneTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("oneTime").ToString.Substring(dt1.Rows(i)("oneTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("twoTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("twoTime").ToString.Substring(dt1.Rows(i)("twoTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("threeTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("threeTime").ToString.Substring(dt1.Rows(i)("threeTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("fourTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("fourTime").ToString.Substring(dt1.Rows(i)("fourTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("fiveTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("fiveTime").ToString.Substring(dt1.Rows(i)("fiveTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        If dt1.Rows(i)("sixTime") IsNot DBNull.Value Then
                            giItem.SubItems.Add(dt1.Rows(i)("sixTime").ToString.Substring(dt1.Rows(i)("sixTime").ToString.IndexOf(" ") + 1))
                        Else
                            giItem.SubItems.Add("")
                        End If
                        giItem.SubItems.Add("旷工")
                        giItem.SubItems.Add(dt1.Rows(i)("checkTime").ToString.Substring(0, dt1.Rows(i)("checkTime").ToString.IndexOf(" ")))
                        giItem.SubItems.Add((HelperClass.BZ_noWorkMonery * 1.0).ToString)
                        total_monery = total_monery + HelperClass.BZ_noWorkMonery * 1.0
                        lstView_Info.Items.Add(giItem)
                        lstView_Info.Refresh()
                    End If
                Else
                    ' With no status filter, every row is listed and charged by the rules below.
                    giItem = New ListViewItem(dt1.Rows(i)("userID").ToString)
                    If dt1.Rows(i)("userName") IsNot DBNull.Value Then
                        giItem.SubItems.Add(dt1.Rows(i)("userName").ToString)
                    Else
                        giItem.SubItems.Add("")
                    End If
                    giItem.SubItems.Add(dt1.Rows(i)("checkType").ToString)
                    If dt1.Rows(i)("oneTime") IsNot DBNull.Value Then
                        giItem.SubItems.Add(dt1.Rows(i)("oneTime").ToString.Substring(dt1.Rows(i)("oneTime").ToString.IndexOf(" ") + 1))
                    Else
                        giItem.SubItems.Add("")
                    End If
                    If dt1.Rows(i)("twoTime") IsNot DBNull.Value Then
                        giItem.SubItems.Add(dt1.Rows(i)("twoTime").ToString.Substring(dt1.Rows(i)("twoTime").ToString.IndexOf(" ") + 1))
                    Else
                        giItem.SubItems.Add("")
                    End If
                    If dt1.Rows(i)("threeTime") IsNot DBNull.Value Then
                        giItem.SubItems.Add(dt1.Rows(i)("threeTime").ToString.Substring(dt1.Rows(i)("threeTime").ToString.IndexOf(" ") + 1))
                    Else
                        giItem.SubItems.Add("")
                    End If
                    If dt1.Rows(i)("fourTime") IsNot DBNull.Value Then
                        giItem.SubItems.Add(dt1.Rows(i)("fourTime").ToString.Substring(dt1.Rows(i)("fourTime").ToString.IndexOf(" ") + 1))
                    Else
                        giItem.SubItems.Add("")
                    End If
                    If dt1.Rows(i)("fiveTime") IsNot DBNull.Value Then
                        giItem.SubItems.Add(dt1.Rows(i)("fiveTime").ToString.Substring(dt1.Rows(i)("fiveTime").ToString.IndexOf(" ") + 1))
                    Else
                        giItem.SubItems.Add("")
                    End If
                    If dt1.Rows(i)("sixTime") IsNot DBNull.Value Then
                        giItem.SubItems.Add(dt1.Rows(i)("sixTime").ToString.Substring(dt1.Rows(i)("sixTime").ToString.IndexOf(" ") + 1))
                    Else
                        giItem.SubItems.Add("")
                    End If
                    ' A 旷工 mark replaces the shown state with 旷工 alone; otherwise the stored state
                    ' string is shown as it is.
                    If dt1.Rows(i)("state") IsNot DBNull.Value Then
                        If beZaoTui_num <> 0 Then
                            giItem.SubItems.Add("旷工")
                        Else
                            giItem.SubItems.Add(dt1.Rows(i)("state").ToString)
                        End If
                    Else
                        giItem.SubItems.Add("")
                    End If
                    giItem.SubItems.Add(dt1.Rows(i)("checkTime").ToString.Substring(0, dt1.Rows(i)("checkTime").ToString.IndexOf(" ")))
                    ' The charge is either the flat BZ_noWorkMonery for any 旷工 mark or the sum of
                    ' the late and early charges. Example: 1 late mark at 10 and 2 early marks at
                    ' 5 give 20.
                    If beZaoTui_num <> 0 Then
                        giItem.SubItems.Add((HelperClass.BZ_noWorkMonery * 1.0).ToString)
                        total_monery = total_monery + HelperClass.BZ_noWorkMonery * 1.0
                    Else
                        giItem.SubItems.Add((beChidao_num * HelperClass.BZ_belateMonery + banji_num * HelperClass.BZ_earlyMonery).ToString)
                        total_monery = total_monery + (beChidao_num * HelperClass.BZ_belateMonery + banji_num * HelperClass.BZ_earlyMonery)
                    End If
                    lstView_Info.Items.Add(giItem)
                    lstView_Info.Refresh()
                End If
                ToolStripProgressBar1.Value = i + 1
                StatusStrip1.Refresh()
            Next
            tssl_info.Text = "完成"
            ToolStripProgressBar1.Visible = False
            StatusStrip1.Refresh()
            ' total_monery is shown with its default ToString format, followed by the currency
            ' text.
            tssl_MoneryTotal.Text = "总扣款金额为：" & total_monery.ToString & " 元(￥)"
            StatusStrip1.Refresh()
        Else
            ' This branch is taken only when the day query returned Nothing; otherwise the listing
            ' runs even if no punches were rebuilt.
            MessageBox.Show("未找到你要的记录")
        End If

        ' Both paths that reach here set this text, so after a successful listing 完成 is replaced
        ' at once by 就绪, while the total stays in tssl_MoneryTotal.
        tssl_info.Text = "就绪"
        StatusStrip1.Refresh()
    End Sub
End Class
