' Builds an attendance and deduction report for a chosen date range from a time clock's punch log.
' ShowInfo first checks the range and filter choices on the form. It reads port, machine number
' and baud rate from the current user's registry, then connects by serial or USB according to the
' first row returned by mypz.Find. Punches inside the range are copied into check_tempLog, grouped
' per user and day, thinned by a minimum gap, classified through HelperClass, and written as one
' check_log row per user and day. check_log is then read back for the range, optionally for one
' user name, and shown in lstView_Info, with each listed row's deduction added to total_monery.
' Both transports run these steps in the same order, because the summary reads only what the copy
' step stored and the listing reads only what the summary wrote.
Imports System.IO.Ports
Imports zkemkeeper
Imports System.Management
Imports DevComponents.DotNetBar
Imports System.Text.RegularExpressions

Partial Public Class frmCheckStatistics1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole report synchronously on the UI thread. StatusStrip1.Refresh follows each
    ''' status text change so the label is repainted while the method is still busy. The validation
    ''' exits return before any device work, while every exit inside the last Try passes through its
    ''' Finally.
    ''' </summary>
    Private Sub ShowInfo()
        ' Filled from the registry below. As Integer locals they start at 0, so when the key is
        ' absent all three stay 0 and the connection attempt uses zeros.
        Dim machineValue, portValue, baudValue As Integer
        ' total_monery is held outside this method and collects the deduction of every listed row.
        ' Resetting it first keeps a second run from adding onto the previous total.
        total_monery = 0.0
        Dim enrollNumer As String = String.Empty
        ' These locals receive the clock's output arguments on each SSR_GetGeneralLogData call. -1
        ' marks a value not yet filled, and the loop sets them back to -1 after each record so no
        ' value is carried into the next record.
        Dim verifyModeNumer As Integer = -1
        Dim enrollNumerInt As Integer = -1
        Dim yearValue As Integer = -1
        Dim monthValue As Integer = -1
        Dim dayValue As Integer = -1
        Dim hourValue As Integer = -1
        Dim minuteValue As Integer = -1
        Dim secValue As Integer = -1
        Dim workCodeValue As Integer = -1
        ' Only its row count and the Serial_Number column of row 0 are read. An empty table leads
        ' to the prompt asking the user to save the connection settings first.
        Dim allGLogData As New DataTable
        ' If neither range radio button is checked, both keep the Date default of midnight on 1
        ' January of year 1, so every later range test admits only that day.
        Dim beginDate As Date
        Dim enddDate As Date
        Dim itemName As String = Nothing
        Dim itemState As String = Nothing
        Try
            ' Month mode starts on day baseBeginDay of the chosen month of the current year and
            ' ends on the last day of that month. Example: month text 5 with baseBeginDay 26 gives
            ' "<year>-5-26" through "<year>-5-31".
            If rdo_Month.Checked = True Then
                ' The configured start day is read as a single value and put into the begin date
                ' text unchanged, so it has to be a day the chosen month actually has; with month
                ' 4, for example, a value of 31 cannot form a date.
                Dim strbaseBeginDay As String = "select baseBeginDay from check_baseSet"
                Dim baseBeginDay As String = AccessHandle.GetObject(strbaseBeginDay, Nothing).ToString()
                Dim beginStr As String = System.DateTime.Now.Year & "-" & cbo_Months.Text.Trim() & "-" & baseBeginDay
                ' The end day comes from DaysInMonth for the current year, so month text 2 gives
                ' 28 or 29 depending on whether this year is a leap year, and month text 4 gives
                ' 30. The month text must parse as a whole number from 1 to 12.
                Dim endStr As String = System.DateTime.Now.Year & "-" & cbo_Months.Text.Trim() & "-" & System.DateTime.DaysInMonth(System.DateTime.Now.Year, Convert.ToInt32(cbo_Months.Text.Trim()))

                ' If either string fails to convert, the message is shown and the run stops
                ' before the clock is contacted.
                beginDate = Convert.ToDateTime(beginStr).Date
                ' .Date drops any time part, so both bounds are midnight values and the inclusive
                ' comparisons later work on whole days.
                enddDate = Convert.ToDateTime(endStr).Date
            End If
        Catch ex As Exception
            ' No status label is touched here because device work has not started yet.
            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        ' The date pickers override whatever the month block set. Only their date parts are kept,
        ' so a picker holding a time of day still gives a whole-day bound.
        If rdo_SEndDate.Checked = True Then
            beginDate = dtp_StartDate.Value.Date
            enddDate = dtp_EndDate.Value.Date

            ' Equal dates pass and give a one-day report. Only a start strictly after the end is
            ' rejected, with a message saying the start date cannot be later than the end date.
            If beginDate > enddDate Then
                MessageBox.Show("开始日期不能大于结束日期!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        End If

        ' When the name filter is ticked, an empty name box is refused and focus goes back to it.
        ' The report query later reads cbo_Names text again rather than itemName.
        If chbox_Name.Checked Then
            If String.IsNullOrEmpty(cbo_Names.Text.Trim()) Then
                MessageBox.Show("请选择用户姓名")
                cbo_Names.Focus()
                Exit Sub
            Else
                itemName = cbo_Names.Text.Trim()
            End If
        End If

        ' The same check applies to the attendance-state filter: with the box ticked a state must
        ' be chosen, and the chosen text later selects one of the listing branches.
        If chbox_checkStats.Checked Then
            If String.IsNullOrEmpty(cbo_CheckStats.Text.Trim()) Then
                MessageBox.Show("请选择出勤状态")
                cbo_CheckStats.Focus()
                Exit Sub
            Else
                itemState = cbo_CheckStats.Text.Trim()
            End If
        End If

        ' Clears the total label before device work, so a failure partway through never leaves a
        ' figure from the previous run on screen.
        tssl_MoneryTotal.Text = "0000"
        Try
            ' OpenSubKey with only a name opens the key read-only. Nothing means no settings were
            ' saved for this user, and the code then goes on with all three values at 0.
            Dim Key As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("ZKK28")
            If Not Key Is Nothing Then
                ' Convert.ToInt32 turns a missing value (Nothing) into 0. A stored value that is
                ' not numeric text throws, and the Catch below reports it and ends the run.
                portValue = Convert.ToInt32(Key.GetValue("portValue"))
                machineValue = Convert.ToInt32(Key.GetValue("machineValue"))
                baudValue = Convert.ToInt32(Key.GetValue("baudValue"))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try

        ' Any exception from here on is caught at the end of the method and shown, and the status
        ' bar is reset. The device session is closed on every way out.
        Try
            ' mypz.Find with three empty strings is used here only to learn whether a connection
            ' record exists and which transport its first row names.
            allGLogData = mypz.Find("", "", "")
            If allGLogData.Rows.Count > 0 Then
                Dim cnRsult As Boolean
                ' Any Serial_Number other than the exact text USB takes the serial or RS485 path.
                ' Exactly USB takes the USB path further down.
                If allGLogData.Rows(0).Item("Serial_Number") <> "USB" Then
                    'RS232 Or RS485

                    frmMain2.CtrlBioComm.Disconnect()
                    ' Connect_Com takes the port, machine number and baud rate read from the
                    ' registry. The Disconnect just before it drops any session still open, so
                    ' each run starts its own connection. A False result shows the
                    ' connection-failed message.
                    cnRsult = frmMain2.CtrlBioComm.Connect_Com(portValue, machineValue, baudValue)
                    If cnRsult Then
                        tssl_info.Text = "联机成功"
                        StatusStrip1.Refresh()
                        ' ReadAllGLogData loads the clock's whole general log into the PC-side
                        ' buffer in one call, and the While loop below drains that buffer one
                        ' record at a time. On failure the run stops with a message that reading
                        ' into the PC cache failed.
                        If frmMain2.CtrlBioComm.ReadAllGLogData(machineValue) Then
                            tssl_info.Text = "读取所有记录到PC缓存成功"
                            StatusStrip1.Refresh()

                            ' check_tempLog is a scratch table rebuilt on every run. It is emptied
                            ' before new punches are copied in, so the summary only sees records
                            ' from this read.
                            Dim strCheckCount As String = "select count(*) from check_tempLog"
                            Dim strCheckDelete As String = "delete from check_tempLog"
                            Dim temp_dtCount As DataTable = AccessHandle.GetDataTable(strCheckCount)
                            If Not temp_dtCount Is Nothing Then
                                ' The delete runs only when the count is non-zero. A Nothing
                                ' result from GetDataTable skips both the count and the delete, so
                                ' any old rows stay in place.
                                Dim temp_count As Integer = Convert.ToInt32(temp_dtCount.Rows(0)(0))
                                If temp_count <> 0 Then
                                    AccessHandle.ExeTSql(strCheckDelete, Nothing)
                                End If
                            End If

                            tssl_info.Text = "正在提取数据......"
                            StatusStrip1.Refresh()

                            ' Each True return fills the ByRef arguments with one record and moves
                            ' the device's read position forward, and False ends the loop once the
                            ' buffer is used up. Every record is read, and the range test below
                            ' decides which ones are kept.
                            While frmMain2.CtrlBioComm.SSR_GetGeneralLogData(machineValue, enrollNumer, verifyModeNumer, enrollNumerInt, yearValue, monthValue, dayValue, hourValue, minuteValue, secValue, workCodeValue)
                                '读取记录到缓存库
                                Dim tempDate As String = yearValue & "-" & monthValue & "-" & dayValue
                                ' The parts are joined without zero padding, so 8, 5 and 3 give
                                ' "8:5:3". The same text is later written inside an Access #...#
                                ' literal, which accepts that form.
                                Dim tempTime As String = hourValue & ":" & minuteValue & ":" & secValue

                                ' The year-month-day text is converted with the current culture. A
                                ' record whose parts do not form a real date throws out to the
                                ' outer Catch and ends the whole run.
                                Dim itemDate As Date = Convert.ToDateTime(tempDate).Date
                                Dim itemDateTime As Date = Convert.ToDateTime(tempDate & " " & tempTime)
                                ' The name lookup runs for every record read, including records
                                ' outside the range that are dropped below.
                                Dim itemUserName As String = GetUserNameByID(enrollNumer)
                                ' Verify mode 1 is labelled as fingerprint verification and every
                                ' other mode as other verification. This label becomes checkType
                                ' in check_log.
                                Dim itemVerifyMode As String = IIf(verifyModeNumer = 1, "指纹验证", "其他验证")

                                ' Both ends are inclusive and only dates are compared. With begin
                                ' and end on the same day, every punch of that day is kept
                                ' whatever its time.
                                If (itemDate.Date >= beginDate.Date And enddDate.Date >= itemDate.Date) Then
                                    '"userID,userName,machineNumber,verifyMode,time,date"
                                    '@1        @2       @3           @4           @5   @6
                                    Dim enrollId As Integer
                                    ' Only enroll numbers that parse as whole numbers are stored,
                                    ' because userID is written as a bare number. A record with a
                                    ' non-numeric enroll number is skipped without a message.
                                    If Integer.TryParse(enrollNumer, enrollId) Then
                                        ' Apostrophes in the name are doubled so the quoted
                                        ' literal stays intact. Time and date go in as #...#
                                        ' Access date literals built from their text forms, and
                                        ' machineNumber records which clock number was read.
                                        Dim strInsertCheck As String = "insert into check_tempLog([userID],[userName],[machineNumber],[verifyMode],[time],[date]) values(" & enrollId & ",'" & Replace(itemUserName, "'", "''") & "'," & machineValue & ",'" & itemVerifyMode & "',#" & tempTime & "#,#" & itemDate & "#)"
                                        AccessHandle.ExeTSql(strInsertCheck, Nothing)
                                    End If

                                End If

                                'reset vars
                                enrollNumer = String.Empty
                                ' Resets the output variables before the next device call, so a
                                ' field the device leaves unwritten shows -1 rather than the
                                ' previous record's value.
                                verifyModeNumer = -1
                                enrollNumerInt = -1
                                yearValue = -1
                                monthValue = -1
                                dayValue = -1
                                hourValue = -1
                                minuteValue = -1
                                secValue = -1
                                workCodeValue = -1
                                ' Pauses 10 ms after every record read, whether in range or not. A
                                ' log of 3,000 records therefore adds about 30 seconds to the read
                                ' phase.
                                System.Threading.Thread.Sleep(10)

                            End While

                            ' From here on only check_tempLog and check_log are used. The device
                            ' stays connected but is not read again.
                            tssl_info.Text = "正在汇总数据......"
                            StatusStrip1.Refresh()

                            '进行考勤数据的统计
                            Dim strSelectALLDate As String = "select date from (select date from check_templog where date between #" & beginDate.Date & "# and #" & enddDate.Date & "# group by date) order by date"
                            ' In both queries the inner group by gives each distinct date or user
                            ' id once, and the outer order by sorts them. The nested loops below
                            ' therefore visit every date in order and, within each date, every
                            ' user id in ascending order.
                            Dim strSelectAllUserID As String = "select userId from (select userId from check_templog where date between #" & beginDate.Date & "# and #" & enddDate.Date & "# group by userId) order by userId"
                            Dim temp_checkDateALL As DataTable = AccessHandle.GetDataTable(strSelectALLDate)
                            Dim temp_checkUserIdAll As DataTable = AccessHandle.GetDataTable(strSelectAllUserID)
                            ' Only the date table is tested for Nothing. If it is Nothing, the run
                            ' reports that no records were found and skips both the summary and
                            ' the listing.
                            If Not temp_checkDateALL Is Nothing Then
                                For i As Integer = 0 To temp_checkDateALL.Rows.Count - 1
                                    For j As Integer = 0 To temp_checkUserIdAll.Rows.Count - 1
                                        ' The stored date text is cut at its first space so only
                                        ' the date part goes into the #...# literal, which
                                        ' requires the text form to hold a space before its time
                                        ' part. Punches come back sorted by time, and the gap test
                                        ' below depends on that order.
                                        Dim strSelectCheckTempLog As String = "select * from check_templog where userId=" & Convert.ToInt32(temp_checkUserIdAll.Rows(j)("userId").ToString()) & " and date=#" & temp_checkDateALL.Rows(i)("date").ToString().Substring(0, temp_checkDateALL.Rows(i)("date").ToString().IndexOf(" ")) & "# order by time"
                                        Dim temp_checkTempLog As DataTable = AccessHandle.GetDataTable(strSelectCheckTempLog)
                                        Dim itemState_BZ As String = ""
                                        Dim temp_arraySaveLogs As New ArrayList
                                        If Not temp_checkTempLog Is Nothing Then
                                            ' The summary row takes user id, name, verify label
                                            ' and date from the earliest punch of the day, so a
                                            ' day that mixes fingerprint and other verification is
                                            ' labelled by its first punch.
                                            Dim upUserId As Integer = Convert.ToInt32(temp_checkTempLog.Rows(0)("userId"))
                                            Dim upUserName As String = temp_checkTempLog.Rows(0)("userName").ToString()
                                            Dim upverifyMode As String = temp_checkTempLog.Rows(0)("verifyMode").ToString()
                                            Dim upcheckTime As Date = Convert.ToDateTime(temp_checkTempLog.Rows(0)("date")).Date

                                            '删除已有的本日的有重复指纹的记录（由用户ID及日期确定）
                                            '总共有的字段为："[userID],[userName],[checkType],[oneTime],[twoTime],[threeTime],[fourTime],[fiveTime],[sixTime],[state],[checkTime]"
                                            '                     @1         @2       @3          @4        @5         @6          @7        @8        @9        @10       @11
                                            Dim strDeleteExistedItem As String = "delete from check_log where userID=" & upUserId & " and checkTime=#" & upcheckTime & "#"
                                            ' Deleting this user's row for the date first means
                                            ' that running the report again over the same days
                                            ' replaces each summary instead of adding a second
                                            ' row.
                                            AccessHandle.ExeTSql(strDeleteExistedItem, Nothing)

                                            '先插入一条本日基础记录，仅有用户ID、用户姓名、出席时间、出席日期
                                            Dim strInsertLog As String = "insert into check_log([userID],[userName],[checkType],[oneTime],[twoTime],[threeTime],[fourTime],[fiveTime],[sixTime],[state],[checkTime]) values(" & upUserId & ",'" & upUserName.Replace("'", "''") & "','" & upverifyMode & "',null,null,null,null,null,null,null,#" & upcheckTime & "#)"
                                            ' The base row starts with all six time columns and
                                            ' state empty, and the Update further down fills them.
                                            ' If the insert fails the run stops here, and rows
                                            ' already summarized for earlier pairs stay in
                                            ' check_log.
                                            If AccessHandle.ExeTSql(strInsertLog, Nothing) = False Then
                                                MessageBox.Show("添加记录失败！")
                                                tssl_MoneryTotal.Text = "0000"
                                                tssl_info.Text = "就绪"
                                                StatusStrip1.Refresh()
                                                Exit Sub
                                            End If

                                            ' The HelperClass rule settings used below (gap, shift
                                            ' times, rates and state texts) are loaded by InitBZ
                                            ' only while H_IsInit is False, then reused for every
                                            ' user and day.
                                            If HelperClass.H_IsInit = False Then
                                                HelperClass.InitBZ()
                                            End If
                                            '获取上午上班时间，下午下班时间，公休日以及考勤规则中旷工的准确定义，并以此更新状态
                                            '正常应该打卡的时间范围（这样可以决定上午班上了多久，下午班上了多久，中间休息多久等。。。）
                                            Dim BZ_background_startWorkTime As Date
                                            ' Walks the day's punches in time order while keeping
                                            ' a reference time. The first punch is always kept,
                                            ' and each later punch is kept only if it is far
                                            ' enough after the last kept one.
                                            For k As Integer = 0 To temp_checkTempLog.Rows.Count - 1
                                                If k = 0 Then  '第一个打卡记录
                                                    BZ_background_startWorkTime = Convert.ToDateTime(temp_checkTempLog.Rows(k)("time"))
                                                    Dim tempState As String = ""
                                                    ' tempState is read after the call as the state for
                                                    ' this punch, judged against the day and the user. A
                                                    ' non-empty result is appended to the day's state
                                                    ' text.
                                                    HelperClass.GetTimeScopeNameByTime(BZ_background_startWorkTime, tempState, upcheckTime.Date, upUserId)
                                                    If Not String.IsNullOrEmpty(tempState) Then
                                                        ' Appending builds texts such as "+A" after one
                                                        ' non-empty state A and "+A+B" after a second state
                                                        ' B, so one day's state can hold several tags that
                                                        ' GetStrNumber later counts.
                                                        itemState_BZ = itemState_BZ & "+" & tempState
                                                    End If
                                                    ' Only the text after the first space of the
                                                    ' DateTime text is kept, which is the time part. If
                                                    ' the text had no space, IndexOf gives -1, the +1
                                                    ' makes it 0, and the whole text is kept.
                                                    temp_arraySaveLogs.Add(BZ_background_startWorkTime.ToString().Substring(BZ_background_startWorkTime.ToString().IndexOf(" ") + 1))
                                                Else
                                                    ' The gap is measured on time of day only, since
                                                    ' each side subtracts its own Date. With
                                                    ' BZ_scope_time 5, punches at 08:01, 08:03 and 08:10
                                                    ' keep 08:01, drop 08:03 (2 minutes after it) and
                                                    ' keep 08:10 (9 minutes after it). A gap of exactly
                                                    ' 5 minutes is dropped because the test is strictly
                                                    ' greater.
                                                    Dim check_itemTime As Date = Convert.ToDateTime(temp_checkTempLog.Rows(k)("time"))
                                                    '判断时间段的的最短时间为 HelperClass.BZ_scope_time 分钟，如果大于分钟数则计其为一个有效的打卡记录
                                                    '参数是BZ_background_startWorkTime    check_itemTime
                                                    If ((check_itemTime.Subtract(check_itemTime.Date)) - ((BZ_background_startWorkTime.Subtract(BZ_background_startWorkTime.Date)))).TotalMinutes > HelperClass.BZ_scope_time Then
                                                        '将要被插入的打卡记录，必须是最后一次的不同时获取的
                                                        '另外还有检验时间设置并给状态赋值的

                                                        Dim tempState As String = ""
                                                        HelperClass.GetTimeScopeNameByTime(check_itemTime, tempState, upcheckTime.Date, upUserId)
                                                        If Not String.IsNullOrEmpty(tempState) Then
                                                            itemState_BZ = itemState_BZ & "+" & tempState
                                                        End If
                                                        temp_arraySaveLogs.Add(check_itemTime.ToString().Substring(check_itemTime.ToString().IndexOf(" ") + 1))
                                                        ' The reference moves only when a punch is kept.
                                                        ' With BZ_scope_time 5 and a punch every minute from
                                                        ' 08:00, the kept punches are 08:00, 08:06 and
                                                        ' 08:12.
                                                        BZ_background_startWorkTime = check_itemTime

                                                    End If

                                                End If
                                            Next

                                            ' Counts the absence tags found in the day's state
                                            ' text. Below, only whether this count is zero
                                            ' matters.
                                            Dim noWorkCount As Integer = HelperClass.GetStrNumber(itemState_BZ, "旷工")
                                            Dim strUpdateLogTime As String = ""
                                            ' The number of kept punches decides which time
                                            ' columns are filled: the first kept punch goes into
                                            ' oneTime, and so on up to sixTime. A count above six
                                            ' matches no Case, so the Update text stays empty and
                                            ' the row keeps only its base fields.
                                            Select Case temp_arraySaveLogs.Count()
                                                Case 1
                                                    ' With BZ_count 2, a single kept punch is classed as
                                                    ' either a morning or an afternoon punch. With any
                                                    ' other BZ_count, the state text from the per-punch
                                                    ' checks is written unchanged.
                                                    If HelperClass.BZ_count = 2 Then '上下午 ,记过原型
                                                        Dim monringTime As Date = Convert.ToDateTime(temp_arraySaveLogs(0))
                                                        ' Compares the minutes from the morning start time
                                                        ' to the punch with the minutes from the punch to
                                                        ' the afternoon off-duty time, all as time of day.
                                                        ' With start 08:00 and off-duty 17:30, a punch at
                                                        ' 09:00 gives 60 < 510 and counts as a morning
                                                        ' punch. A punch at 16:00 gives 480 against 90 and
                                                        ' counts as an afternoon punch.
                                                        If (((monringTime.Subtract(monringTime.Date)) - ((HelperClass.BZ_monringStartWorkTime.Subtract(HelperClass.BZ_monringStartWorkTime.Date)))).TotalMinutes < (((HelperClass.BZ_afternoonOffdutyTime.Subtract(HelperClass.BZ_afternoonOffdutyTime.Date)) - ((monringTime.Subtract(monringTime.Date)))).TotalMinutes)) Then
                                                            If noWorkCount = 0 Then
                                                                ' A lone morning punch replaces the whole state text
                                                                ' with BZ_noOffdutyLog, unless an absence tag was
                                                                ' already found, in which case the earlier state
                                                                ' text is kept.
                                                                itemState_BZ = HelperClass.BZ_noOffdutyLog
                                                            End If
                                                        Else
                                                            '是下午打卡记录
                                                            If noWorkCount = 0 Then
                                                                ' A lone afternoon punch replaces the state text
                                                                ' with BZ_noWorkLog, again only when no absence tag
                                                                ' is present.
                                                                itemState_BZ = HelperClass.BZ_noWorkLog
                                                            End If

                                                        End If

                                                    Else
                                                        '无需更新状态
                                                    End If
                                                    ' The row is found by the same user id and date that
                                                    ' the insert used. The state text goes in as a
                                                    ' quoted literal, with the plus-separated tags as
                                                    ' built above.
                                                    strUpdateLogTime = "update check_log set oneTime=#" & temp_arraySaveLogs(0) & "#,state='" & itemState_BZ & "' where userId=" & upUserId & " and checkTime=#" & upcheckTime.Date & "#"
                                                Case 2
                                                    strUpdateLogTime = "update check_log set oneTime=#" & temp_arraySaveLogs(0) & "#,twoTime=#" & temp_arraySaveLogs(1) & "#,state='" & itemState_BZ & "' where userId=" & upUserId & " and checkTime=#" & upcheckTime.Date & "#"
                                                Case 3
                                                    strUpdateLogTime = "update check_log set oneTime=#" & temp_arraySaveLogs(0) & "#,twoTime=#" & temp_arraySaveLogs(1) & "#,threeTime=#" & temp_arraySaveLogs(2) & "#,state='" & itemState_BZ & "' where userId=" & upUserId & " and checkTime=#" & upcheckTime.Date & "#"
                                                Case 4
                                                    strUpdateLogTime = "update check_log set oneTime=#" & temp_arraySaveLogs(0) & "#,twoTime=#" & temp_arraySaveLogs(1) & "#,threeTime=#" & temp_arraySaveLogs(2) & "#,fourTime=#" & temp_arraySaveLogs(3) & "#,state='" & itemState_BZ & "' where userId=" & upUserId & " and checkTime=#" & upcheckTime.Date & "#"
                                                Case 5
                                                    strUpdateLogTime = "update check_log set oneTime=#" & temp_arraySaveLogs(0) & "#,twoTime=#" & temp_arraySaveLogs(1) & "#,threeTime=#" & temp_arraySaveLogs(2) & "#,fourTime=#" & temp_arraySaveLogs(3) & "#,fiveTime=#" & temp_arraySaveLogs(4) & "#,state='" & itemState_BZ & "' where userId=" & upUserId & " and checkTime=#" & upcheckTime.Date & "#"
                                                Case 6
                                                    ' Six kept punches fill every time column. The Where
                                                    ' clause matches the single base row inserted above
                                                    ' for this user and date.
                                                    strUpdateLogTime = "update check_log set oneTime=#" & temp_arraySaveLogs(0) & "#,twoTime=#" & temp_arraySaveLogs(1) & "#,threeTime=#" & temp_arraySaveLogs(2) & "#,fourTime=#" & temp_arraySaveLogs(3) & "#,fiveTime=#" & temp_arraySaveLogs(4) & "#,sixTime=#" & temp_arraySaveLogs(5) & "#,state='" & itemState_BZ & "' where userId=" & upUserId & " and checkTime=#" & upcheckTime.Date & "#"
                                            End Select

                                            ' A failure counts only when an Update text was built.
                                            ' When more than six punches left the text empty, the
                                            ' row stays as inserted and the loop goes on to the
                                            ' next pair.
                                            If AccessHandle.ExeTSql(strUpdateLogTime, Nothing) = False And Not String.IsNullOrEmpty(strUpdateLogTime) Then
                                                MessageBox.Show("更新记录失败！")
                                                tssl_MoneryTotal.Text = "0000"
                                                tssl_info.Text = "就绪"
                                                StatusStrip1.Refresh()
                                                Exit Sub
                                            End If

                                        End If

                                    Next
                                Next

                                Dim check_tempStartTime As String
                                Dim strselectByNameChecklog As String
                                ' Picking the all-users entry, or leaving the name box unticked,
                                ' lists every user. Otherwise only check_log rows whose stored
                                ' userName equals the chosen text, with apostrophes doubled, are
                                ' read.
                                If chbox_Name.Checked = True And Not (cbo_Names.Text.Trim = "全部用户") Then
                                    check_tempStartTime = "select * from check_log where userName='" & cbo_Names.Text.Trim.Replace("'", "''") & "'"
                                    strselectByNameChecklog = check_tempStartTime & " and checkTime between #" & beginDate.Date & "# and #" & enddDate.Date & "# order by checkTime"
                                Else
                                    check_tempStartTime = "select * from check_log"
                                    strselectByNameChecklog = check_tempStartTime & " where checkTime between #" & beginDate.Date & "# and #" & enddDate.Date & "# order by checkTime"
                                End If
                                ' check_log is read back instead of the values just computed. The
                                ' listing therefore also includes rows in the range that earlier
                                ' runs left for users or days with no punches in this read.
                                Dim temp_dt As DataTable = AccessHandle.GetDataTable(strselectByNameChecklog)
                                lstView_Info.Items.Clear()
                                ToolStripProgressBar1.Visible = True
                                ' The bar's maximum equals the number of rows read. Each row moves
                                ' it forward by one, whether or not the row passes the state
                                ' filter.
                                ToolStripProgressBar1.Maximum = temp_dt.Rows.Count
                                StatusStrip1.Refresh()
                                For i As Integer = 0 To temp_dt.Rows.Count - 1
                                    Dim state_zt As Integer = -1
                                    Dim state_ct As Integer = -1
                                    Dim state_kg As Integer = -1
                                    '首先判断种类是否符合条件
                                    Dim stateValue As String = temp_dt.Rows(i)("state").ToString()
                                    ' Each tag count comes from GetStrNumber on the stored state
                                    ' text, which is empty for rows without a state. The branches
                                    ' below only test whether a count is zero or multiply by it.
                                    state_zt = HelperClass.GetStrNumber(stateValue, "早退")
                                    state_ct = HelperClass.GetStrNumber(stateValue, "迟到")
                                    state_kg = HelperClass.GetStrNumber(stateValue, "旷工")

                                    ' With the normal-attendance filter, only rows with no early,
                                    ' late or absence tag are listed, each with a deduction of
                                    ' 0.00. These filter branches apply only when the state box is
                                    ' ticked; otherwise the final Else lists every row.
                                    If cbo_CheckStats.Text.Trim = "正常考勤" And chbox_checkStats.Checked = True Then
                                        If state_zt = 0 And state_ct = 0 And state_kg = 0 Then
                                            ' Columns are added in this order: user id, name,
                                            ' check type, the six times, a state label, the date
                                            ' and the deduction. Every branch keeps the same
                                            ' order.
                                            Dim lvi As New ListViewItem(temp_dt.Rows(i)("userID").ToString())
                                            If Not temp_dt.Rows(i)("userName") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("userName").ToString())
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            lvi.SubItems.Add(temp_dt.Rows(i)("checkType").ToString())
                                            If Not temp_dt.Rows(i)("oneTime") Is DBNull.Value Then
                                                ' The stored time value reads back as a full
                                                ' date-time text. The part after its first space is
                                                ' shown, so the column holds just the time.
                                                lvi.SubItems.Add(temp_dt.Rows(i)("oneTime").ToString().Substring(temp_dt.Rows(i)("oneTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("twoTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("twoTime").ToString().Substring(temp_dt.Rows(i)("twoTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("threeTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("threeTime").ToString().Substring(temp_dt.Rows(i)("threeTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("fourTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("fourTime").ToString().Substring(temp_dt.Rows(i)("fourTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("fiveTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("fiveTime").ToString().Substring(temp_dt.Rows(i)("fiveTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("sixTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("sixTime").ToString().Substring(temp_dt.Rows(i)("sixTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            lvi.SubItems.Add("正常考勤")
                                            ' checkTime is shown up to its first space, which is
                                            ' its date part without the midnight time. If the text
                                            ' holds no space, Substring throws into the outer
                                            ' Catch.
                                            lvi.SubItems.Add(temp_dt.Rows(i)("checkTime").ToString().Substring(0, temp_dt.Rows(i)("checkTime").ToString().IndexOf(" ")))
                                            lvi.SubItems.Add("0.00")
                                            total_monery = total_monery + (0.0)
                                            lstView_Info.Items.Add(lvi)
                                            lstView_Info.Refresh()

                                        End If

                                    ElseIf cbo_CheckStats.Text.Trim = "迟到" And chbox_checkStats.Checked = True Then

                                        ' Late rows are listed only when there is no absence tag.
                                        ' A day with both late and absence tags therefore appears
                                        ' under the absence filter and not here.
                                        If state_ct <> 0 And state_kg = 0 Then
                                            Dim lvi As New ListViewItem(temp_dt.Rows(i)("userID").ToString())
                                            If Not temp_dt.Rows(i)("userName") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("userName").ToString())
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            lvi.SubItems.Add(temp_dt.Rows(i)("checkType").ToString())
                                            If Not temp_dt.Rows(i)("oneTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("oneTime").ToString().Substring(temp_dt.Rows(i)("oneTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("twoTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("twoTime").ToString().Substring(temp_dt.Rows(i)("twoTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("threeTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("threeTime").ToString().Substring(temp_dt.Rows(i)("threeTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("fourTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("fourTime").ToString().Substring(temp_dt.Rows(i)("fourTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("fiveTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("fiveTime").ToString().Substring(temp_dt.Rows(i)("fiveTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("sixTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("sixTime").ToString().Substring(temp_dt.Rows(i)("sixTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            lvi.SubItems.Add("迟到")
                                            lvi.SubItems.Add(temp_dt.Rows(i)("checkTime").ToString().Substring(0, temp_dt.Rows(i)("checkTime").ToString().IndexOf(" ")))
                                            ' The deduction grows with the number of late tags:
                                            ' two late tags with BZ_belateMonery 10 give 20, which
                                            ' is shown in the row and added to total_monery.
                                            lvi.SubItems.Add((state_ct * HelperClass.BZ_belateMonery).ToString())
                                            total_monery = total_monery + (state_ct * HelperClass.BZ_belateMonery)
                                            lstView_Info.Items.Add(lvi)
                                            lstView_Info.Refresh()

                                        End If

                                    ElseIf cbo_CheckStats.Text.Trim = "早退" And chbox_checkStats.Checked = True Then
                                        ' The early-leave filter works the same way as the late
                                        ' one: at least one early tag and no absence tag.
                                        If state_zt <> 0 And state_kg = 0 Then
                                            Dim lvi As New ListViewItem(temp_dt.Rows(i)("userID").ToString())
                                            If Not temp_dt.Rows(i)("userName") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("userName").ToString())
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            lvi.SubItems.Add(temp_dt.Rows(i)("checkType").ToString())
                                            If Not temp_dt.Rows(i)("oneTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("oneTime").ToString().Substring(temp_dt.Rows(i)("oneTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("twoTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("twoTime").ToString().Substring(temp_dt.Rows(i)("twoTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("threeTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("threeTime").ToString().Substring(temp_dt.Rows(i)("threeTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("fourTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("fourTime").ToString().Substring(temp_dt.Rows(i)("fourTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("fiveTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("fiveTime").ToString().Substring(temp_dt.Rows(i)("fiveTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("sixTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("sixTime").ToString().Substring(temp_dt.Rows(i)("sixTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            lvi.SubItems.Add("早退")
                                            lvi.SubItems.Add(temp_dt.Rows(i)("checkTime").ToString().Substring(0, temp_dt.Rows(i)("checkTime").ToString().IndexOf(" ")))
                                            ' One early tag with BZ_earlyMonery 15 gives 15 for
                                            ' the row, and two such tags give 30.
                                            lvi.SubItems.Add((state_zt * HelperClass.BZ_earlyMonery).ToString())
                                            total_monery = total_monery + (state_zt * HelperClass.BZ_earlyMonery)
                                            lstView_Info.Items.Add(lvi)
                                            lstView_Info.Refresh()
                                        End If

                                    ElseIf cbo_CheckStats.Text.Trim = "旷工" And chbox_checkStats.Checked = True Then
                                        ' Any absence tag lists the row under the absence filter,
                                        ' whatever other tags it also carries.
                                        If state_kg <> 0 Then
                                            Dim lvi As New ListViewItem(temp_dt.Rows(i)("userID").ToString())
                                            If Not temp_dt.Rows(i)("userName") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("userName").ToString())
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            lvi.SubItems.Add(temp_dt.Rows(i)("checkType").ToString())
                                            If Not temp_dt.Rows(i)("oneTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("oneTime").ToString().Substring(temp_dt.Rows(i)("oneTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("twoTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("twoTime").ToString().Substring(temp_dt.Rows(i)("twoTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("threeTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("threeTime").ToString().Substring(temp_dt.Rows(i)("threeTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("fourTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("fourTime").ToString().Substring(temp_dt.Rows(i)("fourTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("fiveTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("fiveTime").ToString().Substring(temp_dt.Rows(i)("fiveTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("sixTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("sixTime").ToString().Substring(temp_dt.Rows(i)("sixTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            lvi.SubItems.Add("旷工")
                                            lvi.SubItems.Add(temp_dt.Rows(i)("checkTime").ToString().Substring(0, temp_dt.Rows(i)("checkTime").ToString().IndexOf(" ")))
                                            ' Absence is charged once per row, not once per tag:
                                            ' three absence tags with BZ_noWorkMonery 50 still
                                            ' give 50.
                                            lvi.SubItems.Add((1 * HelperClass.BZ_noWorkMonery).ToString())
                                            total_monery = total_monery + (1 * HelperClass.BZ_noWorkMonery)
                                            lstView_Info.Items.Add(lvi)
                                            lstView_Info.Refresh()
                                        End If

                                    Else
                                        ' With no state filter, or a state text matching none of
                                        ' the four choices, every row is listed and its state
                                        ' label and deduction are worked out here.
                                        Dim lvi As New ListViewItem(temp_dt.Rows(i)("userID").ToString())
                                        If Not temp_dt.Rows(i)("userName") Is DBNull.Value Then
                                            lvi.SubItems.Add(temp_dt.Rows(i)("userName").ToString())
                                        Else
                                            lvi.SubItems.Add("")
                                        End If
                                        lvi.SubItems.Add(temp_dt.Rows(i)("checkType").ToString())
                                        If Not temp_dt.Rows(i)("oneTime") Is DBNull.Value Then
                                            lvi.SubItems.Add(temp_dt.Rows(i)("oneTime").ToString().Substring(temp_dt.Rows(i)("oneTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            lvi.SubItems.Add("")
                                        End If
                                        If Not temp_dt.Rows(i)("twoTime") Is DBNull.Value Then
                                            lvi.SubItems.Add(temp_dt.Rows(i)("twoTime").ToString().Substring(temp_dt.Rows(i)("twoTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            lvi.SubItems.Add("")
                                        End If
                                        If Not temp_dt.Rows(i)("threeTime") Is DBNull.Value Then
                                            lvi.SubItems.Add(temp_dt.Rows(i)("threeTime").ToString().Substring(temp_dt.Rows(i)("threeTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            lvi.SubItems.Add("")
                                        End If
                                        If Not temp_dt.Rows(i)("fourTime") Is DBNull.Value Then
                                            lvi.SubItems.Add(temp_dt.Rows(i)("fourTime").ToString().Substring(temp_dt.Rows(i)("fourTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            lvi.SubItems.Add("")
                                        End If
                                        If Not temp_dt.Rows(i)("fiveTime") Is DBNull.Value Then
                                            lvi.SubItems.Add(temp_dt.Rows(i)("fiveTime").ToString().Substring(temp_dt.Rows(i)("fiveTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            lvi.SubItems.Add("")
                                        End If
                                        If Not temp_dt.Rows(i)("sixTime") Is DBNull.Value Then
                                            lvi.SubItems.Add(temp_dt.Rows(i)("sixTime").ToString().Substring(temp_dt.Rows(i)("sixTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            lvi.SubItems.Add("")
                                        End If
                                        ' The state column shows the absence label whenever an
                                        ' absence tag is present, so absence hides late and early
                                        ' tags in the listing. Otherwise the stored state text is
                                        ' shown as it is, plus signs included.
                                        If Not temp_dt.Rows(i)("state") Is DBNull.Value Then
                                            If state_kg <> 0 Then
                                                lvi.SubItems.Add("旷工")
                                            Else
                                                lvi.SubItems.Add(temp_dt.Rows(i)("state").ToString())
                                            End If
                                        Else
                                            lvi.SubItems.Add("")
                                        End If
                                        lvi.SubItems.Add(temp_dt.Rows(i)("checkTime").ToString().Substring(0, temp_dt.Rows(i)("checkTime").ToString().IndexOf(" ")))
                                        ' Absence also takes precedence in the charge: only
                                        ' BZ_noWorkMonery is added, and late or early tags on the
                                        ' same row are not charged.
                                        If state_kg <> 0 Then
                                            lvi.SubItems.Add((1 * HelperClass.BZ_noWorkMonery).ToString())
                                            total_monery = total_monery + (1 * HelperClass.BZ_noWorkMonery)
                                        Else
                                            ' Without absence, late and early charges add up. One
                                            ' late tag at 10 and two early tags at 15 give 10 + 30
                                            ' = 40.
                                            lvi.SubItems.Add((state_ct * HelperClass.BZ_belateMonery + state_zt * HelperClass.BZ_earlyMonery).ToString())
                                            total_monery = total_monery + (state_ct * HelperClass.BZ_belateMonery + state_zt * HelperClass.BZ_earlyMonery)
                                        End If

                                        lstView_Info.Items.Add(lvi)
                                        lstView_Info.Refresh()

                                    End If
                                    ' Uses i + 1, so after the last row the bar's value equals its
                                    ' maximum.
                                    ToolStripProgressBar1.Value = i + 1
                                    StatusStrip1.Refresh()
                                Next
                                ' Marks the listing as done. The total reaches the status bar only
                                ' after the outer If finishes.
                                tssl_info.Text = "完成"
                                StatusStrip1.Refresh()
                            Else
                                ' Reached when the distinct-date query gives Nothing. The list
                                ' view keeps its earlier contents and the total label is reset.
                                MessageBox.Show("没有找到你要的记录！")
                                tssl_MoneryTotal.Text = "0000"
                                tssl_info.Text = "就绪"
                                StatusStrip1.Refresh()
                            End If
                            ' The session is closed here after the listing, and the Finally closes
                            ' it again on the way out.
                            frmMain2.CtrlBioComm.Disconnect()

                        Else
                            ' A failed log read ends the run. The Exit Sub still passes through
                            ' Finally, which closes the connection opened above.
                            MessageBox.Show("读取所有记录到PC缓存失败！")
                            tssl_MoneryTotal.Text = "0000"
                            tssl_info.Text = "就绪"
                            StatusStrip1.Refresh()
                            Exit Sub
                        End If
                    Else
                        ' A failed serial connect exits without resetting the status text. The
                        ' total label still holds the value set before the device work started.
                        MessageBox.Show("联机失败！")
                        Exit Sub
                    End If
                Else
                    'USB联机
                    frmMain2.CtrlBioComm.Disconnect()
                    ' Connect_USB takes only the machine number, so the port and baud rate read
                    ' from the registry play no part on this path. Every step after the connect
                    ' follows the same sequence as the serial path.
                    cnRsult = frmMain2.CtrlBioComm.Connect_USB(machineValue)
                    If cnRsult Then
                        tssl_info.Text = "联机成功"
                        StatusStrip1.Refresh()
                        ' As on the serial path, the clock's records are loaded into the PC-side
                        ' buffer first. A False result stops the run before check_tempLog is
                        ' touched.
                        If frmMain2.CtrlBioComm.ReadAllGLogData(machineValue) Then
                            tssl_info.Text = "读取所有记录到PC缓存成功"
                            StatusStrip1.Refresh()
                            ' The scratch table is counted and emptied before copying, so punches
                            ' from an earlier run over another range never reach this summary.
                            Dim strCheckCount As String = "select count(*) from check_tempLog"
                            Dim strCheckDelete As String = "delete from check_tempLog"
                            Dim temp_dtCount As DataTable = AccessHandle.GetDataTable(strCheckCount)
                            If Not temp_dtCount Is Nothing Then
                                Dim temp_count As Integer = Convert.ToInt32(temp_dtCount.Rows(0)(0))
                                If temp_count <> 0 Then
                                    AccessHandle.ExeTSql(strCheckDelete, Nothing)
                                End If
                            End If

                            tssl_info.Text = "正在提取数据......"
                            StatusStrip1.Refresh()

                            ' Reads every buffered record, and the loop body filters each one by
                            ' range. A large device log is therefore read in full even for a
                            ' one-day report.
                            While frmMain2.CtrlBioComm.SSR_GetGeneralLogData(machineValue, enrollNumer, verifyModeNumer, enrollNumerInt, yearValue, monthValue, dayValue, hourValue, minuteValue, secValue, workCodeValue)
                                '读取记录到缓存库
                                Dim tempDate As String = yearValue & "-" & monthValue & "-" & dayValue
                                ' Hour, minute and second are joined without padding, so 17, 0 and
                                ' 9 give "17:0:9".
                                Dim tempTime As String = hourValue & ":" & minuteValue & ":" & secValue

                                ' The date is rebuilt from the device's year, month and day
                                ' fields. Parsing failures end the run through the outer Catch,
                                ' not just this record.
                                Dim itemDate As Date = Convert.ToDateTime(tempDate).Date
                                Dim itemDateTime As Date = Convert.ToDateTime(tempDate & " " & tempTime)
                                Dim itemUserName As String = GetUserNameByID(enrollNumer)
                                ' IIf evaluates both label strings and returns the fingerprint
                                ' label only for verify mode 1.
                                Dim itemVerifyMode As String = IIf(verifyModeNumer = 1, "指纹验证", "其他验证")

                                ' A whole-day inclusive test: for a range from the first to the
                                ' tenth of a month, a punch on the tenth at 23:59 is kept and one
                                ' on the eleventh is not.
                                If (itemDate.Date >= beginDate.Date And enddDate.Date >= itemDate.Date) Then
                                    '"userID,userName,machineNumber,verifyMode,time,date"
                                    '@1        @2       @3           @4           @5   @6
                                    Dim enrollId As Integer
                                    ' TryParse leaves enrollId at 0 on failure, but the insert is
                                    ' skipped in that case, so no row with id 0 is written from an
                                    ' unreadable enroll number.
                                    If Integer.TryParse(enrollNumer, enrollId) Then
                                        ' Each kept punch becomes one scratch row holding the
                                        ' numeric user id, quoted name, machine number, verify
                                        ' label, time literal and date literal.
                                        Dim strInsertCheck As String = "insert into check_tempLog([userID],[userName],[machineNumber],[verifyMode],[time],[date]) values(" & enrollId & ",'" & Replace(itemUserName, "'", "''") & "'," & machineValue & ",'" & itemVerifyMode & "',#" & tempTime & "#,#" & itemDate & "#)"
                                        AccessHandle.ExeTSql(strInsertCheck, Nothing)
                                    End If

                                End If

                                'reset vars
                                enrollNumer = String.Empty
                                verifyModeNumer = -1
                                enrollNumerInt = -1
                                yearValue = -1
                                monthValue = -1
                                dayValue = -1
                                hourValue = -1
                                minuteValue = -1
                                secValue = -1
                                workCodeValue = -1
                                ' The same 10 ms pause per record applies here: 500 records add
                                ' about 5 seconds.
                                System.Threading.Thread.Sleep(10)

                            End While

                            ' From this point the code reads nothing that depends on which
                            ' transport was used.
                            tssl_info.Text = "正在汇总数据......"
                            StatusStrip1.Refresh()
                            '进行考勤数据的统计
                            Dim strSelectALLDate As String = "select date from (select date from check_templog where date between #" & beginDate.Date & "# and #" & enddDate.Date & "# group by date) order by date"
                            ' Both lists are limited to the chosen range, so a user id is listed
                            ' only if that user has at least one stored punch in the range.
                            Dim strSelectAllUserID As String = "select userId from (select userId from check_templog where date between #" & beginDate.Date & "# and #" & enddDate.Date & "# group by userId) order by userId"
                            Dim temp_checkDateALL As DataTable = AccessHandle.GetDataTable(strSelectALLDate)
                            Dim temp_checkUserIdAll As DataTable = AccessHandle.GetDataTable(strSelectAllUserID)
                            If Not temp_checkDateALL Is Nothing Then
                                For i As Integer = 0 To temp_checkDateALL.Rows.Count - 1
                                    For j As Integer = 0 To temp_checkUserIdAll.Rows.Count - 1
                                        ' One query is made for each date and user pair. A range
                                        ' with 20 dates and 30 users gives 600 punch queries.
                                        Dim strSelectCheckTempLog As String = "select * from check_templog where userId=" & Convert.ToInt32(temp_checkUserIdAll.Rows(j)("userId").ToString()) & " and date=#" & temp_checkDateALL.Rows(i)("date").ToString().Substring(0, temp_checkDateALL.Rows(i)("date").ToString().IndexOf(" ")) & "# order by time"
                                        Dim temp_checkTempLog As DataTable = AccessHandle.GetDataTable(strSelectCheckTempLog)
                                        Dim itemState_BZ As String = ""
                                        Dim temp_arraySaveLogs As New ArrayList
                                        If Not temp_checkTempLog Is Nothing Then
                                            ' The summary row's fields are copied from the first
                                            ' punch only. Later punches of the day contribute just
                                            ' their times and states.
                                            Dim upUserId As Integer = Convert.ToInt32(temp_checkTempLog.Rows(0)("userId"))
                                            Dim upUserName As String = temp_checkTempLog.Rows(0)("userName").ToString()
                                            Dim upverifyMode As String = temp_checkTempLog.Rows(0)("verifyMode").ToString()
                                            ' upcheckTime holds the day at midnight. Together with
                                            ' the user id, it is the key for the delete, insert
                                            ' and update of this day's summary.
                                            Dim upcheckTime As Date = Convert.ToDateTime(temp_checkTempLog.Rows(0)("date")).Date

                                            '删除已有的本日的有重复指纹的记录（由用户ID及日期确定）
                                            '总共有的字段为："[userID],[userName],[checkType],[oneTime],[twoTime],[threeTime],[fourTime],[fiveTime],[sixTime],[state],[checkTime]"
                                            '                     @1         @2       @3          @4        @5         @6          @7        @8        @9        @10       @11
                                            Dim strDeleteExistedItem As String = "delete from check_log where userID=" & upUserId & " and checkTime=#" & upcheckTime & "#"
                                            ' Clears any earlier summary for this user and day
                                            ' before the new base row is inserted.
                                            AccessHandle.ExeTSql(strDeleteExistedItem, Nothing)

                                            '先插入一条本日基础记录，仅有用户ID、用户姓名、出席时间、出席日期
                                            Dim strInsertLog As String = "insert into check_log([userID],[userName],[checkType],[oneTime],[twoTime],[threeTime],[fourTime],[fiveTime],[sixTime],[state],[checkTime]) values(" & upUserId & ",'" & upUserName.Replace("'", "''") & "','" & upverifyMode & "',null,null,null,null,null,null,null,#" & upcheckTime & "#)"
                                            ' On failure the status labels return to ready and the
                                            ' zero total before leaving, and the Finally then
                                            ' closes the device session.
                                            If AccessHandle.ExeTSql(strInsertLog, Nothing) = False Then
                                                MessageBox.Show("添加记录失败！")
                                                tssl_MoneryTotal.Text = "0000"
                                                tssl_info.Text = "就绪"
                                                StatusStrip1.Refresh()
                                                Exit Sub
                                            End If

                                            ' Once H_IsInit is True, the settings already loaded
                                            ' are reused for every pair in both transport paths.
                                            If HelperClass.H_IsInit = False Then
                                                HelperClass.InitBZ()
                                            End If
                                            '获取上午上班时间，下午下班时间，公休日以及考勤规则中旷工的准确定义，并以此更新状态
                                            '正常应该打卡的时间范围（这样可以决定上午班上了多久，下午班上了多久，中间休息多久等。。。）
                                            Dim BZ_background_startWorkTime As Date
                                            ' k = 0 sets the reference time. Every later k is
                                            ' compared with the most recently kept punch, not with
                                            ' the row just before it.
                                            For k As Integer = 0 To temp_checkTempLog.Rows.Count - 1
                                                If k = 0 Then  '第一个打卡记录
                                                    BZ_background_startWorkTime = Convert.ToDateTime(temp_checkTempLog.Rows(k)("time"))
                                                    Dim tempState As String = ""
                                                    ' Each kept punch is judged once through
                                                    ' GetTimeScopeNameByTime. Dropped punches are never
                                                    ' judged, so a double punch inside the gap cannot
                                                    ' add a second tag.
                                                    HelperClass.GetTimeScopeNameByTime(BZ_background_startWorkTime, tempState, upcheckTime.Date, upUserId)
                                                    If Not String.IsNullOrEmpty(tempState) Then
                                                        itemState_BZ = itemState_BZ & "+" & tempState
                                                    End If
                                                    ' The kept time is stored as text, not as a Date. It
                                                    ' is parsed again only in the one-punch case and
                                                    ' otherwise goes straight into the Update text.
                                                    temp_arraySaveLogs.Add(BZ_background_startWorkTime.ToString().Substring(BZ_background_startWorkTime.ToString().IndexOf(" ") + 1))
                                                Else
                                                    ' With BZ_scope_time 10, punches at 12:00, 12:08 and
                                                    ' 12:15 keep 12:00 and 12:15, since 12:08 is 8
                                                    ' minutes after 12:00 and 12:15 is 15 minutes after
                                                    ' it.
                                                    Dim check_itemTime As Date = Convert.ToDateTime(temp_checkTempLog.Rows(k)("time"))
                                                    '判断时间段的的最短时间为 HelperClass.BZ_scope_time 分钟，如果大于分钟数则计其为一个有效的打卡记录
                                                    '参数是BZ_background_startWorkTime    check_itemTime
                                                    If ((check_itemTime.Subtract(check_itemTime.Date)) - ((BZ_background_startWorkTime.Subtract(BZ_background_startWorkTime.Date)))).TotalMinutes > HelperClass.BZ_scope_time Then
                                                        '将要被插入的打卡记录，必须是最后一次的不同时获取的
                                                        '另外还有检验时间设置并给状态赋值的

                                                        Dim tempState As String = ""
                                                        HelperClass.GetTimeScopeNameByTime(check_itemTime, tempState, upcheckTime.Date, upUserId)
                                                        If Not String.IsNullOrEmpty(tempState) Then
                                                            itemState_BZ = itemState_BZ & "+" & tempState
                                                        End If
                                                        temp_arraySaveLogs.Add(check_itemTime.ToString().Substring(check_itemTime.ToString().IndexOf(" ") + 1))
                                                        ' Moving the reference only here means every gap is
                                                        ' measured from the last kept punch, never from a
                                                        ' dropped one.
                                                        BZ_background_startWorkTime = check_itemTime

                                                    End If

                                                End If
                                            Next

                                            ' This count decides below whether a lone punch may
                                            ' replace the state text.
                                            Dim noWorkCount As Integer = HelperClass.GetStrNumber(itemState_BZ, "旷工")
                                            Dim strUpdateLogTime As String = ""
                                            ' No Case covers zero punches, because the first row
                                            ' of the day is always kept.
                                            Select Case temp_arraySaveLogs.Count()
                                                Case 1
                                                    If HelperClass.BZ_count = 2 Then '上下午 ,记过原型
                                                        ' Parsing a text that holds only a time gives
                                                        ' today's date with that time. Only the time of day
                                                        ' is used in the comparison below, so that date does
                                                        ' not matter.
                                                        Dim monringTime As Date = Convert.ToDateTime(temp_arraySaveLogs(0))
                                                        ' A punch exactly midway, for example 12:45 with
                                                        ' start 08:00 and off-duty 17:30 (285 minutes each
                                                        ' way), fails the strict less-than and is treated as
                                                        ' an afternoon punch.
                                                        If (((monringTime.Subtract(monringTime.Date)) - ((HelperClass.BZ_monringStartWorkTime.Subtract(HelperClass.BZ_monringStartWorkTime.Date)))).TotalMinutes < (((HelperClass.BZ_afternoonOffdutyTime.Subtract(HelperClass.BZ_afternoonOffdutyTime.Date)) - ((monringTime.Subtract(monringTime.Date)))).TotalMinutes)) Then
                                                            If noWorkCount = 0 Then
                                                                itemState_BZ = HelperClass.BZ_noOffdutyLog
                                                            End If
                                                        Else
                                                            '是下午打卡记录
                                                            If noWorkCount = 0 Then
                                                                itemState_BZ = HelperClass.BZ_noWorkLog
                                                            End If

                                                        End If

                                                    Else
                                                        '无需更新状态
                                                    End If
                                                    ' For one punch only oneTime is set, and twoTime to
                                                    ' sixTime stay empty from the insert. The state
                                                    ' written may be the replaced lone-punch state.
                                                    strUpdateLogTime = "update check_log set oneTime=#" & temp_arraySaveLogs(0) & "#,state='" & itemState_BZ & "' where userId=" & upUserId & " and checkTime=#" & upcheckTime.Date & "#"
                                                Case 2
                                                    strUpdateLogTime = "update check_log set oneTime=#" & temp_arraySaveLogs(0) & "#,twoTime=#" & temp_arraySaveLogs(1) & "#,state='" & itemState_BZ & "' where userId=" & upUserId & " and checkTime=#" & upcheckTime.Date & "#"
                                                Case 3
                                                    strUpdateLogTime = "update check_log set oneTime=#" & temp_arraySaveLogs(0) & "#,twoTime=#" & temp_arraySaveLogs(1) & "#,threeTime=#" & temp_arraySaveLogs(2) & "#,state='" & itemState_BZ & "' where userId=" & upUserId & " and checkTime=#" & upcheckTime.Date & "#"
                                                Case 4
                                                    strUpdateLogTime = "update check_log set oneTime=#" & temp_arraySaveLogs(0) & "#,twoTime=#" & temp_arraySaveLogs(1) & "#,threeTime=#" & temp_arraySaveLogs(2) & "#,fourTime=#" & temp_arraySaveLogs(3) & "#,state='" & itemState_BZ & "' where userId=" & upUserId & " and checkTime=#" & upcheckTime.Date & "#"
                                                Case 5
                                                    strUpdateLogTime = "update check_log set oneTime=#" & temp_arraySaveLogs(0) & "#,twoTime=#" & temp_arraySaveLogs(1) & "#,threeTime=#" & temp_arraySaveLogs(2) & "#,fourTime=#" & temp_arraySaveLogs(3) & "#,fiveTime=#" & temp_arraySaveLogs(4) & "#,state='" & itemState_BZ & "' where userId=" & upUserId & " and checkTime=#" & upcheckTime.Date & "#"
                                                Case 6
                                                    strUpdateLogTime = "update check_log set oneTime=#" & temp_arraySaveLogs(0) & "#,twoTime=#" & temp_arraySaveLogs(1) & "#,threeTime=#" & temp_arraySaveLogs(2) & "#,fourTime=#" & temp_arraySaveLogs(3) & "#,fiveTime=#" & temp_arraySaveLogs(4) & "#,sixTime=#" & temp_arraySaveLogs(5) & "#,state='" & itemState_BZ & "' where userId=" & upUserId & " and checkTime=#" & upcheckTime.Date & "#"
                                            End Select

                                            ' As on the serial path, an empty Update text does not
                                            ' stop the run. A failed non-empty update resets the
                                            ' labels and leaves through Finally.
                                            If AccessHandle.ExeTSql(strUpdateLogTime, Nothing) = False And Not String.IsNullOrEmpty(strUpdateLogTime) Then
                                                MessageBox.Show("更新记录失败！")
                                                tssl_MoneryTotal.Text = "0000"
                                                tssl_info.Text = "就绪"
                                                StatusStrip1.Refresh()
                                                Exit Sub
                                            End If

                                        End If

                                    Next
                                Next
                                Dim check_tempStartTime As String
                                Dim strselectByNameChecklog As String
                                ' The same user filter as on the serial path: the all-users entry,
                                ' or an unticked box, lists every stored row in the range.
                                If chbox_Name.Checked = True And Not (cbo_Names.Text.Trim = "全部用户") Then
                                    check_tempStartTime = "select * from check_log where userName='" & cbo_Names.Text.Trim.Replace("'", "''") & "'"
                                    strselectByNameChecklog = check_tempStartTime & " and checkTime between #" & beginDate.Date & "# and #" & enddDate.Date & "# order by checkTime"
                                Else
                                    check_tempStartTime = "select * from check_log"
                                    strselectByNameChecklog = check_tempStartTime & " where checkTime between #" & beginDate.Date & "# and #" & enddDate.Date & "# order by checkTime"
                                End If
                                ' This read covers the whole range in check_log, not only the
                                ' pairs just summarized.
                                Dim temp_dt As DataTable = AccessHandle.GetDataTable(strselectByNameChecklog)
                                lstView_Info.Items.Clear()
                                ToolStripProgressBar1.Visible = True
                                ' Setting Maximum to the row count makes each row one step. With
                                ' zero rows the bar shows empty and the loop below does not run.
                                ToolStripProgressBar1.Maximum = temp_dt.Rows.Count
                                StatusStrip1.Refresh()
                                For i As Integer = 0 To temp_dt.Rows.Count - 1
                                    Dim state_zt As Integer = -1
                                    Dim state_ct As Integer = -1
                                    Dim state_kg As Integer = -1
                                    '首先判断种类是否符合条件
                                    Dim stateValue As String = temp_dt.Rows(i)("state").ToString()
                                    ' The three counts are taken once per row and reused by
                                    ' whichever filter branch runs, for both the match test and
                                    ' the charge.
                                    state_zt = HelperClass.GetStrNumber(stateValue, "早退")
                                    state_ct = HelperClass.GetStrNumber(stateValue, "迟到")
                                    state_kg = HelperClass.GetStrNumber(stateValue, "旷工")

                                    ' The filter text is compared exactly after trimming, so a
                                    ' state choice that matches none of the four texts falls
                                    ' through to the final Else and lists every row.
                                    If cbo_CheckStats.Text.Trim = "正常考勤" And chbox_checkStats.Checked = True Then
                                        If state_zt = 0 And state_ct = 0 And state_kg = 0 Then
                                            ' The first column is the user id text. Its name cell
                                            ' falls back to an empty string when userName is
                                            ' DBNull.
                                            Dim lvi As New ListViewItem(temp_dt.Rows(i)("userID").ToString())
                                            If Not temp_dt.Rows(i)("userName") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("userName").ToString())
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            lvi.SubItems.Add(temp_dt.Rows(i)("checkType").ToString())
                                            If Not temp_dt.Rows(i)("oneTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("oneTime").ToString().Substring(temp_dt.Rows(i)("oneTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("twoTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("twoTime").ToString().Substring(temp_dt.Rows(i)("twoTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("threeTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("threeTime").ToString().Substring(temp_dt.Rows(i)("threeTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("fourTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("fourTime").ToString().Substring(temp_dt.Rows(i)("fourTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("fiveTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("fiveTime").ToString().Substring(temp_dt.Rows(i)("fiveTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("sixTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("sixTime").ToString().Substring(temp_dt.Rows(i)("sixTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            lvi.SubItems.Add("正常考勤")
                                            lvi.SubItems.Add(temp_dt.Rows(i)("checkTime").ToString().Substring(0, temp_dt.Rows(i)("checkTime").ToString().IndexOf(" ")))
                                            ' Normal rows carry a fixed 0.00 deduction, so adding
                                            ' 0.0 to total_monery leaves the total unchanged.
                                            lvi.SubItems.Add("0.00")
                                            total_monery = total_monery + (0.0)
                                            lstView_Info.Items.Add(lvi)
                                            lstView_Info.Refresh()

                                        End If

                                    ElseIf cbo_CheckStats.Text.Trim = "迟到" And chbox_checkStats.Checked = True Then

                                        ' Requires a late tag and no absence tag. A row with late
                                        ' and early tags but no absence still qualifies, but only
                                        ' the late charge is used here.
                                        If state_ct <> 0 And state_kg = 0 Then
                                            Dim lvi As New ListViewItem(temp_dt.Rows(i)("userID").ToString())
                                            If Not temp_dt.Rows(i)("userName") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("userName").ToString())
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            lvi.SubItems.Add(temp_dt.Rows(i)("checkType").ToString())
                                            If Not temp_dt.Rows(i)("oneTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("oneTime").ToString().Substring(temp_dt.Rows(i)("oneTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("twoTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("twoTime").ToString().Substring(temp_dt.Rows(i)("twoTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("threeTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("threeTime").ToString().Substring(temp_dt.Rows(i)("threeTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("fourTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("fourTime").ToString().Substring(temp_dt.Rows(i)("fourTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("fiveTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("fiveTime").ToString().Substring(temp_dt.Rows(i)("fiveTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("sixTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("sixTime").ToString().Substring(temp_dt.Rows(i)("sixTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            lvi.SubItems.Add("迟到")
                                            lvi.SubItems.Add(temp_dt.Rows(i)("checkTime").ToString().Substring(0, temp_dt.Rows(i)("checkTime").ToString().IndexOf(" ")))
                                            ' Three late tags with BZ_belateMonery 5 give 15 for
                                            ' the row and add 15 to total_monery.
                                            lvi.SubItems.Add((state_ct * HelperClass.BZ_belateMonery).ToString())
                                            total_monery = total_monery + (state_ct * HelperClass.BZ_belateMonery)
                                            lstView_Info.Items.Add(lvi)
                                            lstView_Info.Refresh()

                                        End If

                                    ElseIf cbo_CheckStats.Text.Trim = "早退" And chbox_checkStats.Checked = True Then
                                        ' Requires an early tag and no absence tag, the same rule
                                        ' as on the serial path.
                                        If state_zt <> 0 And state_kg = 0 Then
                                            Dim lvi As New ListViewItem(temp_dt.Rows(i)("userID").ToString())
                                            If Not temp_dt.Rows(i)("userName") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("userName").ToString())
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            lvi.SubItems.Add(temp_dt.Rows(i)("checkType").ToString())
                                            If Not temp_dt.Rows(i)("oneTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("oneTime").ToString().Substring(temp_dt.Rows(i)("oneTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("twoTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("twoTime").ToString().Substring(temp_dt.Rows(i)("twoTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("threeTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("threeTime").ToString().Substring(temp_dt.Rows(i)("threeTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("fourTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("fourTime").ToString().Substring(temp_dt.Rows(i)("fourTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("fiveTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("fiveTime").ToString().Substring(temp_dt.Rows(i)("fiveTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("sixTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("sixTime").ToString().Substring(temp_dt.Rows(i)("sixTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            lvi.SubItems.Add("早退")
                                            lvi.SubItems.Add(temp_dt.Rows(i)("checkTime").ToString().Substring(0, temp_dt.Rows(i)("checkTime").ToString().IndexOf(" ")))
                                            ' The charge is the early-tag count times
                                            ' BZ_earlyMonery. Any late tags on the same row are
                                            ' not charged under this filter.
                                            lvi.SubItems.Add((state_zt * HelperClass.BZ_earlyMonery).ToString())
                                            total_monery = total_monery + (state_zt * HelperClass.BZ_earlyMonery)
                                            lstView_Info.Items.Add(lvi)
                                            lstView_Info.Refresh()
                                        End If
                                    ElseIf cbo_CheckStats.Text.Trim = "旷工" And chbox_checkStats.Checked = True Then
                                        ' Selects rows with at least one absence tag. Their late
                                        ' and early tags are ignored for both label and charge.
                                        If state_kg <> 0 Then
                                            Dim lvi As New ListViewItem(temp_dt.Rows(i)("userID").ToString())
                                            If Not temp_dt.Rows(i)("userName") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("userName").ToString())
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            lvi.SubItems.Add(temp_dt.Rows(i)("checkType").ToString())
                                            If Not temp_dt.Rows(i)("oneTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("oneTime").ToString().Substring(temp_dt.Rows(i)("oneTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("twoTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("twoTime").ToString().Substring(temp_dt.Rows(i)("twoTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("threeTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("threeTime").ToString().Substring(temp_dt.Rows(i)("threeTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("fourTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("fourTime").ToString().Substring(temp_dt.Rows(i)("fourTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("fiveTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("fiveTime").ToString().Substring(temp_dt.Rows(i)("fiveTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            If Not temp_dt.Rows(i)("sixTime") Is DBNull.Value Then
                                                lvi.SubItems.Add(temp_dt.Rows(i)("sixTime").ToString().Substring(temp_dt.Rows(i)("sixTime").ToString().IndexOf(" ") + 1))
                                            Else
                                                lvi.SubItems.Add("")
                                            End If
                                            lvi.SubItems.Add("旷工")
                                            lvi.SubItems.Add(temp_dt.Rows(i)("checkTime").ToString().Substring(0, temp_dt.Rows(i)("checkTime").ToString().IndexOf(" ")))
                                            ' A flat BZ_noWorkMonery per listed row, so two
                                            ' absence days for one user add twice the rate to the
                                            ' total.
                                            lvi.SubItems.Add((1 * HelperClass.BZ_noWorkMonery).ToString())
                                            total_monery = total_monery + (1 * HelperClass.BZ_noWorkMonery)
                                            lstView_Info.Items.Add(lvi)
                                            lstView_Info.Refresh()
                                        End If

                                    Else
                                        ' Unfiltered listing: every row read is added, with its
                                        ' label and charge worked out below.
                                        Dim lvi As New ListViewItem(temp_dt.Rows(i)("userID").ToString())
                                        If Not temp_dt.Rows(i)("userName") Is DBNull.Value Then
                                            lvi.SubItems.Add(temp_dt.Rows(i)("userName").ToString())
                                        Else
                                            lvi.SubItems.Add("")
                                        End If
                                        lvi.SubItems.Add(temp_dt.Rows(i)("checkType").ToString())
                                        If Not temp_dt.Rows(i)("oneTime") Is DBNull.Value Then
                                            lvi.SubItems.Add(temp_dt.Rows(i)("oneTime").ToString().Substring(temp_dt.Rows(i)("oneTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            lvi.SubItems.Add("")
                                        End If
                                        If Not temp_dt.Rows(i)("twoTime") Is DBNull.Value Then
                                            lvi.SubItems.Add(temp_dt.Rows(i)("twoTime").ToString().Substring(temp_dt.Rows(i)("twoTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            lvi.SubItems.Add("")
                                        End If
                                        If Not temp_dt.Rows(i)("threeTime") Is DBNull.Value Then
                                            lvi.SubItems.Add(temp_dt.Rows(i)("threeTime").ToString().Substring(temp_dt.Rows(i)("threeTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            lvi.SubItems.Add("")
                                        End If
                                        If Not temp_dt.Rows(i)("fourTime") Is DBNull.Value Then
                                            lvi.SubItems.Add(temp_dt.Rows(i)("fourTime").ToString().Substring(temp_dt.Rows(i)("fourTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            lvi.SubItems.Add("")
                                        End If
                                        If Not temp_dt.Rows(i)("fiveTime") Is DBNull.Value Then
                                            lvi.SubItems.Add(temp_dt.Rows(i)("fiveTime").ToString().Substring(temp_dt.Rows(i)("fiveTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            lvi.SubItems.Add("")
                                        End If
                                        If Not temp_dt.Rows(i)("sixTime") Is DBNull.Value Then
                                            lvi.SubItems.Add(temp_dt.Rows(i)("sixTime").ToString().Substring(temp_dt.Rows(i)("sixTime").ToString().IndexOf(" ") + 1))
                                        Else
                                            lvi.SubItems.Add("")
                                        End If
                                        ' A DBNull state shows an empty label. Its tag counts are
                                        ' then zero, so the charge below is zero too.
                                        If Not temp_dt.Rows(i)("state") Is DBNull.Value Then
                                            If state_kg <> 0 Then
                                                lvi.SubItems.Add("旷工")
                                            Else
                                                lvi.SubItems.Add(temp_dt.Rows(i)("state").ToString())
                                            End If
                                        Else
                                            lvi.SubItems.Add("")
                                        End If
                                        lvi.SubItems.Add(temp_dt.Rows(i)("checkTime").ToString().Substring(0, temp_dt.Rows(i)("checkTime").ToString().IndexOf(" ")))
                                        ' Absence wins: with any absence tag only the absence rate
                                        ' is charged for this row.
                                        If state_kg <> 0 Then
                                            lvi.SubItems.Add((1 * HelperClass.BZ_noWorkMonery).ToString())
                                            total_monery = total_monery + (1 * HelperClass.BZ_noWorkMonery)
                                        Else
                                            ' Two late tags at 10 and no early tags give 20. One
                                            ' of each at 10 and 15 gives 25.
                                            lvi.SubItems.Add((state_ct * HelperClass.BZ_belateMonery + state_zt * HelperClass.BZ_earlyMonery).ToString())
                                            total_monery = total_monery + (state_ct * HelperClass.BZ_belateMonery + state_zt * HelperClass.BZ_earlyMonery)
                                        End If

                                        lstView_Info.Items.Add(lvi)
                                        lstView_Info.Refresh()

                                    End If
                                    '添加每一项目后，进度条行进一步
                                    ToolStripProgressBar1.Value = i + 1
                                    ' Repaints the status strip after each row so the bar's
                                    ' progress stays visible during a long listing.
                                    StatusStrip1.Refresh()
                                Next
                                ' The done text is shown before the final ready text replaces it
                                ' at the end of the method.
                                tssl_info.Text = "完成"
                                StatusStrip1.Refresh()
                            Else
                                ' Shown when the distinct-date query returns Nothing. The total
                                ' label is reset, and after the outer If it is overwritten with
                                ' the zero total.
                                MessageBox.Show("没有找到你要的记录！")
                                tssl_MoneryTotal.Text = "0000"
                                tssl_info.Text = "就绪"
                                StatusStrip1.Refresh()
                            End If
                            ' Closes the USB session after the listing, and the Finally closes it
                            ' again.
                            frmMain2.CtrlBioComm.Disconnect()

                        Else
                            ' Stops when the clock's log cannot be loaded into the PC buffer. The
                            ' labels return to ready and the zero total.
                            MessageBox.Show("读取所有记录到PC缓存失败！")
                            tssl_MoneryTotal.Text = "0000"
                            tssl_info.Text = "就绪"
                            StatusStrip1.Refresh()
                            Exit Sub
                        End If
                    Else
                        ' A failed USB connect leaves the status text unchanged, as on the serial
                        ' path.
                        MessageBox.Show("联机失败！")
                        Exit Sub
                    End If
                End If
            Else
                ' Reached when mypz.Find returns no rows, which means no connection record exists.
                ' The message asks the user to save the connection settings under attendance
                ' management first.
                MessageBox.Show("请先在'考勤管理'中保存连接配置！")
                Exit Sub
            End If
            ' Reached after a full run and also after the no-records message. Early exits with
            ' Exit Sub skip these final updates.
            ToolStripProgressBar1.Visible = False
            ' Shows the summed deduction of the listed rows in the status bar. After the
            ' no-records message the sum is 0, so the label shows a total of 0.
            tssl_MoneryTotal.Text = "总扣款金额为：" & total_monery.ToString() & " 元(￥)"
            tssl_info.Text = "就绪"
            StatusStrip1.Refresh()

        Catch ex As Exception
            ' Any exception from the read, summary or listing phases ends here. Rows already
            ' written to check_tempLog and check_log stay as they are.
            MessageBox.Show(ex.Message, "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            tssl_MoneryTotal.Text = "0000"
            tssl_info.Text = "就绪"
            StatusStrip1.Refresh()
        Finally
            ' Runs on every exit from this Try, including the Exit Sub paths and the exception
            ' path, so the device session is closed even when a Disconnect already ran above.
            frmMain2.CtrlBioComm.Disconnect()
        End Try
    End Sub
End Class
