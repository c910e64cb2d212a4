' Loads attendance rules from the database into shared fields, then classifies each clock punch
' against those rules; it also exports a ListView to an Excel workbook and counts substring
' occurrences. InitBZ must run before GetTimeScopeNameByTime, because the classifier reads only
' the shared BZ_ fields and never queries the rule tables itself. GetTimeScopeNameByTime first
' matches the punch's time of day against the windows configured for the daily punch count (2, 4
' or 6). When no window matches, it reads the user's earlier punches from check_templog and lets
' GetCountByTable decide which slot this punch fills. Each slot gives a label as the return value
' and a lateness or early-leave verdict through the ByRef remark.
Imports Microsoft.Office.Interop
Public Class HelperClass
    ''' <summary>
    ''' Becomes True only when InitBZ reaches its last line. An exception while loading any rule
    ''' table leaves it False.
    ''' </summary>
    Friend Shared H_IsInit As Boolean = False
    ''' <summary>
    ''' Daily punch count, read from checkCount. GetTimeScopeNameByTime branches on 2, 4 or 6. Any
    ''' other value skips all classification, and the method returns the default label with an empty
    ''' remark.
    ''' </summary>
    Friend Shared BZ_count As Integer
    ''' <summary>
    ''' Scheduled start and off-duty times for each shift. Only their time-of-day part is used,
    ''' because every comparison subtracts the value's own Date first.
    ''' </summary>
    Friend Shared BZ_monringStartWorkTime, BZ_middayOffdutyTime, BZ_afternoonStartWorkTime, BZ_afternoonOffdutyTime, BZ_eveningStartWorkTime, BZ_eveningOffdutyTime As Date
    ''' <summary>
    ''' Minutes that must separate two punches before GetCountByTable counts them as distinct. It is
    ''' filled from check_baseSet.baseCountTime.
    ''' </summary>
    Friend Shared BZ_scope_time As Integer
    ''' <summary>
    ''' Tolerances in minutes. A check-in later than BZ_belateTime, or a check-out earlier than
    ''' BZ_earlyTime, is no longer marked normal.
    ''' </summary>
    Friend Shared BZ_belateTime, BZ_earlyTime As Integer
    Friend Shared BZ_noWorkLog As String
    Friend Shared BZ_noOffdutyLog As String

    ''' <summary>
    ''' Second, larger threshold for lateness. Past it the remark becomes 旷工 instead of 迟到, so it
    ''' should be at least BZ_belateTime for the 迟到 band to exist.
    ''' </summary>
    Friend Shared BZ_belateByNeglectWorkTime As Integer
    ''' <summary>
    ''' Same role as BZ_belateByNeglectWorkTime, but for early leaving: beyond it the remark is 旷工
    ''' rather than 早退.
    ''' </summary>
    Friend Shared BZ_earlyByNeglectWorkTime As Integer
    ''' <summary>
    ''' Loaded from check_calc together with the other thresholds. The classifier in this class does
    ''' not read it.
    ''' </summary>
    Friend Shared BZ_offdutyByPushWorkTime As Integer
    ''' <summary>
    ''' Inclusive time-of-day windows, in pairs of start and end, that recognise a punch as a
    ''' particular shift check-in or check-out. When windows overlap, the first window tested in
    ''' GetTimeScopeNameByTime wins.
    ''' </summary>
    Friend Shared BZ_mStartTime, BZ_mEndTime, BZ_mdOffStartTime, BZ_mdOffEndTime, BZ_afStartTime, BZ_afEndTime, BZ_afOffStartTime, BZ_afOffEndTime, BZ_evenStartTime, BZ_evenEndTime, BZ_evenOffStartTime, BZ_evenOffEndTime As Date
    ''' <summary>
    ''' Monetary amounts from the first row of check_calcMonery. They are only loaded here.
    ''' </summary>
    Friend Shared BZ_belateMonery, BZ_earlyMonery, BZ_noWorkMonery As Double
    ''' <summary>
    ''' Fills every shared rule field from the first row of each rules table. Each table holds a
    ''' single configuration row; any further rows are ignored.
    ''' </summary>
    Friend Shared Sub InitBZ()
        Dim bzsql, tsSql, sql, cmsql1, cm1 As String
        cm1 = "select * from check_classManger" '取排班表中的值
        Dim cmdt1 As DataTable = AccessHandle.GetDataTable(cm1)
        cmsql1 = "select * from check_calc" '取标准表中的值
        Dim cmdt As DataTable = AccessHandle.GetDataTable(cmsql1)
        tsSql = "select * from check_timeScope"
        Dim ts As DataTable = AccessHandle.GetDataTable(tsSql)
        sql = "select * from check_calcMonery"
        Dim dt As DataTable = AccessHandle.GetDataTable(sql)
        ' The money row is read without a Nothing check, unlike the check_calc and
        ' check_classManger tables below.
        BZ_belateMonery = Convert.ToDouble(dt.Rows(0).Item("belateMonery"))
        BZ_earlyMonery = Convert.ToDouble(dt.Rows(0).Item("earlyMonery"))
        BZ_noWorkMonery = Convert.ToDouble(dt.Rows(0).Item("noWorkMonery"))
        ' The scalar from check_baseSet becomes BZ_scope_time. Convert.ToInt32 turns a Nothing
        ' result into 0, so every later punch counts as a new one.
        bzsql = "select baseCountTime from check_baseSet"
        '取断时间
        BZ_scope_time = Convert.ToInt32(AccessHandle.GetObject(bzsql, Nothing))
        ' The check_calc thresholds are only read when the query returned a table. Otherwise the
        ' fields keep their previous values, or 0 on the first call.
        If Not cmdt Is Nothing Then
            BZ_belateTime = Convert.ToInt32(cmdt.Rows(0).Item("belateTime"))
            BZ_earlyTime = Convert.ToInt32(cmdt.Rows(0).Item("earlyTime"))
            BZ_noWorkLog = cmdt.Rows(0).Item("noWorkLog").ToString
            BZ_noOffdutyLog = cmdt.Rows(0).Item("noOffdutyLog").ToString

            BZ_belateByNeglectWorkTime = Convert.ToInt32(cmdt.Rows(0).Item("belateByNeglectWorkTime"))
            BZ_earlyByNeglectWorkTime = Convert.ToInt32(cmdt.Rows(0).Item("earlyByNeglectWorkTime"))
            BZ_offdutyByPushWorkTime = Convert.ToInt32(cmdt.Rows(0).Item("offdutyByPushWorkTime"))

        End If
        ' checkCount is read unconditionally. Each shift time is read only if its column is
        ' non-null, so a two-punch schedule may leave the midday and evening times NULL.
        If Not cmdt1 Is Nothing Then
            BZ_count = Convert.ToInt32(cmdt1.Rows(0).Item("checkCount"))
            ' A NULL column leaves the field untouched. On first load that is Date's default
            ' value, whose time of day is midnight.
            If Not cmdt1.Rows(0)("monringStartWorkTime") Is DBNull.Value Then
                BZ_monringStartWorkTime = Convert.ToDateTime(cmdt1.Rows(0).Item("monringStartWorkTime"))
            End If
            If Not cmdt1.Rows(0)("middayOffdutyTime") Is DBNull.Value Then
                BZ_middayOffdutyTime = Convert.ToDateTime(cmdt1.Rows(0).Item("middayOffdutyTime"))
            End If
            If Not cmdt1.Rows(0)("afternoonStartWorkTime") Is DBNull.Value Then
                BZ_afternoonStartWorkTime = Convert.ToDateTime(cmdt1.Rows(0).Item("afternoonStartWorkTime"))
            End If
            If Not cmdt1.Rows(0)("afternoonOffdutyTime") Is DBNull.Value Then
                BZ_afternoonOffdutyTime = Convert.ToDateTime(cmdt1.Rows(0).Item("afternoonOffdutyTime"))
            End If
            If Not cmdt1.Rows(0)("eveningStartWorkTime") Is DBNull.Value Then
                BZ_eveningStartWorkTime = Convert.ToDateTime(cmdt1.Rows(0).Item("eveningStartWorkTime"))
            End If
            If Not cmdt1.Rows(0)("eveningOffdutyTime") Is DBNull.Value Then
                BZ_eveningOffdutyTime = Convert.ToDateTime(cmdt1.Rows(0).Item("eveningOffdutyTime"))
            End If
        End If
        ' The window bounds follow the same NULL rule. An unset window collapses to midnight to
        ' midnight, so it matches only a punch at exactly 00:00.
        If Not ts Is Nothing Then
            If Not ts.Rows(0)("mStartTime") Is DBNull.Value Then
                BZ_mStartTime = Convert.ToDateTime(ts.Rows(0)("mStartTime"))
            End If
            If Not ts.Rows(0)("mEndTime") Is DBNull.Value Then
                BZ_mEndTime = Convert.ToDateTime(ts.Rows(0)("mEndTime"))
            End If
            If Not ts.Rows(0)("mdOffStartTime") Is DBNull.Value Then
                BZ_mdOffStartTime = Convert.ToDateTime(ts.Rows(0)("mdOffStartTime"))
            End If
            If Not ts.Rows(0)("mdOffEndTime") Is DBNull.Value Then
                BZ_mdOffEndTime = Convert.ToDateTime(ts.Rows(0)("mdOffEndTime"))
            End If
            If Not ts.Rows(0)("afStartTime") Is DBNull.Value Then
                BZ_afStartTime = Convert.ToDateTime(ts.Rows(0)("afStartTime"))
            End If
            If Not ts.Rows(0)("afEndTime") Is DBNull.Value Then
                BZ_afEndTime = Convert.ToDateTime(ts.Rows(0)("afEndTime"))
            End If
            If Not ts.Rows(0)("afOffStartTime") Is DBNull.Value Then
                BZ_afOffStartTime = Convert.ToDateTime(ts.Rows(0)("afOffStartTime"))
            End If
            If Not ts.Rows(0)("afOffEndTime") Is DBNull.Value Then
                BZ_afOffEndTime = Convert.ToDateTime(ts.Rows(0)("afOffEndTime"))
            End If
            If Not ts.Rows(0)("evenStartTime") Is DBNull.Value Then
                BZ_evenStartTime = Convert.ToDateTime(ts.Rows(0)("evenStartTime"))
            End If
            If Not ts.Rows(0)("evenEndTime") Is DBNull.Value Then
                BZ_evenEndTime = Convert.ToDateTime(ts.Rows(0)("evenEndTime"))
            End If
            If Not ts.Rows(0)("evenOffStartTime") Is DBNull.Value Then
                BZ_evenOffStartTime = Convert.ToDateTime(ts.Rows(0)("evenOffStartTime"))
            End If
            If Not ts.Rows(0)("evenOffEndTime") Is DBNull.Value Then
                BZ_evenOffEndTime = Convert.ToDateTime(ts.Rows(0)("evenOffEndTime"))
            End If
        End If
        ' Set last, so True means every query above completed without an exception.
        H_IsInit = True


    End Sub
    ''' <summary>
    ''' Classifies one punch. time supplies the time of day; dwdate and userId scope the lookup of
    ''' earlier punches. The return value is the slot label, and remark receives 正常, 迟到, 早退, 旷工 or
    ''' an empty string.
    ''' </summary>
    Public Shared Function GetTimeScopeNameByTime(ByVal time As Date, ByRef remark As String, ByVal dwdate As Date, ByVal userId As Integer) As String
        ' remark is cleared first, so a caller reusing a variable never sees a verdict from an
        ' earlier punch when no case below assigns one.
        remark = ""

        Dim monerySql As String
        ' Default label, returned unchanged when BZ_count is not 2, 4 or 6.
        Dim tName As String = "上班签到"
        Dim mdt As DataTable
        ' Two punches a day: a morning check-in and an afternoon check-out. Only those two windows
        ' are tested.
        If BZ_count = 2 Then
            ' Both sides are converted to minutes since midnight, so the date parts of time and of
            ' the stored window bounds never affect the match.
            If time.Subtract(time.Date).TotalMinutes >= BZ_mStartTime.Subtract(BZ_mStartTime.Date).TotalMinutes And time.Subtract(time.Date).TotalMinutes <= BZ_mEndTime.Subtract(BZ_mEndTime.Date).TotalMinutes Then
                tName = "早上上班签到"
                Dim time1 As TimeSpan
                ' Lateness is actual minus scheduled. Example: with a start of 08:00,
                ' BZ_belateTime 5 and BZ_belateByNeglectWorkTime 30, a punch at 08:20 gives 20,
                ' which is over 5 but not over 30, so 迟到. A punch at 07:50 gives -10, so 正常.
                time1 = time.Subtract(time.Date) - BZ_monringStartWorkTime.Subtract(BZ_monringStartWorkTime.Date)
                ' Both tests are strict. Being exactly BZ_belateTime minutes late still counts as
                ' 正常.
                If time1.TotalMinutes > BZ_belateTime Then
                    If time1.TotalMinutes > BZ_belateByNeglectWorkTime Then
                        remark = "旷工"
                    Else
                        remark = "迟到"
                    End If
                Else

                    remark = "正常"
                End If

            ElseIf time.Subtract(time.Date).TotalMinutes >= BZ_afOffStartTime.Subtract(BZ_afOffStartTime.Date).TotalMinutes And time.Subtract(time.Date).TotalMinutes <= BZ_afOffEndTime.Subtract(BZ_afOffEndTime.Date).TotalMinutes Then
                tName = "下午下班签退"
                Dim time4 As TimeSpan
                ' Early leaving is scheduled minus actual. Example: off-duty at 17:30 and a punch
                ' at 17:00 gives 30; with BZ_earlyTime 10 and BZ_earlyByNeglectWorkTime 60 that is
                ' 早退. Leaving after 17:30 gives a negative value, so 正常.
                time4 = BZ_afternoonOffdutyTime.Subtract(BZ_afternoonOffdutyTime.Date) - time.Subtract(time.Date)
                If time4.TotalMinutes > BZ_earlyTime Then
                    If time4.TotalMinutes > BZ_earlyByNeglectWorkTime Then
                        remark = "旷工"
                    Else
                        remark = "早退"
                    End If
                Else

                    remark = "正常"
                End If
            Else
                ' No window matched, so the slot is inferred from how many distinct punches the
                ' user already made earlier that day.
                tName = "考勤"
                ' The time literal is the part of the culture-formatted time string after its
                ' first space, which keeps only the clock part for the comparison against
                ' check_templog.time. Only rows strictly earlier than this punch, on dwdate and
                ' for this userId, are returned.
                monerySql = "select time from check_templog where time< #" & time.ToString.Substring(time.ToString.IndexOf(" ") + 1) & "# and date=#" & dwdate.Date & "# and userId=" & userId
                mdt = AccessHandle.GetDataTable(monerySql)
                ' The clustered count of earlier punches is the zero-based index of the slot this
                ' punch fills. For example, one earlier punch means this punch is the second of
                ' the day.
                Dim timecount As Integer = GetCountByTable(mdt, BZ_scope_time)

                ' A count with no matching Case, such as 2 or more in this two-punch mode, leaves
                ' the label as 考勤 and remark empty.
                Select Case timecount
                    Case 0 '早上签到
                        Dim time1 As TimeSpan
                        time1 = time.Subtract(time.Date) - BZ_monringStartWorkTime.Subtract(BZ_monringStartWorkTime.Date)
                        If time1.TotalMinutes > BZ_belateTime Then
                            If time1.TotalMinutes > BZ_belateByNeglectWorkTime Then
                                remark = "旷工"
                            Else
                                remark = "迟到"
                            End If
                        Else

                            remark = "正常"
                        End If
                    ' With two punches a day, the second punch is judged against the afternoon
                    ' off-duty time, since no midday times apply.
                    Case 1 '下午签退
                        Dim time3 As TimeSpan
                        time3 = BZ_afternoonOffdutyTime.Subtract(BZ_afternoonOffdutyTime.Date) - time.Subtract(time.Date)
                        If time3.TotalMinutes > BZ_earlyTime Then
                            If time3.TotalMinutes > BZ_earlyByNeglectWorkTime Then
                                remark = "旷工"
                            Else
                                remark = "早退"
                            End If
                        Else

                            remark = "正常"
                        End If
                End Select

            End If
        ElseIf BZ_count = 4 Then
            ' Four punches a day: morning in, midday out, afternoon in, afternoon out. The windows
            ' are tested in that order, and the first match decides.
            If time.Subtract(time.Date).TotalMinutes >= BZ_mStartTime.Subtract(BZ_mStartTime.Date).TotalMinutes And time.Subtract(time.Date).TotalMinutes <= BZ_mEndTime.Subtract(BZ_mEndTime.Date).TotalMinutes Then
                tName = "早上上班签到"
                Dim time5 As TimeSpan
                time5 = time.Subtract(time.Date) - BZ_monringStartWorkTime.Subtract(BZ_monringStartWorkTime.Date)
                If time5.TotalMinutes > BZ_belateTime Then
                    If time5.TotalMinutes > BZ_belateByNeglectWorkTime Then
                        remark = "旷工"
                    Else
                        remark = "迟到"
                    End If
                Else

                    remark = "正常"
                End If

            ElseIf time.Subtract(time.Date).TotalMinutes >= BZ_mdOffStartTime.Subtract(BZ_mdOffStartTime.Date).TotalMinutes And time.Subtract(time.Date).TotalMinutes <= BZ_mdOffEndTime.Subtract(BZ_mdOffEndTime.Date).TotalMinutes Then
                tName = "中午下班签退"
                Dim time3 As TimeSpan
                ' Measured against the midday off-duty time, in the same way as the afternoon
                ' check-out below.
                time3 = BZ_middayOffdutyTime.Subtract(BZ_middayOffdutyTime.Date) - time.Subtract(time.Date)
                If time3.TotalMinutes > BZ_earlyTime Then
                    If time3.TotalMinutes > BZ_earlyByNeglectWorkTime Then
                        remark = "旷工"
                    Else
                        remark = "早退"
                    End If
                Else

                    remark = "正常"
                End If
            ElseIf time.Subtract(time.Date).TotalMinutes >= BZ_afStartTime.Subtract(BZ_afStartTime.Date).TotalMinutes And time.Subtract(time.Date).TotalMinutes <= BZ_afEndTime.Subtract(BZ_afEndTime.Date).TotalMinutes Then

                ' The afternoon check-in measures lateness from BZ_afternoonStartWorkTime but
                ' applies the same tolerances as the morning.
                tName = "下午上班签到"
                Dim time1 As TimeSpan
                time1 = time.Subtract(time.Date) - BZ_afternoonStartWorkTime.Subtract(BZ_afternoonStartWorkTime.Date)
                If time1.TotalMinutes > BZ_belateTime Then
                    If time1.TotalMinutes > BZ_belateByNeglectWorkTime Then
                        remark = "旷工"
                    Else
                        remark = "迟到"
                    End If
                Else

                    remark = "正常"
                End If
            ElseIf time.Subtract(time.Date).TotalMinutes >= BZ_afOffStartTime.Subtract(BZ_afOffStartTime.Date).TotalMinutes And time.Subtract(time.Date).TotalMinutes <= BZ_afOffEndTime.Subtract(BZ_afOffEndTime.Date).TotalMinutes Then

                tName = "下午下班签退"
                Dim time4 As TimeSpan
                time4 = BZ_afternoonOffdutyTime.Subtract(BZ_afternoonOffdutyTime.Date) - time.Subtract(time.Date)
                If time4.TotalMinutes > BZ_earlyTime Then
                    If time4.TotalMinutes > BZ_earlyByNeglectWorkTime Then
                        remark = "旷工"
                    Else
                        remark = "早退"
                    End If
                Else

                    remark = "正常"
                End If
            Else
                ' The fallback mirrors the two-punch mode, but with four slots. A count of 4 or
                ' more matches no Case and leaves remark empty.
                tName = "考勤"
                monerySql = "select time from check_templog where time< #" & time.ToString.Substring(time.ToString.IndexOf(" ") + 1) & "# and date=#" & dwdate.Date & "# and userId=" & userId
                mdt = AccessHandle.GetDataTable(monerySql)
                Dim timecount As Integer = GetCountByTable(mdt, BZ_scope_time)

                ' Slots alternate between check-in (lateness) and check-out (early leaving),
                ' starting with the morning check-in at count 0.
                Select Case timecount
                    Case 0 '早上签到


                        Dim time1 As TimeSpan
                        time1 = time.Subtract(time.Date) - BZ_monringStartWorkTime.Subtract(BZ_monringStartWorkTime.Date)
                        If time1.TotalMinutes > BZ_belateTime Then
                            If time1.TotalMinutes > BZ_belateByNeglectWorkTime Then
                                remark = "旷工"
                            Else
                                remark = "迟到"
                            End If
                        Else

                            remark = "正常"
                        End If

                    Case 1 '中午签退
                        Dim time2 As TimeSpan
                        time2 = BZ_middayOffdutyTime.Subtract(BZ_middayOffdutyTime.Date) - time.Subtract(time.Date)
                        If time2.TotalMinutes > BZ_earlyTime Then
                            If time2.TotalMinutes > BZ_earlyByNeglectWorkTime Then
                                remark = "旷工"
                            Else
                                remark = "早退"
                            End If
                        Else

                            remark = "正常"
                        End If
                    Case 2 '下午签到


                        Dim time3 As TimeSpan
                        time3 = time.Subtract(time.Date) - BZ_afternoonStartWorkTime.Subtract(BZ_afternoonStartWorkTime.Date)
                        If time3.TotalMinutes > BZ_belateTime Then
                            If time3.TotalMinutes > BZ_belateByNeglectWorkTime Then
                                remark = "旷工"
                            Else
                                remark = "迟到"
                            End If
                        Else

                            remark = "正常"
                        End If
                    Case 3 '下午签退

                        Dim time4 As TimeSpan
                        time4 = BZ_afternoonOffdutyTime.Subtract(BZ_afternoonOffdutyTime.Date) - time.Subtract(time.Date)
                        If time4.TotalMinutes > BZ_earlyTime Then
                            If time4.TotalMinutes > BZ_earlyByNeglectWorkTime Then
                                remark = "旷工"
                            Else
                                remark = "早退"
                            End If
                        Else

                            remark = "正常"
                        End If
                End Select

            End If
        ElseIf BZ_count = 6 Then
            ' Six punches a day add the evening pair after the four daytime windows. An evening
            ' window that overlaps an earlier window is never reached.
            If time.Subtract(time.Date).TotalMinutes >= BZ_mStartTime.Subtract(BZ_mStartTime.Date).TotalMinutes And time.Subtract(time.Date).TotalMinutes <= BZ_mEndTime.Subtract(BZ_mEndTime.Date).TotalMinutes Then
                tName = "早上上班签到"
                Dim time1 As TimeSpan
                time1 = time.Subtract(time.Date) - BZ_monringStartWorkTime.Subtract(BZ_monringStartWorkTime.Date)
                If time1.TotalMinutes > BZ_belateTime Then
                    If time1.TotalMinutes > BZ_belateByNeglectWorkTime Then
                        remark = "旷工"
                    Else
                        remark = "迟到"
                    End If
                Else

                    remark = "正常"
                End If

            ElseIf time.Subtract(time.Date).TotalMinutes >= BZ_mdOffStartTime.Subtract(BZ_mdOffStartTime.Date).TotalMinutes And time.Subtract(time.Date).TotalMinutes <= BZ_mdOffEndTime.Subtract(BZ_mdOffEndTime.Date).TotalMinutes Then
                tName = "中午下班签退"
                Dim time1 As TimeSpan
                time1 = BZ_middayOffdutyTime.Subtract(BZ_middayOffdutyTime.Date) - time.Subtract(time.Date)
                If time1.TotalMinutes > BZ_earlyTime Then
                    If time1.TotalMinutes > BZ_earlyByNeglectWorkTime Then
                        remark = "旷工"
                    Else
                        remark = "早退"
                    End If
                Else

                    remark = "正常"
                End If
            ElseIf time.Subtract(time.Date).TotalMinutes >= BZ_afStartTime.Subtract(BZ_afStartTime.Date).TotalMinutes And time.Subtract(time.Date).TotalMinutes <= BZ_afEndTime.Subtract(BZ_afEndTime.Date).TotalMinutes Then

                tName = "下午上班签到"
                Dim time1 As TimeSpan
                time1 = time.Subtract(time.Date) - BZ_afternoonStartWorkTime.Subtract(BZ_afternoonStartWorkTime.Date)
                If time1.TotalMinutes > BZ_belateTime Then
                    If time1.TotalMinutes > BZ_belateByNeglectWorkTime Then
                        remark = "旷工"
                    Else
                        remark = "迟到"
                    End If
                Else

                    remark = "正常"
                End If
            ElseIf time.Subtract(time.Date).TotalMinutes >= BZ_afOffStartTime.Subtract(BZ_afOffStartTime.Date).TotalMinutes And time.Subtract(time.Date).TotalMinutes <= BZ_afOffEndTime.Subtract(BZ_afOffEndTime.Date).TotalMinutes Then
                tName = "下午下班签退"
                Dim time1 As TimeSpan
                time1 = BZ_afternoonOffdutyTime.Subtract(BZ_afternoonOffdutyTime.Date) - time.Subtract(time.Date)
                If time1.TotalMinutes > BZ_earlyTime Then
                    If time1.TotalMinutes > BZ_earlyByNeglectWorkTime Then
                        remark = "旷工"
                    Else
                        remark = "早退"
                    End If
                Else

                    remark = "正常"
                End If
            ElseIf time.Subtract(time.Date).TotalMinutes >= BZ_evenStartTime.Subtract(BZ_evenStartTime.Date).TotalMinutes And time.Subtract(time.Date).TotalMinutes <= BZ_evenEndTime.Subtract(BZ_evenEndTime.Date).TotalMinutes Then

                ' Lateness for the evening shift is measured from BZ_eveningStartWorkTime, with
                ' the shared tolerances.
                tName = "晚上上班签到"
                Dim time1 As TimeSpan
                time1 = time.Subtract(time.Date) - BZ_eveningStartWorkTime.Subtract(BZ_eveningStartWorkTime.Date)
                If time1.TotalMinutes > BZ_belateTime Then
                    If time1.TotalMinutes > BZ_belateByNeglectWorkTime Then
                        remark = "旷工"
                    Else
                        remark = "迟到"
                    End If
                Else

                    remark = "正常"
                End If
            ElseIf time.Subtract(time.Date).TotalMinutes >= BZ_evenOffStartTime.Subtract(BZ_evenOffStartTime.Date).TotalMinutes And time.Subtract(time.Date).TotalMinutes <= BZ_evenOffEndTime.Subtract(BZ_evenOffEndTime.Date).TotalMinutes Then

                ' Early leaving for the evening shift uses BZ_eveningOffdutyTime. A shift ending
                ' after midnight is not handled, because only the time of day is compared.
                tName = "晚上下班签退"
                Dim time1 As TimeSpan
                time1 = BZ_eveningOffdutyTime.Subtract(BZ_eveningOffdutyTime.Date) - time.Subtract(time.Date)
                If time1.TotalMinutes > BZ_earlyTime Then
                    If time1.TotalMinutes > BZ_earlyByNeglectWorkTime Then
                        remark = "旷工"
                    Else
                        remark = "早退"
                    End If
                Else

                    remark = "正常"
                End If
            Else
                ' Same clustered-count lookup as the other modes, with six slots. Counts above 5
                ' leave remark empty.
                tName = "考勤"
                monerySql = "select time from check_templog where time< #" & time.ToString.Substring(time.ToString.IndexOf(" ") + 1) & "# and date=#" & dwdate.Date & "# and userId=" & userId
                mdt = AccessHandle.GetDataTable(monerySql)
                Dim timecount As Integer = GetCountByTable(mdt, BZ_scope_time)

                ' Example: earlier punches at 08:01, 08:03 and 12:02 with BZ_scope_time 5 form two
                ' clusters, so timecount is 2 and this punch is judged as the afternoon check-in.
                Select Case timecount
                    Case 0 '早上签到

                        Dim time1 As TimeSpan
                        time1 = time.Subtract(time.Date) - BZ_monringStartWorkTime.Subtract(BZ_monringStartWorkTime.Date)
                        If time1.TotalMinutes > BZ_belateTime Then
                            If time1.TotalMinutes > BZ_belateByNeglectWorkTime Then
                                remark = "旷工"
                            Else
                                remark = "迟到"
                            End If
                        Else

                            remark = "正常"
                        End If

                    Case 1 '中午签退

                        Dim time2 As TimeSpan
                        time2 = BZ_middayOffdutyTime.Subtract(BZ_middayOffdutyTime.Date) - time.Subtract(time.Date)
                        If time2.TotalMinutes > BZ_earlyTime Then
                            If time2.TotalMinutes > BZ_earlyByNeglectWorkTime Then
                                remark = "旷工"
                            Else
                                remark = "早退"
                            End If
                        Else

                            remark = "正常"
                        End If
                    Case 2 '下午签到

                        Dim time3 As TimeSpan
                        time3 = time.Subtract(time.Date) - BZ_afternoonStartWorkTime.Subtract(BZ_afternoonStartWorkTime.Date)
                        If time3.TotalMinutes > BZ_belateTime Then
                            If time3.TotalMinutes > BZ_belateByNeglectWorkTime Then
                                remark = "旷工"
                            Else
                                remark = "迟到"
                            End If
                        Else

                            remark = "正常"
                        End If
                    Case 3 '下午签退

                        Dim time4 As TimeSpan
                        time4 = BZ_afternoonOffdutyTime.Subtract(BZ_afternoonOffdutyTime.Date) - time.Subtract(time.Date)
                        If time4.TotalMinutes > BZ_earlyTime Then
                            If time4.TotalMinutes > BZ_earlyByNeglectWorkTime Then
                                remark = "旷工"
                            Else
                                remark = "早退"
                            End If
                        Else

                            remark = "正常"
                        End If
                    ' Count 4 means four distinct earlier punches, so this punch is treated as the
                    ' evening check-in.
                    Case 4 '晚上上班签到

                        Dim time3 As TimeSpan
                        time3 = time.Subtract(time.Date) - BZ_eveningStartWorkTime.Subtract(BZ_eveningStartWorkTime.Date)
                        If time3.TotalMinutes > BZ_belateTime Then
                            If time3.TotalMinutes > BZ_belateByNeglectWorkTime Then
                                remark = "旷工"
                            Else
                                remark = "迟到"
                            End If
                        Else

                            remark = "正常"
                        End If
                    Case 5 '晚上下班签退

                        Dim time4 As TimeSpan
                        time4 = BZ_eveningOffdutyTime.Subtract(BZ_eveningOffdutyTime.Date) - time.Subtract(time.Date)
                        If time4.TotalMinutes > BZ_earlyTime Then
                            If time4.TotalMinutes > BZ_earlyByNeglectWorkTime Then
                                remark = "旷工"
                            Else
                                remark = "早退"
                            End If
                        Else

                            remark = "正常"
                        End If
                End Select

            End If
        End If
        ' The label is returned in every branch. The verdict leaves only through remark.
        Return tName

    End Function
    ''' <summary>
    ''' Counts punches in the first column of table, merging any punch within scopeTime minutes
    ''' after the last counted one. A Nothing table or an empty table yields 0.
    ''' </summary>
    Public Shared Function GetCountByTable(ByVal table As DataTable, ByVal scopeTime As Integer) As Integer
        Dim result As Integer = 0
        If Not table Is Nothing Then
            Dim lastCounted As Date
            ' Rows are taken in the order the table delivers them, since each punch is compared
            ' only with the last punch that was counted.
            For index As Integer = 0 To table.Rows.Count - 1
                If index = 0 Then
                    ' The first row always counts and becomes the reference for the merge window.
                    lastCounted = Convert.ToDateTime(table.Rows(index).Item(0))
                    result += 1
                Else
                    Dim t As Date = Convert.ToDateTime(table.Rows(index).Item(0))
                    ' Only the time of day is compared, and only differences strictly greater than
                    ' scopeTime start a new count. Example: with scope 5, punches at 08:00, 08:03,
                    ' 08:05 and 08:06 count as 2, because 08:05 is exactly 5 minutes after 08:00.
                    If (t.Subtract(t.Date) - lastCounted.Subtract(lastCounted.Date)).TotalMinutes > scopeTime Then
                        result += 1
                        ' The reference moves only when a punch is counted, so a run of closely
                        ' spaced punches stays merged with the first punch of its cluster.
                        lastCounted = t
                    End If
                End If
            Next

        End If
        Return result

    End Function
    ''' <summary>
    ''' Writes the ListView to a new Excel workbook at path: the column headers go in row 1 and each
    ''' item goes in the row below. A success message is shown afterwards.
    ''' </summary>
    Public Shared Sub SaveDataToExcel(ByVal list As ListView, ByVal path As String)
        ' Starts a separate Excel instance through COM interop, so Excel must be installed on the
        ' machine running this.
        Dim excelApp As New Excel.Application
        Dim work As Excel.Workbook = excelApp.Workbooks.Add(True)
        Try
        Dim i, j, k As Integer
        excelApp.Visible = False
        Dim columns As Integer
        ' Excel cells are 1-based while ListView collections are 0-based, hence the i - 1 when
        ' reading column headers.
        For i = 1 To list.Columns.Count
            excelApp.Cells(1, i) = list.Columns(i - 1).Text

        Next
        ' Item j goes to sheet row j + 1, because row 1 holds the headers.
        For j = 1 To list.Items.Count
            columns = list.Columns.Count
            For k = 1 To columns
                ' Column 1 takes the item's own Text. Later columns read SubItems(k - 1), whose
                ' index 0 is that same Text.
                If k = 1 Then
                    excelApp.Cells(j + 1, k) = list.Items(j - 1).Text
                Else
                    ' Every item needs at least as many subitems as the ListView has columns; a
                    ' shorter item throws here, and then the Finally block runs.
                    excelApp.Cells(j + 1, k) = list.Items(j - 1).SubItems(k - 1).Text
                End If
            Next

        Next
        ' SaveAs runs before the Finally block, so Close(False) discards nothing that was meant to
        ' be kept.
        work.SaveAs(path)
        Finally
        ' The workbook is closed, saved or not, and Quit then ends the Excel instance this method
        ' started.
        work.Close(False)
        excelApp.Quit()
        End Try
        ' Reached only when no exception occurred, because an error passes through Finally and
        ' leaves the method before the message.
        MessageBox.Show("保存成功!")

    End Sub
    ''' <summary>
    ''' Counts occurrences of key in text, including overlapping ones, using a case-sensitive match
    ''' under the default binary comparison. Example: text "aaaa" with key "aa" gives 3.
    ''' </summary>
    Public Shared Function GetStrNumber(ByVal text As String, ByVal key As String) As Integer
        Dim count As Integer = 0
        ' Every start index is tried. An empty key matches at each index, so the result is
        ' text.Length.
        For i As Integer = 0 To text.Length - 1
            ' This guard stops Substring from running past the end of text. A key longer than text
            ' therefore yields 0.
            If i + key.Length <= text.Length Then
                If text.Substring(i, key.Length) = key Then
                    count += 1
                End If
            End If

        Next

        Return count
    End Function

End Class
