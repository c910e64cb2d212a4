' Rebuilds daily attendance rows in check_log from the raw punches in check_templog for a chosen
' date range, then lists them in lstView_Info with a deduction amount per row and a running total.
' GetDateInfo first fixes StartTime and EndTime from month mode or the two date pickers and
' validates the name and status filters. It then walks every date and user pair found in
' check_templog, replaces that pair's check_log row, and fills its time columns and state string
' with help from HelperClass. Only after that rewrite does it read check_log back, apply the
' status filter and accumulate total_monery, which the status strip shows at the end. Dates reach
' the Access SQL as #...# literals built from Date.ToString, so their text follows the current
' culture's date format.
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient

Imports Microsoft.Office.Interop


Partial Public Class frmCheckStatistics1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs as one pass on the UI thread. Validation failures exit before the status strip or any
    ''' table is touched, while failures during the rebuild reset the strip to 0000 and 就绪 before
    ''' exiting.
    ''' </summary>
    Private Sub GetDateInfo()
        ' total_monery is a class field. Zeroing it here makes each run's total cover only the
        ' rows this run lists.
        total_monery = 0
        Dim sqlScope As String
        Dim EndTime As Date, sqlEnd As String
        Dim StartTime As Date, sqlStart As String
        Dim sqlUser As String

        Dim dt_ScopeTime, dt_User, dt As DataTable, sql As String
        Dim ex As Exception

        Dim sql1 As String
        Dim dt1 As DataTable
        Dim timeList As ArrayList
        Dim checkDate As Date
        Dim userId As Integer
        Dim userName, state, verifyMode, sqlInsert, sqlDelete, sqlUpdate As String
        Dim noWorkCount As Integer
        Dim lastTime As Date
        Dim timeIndex As Integer
        Dim scopeName As String
        Dim curTime As Date
        Dim scopeName2 As String
        Dim firstTime As Date
        ' Only month mode runs inside the Try. A month text that is not a number makes DaysInMonth
        ' throw, and a baseBeginDay past the month's length (31 with month 4, for example) makes
        ' Convert.ToDateTime throw; either error is shown and the run ends.
        Try
            If rdo_Month.Checked = True Then
                Dim sqlStartDay As String = "select baseBeginDay from check_baseSet"
                ' The single value returned for check_baseSet is turned into text and used as the
                ' day number of the start date.
                Dim StartDay As String = AccessHandle.GetObject(sqlStartDay, Nothing).ToString

                ' Month mode uses the current year and the chosen month, starting on baseBeginDay
                ' from check_baseSet and ending on the month's last day. Month 3 with a start day of
                ' 5 runs from the 5th to the 31st of March.
                sqlStart = "" & DateTime.Now.Year & "-" & cbo_Months.Text.Trim & "-" & StartDay & ""
                ' DaysInMonth is evaluated for the current year, so month 2 ends on the 28th or
                ' the 29th depending on that year.
                sqlEnd = "" & DateTime.Now.Year & "-" & cbo_Months.Text.Trim & "-" & DateTime.DaysInMonth(DateTime.Now.Year, Convert.ToInt32(cbo_Months.Text.Trim))
                StartTime = Convert.ToDateTime(sqlStart).Date
                EndTime = Convert.ToDateTime(sqlEnd).Date
            End If
        Catch ex
            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        ' Date-picker mode is tested after month mode and outside the Try. When it is selected, it
        ' sets both bounds from the pickers' date parts and drops their time of day.
        If rdo_SEndDate.Checked = True Then

            StartTime = Me.dtp_StartDate.Value.Date
            EndTime = Me.dtp_EndDate.Value.Date
            ' Equal dates pass, so a single-day range is allowed; only a start later than the end
            ' stops the run.
            If DateTime.Compare(StartTime, EndTime) > 0 Then
                MessageBox.Show("开始日期不能大于结束日期!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

        End If
        Dim selName As String
        ' An empty name stops the run and puts focus back on cbo_Names before any data is touched.
        ' The name filter is applied later by reading cbo_Names.Text again.
        If chbox_Name.Checked = True Then
            If String.IsNullOrEmpty(cbo_Names.Text.Trim) Then
                MessageBox.Show("请选择用户姓名")
                cbo_Names.Focus()
                Exit Sub
            Else
                selName = cbo_Names.Text.Trim
            End If
        End If
        Dim CheckStats As String
        ' The chosen status is applied later by reading cbo_CheckStats.Text again in the listing
        ' loop.
        If chbox_checkStats.Checked = True Then
            If String.IsNullOrEmpty(cbo_CheckStats.Text.Trim) Then
                MessageBox.Show("请选择出勤状态")
                cbo_CheckStats.Focus()
                Exit Sub
            Else
                CheckStats = cbo_CheckStats.Text.Trim
            End If
        End If
        ' The strip is refreshed by hand because the work below runs on the UI thread and would
        ' not repaint otherwise until the method returns.
        Me.tssl_MoneryTotal.Text = "0000"
        Me.tssl_info.Text = "正在汇总数据......"
        Me.StatusStrip1.Refresh()
        ' GROUP BY returns each punch date in the range once, and the outer query sorts them.
        ' BETWEEN includes both bounds, so punches on StartTime and EndTime both count.
        sqlScope = "select date from (select date from check_templog where date between #" & StartTime.Date & "# and #" & EndTime.Date & "# group by date) order by date"
        dt_ScopeTime = AccessHandle.GetDataTable(sqlScope)
        ' Same pattern for users: each userId with at least one punch anywhere in the range
        ' appears once, in ascending order.
        sqlUser = "select userId from (select userId from check_templog where date between #" & StartTime.Date & "# and #" & EndTime.Date & "# group by userId) order by userId"
        dt_User = AccessHandle.GetDataTable(sqlUser)

        Dim dr1, dr2 As Integer

        ' When dt_ScopeTime is Nothing, both the rebuild and the listing are skipped, and the
        ' not-found message in the Else branch is shown.
        If dt_ScopeTime IsNot Nothing Then
            For dr1 = 0 To dt_ScopeTime.Rows.Count - 1
                ' Every date is paired with every user found anywhere in the range, so some pairs
                ' may have no punches on that particular date.
                For dr2 = 0 To dt_User.Rows.Count - 1
                    ' The date value's string is cut at its first space, which drops the time
                    ' portion that DateTime.ToString appends. The punches are sorted by time, so
                    ' row 0 is the earliest punch of the day.
                    sql1 = "select * from check_templog where userId=" & Convert.ToInt32(dt_User.Rows(dr2).Item("userId").ToString) & " and date=#" & dt_ScopeTime.Rows(dr1).Item("date").ToString.Substring(0, dt_ScopeTime.Rows(dr1).Item("date").ToString.IndexOf(" ")) & "# order by time"
                    dt1 = AccessHandle.GetDataTable(sql1)
                    state = ""
                    timeList = New ArrayList
                    ' All punches of the pair share the userId, userName, verifyMode and day taken
                    ' from row 0.
                    If dt1 IsNot Nothing Then
                        userId = Convert.ToInt32(dt1.Rows(0).Item("userId"))
                        userName = dt1.Rows(0).Item("userName").ToString
                        verifyMode = dt1.Rows(0).Item("verifyMode").ToString
                        checkDate = Convert.ToDateTime(dt1.Rows(0).Item("date")).Date
                        ' The existing check_log row for this user and day is deleted before a
                        ' blank one is inserted. Running the summary again over the same range
                        ' therefore rebuilds each day instead of adding duplicates; the UPDATE
                        ' further down fills the blank row.
                        sqlDelete = "delete from check_log where userID=" & userId & " and checkTime=#" & checkDate & "#"
                        AccessHandle.ExeTSql(sqlDelete, Nothing)
                        ' Single quotes in the name and verify mode are doubled to fit the Access
                        ' string literal. The six time columns and state start as null.
                        sqlInsert = "insert into check_log([userID],[userName],[checkType],[oneTime],[twoTime],[threeTime],[fourTime],[fiveTime],[sixTime],[state],[checkTime]) values(" & userId & ",'" & userName.Replace("'", "''") & "','" & verifyMode.Replace("'", "''") & "',null,null,null,null,null,null,null,#" & checkDate & "#)"
                        ' A failed insert stops the whole run. Days processed before it keep their
                        ' rebuilt rows.
                        If Not AccessHandle.ExeTSql(sqlInsert, Nothing) Then
                            MessageBox.Show("添加记录失败！")
                            Me.tssl_MoneryTotal.Text = "0000"
                            Me.tssl_info.Text = "就绪"
                            Me.StatusStrip1.Refresh()
                            Exit Sub
                        End If
                        ' HelperClass settings are loaded on first need, before any BZ_ value
                        ' below is read.
                        If Not HelperClass.H_IsInit Then
                            HelperClass.InitBZ()
                        End If
                        ' Punches are folded into timeList and state. The first punch is always
                        ' kept, and each later one is kept only if it is more than BZ_scope_time
                        ' minutes after the last kept punch, so a burst of repeated punches counts
                        ' once.
                        For timeIndex = 0 To dt1.Rows.Count - 1
                            If timeIndex = 0 Then
                                lastTime = Convert.ToDateTime(dt1.Rows(timeIndex).Item("time"))
                                scopeName = ""
                                ' scopeName is cleared before the call and read after it. A
                                ' non-empty result is appended with a leading '+', so state takes
                                ' the form '+name+name'.
                                HelperClass.GetTimeScopeNameByTime(lastTime, scopeName, checkDate.Date, userId)
                                If Not String.IsNullOrEmpty(scopeName) Then
                                    state = state & "+" & scopeName
                                End If
                                ' Only the text after the first space of the punch string, its
                                ' time of day, is stored; this is what the UPDATE later writes
                                ' into the time columns.
                                timeList.Add(lastTime.ToString.Substring(lastTime.ToString.IndexOf(" ") + 1))
                            Else
                                curTime = Convert.ToDateTime(dt1.Rows(timeIndex).Item("time"))
                                ' Both times are reduced to time of day before subtracting. With
                                ' BZ_scope_time = 5 and a kept punch at 08:00, a punch at 08:03
                                ' gives 3 minutes and is dropped, while 08:07 gives 7 and is kept.
                                ' lastTime stays at 08:00 until then, so gaps are measured from
                                ' the last kept punch, not from the previous raw one.
                                If (curTime.Subtract(curTime.Date) - lastTime.Subtract(lastTime.Date)).TotalMinutes > HelperClass.BZ_scope_time Then
                                    scopeName2 = ""
                                    HelperClass.GetTimeScopeNameByTime(curTime, scopeName2, checkDate.Date, userId)
                                    If Not String.IsNullOrEmpty(scopeName2) Then
                                        state = state & "+" & scopeName2
                                    End If
                                    timeList.Add(curTime.ToString.Substring(curTime.ToString.IndexOf(" ") + 1))
                                    lastTime = curTime
                                End If
                            End If
                        Next
                        ' noWorkCount is GetStrNumber's result for 旷工 (absent) in the built state.
                        ' Every rule below replaces state only when this is zero, so a state with
                        ' a non-zero count is written unchanged.
                        noWorkCount = HelperClass.GetStrNumber(state, "旷工")
                        sqlUpdate = ""
                        ' The number of kept punches decides how many time columns are filled.
                        ' Zero cannot occur because the first punch is always kept. With more than
                        ' six punches no case matches, sqlUpdate stays empty, and the day's row
                        ' keeps its null times and state.
                        Select Case timeList.Count
                            Case 1
                                If HelperClass.BZ_count = 2 Then
                                    firstTime = Convert.ToDateTime(timeList(0))
                                    ' With BZ_count = 2 and one punch, the punch's time of day is
                                    ' compared with its distance to the morning start and to the
                                    ' afternoon off-duty time. Example: start 08:00, off 17:30,
                                    ' punch 09:00 gives 60 minutes against 510, so state becomes
                                    ' BZ_noOffdutyLog. A punch at 17:00 gives 540 against 30, so
                                    ' state becomes BZ_noWorkLog.
                                    If (firstTime.Subtract(firstTime.Date) - HelperClass.BZ_monringStartWorkTime.Subtract(HelperClass.BZ_monringStartWorkTime.Date)).TotalMinutes < (HelperClass.BZ_afternoonOffdutyTime.Subtract(HelperClass.BZ_afternoonOffdutyTime.Date) - firstTime.Subtract(firstTime.Date)).TotalMinutes Then
                                        If noWorkCount = 0 Then
                                            state = HelperClass.BZ_noOffdutyLog
                                        End If
                                    ElseIf noWorkCount = 0 Then
                                        state = HelperClass.BZ_noWorkLog
                                    End If
                                ElseIf (HelperClass.BZ_count = 4 Or HelperClass.BZ_count = 6) And noWorkCount = 0 Then
                                    state = "早退"
                                End If
                                ' The stored times go back into #...# literals. The WHERE clause
                                ' finds the row inserted above by userId and day.
                                sqlUpdate = "update check_log set oneTime=#" & timeList(0) & "#,state='" & state & "' where userId=" & userId & " and checkTime=#" & checkDate.Date & "#"
                            Case 2
                                ' Two punches follow the same rule as one punch under BZ_count 4
                                ' or 6.
                                If (HelperClass.BZ_count = 4 Or HelperClass.BZ_count = 6) And noWorkCount = 0 Then
                                    state = "早退"
                                End If
                                sqlUpdate = "update check_log set oneTime=#" & timeList(0) & "#,twoTime=#" & timeList(1) & "#,state='" & state & "' where userId=" & userId & " and checkTime=#" & checkDate.Date & "#"
                            Case 3
                                ' Three punches follow the same rule as well.
                                If (HelperClass.BZ_count = 4 Or HelperClass.BZ_count = 6) And noWorkCount = 0 Then
                                    state = "早退"
                                End If
                                sqlUpdate = "update check_log set oneTime=#" & timeList(0) & "#,twoTime=#" & timeList(1) & "#,threeTime=#" & timeList(2) & "#,state='" & state & "' where userId=" & userId & " and checkTime=#" & checkDate.Date & "#"
                            Case 4
                                ' Four punches fall short only when BZ_count is 6, so under
                                ' BZ_count 4 the built state is written as it is.
                                If HelperClass.BZ_count = 6 And noWorkCount = 0 Then
                                    state = "早退"
                                End If
                                sqlUpdate = "update check_log set oneTime=#" & timeList(0) & "#,twoTime=#" & timeList(1) & "#,threeTime=#" & timeList(2) & "#,fourTime=#" & timeList(3) & "#,state='" & state & "' where userId=" & userId & " and checkTime=#" & checkDate.Date & "#"
                            Case 5
                                ' Five punches are treated the same way as four.
                                If HelperClass.BZ_count = 6 And noWorkCount = 0 Then
                                    state = "早退"
                                End If
                                sqlUpdate = "update check_log set oneTime=#" & timeList(0) & "#,twoTime=#" & timeList(1) & "#,threeTime=#" & timeList(2) & "#,fourTime=#" & timeList(3) & "#,fiveTime=#" & timeList(4) & "#,state='" & state & "' where userId=" & userId & " and checkTime=#" & checkDate.Date & "#"
                            ' Six punches never change state; the built scope names are written as
                            ' they are.
                            Case 6
                                sqlUpdate = "update check_log set oneTime=#" & timeList(0) & "#,twoTime=#" & timeList(1) & "#,threeTime=#" & timeList(2) & "#,fourTime=#" & timeList(3) & "#,fiveTime=#" & timeList(4) & "#,sixTime=#" & timeList(5) & "#,state='" & state & "' where userId=" & userId & " and checkTime=#" & checkDate.Date & "#"
                        End Select
                        ' VB's And evaluates both operands, so ExeTSql still runs when sqlUpdate
                        ' is empty, but its result is then ignored because the message needs
                        ' non-empty SQL. A failed real update stops the run just as a failed
                        ' insert does.
                        If Not AccessHandle.ExeTSql(sqlUpdate, Nothing) And Not String.IsNullOrEmpty(sqlUpdate) Then
                            MessageBox.Show("更新记录失败！")
                            Me.tssl_MoneryTotal.Text = "0000"
                            Me.tssl_info.Text = "就绪"
                            Me.StatusStrip1.Refresh()
                            Exit Sub
                        End If
                    End If
                Next
            Next

            ' With the name box unchecked or set to 全部用户 (all users), every user's rows in the
            ' range are read. Otherwise only rows whose userName equals the combo text are read,
            ' with quotes doubled.
            If chbox_Name.Checked = True And Not cbo_Names.Text.Trim = "全部用户" Then
                sql = "select * from check_log where userName='" & cbo_Names.Text.Trim.Replace("'", "''") & "'"
                sql = sql & " and checkTime between #" & StartTime.Date & "# and #" & EndTime.Date & "# order by checkTime"
            Else
                sql = "select * from check_log"
                sql = sql & " where checkTime between #" & StartTime.Date & "# and #" & EndTime.Date & "# order by checkTime"
            End If
            ' The listing reads check_log, not check_templog. It therefore also includes rows in
            ' the range for days that had no raw punches and were not rebuilt.
            dt = AccessHandle.GetDataTable(sql)
            If dt Is Nothing Then
                MessageBox.Show("未找到你要的记录!")
                Me.tssl_MoneryTotal.Text = "0000"
                Me.tssl_info.Text = "就绪"
                Me.StatusStrip1.Refresh()
                Exit Sub
            End If

            ' The list is cleared only after the read returns a table, so a not-found result
            ' leaves the previous listing on screen.
            lstView_Info.Items.Clear()


            ' The bar's maximum is the row count. It advances by one per row, including rows the
            ' status filter does not list.
            ToolStripProgressBar1.Visible = True
            ToolStripProgressBar1.Maximum = dt.Rows.Count
            tssl_info.Text = "统计中......"
            StatusStrip1.Refresh()


            Dim i1, drIndex1, drIndex2, index As Integer
            Dim checkType_state As String
            For i1 = 0 To dt.Rows.Count - 1
                index = -1
                drIndex1 = -1
                drIndex2 = -1
                checkType_state = dt.Rows(i1).Item("state").ToString

                ' index, drIndex1 and drIndex2 hold GetStrNumber's results for 早退 (leave early),
                ' 迟到 (late) and 旷工 (absent) in the stored state. They are compared with zero for
                ' filtering and used as multipliers for the amount.
                index = HelperClass.GetStrNumber(checkType_state, "早退")
                drIndex1 = HelperClass.GetStrNumber(checkType_state, "迟到")
                drIndex2 = HelperClass.GetStrNumber(checkType_state, "旷工")


                ' Each filter branch also requires chbox_checkStats to be checked. An unchecked
                ' box, or a combo text matching none of the four labels, falls through to the
                ' final Else, which lists every row.
                If cbo_CheckStats.Text.Trim = "正常考勤" And chbox_checkStats.Checked = True Then
                    ' 正常考勤 (normal) lists only rows with none of the three markers, and such rows
                    ' add nothing to the total.
                    If index = 0 And drIndex1 = 0 And drIndex2 = 0 Then
                        ' Cells are added in a fixed order: userID, userName, checkType, the six
                        ' times, status, day and amount. A null column becomes an empty cell so
                        ' that later cells keep their positions.
                        Dim newItem As New ListViewItem(dt.Rows(i1).Item("userID").ToString)
                        If dt.Rows(i1).Item("userName") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("userName").ToString)
                        Else
                            newItem.SubItems.Add("")
                        End If
                        newItem.SubItems.Add(dt.Rows(i1).Item("checkType").ToString)
                        If dt.Rows(i1).Item("oneTime") IsNot DBNull.Value Then
                            ' A stored time is shown as the text after the first space of its
                            ' string, which drops the date part.
                            newItem.SubItems.Add(dt.Rows(i1).Item("oneTime").ToString.Substring(dt.Rows(i1).Item("oneTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("twoTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("twoTime").ToString.Substring(dt.Rows(i1).Item("twoTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("threeTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("threeTime").ToString.Substring(dt.Rows(i1).Item("threeTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("fourTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("fourTime").ToString.Substring(dt.Rows(i1).Item("fourTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("fiveTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("fiveTime").ToString.Substring(dt.Rows(i1).Item("fiveTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("sixTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("sixTime").ToString.Substring(dt.Rows(i1).Item("sixTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        newItem.SubItems.Add("正常考勤")
                        ' The day cell keeps the text before the first space of checkTime, which
                        ' is its date part.
                        newItem.SubItems.Add(dt.Rows(i1).Item("checkTime").ToString.Substring(0, dt.Rows(i1).Item("checkTime").ToString.IndexOf(" ")))


                        newItem.SubItems.Add("0.00")

                        total_monery = total_monery + 0
                        lstView_Info.Items.Add(newItem)
                        lstView_Info.Refresh()

                    End If
                ElseIf cbo_CheckStats.Text.Trim = "迟到" And chbox_checkStats.Checked = True Then

                    ' The late filter needs at least one 迟到 marker and no 旷工 marker, so an absent
                    ' day is never listed as late. Not binds after the comparison, so the test
                    ' reads (Not drIndex1 = 0) And (drIndex2 = 0).
                    If Not drIndex1 = 0 And drIndex2 = 0 Then
                        Dim newItem As New ListViewItem(dt.Rows(i1).Item("userID").ToString)
                        If dt.Rows(i1).Item("userName") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("userName").ToString)
                        Else
                            newItem.SubItems.Add("")
                        End If

                        newItem.SubItems.Add(dt.Rows(i1).Item("checkType").ToString)
                        If dt.Rows(i1).Item("oneTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("oneTime").ToString.Substring(dt.Rows(i1).Item("oneTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("twoTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("twoTime").ToString.Substring(dt.Rows(i1).Item("twoTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("threeTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("threeTime").ToString.Substring(dt.Rows(i1).Item("threeTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("fourTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("fourTime").ToString.Substring(dt.Rows(i1).Item("fourTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("fiveTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("fiveTime").ToString.Substring(dt.Rows(i1).Item("fiveTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("sixTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("sixTime").ToString.Substring(dt.Rows(i1).Item("sixTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        newItem.SubItems.Add("迟到")
                        newItem.SubItems.Add(dt.Rows(i1).Item("checkTime").ToString.Substring(0, dt.Rows(i1).Item("checkTime").ToString.IndexOf(" ")))


                        ' The amount scales with the marker count: two late markers with
                        ' BZ_belateMonery at 10 give 20.
                        newItem.SubItems.Add((drIndex1 * HelperClass.BZ_belateMonery).ToString)

                        total_monery = total_monery + (drIndex1 * HelperClass.BZ_belateMonery)
                        lstView_Info.Items.Add(newItem)
                        lstView_Info.Refresh()
                    End If
                ElseIf cbo_CheckStats.Text.Trim = "早退" And chbox_checkStats.Checked = True Then
                    ' The early filter mirrors the late one: it needs at least one 早退 marker and
                    ' no 旷工 marker.
                    If Not index = 0 And drIndex2 = 0 Then
                        Dim newItem As New ListViewItem(dt.Rows(i1).Item("userID").ToString)
                        If dt.Rows(i1).Item("userName") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("userName").ToString)
                        Else
                            newItem.SubItems.Add("")
                        End If
                        newItem.SubItems.Add(dt.Rows(i1).Item("checkType").ToString)
                        If dt.Rows(i1).Item("oneTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("oneTime").ToString.Substring(dt.Rows(i1).Item("oneTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("twoTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("twoTime").ToString.Substring(dt.Rows(i1).Item("twoTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("threeTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("threeTime").ToString.Substring(dt.Rows(i1).Item("threeTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("fourTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("fourTime").ToString.Substring(dt.Rows(i1).Item("fourTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("fiveTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("fiveTime").ToString.Substring(dt.Rows(i1).Item("fiveTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("sixTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("sixTime").ToString.Substring(dt.Rows(i1).Item("sixTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        newItem.SubItems.Add("早退")
                        newItem.SubItems.Add(dt.Rows(i1).Item("checkTime").ToString.Substring(0, dt.Rows(i1).Item("checkTime").ToString.IndexOf(" ")))
                        ' Same scaling as the late case, using the 早退 count and BZ_earlyMonery:
                        ' one marker at 20 gives 20.
                        newItem.SubItems.Add((index * HelperClass.BZ_earlyMonery).ToString)

                        total_monery = total_monery + (index * HelperClass.BZ_earlyMonery)
                        lstView_Info.Items.Add(newItem)
                        lstView_Info.Refresh()
                    End If

                ElseIf cbo_CheckStats.Text.Trim = "旷工" And chbox_checkStats.Checked = True Then

                    ' Any 旷工 marker lists the row, whatever late or early markers it also carries.
                    If Not drIndex2 = 0 Then
                        Dim newItem As New ListViewItem(dt.Rows(i1).Item("userID").ToString)
                        If dt.Rows(i1).Item("userName") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("userName").ToString)
                        Else
                            newItem.SubItems.Add("")
                        End If
                        newItem.SubItems.Add(dt.Rows(i1).Item("checkType").ToString)
                        If dt.Rows(i1).Item("oneTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("oneTime").ToString.Substring(dt.Rows(i1).Item("oneTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("twoTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("twoTime").ToString.Substring(dt.Rows(i1).Item("twoTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("threeTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("threeTime").ToString.Substring(dt.Rows(i1).Item("threeTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("fourTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("fourTime").ToString.Substring(dt.Rows(i1).Item("fourTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("fiveTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("fiveTime").ToString.Substring(dt.Rows(i1).Item("fiveTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        If dt.Rows(i1).Item("sixTime") IsNot DBNull.Value Then
                            newItem.SubItems.Add(dt.Rows(i1).Item("sixTime").ToString.Substring(dt.Rows(i1).Item("sixTime").ToString.IndexOf(" ") + 1))
                        Else
                            newItem.SubItems.Add("")
                        End If
                        newItem.SubItems.Add("旷工")
                        newItem.SubItems.Add(dt.Rows(i1).Item("checkTime").ToString.Substring(0, dt.Rows(i1).Item("checkTime").ToString.IndexOf(" ")))

                        ' Absence is charged once per row at BZ_noWorkMonery, however many 旷工
                        ' markers the state holds.
                        newItem.SubItems.Add((1 * HelperClass.BZ_noWorkMonery).ToString)
                        total_monery = total_monery + (1 * HelperClass.BZ_noWorkMonery)
                        lstView_Info.Items.Add(newItem)
                        lstView_Info.Refresh()
                    End If
                Else

                    ' Without an active status filter every row is listed, and its status cell and
                    ' amount come from the markers.
                    Dim newItem As New ListViewItem(dt.Rows(i1).Item("userID").ToString)
                    If dt.Rows(i1).Item("userName") IsNot DBNull.Value Then
                        newItem.SubItems.Add(dt.Rows(i1).Item("userName").ToString)
                    Else
                        newItem.SubItems.Add("")
                    End If
                    newItem.SubItems.Add(dt.Rows(i1).Item("checkType").ToString)
                    If dt.Rows(i1).Item("oneTime") IsNot DBNull.Value Then
                        newItem.SubItems.Add(dt.Rows(i1).Item("oneTime").ToString.Substring(dt.Rows(i1).Item("oneTime").ToString.IndexOf(" ") + 1))
                    Else
                        newItem.SubItems.Add("")
                    End If
                    If dt.Rows(i1).Item("twoTime") IsNot DBNull.Value Then
                        newItem.SubItems.Add(dt.Rows(i1).Item("twoTime").ToString.Substring(dt.Rows(i1).Item("twoTime").ToString.IndexOf(" ") + 1))
                    Else
                        newItem.SubItems.Add("")
                    End If
                    If dt.Rows(i1).Item("threeTime") IsNot DBNull.Value Then
                        newItem.SubItems.Add(dt.Rows(i1).Item("threeTime").ToString.Substring(dt.Rows(i1).Item("threeTime").ToString.IndexOf(" ") + 1))
                    Else
                        newItem.SubItems.Add("")
                    End If
                    If dt.Rows(i1).Item("fourTime") IsNot DBNull.Value Then
                        newItem.SubItems.Add(dt.Rows(i1).Item("fourTime").ToString.Substring(dt.Rows(i1).Item("fourTime").ToString.IndexOf(" ") + 1))
                    Else
                        newItem.SubItems.Add("")
                    End If
                    If dt.Rows(i1).Item("fiveTime") IsNot DBNull.Value Then
                        newItem.SubItems.Add(dt.Rows(i1).Item("fiveTime").ToString.Substring(dt.Rows(i1).Item("fiveTime").ToString.IndexOf(" ") + 1))
                    Else
                        newItem.SubItems.Add("")
                    End If
                    If dt.Rows(i1).Item("sixTime") IsNot DBNull.Value Then
                        newItem.SubItems.Add(dt.Rows(i1).Item("sixTime").ToString.Substring(dt.Rows(i1).Item("sixTime").ToString.IndexOf(" ") + 1))
                    Else
                        newItem.SubItems.Add("")
                    End If
                    ' A state containing 旷工 is shown simply as 旷工. Any other non-null state is
                    ' shown as stored, including the '+name' form built during the rebuild.
                    If dt.Rows(i1).Item("state") IsNot DBNull.Value Then
                        If Not drIndex2 = 0 Then
                            newItem.SubItems.Add("旷工")
                        Else
                            newItem.SubItems.Add(dt.Rows(i1).Item("state").ToString)
                        End If
                    Else
                        newItem.SubItems.Add("")
                    End If

                    newItem.SubItems.Add(dt.Rows(i1).Item("checkTime").ToString.Substring(0, dt.Rows(i1).Item("checkTime").ToString.IndexOf(" ")))


                    ' Absence overrides the other charges: a row with 旷工 pays only
                    ' BZ_noWorkMonery, even if it also has late or early markers.
                    If Not drIndex2 = 0 Then
                        newItem.SubItems.Add((1 * HelperClass.BZ_noWorkMonery).ToString)
                        total_monery = total_monery + (1 * HelperClass.BZ_noWorkMonery)
                    Else
                        ' Without absence, the amount adds the late and early charges: one 迟到 at
                        ' 10 plus one 早退 at 20 gives 30, and a row with no markers gives 0.
                        newItem.SubItems.Add(((drIndex1 * HelperClass.BZ_belateMonery) + (index * HelperClass.BZ_earlyMonery)).ToString)
                        total_monery = total_monery + ((drIndex1 * HelperClass.BZ_belateMonery) + (index * HelperClass.BZ_earlyMonery))
                    End If
                    lstView_Info.Items.Add(newItem)
                    lstView_Info.Refresh()

                End If
                ' i1 + 1 never exceeds Maximum because the loop stops at Rows.Count - 1.
                Me.ToolStripProgressBar1.Value = i1 + 1
                Me.StatusStrip1.Refresh()
            Next
            tssl_info.Text = "完成"
            ToolStripProgressBar1.Visible = False
            Me.StatusStrip1.Refresh()
            ' total_monery now equals the sum of the amount cells of the rows listed in this run.
            Me.tssl_MoneryTotal.Text = "总扣款金额为：" & Me.total_monery.ToString & " 元(￥)"
            StatusStrip1.Refresh()
        Else
            ' Reached when the distinct-date query returned Nothing; no check_log row is rebuilt
            ' or listed.
            MessageBox.Show("未找到你要的记录")
        End If
        ' Both the finished path and the not-found path end here, so 完成 is replaced by 就绪 (ready)
        ' right after the total is shown.
        tssl_info.Text = "就绪"
        Me.StatusStrip1.Refresh()
    End Sub

End Class
