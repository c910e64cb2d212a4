' Builds an attendance listing and a deduction total for a chosen date range. It reads every
' general log record from the device reached through frmMain2.CtrlBioComm, using a serial link or
' USB depending on the Serial_Number field of the saved connection settings. Records inside the
' range go into check_tempLog, which is emptied at the start of each run. For each date and user
' found there, one check_log row is deleted and rebuilt with up to six kept punch times and a
' state string assembled from HelperClass calls. A last pass reads check_log back for the range,
' filters it by name and status, fills lstView_Info and adds each listed row's deduction to the
' form-level total_monery; both connection branches run these steps in the same order.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class frmCheckStatistics
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' 根据条件获得考勤记录
    ''' </summary>
    Private Sub ShowInfo()
        ' Port, machine number and baud rate start at 0 and only change if the registry key is
        ' found. The record fields start at -1 or empty, receive each log record from
        ' SSR_GetGeneralLogData, and are reset to these same starting values after every record.
        Dim portValue As Integer
        Dim machineValue As Integer
        Dim baudValue As Integer
        Dim UserID As String = String.Empty
        Dim VerifyMode As Integer = -1
        Dim InOutMode As Integer = -1
        Dim year As Integer = -1
        Dim month As Integer = -1
        Dim day As Integer = -1
        Dim hour As Integer = -1
        Dim minute As Integer = -1
        Dim second As Integer = -1
        Dim workcode As Integer = -1
        ' dt receives the saved connection settings from mypz.Find. Only its row count, its first
        ' row and that row's Serial_Number column are read below.
        Dim dt As New DataTable
        Dim logUserId As Integer
        Dim date1 As Date
        Dim oneTime As Date
        Dim user_name As String
        ' v, n2 and index hold, for one check_log row, the values GetStrNumber returns for the
        ' late, early-leave and absence texts. num walks the punches of one user-day, and row
        ' walks the rows of the final result table.
        Dim v As Integer
        Dim num As Integer
        Dim n2 As Integer
        Dim timeScope As Double
        Dim index As Integer
        Dim row As Integer
        Dim days As String
        ' When neither the month option nor the custom-range option is checked, these keep Date's
        ' default value. Every later range test then compares against that one default day.
        Dim dateStartValue As Date
        Dim dateEndValue As Date
        ' total_monery is a form-level field. Clearing it here makes the total shown at the end
        ' cover only this run, and every row added to the list adds its deduction to it.
        total_monery = 0.0
        Try
            ' Month mode builds the range from the current year, the chosen month and baseBeginDay
            ' from check_baseSet, and ends on the last day of that month. Month 3 with baseBeginDay 5
            ' gives day 5 to day 31 of month 3 of this year.
            If Me.rdo_Month.Checked = True Then
                ' Any exception in this block, such as a missing settings row or text that does
                ' not parse, shows its message and ends the run.
                Dim baseBeginDay As String = AccessHandle.GetObject("select baseBeginDay from check_baseSet", Nothing).ToString()
                ' Convert.ToDateTime parses the joined "year-month-day" text with the current
                ' culture. Empty or non-numeric month text, or a baseBeginDay past the month's
                ' length (for example 31 in a 30-day month), throws into the Catch below.
                dateStartValue = Convert.ToDateTime(DateTime.Now.Year & "-" & Me.cbo_Months.Text.Trim() & "-" & baseBeginDay).Date
                ' Only the date part is kept, so dateEndValue is midnight of the last day. Every
                ' later comparison also uses .Date, which keeps a record timed late on that last
                ' day inside the range.
                dateEndValue = Convert.ToDateTime(DateTime.Now.Year & "-" & Me.cbo_Months.Text.Trim() & "-" & DateTime.DaysInMonth(DateTime.Now.Year, Convert.ToInt32(Me.cbo_Months.Text.Trim()))).Date
            End If
        Catch ex As Exception
            ' Nothing has been connected or written yet, so leaving here touches neither the
            ' device nor the database, and the previous results stay on screen.
            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try

        ' A start later than the end stops the run before any connection. Equal start and end
        ' dates pass and give a one-day range. When both options are checked, these picker dates
        ' replace the month range built above.
        If Me.rdo_SEndDate.Checked = True Then
            dateStartValue = Me.dtp_StartDate.Value.Date
            dateEndValue = Me.dtp_EndDate.Value.Date
            If dateStartValue > dateEndValue Then
                 MessageBox.Show("开始日期不能大于结束日期!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                 Return
            End If
        End If

        ' An empty name stops the run when the name filter is on. user_name is later overwritten
        ' inside the aggregation loop, and the final check_log query reads cbo_Names.Text
        ' directly.
        If Me.chbox_Name.Checked = True Then
            If String.IsNullOrEmpty(Me.cbo_Names.Text.Trim()) Then
                MessageBox.Show("请选择用户姓名")
                Me.cbo_Names.Focus()
                Return
            Else
                user_name = Me.cbo_Names.Text.Trim()
            End If

        End If
        ' An empty status box stops the run when the status filter is on. The display pass
        ' compares cbo_CheckStats.Text itself against the four status names "正常考勤", "迟到", "早退" and
        ' "旷工".
        If Me.chbox_checkStats.Checked = True Then
            If String.IsNullOrEmpty(Me.cbo_CheckStats.Text.Trim()) Then
                MessageBox.Show("请选择出勤状态")
                Me.cbo_CheckStats.Focus()
                Return
            Else
                days = Me.cbo_CheckStats.Text.Trim()
            End If
        End If
        ' The total label is set to its "0000" placeholder before any device work. A run that
        ' fails from here on therefore does not keep showing the previous run's total.
        Me.tssl_MoneryTotal.Text = "0000"
        'read the connection config
        Try
            ' The settings come from the ZKK28 key under the current user's registry hive. A
            ' missing key leaves all three values at 0 instead of failing. A missing value inside
            ' the key also becomes 0, because Convert.ToInt32 turns Nothing into 0.
            Dim rkl As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("ZKK28")
            If Not rkl Is Nothing Then
                portValue = Convert.ToInt32(rkl.GetValue("portValue"))
                machineValue = Convert.ToInt32(rkl.GetValue("machineValue"))
                baudValue = Convert.ToInt32(rkl.GetValue("baudValue"))
            End If
        Catch ex As Exception
            ' A registry value that cannot convert to an integer ends the run here, still before
            ' any connection is attempted.
            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        'get checklog
        Try
            ' mypz.Find is called with three empty arguments to get the saved connection table. A
            ' table with no rows sends control to the message near the end of this Try, which asks
            ' for the connection settings to be saved first.
            dt = mypz.Find("", "", "")
            If dt.Rows.Count > 0 Then
                ' The exact text "USB" selects the USB branch further down. Any other value uses
                ' the serial connection with the port, machine number and baud rate from the
                ' registry.
                If dt.Rows(0).Item("Serial_Number") <> "USB" Then
                    ' Disconnecting first closes any session still open before Connect_Com opens a
                    ' new one. The Finally at the end disconnects again whatever happens in
                    ' between.
                    frmMain2.CtrlBioComm.Disconnect()
                    'connect the hardware
                    If frmMain2.CtrlBioComm.Connect_Com(portValue, machineValue, baudValue) Then
                        Me.tssl_info.Text = "联机成功"
                        ' Refresh repaints the status strip at once, so each progress message
                        ' shows while this long method is still running. The same pattern follows
                        ' every status change below.
                        Me.StatusStrip1.Refresh()
                        'get the machine logdata
                        If frmMain2.CtrlBioComm.ReadAllGLogData(machineValue) Then
                            Me.tssl_info.Text = "读取所有记录到PC缓存成功"
                            Me.StatusStrip1.Refresh()

                            ' check_tempLog is emptied before import, so the aggregation below
                            ' sees only records read in this run. The count query skips the delete
                            ' when the table is already empty, and a Nothing result from
                            ' GetDataTable skips both.
                            Dim selectSql As String = "select count(*) from check_tempLog"
                            Dim delSql As String = "delete from check_tempLog"
                            Dim dtCount As DataTable = AccessHandle.GetDataTable(selectSql)
                            If dtCount IsNot Nothing Then
                                Dim dtCount2 As Integer = Convert.ToInt32(dtCount.Rows(0).Item(0))
                                If dtCount2 <> 0 Then
                                    AccessHandle.ExeTSql(delSql, Nothing)
                                End If
                            End If
                            Me.tssl_info.Text = "正在提取数据......"
                            Me.StatusStrip1.Refresh()

                            'save to database
                            While frmMain2.CtrlBioComm.SSR_GetGeneralLogData(machineValue, UserID, VerifyMode, InOutMode, year, month, day, hour, minute, second, workcode)
                                ' The date and time texts are built from the raw numbers without
                                ' padding. For example, hour 8, minute 5, second 0 gives "8:5:0",
                                ' which Convert.ToDateTime parses as five past eight.
                                Dim date2 As String = year & "-" & month & "-" & day
                                Dim date3 As String = hour & ":" & minute & ":" & second
                                ' checkDate keeps only the calendar day. It is what the range test
                                ' compares and what goes into the date column of check_tempLog.
                                Dim checkDate As Date = Convert.ToDateTime(date2).Date
                                Dim checkTime As DateTime = Convert.ToDateTime(date2 & " " & date3)
                                ' GetUserNameByID maps the device's user ID text to a name for the
                                ' temp row. It runs for every record, including those that fall
                                ' outside the range.
                                Dim userName1 As String = GetUserNameByID(UserID)
                                ' VerifyMode 1 is stored as "指纹验证" (fingerprint verification) and
                                ' every other mode as "其他验证" (other verification). This text later
                                ' becomes the checkType column of check_log.
                                Dim verifyMode1 As String = IIf(VerifyMode = 1, "指纹验证", "其他验证")
                                'save time and name
                                If checkDate.Date >= dateStartValue.Date And dateEndValue.Date >= checkDate.Date Then
                                    Dim userIdValue As Integer
                                    ' Records whose user ID text is not an integer are skipped,
                                    ' because userID is written into the SQL as a bare number. For
                                    ' example, "0012" is stored as 12.
                                    If Integer.TryParse(UserID, userIdValue) Then
                                        ' The time column receives only the time-of-day text and
                                        ' the date column only the day, each as a #...# literal.
                                        ' The name has its single quotes doubled so it fits inside
                                        ' the quoted SQL string.
                                        Dim tsql As String = "insert into check_tempLog([userID],[userName],[machineNumber],[verifyMode],[time],[date]) values(" & userIdValue & ",'" & Replace(userName1, "'", "''") & "'," & machineValue & ",'" & verifyMode1 & "',#" & date3 & "#,#" & checkDate & "#)"
                                        AccessHandle.ExeTSql(tsql, Nothing)
                                    End If
                                End If
                                ' Every record field is reset before the next call. A field the
                                ' next call does not set then holds -1 or empty instead of the
                                ' previous record's value.
                                UserID = String.Empty
                                VerifyMode = -1
                                InOutMode = -1
                                year = -1
                                month = -1
                                day = -1
                                hour = -1
                                minute = -1
                                second = -1
                                workcode = -1
                                ' The 10 ms pause runs once per record, so it adds up on large
                                ' logs. For example, 6,000 records spend about a minute in sleep
                                ' alone.
                                Threading.Thread.Sleep(10)
                            End While

                            'save check_result
                            Me.tssl_info.Text = "正在汇总数据......"
                            Me.StatusStrip1.Refresh()
                            'get date group
                            Dim strSqlDate As String = "select date from (select date from check_templog where date between #" & dateStartValue.Date & "# and #" & dateEndValue.Date & "# group by date) order by date"
                            Dim dtDate As DataTable = AccessHandle.GetDataTable(strSqlDate)
                            'get userId group
                            Dim strSqlGroupUser As String = "select userId from (select userId from check_templog where date between #" & dateStartValue.Date & "# and #" & dateEndValue.Date & "# group by userId) order by userId"
                            Dim dtGroupUser As DataTable = AccessHandle.GetDataTable(strSqlGroupUser)
                            ' If the date table is Nothing, nothing is aggregated or listed, and
                            ' the "没有找到你要的记录！" (no records found) message shows instead.
                            If dtDate IsNot Nothing Then
                                For i As Integer = 0 To dtDate.Rows.Count - 1 Step 1
                                    ' The outer loop runs over dates, so check_log rows are
                                    ' rebuilt day by day, and within a day in ascending user ID
                                    ' order.
                                    For j As Integer = 0 To dtGroupUser.Rows.Count - 1 Step 1
                                        'get every record
                                        Dim strSqlX As String = "select * from check_templog where userId=" & Convert.ToInt32(dtGroupUser.Rows(j).Item("userId").ToString()) & " and date=#" & dtDate.Rows(i).Item("date").ToString().Substring(0, dtDate.Rows(i).Item("date").ToString().IndexOf(" ")) & "# order by time"
                                        Dim dtX As DataTable = AccessHandle.GetDataTable(strSqlX)
                                        Dim dayState As String = ""
                                        Dim arrDate As ArrayList = New ArrayList
                                        If dtX IsNot Nothing Then
                                            ' The user ID, name, verification text and day all
                                            ' come from the earliest punch. Its verification text
                                            ' stands for the whole day in check_log.
                                            logUserId = Convert.ToInt32(dtX.Rows(0).Item("userId"))
                                            user_name = dtX.Rows(0).Item("userName").ToString()
                                            Dim verifyMode1 As String = dtX.Rows(0).Item("verifyMode").ToString()
                                            date1 = Convert.ToDateTime(dtX.Rows(0).Item("date")).Date
                                            'delete
                                            Dim delSqlX As String = "delete from check_log where userID=" & logUserId & " and checkTime=#" & date1 & "#"
                                            AccessHandle.ExeTSql(delSqlX, Nothing)
                                            ' The new row starts with all six time columns and the
                                            ' state set to null. The UPDATE after the punch loop
                                            ' fills in as many of them as there are kept punches.
                                            Dim tsql As String = "insert into check_log([userID],[userName],[checkType],[oneTime],[twoTime],[threeTime],[fourTime],[fiveTime],[sixTime],[state],[checkTime]) values(" & logUserId & ",'" & user_name.Replace("'", "''") & "','" & verifyMode1 & "',null,null,null,null,null,null,null,#" & date1 & "#)"
                                            ' An insert failure stops the whole run. check_log
                                            ' rows already rebuilt for earlier pairs stay as
                                            ' written, and the Finally still disconnects.
                                            If AccessHandle.ExeTSql(tsql, Nothing) = False Then
                                                MessageBox.Show("添加记录失败！")
                                                Me.tssl_MoneryTotal.Text = "0000"
                                                Me.tssl_info.Text = "就绪"
                                                Me.StatusStrip1.Refresh()
                                                Exit Sub
                                            Else
                                                ' InitBZ runs whenever H_IsInit is False. This makes
                                                ' sure the BZ_ settings read below have been set up
                                                ' before this loop first uses them.
                                                If HelperClass.H_IsInit = False Then
                                                    HelperClass.InitBZ()
                                                End If
                                                ' The loop walks the punches in time order. It keeps
                                                ' the first punch, then each punch more than
                                                ' BZ_scope_time minutes after the last kept one.
                                                ' With BZ_scope_time 5 and punches at 8:00, 8:03 and
                                                ' 8:10, the 8:03 punch is only 3 minutes after 8:00
                                                ' and is dropped. The 8:10 punch is 10 minutes after
                                                ' 8:00, so it is kept and becomes the new reference.
                                                For num = 0 To dtX.Rows.Count - 1 Step 1
                                                    If num = 0 Then
                                                        ' oneTime is the reference for the interval test. It
                                                        ' moves only when a punch is kept, so a run of close
                                                        ' punches is measured against the first of them, not
                                                        ' against each other.
                                                        oneTime = Convert.ToDateTime(dtX.Rows(num).Item("time"))
                                                        Dim n As String = ""
                                                        ' GetTimeScopeNameByTime fills n for this punch,
                                                        ' given the day and the user. A non-empty n is
                                                        ' appended after a "+", so three named punches build
                                                        ' text like "+a+b+c", which GetStrNumber scans
                                                        ' later.
                                                        Call HelperClass.GetTimeScopeNameByTime(oneTime, n, date1.Date, logUserId)
                                                        If String.IsNullOrEmpty(n) = False Then
                                                            dayState += "+" & n
                                                        End If
                                                        ' arrDate stores the text after the first space of
                                                        ' the punch's ToString, which is its time-of-day
                                                        ' part. These strings are later written back into
                                                        ' check_log as #...# literals.
                                                        arrDate.Add(oneTime.ToString.Substring(oneTime.ToString().IndexOf(" ") + 1))
                                                    Else
                                                        'begin to resolve two or three or fore or five or sexTime
                                                        Dim item_t As Date = Convert.ToDateTime(dtX.Rows(num).Item("time"))
                                                        ' Only the time-of-day parts are subtracted, so the
                                                        ' date stored with the time column plays no part.
                                                        ' Punches are 10:00 and 10:12 give a timeScope of
                                                        ' 12.
                                                        timeScope = (item_t.Subtract(item_t.Date) - oneTime.Subtract(oneTime.Date)).TotalMinutes
                                                        ' The test is strictly greater than. A punch exactly
                                                        ' BZ_scope_time minutes after the reference is
                                                        ' dropped.
                                                        If timeScope > HelperClass.BZ_scope_time Then
                                                            Dim n As String = ""
                                                            Call HelperClass.GetTimeScopeNameByTime(item_t, n, date1.Date, logUserId)
                                                            If String.IsNullOrEmpty(n) = False Then
                                                                dayState += "+" & n
                                                            End If
                                                            arrDate.Add(item_t.ToString.Substring(item_t.ToString().IndexOf(" ") + 1))
                                                            oneTime = item_t
                                                        End If
                                                    End If
                                                Next
                                                'get dayState
                                                Dim noWorkCount As Integer = HelperClass.GetStrNumber(dayState, "旷工")
                                                Dim strUpdate As String = ""
                                                ' The number of kept punches picks how many of the
                                                ' six time columns are set. Seven or more kept
                                                ' punches match no Case, so strUpdate stays empty
                                                ' and the row keeps its null times and state.
                                                Select Case arrDate.Count()
                                                    Case 1
                                                        'has two work times
                                                        If HelperClass.BZ_count = 2 Then
                                                            Dim onedate As DateTime = Convert.ToDateTime(arrDate(0))
                                                            'detemine the noworklog of nooffdutylog
                                                            Dim inputDate As TimeSpan = onedate.Subtract(onedate.Date)
                                                            Dim monringStartWorkDate As TimeSpan = HelperClass.BZ_monringStartWorkTime.Subtract(HelperClass.BZ_monringStartWorkTime.Date)
                                                            Dim afternoonOffdutyTime As TimeSpan = HelperClass.BZ_afternoonOffdutyTime.Subtract(HelperClass.BZ_afternoonOffdutyTime.Date)
                                                            ' This compares the minutes after
                                                            ' BZ_monringStartWorkTime with the minutes before
                                                            ' BZ_afternoonOffdutyTime, with dates stripped from
                                                            ' both. With 8:00 and 17:30, a 9:00 punch gives 60
                                                            ' against 510 and gets BZ_noOffdutyLog. A 17:00
                                                            ' punch gives 540 against 30 and gets BZ_noWorkLog,
                                                            ' and a tie also goes to the Else side.
                                                            If (inputDate - monringStartWorkDate).TotalMinutes < (afternoonOffdutyTime - inputDate).TotalMinutes Then
                                                                If noWorkCount = 0 Then
                                                                    ' The whole state is replaced, not appended to, and
                                                                    ' only when GetStrNumber found no absence text in
                                                                    ' it.
                                                                    dayState = HelperClass.BZ_noOffdutyLog
                                                                End If
                                                            Else
                                                                If noWorkCount = 0 Then
                                                                    dayState = HelperClass.BZ_noWorkLog
                                                                End If
                                                            End If
                                                        End If
                                                        ' The row is found by userId and checkTime, which is
                                                        ' the day. The state text goes in between single
                                                        ' quotes exactly as assembled.
                                                        strUpdate = "update check_log set oneTime=#" & arrDate(0) & "#,state='" & dayState & "' where userId=" & logUserId & " and checkTime=#" & date1.Date & "#"
                                                    Case 2
                                                        strUpdate = "update check_log set oneTime=#" & arrDate(0) & "#,twoTime=#" & arrDate(1) & "#,state='" & dayState & "' where userId=" & logUserId & " and checkTime=#" & date1.Date & "#"
                                                    Case 3
                                                        strUpdate = "update check_log set oneTime=#" & arrDate(0) & "#,twoTime=#" & arrDate(1) & "#,threeTime=#" & arrDate(2) & "#,state='" & dayState & "' where userId=" & logUserId & " and checkTime=#" & date1.Date & "#"
                                                    Case 4
                                                        strUpdate = "update check_log set oneTime=#" & arrDate(0) & "#,twoTime=#" & arrDate(1) & "#,threeTime=#" & arrDate(2) & "#,fourTime=#" & arrDate(3) & "#,state='" & dayState & "' where userId=" & logUserId & " and checkTime=#" & date1.Date & "#"
                                                    Case 5
                                                        strUpdate = "update check_log set oneTime=#" & arrDate(0) & "#,twoTime=#" & arrDate(1) & "#,threeTime=#" & arrDate(2) & "#,fourTime=#" & arrDate(3) & "#,fiveTime=#" & arrDate(4) & "#,state='" & dayState & "' where userId=" & logUserId & " and checkTime=#" & date1.Date & "#"
                                                    Case 6
                                                        strUpdate = "update check_log set oneTime=#" & arrDate(0) & "#,twoTime=#" & arrDate(1) & "#,threeTime=#" & arrDate(2) & "#,fourTime=#" & arrDate(3) & "#,fiveTime=#" & arrDate(4) & "#,sixTime=#" & arrDate(5) & "#,state='" & dayState & "' where userId=" & logUserId & " and checkTime=#" & date1.Date & "#"
                                                End Select
                                                ' VB's And evaluates both sides, so ExeTSql runs
                                                ' even when strUpdate is empty. The failure message
                                                ' and the early exit happen only when the call
                                                ' returns False and strUpdate is non-empty.
                                                If AccessHandle.ExeTSql(strUpdate, Nothing) = False And Not String.IsNullOrEmpty(strUpdate) Then
                                                    MessageBox.Show("更新记录失败！")
                                                    Me.tssl_MoneryTotal.Text = "0000"
                                                    Me.tssl_info.Text = "就绪"
                                                    Me.StatusStrip1.Refresh()
                                                    Exit Sub
                                                End If
                                            End If
                                        End If
                                    Next
                                Next
                                'filter by days,name
                                Dim strSql2 As String = ""
                                ' "全部用户" (all users) in the name box means no name filter, the
                                ' same as leaving the name option unchecked. Otherwise userName
                                ' must match the trimmed box text exactly, with single quotes
                                ' doubled.
                                If Me.chbox_Name.Checked = True And Me.cbo_Names.Text.Trim() <> "全部用户" Then
                                    strSql2 = "select * from check_log where userName='" & Me.cbo_Names.Text.Trim().Replace("'", "''") & "'"
                                    strSql2 &= " and checkTime between #" & dateStartValue.Date & "# and #" & dateEndValue.Date & "# order by checkTime"
                                Else
                                    strSql2 = "select * from check_log"
                                    strSql2 &= " where checkTime between #" & dateStartValue.Date & "# and #" & dateEndValue.Date & "# order by checkTime"
                                End If
                                ' dtAll is everything in check_log for the range. That includes
                                ' rows from earlier runs for users or days not read this time,
                                ' because only the pairs found in check_tempLog were rebuilt.
                                Dim dtAll As DataTable = AccessHandle.GetDataTable(strSql2)
                                ' The list is cleared only here, after all database work, so an
                                ' earlier stop leaves the previous results on screen.
                                Me.lstView_Info.Items.Clear()
                                Me.ToolStripProgressBar1.Visible = True
                                ' The bar counts every row of dtAll and advances once per row,
                                ' whether or not the row passes the status filter.
                                Me.ToolStripProgressBar1.Maximum = dtAll.Rows.Count()
                                Me.StatusStrip1.Refresh()
                                For row = 0 To dtAll.Rows.Count - 1 Step 1
                                    ' The -1 values are replaced at once by the three GetStrNumber
                                    ' calls. A null state gives empty text, because DBNull's
                                    ' ToString returns an empty string.
                                    n2 = -1
                                    v = -1
                                    index = -1
                                    Dim state As String = dtAll.Rows(row).Item("state").ToString()
                                    'earlyDays
                                    n2 = HelperClass.GetStrNumber(state, "早退")
                                    v = HelperClass.GetStrNumber(state, "迟到")
                                    index = HelperClass.GetStrNumber(state, "旷工")
                                    ' The four status filters apply only while the status option
                                    ' is checked. With the option unchecked, or with any other
                                    ' status text, the final Else lists every row.
                                    If Me.cbo_CheckStats.Text.Trim() = "正常考勤" And Me.chbox_checkStats.Checked = True Then
                                        ' The "正常考勤" (normal attendance) filter lists only rows
                                        ' where all three values are 0. It shows a deduction of
                                        ' 0.00 and adds nothing to the total.
                                        If n2 = 0 And v = 0 And index = 0 Then
                                            Dim item As ListViewItem = New ListViewItem(dtAll.Rows(row).Item("userID").ToString())
                                            If dtAll.Rows(row).Item("userName") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("userName").ToString())
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            item.SubItems.Add(dtAll.Rows(row).Item("checkType").ToString())
                                            If dtAll.Rows(row).Item("oneTime") IsNot DBNull.Value Then
                                                ' Each time column shows the text after the first
                                                ' space of its stored value, dropping the date part.
                                                ' A null column shows blank, so every item keeps the
                                                ' same sub-item layout.
                                                item.SubItems.Add(dtAll.Rows(row).Item("oneTime").ToString().Substring(dtAll.Rows(row).Item("oneTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("twoTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("twoTime").ToString().Substring(dtAll.Rows(row).Item("twoTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("threeTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("threeTime").ToString().Substring(dtAll.Rows(row).Item("threeTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("fourTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("fourTime").ToString().Substring(dtAll.Rows(row).Item("fourTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("fiveTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("fiveTime").ToString().Substring(dtAll.Rows(row).Item("fiveTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("sixTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("sixTime").ToString().Substring(dtAll.Rows(row).Item("sixTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            item.SubItems.Add("正常考勤")
                                            ' The date column shows the text before the first
                                            ' space of checkTime, which is the day without its
                                            ' midnight time.
                                            item.SubItems.Add(dtAll.Rows(row).Item("checkTime").ToString().Substring(0, dtAll.Rows(row).Item("checkTime").ToString().IndexOf(" ")))
                                            item.SubItems.Add("0.00")
                                            total_monery = total_monery + 0.0
                                            Me.lstView_Info.Items.Add(item)
                                            Me.lstView_Info.Refresh()
                                        End If
                                    ElseIf Me.cbo_CheckStats.Text.Trim() = "迟到" And Me.chbox_checkStats.Checked = True Then
                                        ' The late filter needs a non-zero v and no absence, so a
                                        ' day with an absence appears only under the absence
                                        ' filter. The deduction is v times BZ_belateMonery; for
                                        ' example, v = 2 at 10 gives 20.
                                        If v <> 0 And index = 0 Then
                                            Dim item As ListViewItem = New ListViewItem(dtAll.Rows(row).Item("userID").ToString())
                                            If dtAll.Rows(row).Item("userName") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("userName").ToString())
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            item.SubItems.Add(dtAll.Rows(row).Item("checkType").ToString())
                                            If dtAll.Rows(row).Item("oneTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("oneTime").ToString().Substring(dtAll.Rows(row).Item("oneTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("twoTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("twoTime").ToString().Substring(dtAll.Rows(row).Item("twoTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("threeTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("threeTime").ToString().Substring(dtAll.Rows(row).Item("threeTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("fourTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("fourTime").ToString().Substring(dtAll.Rows(row).Item("fourTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("fiveTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("fiveTime").ToString().Substring(dtAll.Rows(row).Item("fiveTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("sixTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("sixTime").ToString().Substring(dtAll.Rows(row).Item("sixTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            item.SubItems.Add("迟到")
                                            item.SubItems.Add(dtAll.Rows(row).Item("checkTime").ToString().Substring(0, dtAll.Rows(row).Item("checkTime").ToString().IndexOf(" ")))
                                            item.SubItems.Add((v * HelperClass.BZ_belateMonery).ToString())
                                            total_monery = total_monery + (v * HelperClass.BZ_belateMonery)
                                            Me.lstView_Info.Items.Add(item)
                                            Me.lstView_Info.Refresh()
                                        End If
                                    ElseIf Me.cbo_CheckStats.Text.Trim() = "早退" And Me.chbox_checkStats.Checked = True Then
                                        ' The early-leave filter needs a non-zero n2 and no
                                        ' absence. The deduction is n2 times BZ_earlyMonery; for
                                        ' example, n2 = 3 at 5 gives 15.
                                        If n2 <> 0 And index = 0 Then
                                            Dim item As ListViewItem = New ListViewItem(dtAll.Rows(row).Item("userID").ToString())
                                            If dtAll.Rows(row).Item("userName") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("userName").ToString())
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            item.SubItems.Add(dtAll.Rows(row).Item("checkType").ToString())
                                            If dtAll.Rows(row).Item("oneTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("oneTime").ToString().Substring(dtAll.Rows(row).Item("oneTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("twoTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("twoTime").ToString().Substring(dtAll.Rows(row).Item("twoTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("threeTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("threeTime").ToString().Substring(dtAll.Rows(row).Item("threeTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("fourTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("fourTime").ToString().Substring(dtAll.Rows(row).Item("fourTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("fiveTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("fiveTime").ToString().Substring(dtAll.Rows(row).Item("fiveTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("sixTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("sixTime").ToString().Substring(dtAll.Rows(row).Item("sixTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            item.SubItems.Add("早退")
                                            item.SubItems.Add(dtAll.Rows(row).Item("checkTime").ToString().Substring(0, dtAll.Rows(row).Item("checkTime").ToString().IndexOf(" ")))
                                            item.SubItems.Add((n2 * HelperClass.BZ_earlyMonery).ToString())
                                            total_monery = total_monery + (n2 * HelperClass.BZ_earlyMonery)
                                            Me.lstView_Info.Items.Add(item)
                                            Me.lstView_Info.Refresh()
                                        End If
                                    ElseIf Me.cbo_CheckStats.Text.Trim() = "旷工" And Me.chbox_checkStats.Checked = True Then
                                        ' The absence filter charges a flat BZ_noWorkMonery once
                                        ' per row, whatever non-zero value index holds.
                                        If index <> 0 Then
                                            Dim item As ListViewItem = New ListViewItem(dtAll.Rows(row).Item("userID").ToString())
                                            If dtAll.Rows(row).Item("userName") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("userName").ToString())
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            item.SubItems.Add(dtAll.Rows(row).Item("checkType").ToString())
                                            If dtAll.Rows(row).Item("oneTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("oneTime").ToString().Substring(dtAll.Rows(row).Item("oneTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("twoTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("twoTime").ToString().Substring(dtAll.Rows(row).Item("twoTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("threeTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("threeTime").ToString().Substring(dtAll.Rows(row).Item("threeTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("fourTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("fourTime").ToString().Substring(dtAll.Rows(row).Item("fourTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("fiveTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("fiveTime").ToString().Substring(dtAll.Rows(row).Item("fiveTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("sixTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("sixTime").ToString().Substring(dtAll.Rows(row).Item("sixTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            item.SubItems.Add("旷工")
                                            item.SubItems.Add(dtAll.Rows(row).Item("checkTime").ToString().Substring(0, dtAll.Rows(row).Item("checkTime").ToString().IndexOf(" ")))
                                            item.SubItems.Add((1 * HelperClass.BZ_noWorkMonery).ToString())
                                            total_monery = total_monery + (1 * HelperClass.BZ_noWorkMonery)
                                            Me.lstView_Info.Items.Add(item)
                                            Me.lstView_Info.Refresh()
                                        End If
                                    Else
                                        ' Rows reach this branch when no status filter applies.
                                        ' Every row of dtAll is listed with its full deduction.
                                        Dim item As ListViewItem = New ListViewItem(dtAll.Rows(row).Item("userID").ToString())
                                        If dtAll.Rows(row).Item("userName") IsNot DBNull.Value Then
                                            item.SubItems.Add(dtAll.Rows(row).Item("userName").ToString())
                                        Else
                                            item.SubItems.Add("")
                                        End If
                                        item.SubItems.Add(dtAll.Rows(row).Item("checkType").ToString())
                                        If dtAll.Rows(row).Item("oneTime") IsNot DBNull.Value Then
                                            item.SubItems.Add(dtAll.Rows(row).Item("oneTime").ToString().Substring(dtAll.Rows(row).Item("oneTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            item.SubItems.Add("")
                                        End If
                                        If dtAll.Rows(row).Item("twoTime") IsNot DBNull.Value Then
                                            item.SubItems.Add(dtAll.Rows(row).Item("twoTime").ToString().Substring(dtAll.Rows(row).Item("twoTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            item.SubItems.Add("")
                                        End If
                                        If dtAll.Rows(row).Item("threeTime") IsNot DBNull.Value Then
                                            item.SubItems.Add(dtAll.Rows(row).Item("threeTime").ToString().Substring(dtAll.Rows(row).Item("threeTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            item.SubItems.Add("")
                                        End If
                                        If dtAll.Rows(row).Item("fourTime") IsNot DBNull.Value Then
                                            item.SubItems.Add(dtAll.Rows(row).Item("fourTime").ToString().Substring(dtAll.Rows(row).Item("fourTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            item.SubItems.Add("")
                                        End If
                                        If dtAll.Rows(row).Item("fiveTime") IsNot DBNull.Value Then
                                            item.SubItems.Add(dtAll.Rows(row).Item("fiveTime").ToString().Substring(dtAll.Rows(row).Item("fiveTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            item.SubItems.Add("")
                                        End If
                                        If dtAll.Rows(row).Item("sixTime") IsNot DBNull.Value Then
                                            item.SubItems.Add(dtAll.Rows(row).Item("sixTime").ToString().Substring(dtAll.Rows(row).Item("sixTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            item.SubItems.Add("")
                                        End If
                                        ' A row with a non-zero index shows only "旷工" in the state
                                        ' column. Any other row shows its raw state text, and a
                                        ' null state shows blank.
                                        If dtAll.Rows(row).Item("state") IsNot DBNull.Value Then
                                            If index <> 0 Then
                                                'no work
                                                item.SubItems.Add("旷工")
                                            Else
                                                item.SubItems.Add(dtAll.Rows(row).Item("state").ToString())
                                            End If
                                        Else
                                            item.SubItems.Add("")
                                        End If
                                        item.SubItems.Add(dtAll.Rows(row).Item("checkTime").ToString().Substring(0, dtAll.Rows(row).Item("checkTime").ToString().IndexOf(" ")))
                                        ' Absence replaces the late and early charges instead of
                                        ' adding to them. With v = 1, n2 = 1, BZ_belateMonery 10
                                        ' and BZ_earlyMonery 5, the row charges 15. If index is
                                        ' non-zero, the same row charges BZ_noWorkMonery alone.
                                        If index <> 0 Then
                                            item.SubItems.Add((1 * HelperClass.BZ_noWorkMonery).ToString())
                                            total_monery = total_monery + (1 * HelperClass.BZ_noWorkMonery)
                                        Else
                                            item.SubItems.Add(((v * HelperClass.BZ_belateMonery) + (n2 * HelperClass.BZ_earlyMonery)).ToString())
                                            total_monery = total_monery + ((v * HelperClass.BZ_belateMonery) + (n2 * HelperClass.BZ_earlyMonery))
                                        End If
                                        Me.lstView_Info.Items.Add(item)
                                        Me.lstView_Info.Refresh()
                                    End If
                                    ' On the last row the bar value reaches dtAll.Rows.Count,
                                    ' which matches the Maximum set before the loop.
                                    Me.ToolStripProgressBar1.Value = row + 1
                                    Me.StatusStrip1.Refresh()
                                Next
                                ' "完成" (done) shows only briefly, because the lines after both
                                ' connection branches set the status back to "就绪" (ready).
                                Me.tssl_info.Text = "完成"
                                Me.StatusStrip1.Refresh()
                            Else
                                ' Without a date table the labels are reset to their placeholders.
                                ' The run then continues to the disconnect and the closing status
                                ' lines.
                                MessageBox.Show("没有找到你要的记录！")
                                Me.tssl_MoneryTotal.Text = "0000"
                                Me.tssl_info.Text = "就绪"
                                Me.StatusStrip1.Refresh()
                            End If
                            ' The device is disconnected here as soon as the listing is done, and
                            ' again in the Finally.
                            frmMain2.CtrlBioComm.Disconnect()
                        Else
                            ' A failed read of the device log resets the labels and leaves.
                            ' check_tempLog has not been touched yet on this path, and the Finally
                            ' still disconnects.
                            MessageBox.Show("读取所有记录到PC缓存失败！")
                            Me.tssl_MoneryTotal.Text = "0000"
                            Me.tssl_info.Text = "就绪"
                            Me.StatusStrip1.Refresh()
                            Exit Sub
                        End If
                    Else
                        ' A failed connection leaves the status label showing whatever it showed
                        ' before and the total at "0000". The Finally still disconnects.
                        MessageBox.Show("联机失败！")
                        Exit Sub
                    End If
                Else
                    ' The USB path also drops any open session first, so a serial session left
                    ' from another screen does not stay open alongside it.
                    frmMain2.CtrlBioComm.Disconnect()
                    'connect the hardware
                    If frmMain2.CtrlBioComm.Connect_USB(machineValue) Then
                        ' The status text matches the serial path, so the label does not show
                        ' which kind of link was used.
                        Me.tssl_info.Text = "联机成功"
                        Me.StatusStrip1.Refresh()
                        'get the machine logdata
                        If frmMain2.CtrlBioComm.ReadAllGLogData(machineValue) Then
                            Me.tssl_info.Text = "读取所有记录到PC缓存成功"
                            Me.StatusStrip1.Refresh()

                            ' The temp table is emptied on this path too, so this run's
                            ' aggregation never includes records from an earlier run or from the
                            ' other link type.
                            Dim selectSql As String = "select count(*) from check_tempLog"
                            Dim delSql As String = "delete from check_tempLog"
                            Dim dtCount As DataTable = AccessHandle.GetDataTable(selectSql)
                            If dtCount IsNot Nothing Then
                                Dim dtCount2 As Integer = Convert.ToInt32(dtCount.Rows(0).Item(0))
                                If dtCount2 <> 0 Then
                                    AccessHandle.ExeTSql(delSql, Nothing)
                                End If
                            End If
                            ' The "正在提取数据......" (extracting data) status stays up for the whole
                            ' record loop, which can be long given the per-record pause.
                            Me.tssl_info.Text = "正在提取数据......"
                            Me.StatusStrip1.Refresh()

                            'save to database
                            While frmMain2.CtrlBioComm.SSR_GetGeneralLogData(machineValue, UserID, VerifyMode, InOutMode, year, month, day, hour, minute, second, workcode)
                                ' These texts carry no leading zeros. For example, month 3 and day
                                ' 7 give "-3-7" after the year, which Convert.ToDateTime accepts.
                                Dim date2 As String = year & "-" & month & "-" & day
                                Dim date3 As String = hour & ":" & minute & ":" & second
                                ' If a returned record left year, month or day at -1, this parse
                                ' throws, and the outer Catch ends the run with the message shown.
                                Dim checkDate As Date = Convert.ToDateTime(date2).Date
                                Dim checkTime As DateTime = Convert.ToDateTime(date2 & " " & date3)
                                ' The name is looked up before the range test, so records outside
                                ' the range also cost a lookup.
                                Dim userName1 As String = GetUserNameByID(UserID)
                                ' IIf evaluates both of its results, but both are constant texts,
                                ' so this has no side effects.
                                Dim verifyMode1 As String = IIf(VerifyMode = 1, "指纹验证", "其他验证")
                                'save time and name
                                If checkDate.Date >= dateStartValue.Date And dateEndValue.Date >= checkDate.Date Then
                                    Dim userIdValue As Integer
                                    ' Non-numeric user IDs are skipped here as well, since userID
                                    ' is inlined as a number.
                                    If Integer.TryParse(UserID, userIdValue) Then
                                        ' machineValue is written to machineNumber in every temp
                                        ' row. It is the number used for Connect_USB and
                                        ' ReadAllGLogData.
                                        Dim tsql As String = "insert into check_tempLog([userID],[userName],[machineNumber],[verifyMode],[time],[date]) values(" & userIdValue & ",'" & Replace(userName1, "'", "''") & "'," & machineValue & ",'" & verifyMode1 & "',#" & date3 & "#,#" & checkDate & "#)"
                                        AccessHandle.ExeTSql(tsql, Nothing)
                                    End If
                                End If
                                ' The same reset as on the serial path, so values cannot carry
                                ' from one record into the next.
                                UserID = String.Empty
                                VerifyMode = -1
                                InOutMode = -1
                                year = -1
                                month = -1
                                day = -1
                                hour = -1
                                minute = -1
                                second = -1
                                workcode = -1
                                ' The same 10 ms per-record pause applies over USB.
                                Threading.Thread.Sleep(10)
                            End While

                            'save check_result
                            Me.tssl_info.Text = "正在汇总数据......"
                            Me.StatusStrip1.Refresh()
                            'get date group
                            Dim strSqlDate As String = "select date from (select date from check_templog where date between #" & dateStartValue.Date & "# and #" & dateEndValue.Date & "# group by date) order by date"
                            Dim dtDate As DataTable = AccessHandle.GetDataTable(strSqlDate)
                            'get userId group
                            Dim strSqlGroupUser As String = "select userId from (select userId from check_templog where date between #" & dateStartValue.Date & "# and #" & dateEndValue.Date & "# group by userId) order by userId"
                            Dim dtGroupUser As DataTable = AccessHandle.GetDataTable(strSqlGroupUser)
                            ' A Nothing result here skips all aggregation and listing and shows
                            ' the "no records found" message.
                            If dtDate IsNot Nothing Then
                                For i As Integer = 0 To dtDate.Rows.Count - 1 Step 1
                                    ' Each date and user pair is handled independently, and a
                                    ' failed check_log write in one pair ends the whole run.
                                    For j As Integer = 0 To dtGroupUser.Rows.Count - 1 Step 1
                                        'get every record
                                        Dim strSqlX As String = "select * from check_templog where userId=" & Convert.ToInt32(dtGroupUser.Rows(j).Item("userId").ToString()) & " and date=#" & dtDate.Rows(i).Item("date").ToString().Substring(0, dtDate.Rows(i).Item("date").ToString().IndexOf(" ")) & "# order by time"
                                        ' Rows come back ordered by time, so the first row is the
                                        ' earliest punch, as the interval filter needs.
                                        Dim dtX As DataTable = AccessHandle.GetDataTable(strSqlX)
                                        Dim dayState As String = ""
                                        Dim arrDate As ArrayList = New ArrayList
                                        If dtX IsNot Nothing Then
                                            ' logUserId and date1 identify the check_log row that
                                            ' the delete, the insert and the update all address.
                                            logUserId = Convert.ToInt32(dtX.Rows(0).Item("userId"))
                                            user_name = dtX.Rows(0).Item("userName").ToString()
                                            Dim verifyMode1 As String = dtX.Rows(0).Item("verifyMode").ToString()
                                            ' date1 keeps only the day. It becomes the checkTime
                                            ' written to check_log, so one row per user per day is
                                            ' the rule kept by the delete and insert pair.
                                            date1 = Convert.ToDateTime(dtX.Rows(0).Item("date")).Date
                                            'delete
                                            Dim delSqlX As String = "delete from check_log where userID=" & logUserId & " and checkTime=#" & date1 & "#"
                                            AccessHandle.ExeTSql(delSqlX, Nothing)
                                            ' User name quotes are doubled before insertion. The
                                            ' six times and the state start as null and are filled
                                            ' by the later UPDATE.
                                            Dim tsql As String = "insert into check_log([userID],[userName],[checkType],[oneTime],[twoTime],[threeTime],[fourTime],[fiveTime],[sixTime],[state],[checkTime]) values(" & logUserId & ",'" & user_name.Replace("'", "''") & "','" & verifyMode1 & "',null,null,null,null,null,null,null,#" & date1 & "#)"
                                            ' On failure the labels are reset and the run stops.
                                            ' Pairs processed before this one keep their new
                                            ' check_log rows.
                                            If AccessHandle.ExeTSql(tsql, Nothing) = False Then
                                                MessageBox.Show("添加记录失败！")
                                                Me.tssl_MoneryTotal.Text = "0000"
                                                Me.tssl_info.Text = "就绪"
                                                Me.StatusStrip1.Refresh()
                                                Exit Sub
                                            Else
                                                ' InitBZ runs whenever H_IsInit is False, before the
                                                ' first BZ_ value is read in this loop.
                                                If HelperClass.H_IsInit = False Then
                                                    HelperClass.InitBZ()
                                                End If
                                                ' The interval filter is the same as on the serial
                                                ' path. Only punches more than BZ_scope_time minutes
                                                ' after the last kept punch are added.
                                                For num = 0 To dtX.Rows.Count - 1 Step 1
                                                    If num = 0 Then
                                                        ' The first punch is always kept and starts the
                                                        ' reference time.
                                                        oneTime = Convert.ToDateTime(dtX.Rows(num).Item("time"))
                                                        Dim n As String = ""
                                                        ' n is filled for this punch, and any non-empty
                                                        ' result is appended to dayState after a "+".
                                                        Call HelperClass.GetTimeScopeNameByTime(oneTime, n, date1.Date, logUserId)
                                                        If String.IsNullOrEmpty(n) = False Then
                                                            dayState += "+" & n
                                                        End If
                                                        ' Only the time-of-day text is stored, taken from
                                                        ' after the first space of ToString.
                                                        arrDate.Add(oneTime.ToString.Substring(oneTime.ToString().IndexOf(" ") + 1))
                                                    Else
                                                        'begin to resolve two or three or fore or five or sexTime
                                                        Dim item_t As Date = Convert.ToDateTime(dtX.Rows(num).Item("time"))
                                                        ' The difference is in minutes of time of day. For
                                                        ' example, 12:00 against 11:58 gives 2.
                                                        timeScope = (item_t.Subtract(item_t.Date) - oneTime.Subtract(oneTime.Date)).TotalMinutes
                                                        ' Only a strictly larger gap keeps the punch and
                                                        ' moves the reference forward.
                                                        If timeScope > HelperClass.BZ_scope_time Then
                                                            Dim n As String = ""
                                                            Call HelperClass.GetTimeScopeNameByTime(item_t, n, date1.Date, logUserId)
                                                            If String.IsNullOrEmpty(n) = False Then
                                                                dayState += "+" & n
                                                            End If
                                                            arrDate.Add(item_t.ToString.Substring(item_t.ToString().IndexOf(" ") + 1))
                                                            oneTime = item_t
                                                        End If
                                                    End If
                                                Next
                                                'get dayState
                                                Dim noWorkCount As Integer = HelperClass.GetStrNumber(dayState, "旷工")
                                                Dim strUpdate As String = ""
                                                ' One to six kept punches fill that many time
                                                ' columns. More than six leaves strUpdate empty and
                                                ' the row unchanged.
                                                Select Case arrDate.Count()
                                                    Case 1
                                                        'has two work times
                                                        If HelperClass.BZ_count = 2 Then
                                                            Dim onedate As DateTime = Convert.ToDateTime(arrDate(0))
                                                            'detemine the noworklog of nooffdutylog
                                                            Dim inputDate As TimeSpan = onedate.Subtract(onedate.Date)
                                                            Dim monringStartWorkDate As TimeSpan = HelperClass.BZ_monringStartWorkTime.Subtract(HelperClass.BZ_monringStartWorkTime.Date)
                                                            Dim afternoonOffdutyTime As TimeSpan = HelperClass.BZ_afternoonOffdutyTime.Subtract(HelperClass.BZ_afternoonOffdutyTime.Date)
                                                            ' The punch is nearer the morning start when its
                                                            ' minutes after BZ_monringStartWorkTime are fewer
                                                            ' than its minutes before BZ_afternoonOffdutyTime.
                                                            ' With 8:00 and 17:30, a 12:00 punch gives 240
                                                            ' against 330 and counts as the start.
                                                            If (inputDate - monringStartWorkDate).TotalMinutes < (afternoonOffdutyTime - inputDate).TotalMinutes Then
                                                                If noWorkCount = 0 Then
                                                                    dayState = HelperClass.BZ_noOffdutyLog
                                                                End If
                                                            Else
                                                                If noWorkCount = 0 Then
                                                                    dayState = HelperClass.BZ_noWorkLog
                                                                End If
                                                            End If
                                                        End If
                                                        ' Only oneTime and the state are written. The other
                                                        ' five columns stay null.
                                                        strUpdate = "update check_log set oneTime=#" & arrDate(0) & "#,state='" & dayState & "' where userId=" & logUserId & " and checkTime=#" & date1.Date & "#"
                                                    Case 2
                                                        strUpdate = "update check_log set oneTime=#" & arrDate(0) & "#,twoTime=#" & arrDate(1) & "#,state='" & dayState & "' where userId=" & logUserId & " and checkTime=#" & date1.Date & "#"
                                                    Case 3
                                                        strUpdate = "update check_log set oneTime=#" & arrDate(0) & "#,twoTime=#" & arrDate(1) & "#,threeTime=#" & arrDate(2) & "#,state='" & dayState & "' where userId=" & logUserId & " and checkTime=#" & date1.Date & "#"
                                                    Case 4
                                                        strUpdate = "update check_log set oneTime=#" & arrDate(0) & "#,twoTime=#" & arrDate(1) & "#,threeTime=#" & arrDate(2) & "#,fourTime=#" & arrDate(3) & "#,state='" & dayState & "' where userId=" & logUserId & " and checkTime=#" & date1.Date & "#"
                                                    Case 5
                                                        strUpdate = "update check_log set oneTime=#" & arrDate(0) & "#,twoTime=#" & arrDate(1) & "#,threeTime=#" & arrDate(2) & "#,fourTime=#" & arrDate(3) & "#,fiveTime=#" & arrDate(4) & "#,state='" & dayState & "' where userId=" & logUserId & " and checkTime=#" & date1.Date & "#"
                                                    Case 6
                                                        strUpdate = "update check_log set oneTime=#" & arrDate(0) & "#,twoTime=#" & arrDate(1) & "#,threeTime=#" & arrDate(2) & "#,fourTime=#" & arrDate(3) & "#,fiveTime=#" & arrDate(4) & "#,sixTime=#" & arrDate(5) & "#,state='" & dayState & "' where userId=" & logUserId & " and checkTime=#" & date1.Date & "#"
                                                End Select
                                                ' The update runs even when strUpdate is empty, but
                                                ' only a False result with non-empty SQL stops the
                                                ' run.
                                                If AccessHandle.ExeTSql(strUpdate, Nothing) = False And Not String.IsNullOrEmpty(strUpdate) Then
                                                    MessageBox.Show("更新记录失败！")
                                                    Me.tssl_MoneryTotal.Text = "0000"
                                                    Me.tssl_info.Text = "就绪"
                                                    Me.StatusStrip1.Refresh()
                                                    Exit Sub
                                                End If
                                            End If
                                        End If
                                    Next
                                Next
                                'filter by days,name
                                Dim strSql2 As String = ""
                                ' "全部用户" or an unchecked name option lists every user in the
                                ' range. Otherwise the userName match is exact.
                                If Me.chbox_Name.Checked = True And Me.cbo_Names.Text.Trim() <> "全部用户" Then
                                    strSql2 = "select * from check_log where userName='" & Me.cbo_Names.Text.Trim().Replace("'", "''") & "'"
                                    strSql2 &= " and checkTime between #" & dateStartValue.Date & "# and #" & dateEndValue.Date & "# order by checkTime"
                                Else
                                    strSql2 = "select * from check_log"
                                    strSql2 &= " where checkTime between #" & dateStartValue.Date & "# and #" & dateEndValue.Date & "# order by checkTime"
                                End If
                                ' Rows from earlier runs that fall inside the range are listed
                                ' too, not only those rebuilt now.
                                Dim dtAll As DataTable = AccessHandle.GetDataTable(strSql2)
                                ' Clearing happens after all writes, so earlier exits leave the
                                ' previous listing in place.
                                Me.lstView_Info.Items.Clear()
                                Me.ToolStripProgressBar1.Visible = True
                                ' One progress step per check_log row, whether or not the row is
                                ' shown.
                                Me.ToolStripProgressBar1.Maximum = dtAll.Rows.Count()
                                Me.StatusStrip1.Refresh()
                                For row = 0 To dtAll.Rows.Count - 1 Step 1
                                    n2 = -1
                                    v = -1
                                    index = -1
                                    ' A null state becomes empty text, so all three GetStrNumber
                                    ' calls receive a string.
                                    Dim state As String = dtAll.Rows(row).Item("state").ToString()
                                    'earlyDays
                                    n2 = HelperClass.GetStrNumber(state, "早退")
                                    v = HelperClass.GetStrNumber(state, "迟到")
                                    index = HelperClass.GetStrNumber(state, "旷工")
                                    ' The status filters take effect only while chbox_checkStats
                                    ' is checked.
                                    If Me.cbo_CheckStats.Text.Trim() = "正常考勤" And Me.chbox_checkStats.Checked = True Then
                                        If n2 = 0 And v = 0 And index = 0 Then
                                            Dim item As ListViewItem = New ListViewItem(dtAll.Rows(row).Item("userID").ToString())
                                            If dtAll.Rows(row).Item("userName") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("userName").ToString())
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            item.SubItems.Add(dtAll.Rows(row).Item("checkType").ToString())
                                            If dtAll.Rows(row).Item("oneTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("oneTime").ToString().Substring(dtAll.Rows(row).Item("oneTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("twoTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("twoTime").ToString().Substring(dtAll.Rows(row).Item("twoTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("threeTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("threeTime").ToString().Substring(dtAll.Rows(row).Item("threeTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("fourTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("fourTime").ToString().Substring(dtAll.Rows(row).Item("fourTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("fiveTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("fiveTime").ToString().Substring(dtAll.Rows(row).Item("fiveTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("sixTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("sixTime").ToString().Substring(dtAll.Rows(row).Item("sixTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            item.SubItems.Add("正常考勤")
                                            item.SubItems.Add(dtAll.Rows(row).Item("checkTime").ToString().Substring(0, dtAll.Rows(row).Item("checkTime").ToString().IndexOf(" ")))
                                            item.SubItems.Add("0.00")
                                            total_monery = total_monery + 0.0
                                            Me.lstView_Info.Items.Add(item)
                                            Me.lstView_Info.Refresh()
                                        End If
                                    ElseIf Me.cbo_CheckStats.Text.Trim() = "迟到" And Me.chbox_checkStats.Checked = True Then
                                        If v <> 0 And index = 0 Then
                                            Dim item As ListViewItem = New ListViewItem(dtAll.Rows(row).Item("userID").ToString())
                                            If dtAll.Rows(row).Item("userName") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("userName").ToString())
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            item.SubItems.Add(dtAll.Rows(row).Item("checkType").ToString())
                                            If dtAll.Rows(row).Item("oneTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("oneTime").ToString().Substring(dtAll.Rows(row).Item("oneTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("twoTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("twoTime").ToString().Substring(dtAll.Rows(row).Item("twoTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("threeTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("threeTime").ToString().Substring(dtAll.Rows(row).Item("threeTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("fourTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("fourTime").ToString().Substring(dtAll.Rows(row).Item("fourTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("fiveTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("fiveTime").ToString().Substring(dtAll.Rows(row).Item("fiveTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("sixTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("sixTime").ToString().Substring(dtAll.Rows(row).Item("sixTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            item.SubItems.Add("迟到")
                                            item.SubItems.Add(dtAll.Rows(row).Item("checkTime").ToString().Substring(0, dtAll.Rows(row).Item("checkTime").ToString().IndexOf(" ")))
                                            item.SubItems.Add((v * HelperClass.BZ_belateMonery).ToString())
                                            total_monery = total_monery + (v * HelperClass.BZ_belateMonery)
                                            Me.lstView_Info.Items.Add(item)
                                            Me.lstView_Info.Refresh()
                                        End If
                                    ElseIf Me.cbo_CheckStats.Text.Trim() = "早退" And Me.chbox_checkStats.Checked = True Then
                                        If n2 <> 0 And index = 0 Then
                                            Dim item As ListViewItem = New ListViewItem(dtAll.Rows(row).Item("userID").ToString())
                                            If dtAll.Rows(row).Item("userName") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("userName").ToString())
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            item.SubItems.Add(dtAll.Rows(row).Item("checkType").ToString())
                                            If dtAll.Rows(row).Item("oneTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("oneTime").ToString().Substring(dtAll.Rows(row).Item("oneTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("twoTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("twoTime").ToString().Substring(dtAll.Rows(row).Item("twoTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("threeTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("threeTime").ToString().Substring(dtAll.Rows(row).Item("threeTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("fourTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("fourTime").ToString().Substring(dtAll.Rows(row).Item("fourTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("fiveTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("fiveTime").ToString().Substring(dtAll.Rows(row).Item("fiveTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("sixTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("sixTime").ToString().Substring(dtAll.Rows(row).Item("sixTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            item.SubItems.Add("早退")
                                            item.SubItems.Add(dtAll.Rows(row).Item("checkTime").ToString().Substring(0, dtAll.Rows(row).Item("checkTime").ToString().IndexOf(" ")))
                                            item.SubItems.Add((n2 * HelperClass.BZ_earlyMonery).ToString())
                                            total_monery = total_monery + (n2 * HelperClass.BZ_earlyMonery)
                                            Me.lstView_Info.Items.Add(item)
                                            Me.lstView_Info.Refresh()
                                        End If
                                    ElseIf Me.cbo_CheckStats.Text.Trim() = "旷工" And Me.chbox_checkStats.Checked = True Then
                                        If index <> 0 Then
                                            Dim item As ListViewItem = New ListViewItem(dtAll.Rows(row).Item("userID").ToString())
                                            If dtAll.Rows(row).Item("userName") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("userName").ToString())
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            item.SubItems.Add(dtAll.Rows(row).Item("checkType").ToString())
                                            If dtAll.Rows(row).Item("oneTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("oneTime").ToString().Substring(dtAll.Rows(row).Item("oneTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("twoTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("twoTime").ToString().Substring(dtAll.Rows(row).Item("twoTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("threeTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("threeTime").ToString().Substring(dtAll.Rows(row).Item("threeTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("fourTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("fourTime").ToString().Substring(dtAll.Rows(row).Item("fourTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("fiveTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("fiveTime").ToString().Substring(dtAll.Rows(row).Item("fiveTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            If dtAll.Rows(row).Item("sixTime") IsNot DBNull.Value Then
                                                item.SubItems.Add(dtAll.Rows(row).Item("sixTime").ToString().Substring(dtAll.Rows(row).Item("sixTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                item.SubItems.Add("")
                                            End If
                                            item.SubItems.Add("旷工")
                                            item.SubItems.Add(dtAll.Rows(row).Item("checkTime").ToString().Substring(0, dtAll.Rows(row).Item("checkTime").ToString().IndexOf(" ")))
                                            item.SubItems.Add((1 * HelperClass.BZ_noWorkMonery).ToString())
                                            total_monery = total_monery + (1 * HelperClass.BZ_noWorkMonery)
                                            Me.lstView_Info.Items.Add(item)
                                            Me.lstView_Info.Refresh()
                                        End If
                                    Else
                                        Dim item As ListViewItem = New ListViewItem(dtAll.Rows(row).Item("userID").ToString())
                                        If dtAll.Rows(row).Item("userName") IsNot DBNull.Value Then
                                            item.SubItems.Add(dtAll.Rows(row).Item("userName").ToString())
                                        Else
                                            item.SubItems.Add("")
                                        End If
                                        item.SubItems.Add(dtAll.Rows(row).Item("checkType").ToString())
                                        If dtAll.Rows(row).Item("oneTime") IsNot DBNull.Value Then
                                            item.SubItems.Add(dtAll.Rows(row).Item("oneTime").ToString().Substring(dtAll.Rows(row).Item("oneTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            item.SubItems.Add("")
                                        End If
                                        If dtAll.Rows(row).Item("twoTime") IsNot DBNull.Value Then
                                            item.SubItems.Add(dtAll.Rows(row).Item("twoTime").ToString().Substring(dtAll.Rows(row).Item("twoTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            item.SubItems.Add("")
                                        End If
                                        If dtAll.Rows(row).Item("threeTime") IsNot DBNull.Value Then
                                            item.SubItems.Add(dtAll.Rows(row).Item("threeTime").ToString().Substring(dtAll.Rows(row).Item("threeTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            item.SubItems.Add("")
                                        End If
                                        If dtAll.Rows(row).Item("fourTime") IsNot DBNull.Value Then
                                            item.SubItems.Add(dtAll.Rows(row).Item("fourTime").ToString().Substring(dtAll.Rows(row).Item("fourTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            item.SubItems.Add("")
                                        End If
                                        If dtAll.Rows(row).Item("fiveTime") IsNot DBNull.Value Then
                                            item.SubItems.Add(dtAll.Rows(row).Item("fiveTime").ToString().Substring(dtAll.Rows(row).Item("fiveTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            item.SubItems.Add("")
                                        End If
                                        If dtAll.Rows(row).Item("sixTime") IsNot DBNull.Value Then
                                            item.SubItems.Add(dtAll.Rows(row).Item("sixTime").ToString().Substring(dtAll.Rows(row).Item("sixTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            item.SubItems.Add("")
                                        End If
                                        ' Absence overrides the shown state text; otherwise the
                                        ' raw state is displayed.
                                        If dtAll.Rows(row).Item("state") IsNot DBNull.Value Then
                                            If index <> 0 Then
                                                'no work
                                                item.SubItems.Add("旷工")
                                            Else
                                                item.SubItems.Add(dtAll.Rows(row).Item("state").ToString())
                                            End If
                                        Else
                                            item.SubItems.Add("")
                                        End If
                                        item.SubItems.Add(dtAll.Rows(row).Item("checkTime").ToString().Substring(0, dtAll.Rows(row).Item("checkTime").ToString().IndexOf(" ")))
                                        ' With index non-zero, only BZ_noWorkMonery is charged.
                                        ' Otherwise the row charges v times BZ_belateMonery plus
                                        ' n2 times BZ_earlyMonery, so v = 0 and n2 = 0 give 0.
                                        If index <> 0 Then
                                            item.SubItems.Add((1 * HelperClass.BZ_noWorkMonery).ToString())
                                            total_monery = total_monery + (1 * HelperClass.BZ_noWorkMonery)
                                        Else
                                            item.SubItems.Add(((v * HelperClass.BZ_belateMonery) + (n2 * HelperClass.BZ_earlyMonery)).ToString())
                                            total_monery = total_monery + ((v * HelperClass.BZ_belateMonery) + (n2 * HelperClass.BZ_earlyMonery))
                                        End If
                                        Me.lstView_Info.Items.Add(item)
                                        Me.lstView_Info.Refresh()
                                    End If
                                    ' The bar advances after each row, matching the Maximum set
                                    ' from dtAll.
                                    Me.ToolStripProgressBar1.Value = row + 1
                                    Me.StatusStrip1.Refresh()
                                Next
                                ' The done status is replaced by "就绪" a few lines later, once the
                                ' branch is left.
                                Me.tssl_info.Text = "完成"
                                Me.StatusStrip1.Refresh()
                            Else
                                ' Without a date table the labels are reset, and the run still
                                ' reaches the disconnect below.
                                MessageBox.Show("没有找到你要的记录！")
                                Me.tssl_MoneryTotal.Text = "0000"
                                Me.tssl_info.Text = "就绪"
                                Me.StatusStrip1.Refresh()
                            End If
                            ' The USB session is closed here and again by the Finally.
                            frmMain2.CtrlBioComm.Disconnect()
                        Else
                            ' A failed read over USB resets the labels and leaves before
                            ' check_tempLog is touched.
                            MessageBox.Show("读取所有记录到PC缓存失败！")
                            Me.tssl_MoneryTotal.Text = "0000"
                            Me.tssl_info.Text = "就绪"
                            Me.StatusStrip1.Refresh()
                            Exit Sub
                        End If
                    Else
                        ' A failed USB connection shows its message and leaves, and the Finally
                        ' disconnects.
                        MessageBox.Show("联机失败！")
                        Exit Sub
                    End If
                End If
            Else
                ' With no saved connection row, nothing is read from the device or written to the
                ' database; the message asks for the connection settings to be saved in "考勤管理"
                ' (attendance management) first.
                MessageBox.Show("请先在'考勤管理'中保存连接配置！")
                Exit Sub
            End If
            ' These lines run only after a full pass. Every early Exit Sub leaves the status and
            ' total labels as last set. An exception ends the run with its message shown and the
            ' labels reset.
            Me.ToolStripProgressBar1.Visible = False
            ' total_monery is shown with its default ToString. For example, two late rows at 10
            ' plus one absence at 50 show 70.
            Me.tssl_MoneryTotal.Text = "总扣款金额为：" & total_monery.ToString() & " 元(￥)"
            Me.tssl_info.Text = "就绪"
            Me.StatusStrip1.Refresh()
        Catch ex As Exception
            ' Any exception from the connection calls, the SQL helpers or the parsing lands here.
            ' The list may already hold some rows, while the bar is hidden and the labels are
            ' reset.
            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.ToolStripProgressBar1.Visible = False
            Me.tssl_MoneryTotal.Text = "0000"
            Me.tssl_info.Text = "就绪"
            Me.StatusStrip1.Refresh()
        Finally
            ' This runs on every exit from this Try, including each Exit Sub inside it, so the
            ' device connection is closed after both success and failure. Exits from the two
            ' earlier Try blocks and the input checks happen before any connection and do not
            ' reach it.
            frmMain2.CtrlBioComm.Disconnect()
        End Try
    End Sub
End Class
