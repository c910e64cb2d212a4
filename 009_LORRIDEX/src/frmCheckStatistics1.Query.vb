' Lists attendance records from check_log for one month or for a date range, optionally filtered
' by user name and by one attendance status. For each record it works out a deduction from the
' late, early-leave and absence counts that HelperClass.GetStrNumber reads out of the record's
' state text. btn_speedyQuery_Click builds the query and fills lstView_Info with twelve columns
' per record. It also keeps the running sum in total_monery, which the status bar shows. Clicking
' a row copies its status into cbo_StaticUP, and btn_UP_Click then writes the edited status back
' to check_log, recomputes that row's deduction and shifts total_monery by the difference, so the
' update depends on the column layout the query builds. The remaining handlers export the list,
' show or hide the filter panels, and let the form be dragged, faded out and closed through its
' picture boxes.
Partial Public Class frmCheckStatistics1
    Inherits System.Windows.Forms.Form

    '/////////////////////////////////////////////////////
    '/// 函数名：frmCheckStatistics
    '/// 功能描述：检查信息统计
    '/////////////////////////////////////////////////////

    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents cbo_CheckStats As System.Windows.Forms.ComboBox
    Friend WithEvents chbox_checkStats As System.Windows.Forms.CheckBox
    Friend WithEvents cbo_Names As System.Windows.Forms.ComboBox
    Friend WithEvents chbox_Name As System.Windows.Forms.CheckBox
    Friend WithEvents dtp_EndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_StartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbo_Months As System.Windows.Forms.ComboBox
    Friend WithEvents rdo_SEndDate As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_Month As System.Windows.Forms.RadioButton
    Friend WithEvents cbo_StaticUP As System.Windows.Forms.ComboBox
    Friend WithEvents lstView_Info As System.Windows.Forms.ListView
    Friend WithEvents tssl_info As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents tssl_MoneryTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btn_speedyQuery As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_TJTJ As System.Windows.Forms.Button
    Friend WithEvents btn_OutExcel As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btn_TJ As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CH_Stats As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Date As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_SixCheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_FourCheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_FiveCheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Monery As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents CH_ThreeCheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_TwoCheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Onecheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_UserName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Type As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_UP As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel

    ''' <summary>
    ''' Shared field, so a single frmMain instance is created with the class's shared fields and is
    ''' common to every frmCheckStatistics1 instance.
    ''' </summary>
    Public Shared frmMain2 As New frmMain
    Private mypz As New CallaFen.CallaFen(MK.OleConn, "check_configuration")
    ''' <summary>
    ''' Win32 AnimateWindow from user32, declared with Auto character set; PictureBox4_Click calls
    ''' it on this form's handle just before closing, and its Boolean result is not checked there.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Running deduction total for the rows in lstView_Info; btn_speedyQuery_Click resets and
    ''' rebuilds it, and btn_UP_Click adjusts it one row at a time, so it matches the list only
    ''' while both keep it in step.
    ''' </summary>
    Private total_monery As Double
    Private Sub lstView_Info_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstView_Info.Click
        If lstView_Info.SelectedItems.Count > 0 Then
            ' Sub-item 9 is the status column that the query loop fills, so the first selected
            ' row's status becomes the starting text for an edit that btn_UP applies.
            cbo_StaticUP.Text = lstView_Info.SelectedItems(0).SubItems(9).Text
        End If
      
    End Sub
    ''' <summary>
    ''' Reads columns by the index layout that btn_speedyQuery_Click builds: the item text is
    ''' userID, sub-item 9 the status, sub-item 10 the date part of checkTime and sub-item 11 the
    ''' deduction.
    ''' </summary>
    Private Sub btn_UP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_UP.Click
        If lstView_Info.Items.Count > 0 Then
            If lstView_Info.SelectedItems.Count = 0 Then
                MsgBox("  请选择要更新的项目。", MsgBoxStyle.Information, "错误提醒")
            Else
                ' The old deduction has to be read before sub-item 11 is overwritten below,
                ' because the running total is moved by the gap between old and new.
                Dim oldSubMonery As Double = Convert.ToDouble(lstView_Info.SelectedItems(0).SubItems(11).Text)
                Dim optSQL As String
                Dim userId As Integer = Convert.ToInt32(lstView_Info.SelectedItems(0).Text)
                ' The date text was produced from checkTime's string form in the current culture,
                ' so it parses back under the same culture into a midnight DateTime.
                Dim checkTime As DateTime = Convert.ToDateTime(lstView_Info.SelectedItems(0).SubItems(10).Text)


                ' The -1 starting values are replaced by GetStrNumber results before any of them
                ' is used.
                Dim earlyNum As Integer = -1
                Dim belateNum As Integer = -1
                Dim noWorkNum As Integer = -1


                ' The list row shows the new status before the database statement runs, so the
                ' visible row changes even if ExeTSql does not succeed.
                lstView_Info.SelectedItems(0).SubItems(9).Text = cbo_StaticUP.Text

                ' Single quotes in the status are doubled so the text stays inside its SQL string
                ' literal; the date goes in through its default string form as an Access #date#
                ' literal and is matched, together with userId, against checkTime.
                optSQL = "update check_log set state='" & cbo_StaticUP.Text.Trim.Replace("'", "''") & "' where userId=" & userId & " and checkTime=#" & checkTime.Date & "#"
                AccessHandle.ExeTSql(optSQL, Nothing)

                ' Counts are parsed from the new status exactly as the query loop parses state;
                ' the BZ_ rates are used here without calling InitBZ, so they rely on
                ' btn_speedyQuery_Click having initialized them before filling the list.
                earlyNum = HelperClass.GetStrNumber(cbo_StaticUP.Text, "早退")
                belateNum = HelperClass.GetStrNumber(cbo_StaticUP.Text, "迟到")
                noWorkNum = HelperClass.GetStrNumber(cbo_StaticUP.Text, "旷工")


                ' A record's deduction is each count from the new status times its rate, added
                ' together. For example, 2 late marks at a late rate of 10 and 1 early leave at an
                ' early rate of 5 give 25. As in the query path, absence is charged once and then
                ' late and early are ignored.
                Dim totalMonery As Double
                If noWorkNum <> 0 Then
                    totalMonery = 1 * HelperClass.BZ_noWorkMonery
                Else
                    totalMonery = earlyNum * HelperClass.BZ_earlyMonery + belateNum * HelperClass.BZ_belateMonery
                End If

                lstView_Info.SelectedItems(0).SubItems(11).Text = totalMonery.ToString

                ' Both branches amount to adding new minus old: an old 25 and a new 10 lower the
                ' total by 15, while an old 0 and a new 30 raise it by 30.
                If oldSubMonery > totalMonery Then
                    total_monery = total_monery - (oldSubMonery - totalMonery)
                Else
                    total_monery = total_monery + (totalMonery - oldSubMonery)
                End If
               
                tssl_MoneryTotal.Text = "总扣款金额为：" + total_monery.ToString() + " 元(￥)"

            End If
        Else
            MsgBox("  对不起!没有统计的项目。", MsgBoxStyle.Information, "错误提醒")
        End If
    End Sub

    ''' <summary>
    ''' Builds the date range, checks the filters, queries check_log, then walks the rows once,
    ''' adding only those that pass the status filter and summing their deductions into
    ''' total_monery.
    ''' </summary>
    Private Sub btn_speedyQuery_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_speedyQuery.Click
        ' The list is rebuilt from scratch below, so the total starts again from zero.
        total_monery = 0.00
        Dim endDate As Date
        Dim selectName As String = Nothing
        Dim startDate As Date
        Dim selectCheckStats As String = Nothing

        If rdo_Month.Checked = True Then
            Dim baseSql As String = "select baseBeginDay from check_baseSet"
            ' The configured begin day from check_baseSet is turned into text so it can be placed
            ' as the day part of the start date string.
            Dim baseDay As String = AccessHandle.GetObject(baseSql, Nothing).ToString
            ' In month mode the range runs from the configured begin day to the last day of the
            ' chosen month in the current year. For example, month 3 with begin day 5 gives the
            ' 5th to the 31st of March. cbo_Months must hold a month number that Convert.ToDateTime
            ' accepts in this year-month-day text.
            Dim startDateStr As String = DateTime.Now.Year() & "-" & cbo_Months.Text.Trim & "-" & baseDay
            Dim endDateStr As String = DateTime.Now.Year() & "-" & cbo_Months.Text.Trim & "-" & DateTime.DaysInMonth(DateTime.Now.Year, Convert.ToInt32(cbo_Months.Text.Trim))


            ' Both bounds are cut to their date part so the SQL literals carry no time of day.
            startDate = Convert.ToDateTime(startDateStr).Date

            endDate = Convert.ToDateTime(endDateStr).Date
        End If

        ' In range mode a start after the end stops before any query runs; equal dates are allowed
        ' and give a one-day range.
        If rdo_SEndDate.Checked = True Then
            startDate = dtp_StartDate.Value.Date
            endDate = dtp_EndDate.Value.Date
            If startDate > endDate Then
                MessageBox.Show("开始日期不能大于结束日期!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        End If

        If chbox_Name.Checked = True Then
            ' An empty name with the name filter on stops the query and returns focus to the combo
            ' box so the user can pick one.
            If String.IsNullOrEmpty(cbo_Names.Text.Trim) Then
                MessageBox.Show("请选择用户姓名")
                cbo_Names.Focus()
                Return
            End If
            selectName = cbo_Names.Text.Trim
        End If
        If chbox_checkStats.Checked = True Then
            ' An empty status with the status filter on stops the query in the same way, before
            ' any database access.
            If String.IsNullOrEmpty(cbo_CheckStats.Text.Trim) Then
                MessageBox.Show("请选择出勤状态")
                cbo_CheckStats.Focus()
                Return
            End If
            selectCheckStats = cbo_CheckStats.Text.Trim
        End If

        '将金额总体设置0.00
        tssl_MoneryTotal.Text = "0000"

        Dim mysql As String

        ' The entry "全部用户" is treated the same as having no name filter; either way the rows are
        ' ordered by checkTime, so the list comes out in time order.
        If chbox_Name.Checked = True And cbo_Names.Text.Trim <> "全部用户" Then
            mysql = "select * from check_log where userName='" & cbo_Names.Text.Trim.Replace("'", "''") & "'"
            ' Access evaluates BETWEEN inclusively, so both bounds belong to the range; the dates
            ' go in through their default string form inside #...# literals.
            mysql = mysql & " and checkTime between #" & startDate.Date & "# and #" & endDate.Date & "# order by checkTime"
        Else
            mysql = "select * from check_log"
            mysql = mysql & " where checkTime between #" & startDate.Date & "# and #" & endDate.Date & "# order by checkTime"
        End If


        ' InitBZ runs only while H_IsInit is False, and it must run before the loop because every
        ' deduction reads the BZ_ rates.
        If HelperClass.H_IsInit = False Then
            HelperClass.InitBZ()
        End If

        Dim dt As DataTable = AccessHandle.GetDataTable(mysql)

        ' When GetDataTable returns Nothing, the handler leaves before Items.Clear, so the
        ' previous list stays on screen while the total label is reset.
        If dt Is Nothing Then
            MessageBox.Show("未找到你要的记录!")
            tssl_MoneryTotal.Text = "0000"
            tssl_info.Text = "就绪"
            StatusStrip1.Refresh()
            Return
        End If

        ' A table with zero rows still clears the list; the progress maximum becomes 0, the loop
        ' body never runs and the total stays 0.
        lstView_Info.Items.Clear()
        ToolStripProgressBar1.Visible = True

        ' The maximum equals the row count so that Value = i + 1 reaches it exactly on the last
        ' row.
        ToolStripProgressBar1.Maximum = dt.Rows.Count
        tssl_info.Text = "统计中......"
        StatusStrip1.Refresh()

        Dim i As Integer
        Dim earlyNum As Integer
        Dim belateNum As Integer
        Dim noWorkNum As Integer
        Dim state As String
        For i = 0 To dt.Rows.Count - 1

            earlyNum = -1
            belateNum = -1
            noWorkNum = -1
            state = dt.Rows(i).Item("state").ToString
            ' The three counts from the raw state decide both the filter test and the deduction; a
            ' non-zero count is treated as that mark being present.
            earlyNum = HelperClass.GetStrNumber(state, "早退")
            belateNum = HelperClass.GetStrNumber(state, "迟到")
            noWorkNum = HelperClass.GetStrNumber(state, "旷工")

            ' The branch is picked by the status filter text, and each filtered branch adds a row
            ' only when its test on the counts passes; "正常考勤" needs all three counts to be zero.
            If cbo_CheckStats.Text.Trim = "正常考勤" And chbox_checkStats.Checked = True Then
                If earlyNum = 0 And belateNum = 0 And noWorkNum = 0 Then
                    ' The column order built here (userID, userName, checkType, six time columns,
                    ' status, date, deduction) is the layout lstView_Info_Click and btn_UP_Click
                    ' read by index.
                    Dim newItem As New ListViewItem(dt.Rows(i).Item("userID").ToString)
                    If dt.Rows(i).Item("userName") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("userName").ToString)
                    End If

                    newItem.SubItems.Add(dt.Rows(i).Item("checkType").ToString)
                    If dt.Rows(i).Item("oneTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        ' Keeps the text after the first space, which is the time part of the
                        ' DateTime text; with no space IndexOf gives -1 and Substring(0) keeps the
                        ' whole text.
                        newItem.SubItems.Add(dt.Rows(i).Item("oneTime").ToString.Substring(dt.Rows(i).Item("oneTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("twoTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("twoTime").ToString.Substring(dt.Rows(i).Item("twoTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("threeTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("threeTime").ToString.Substring(dt.Rows(i).Item("threeTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("fourTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("fourTime").ToString.Substring(dt.Rows(i).Item("fourTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("fiveTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("fiveTime").ToString.Substring(dt.Rows(i).Item("fiveTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("sixTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("sixTime").ToString.Substring(dt.Rows(i).Item("sixTime").ToString.IndexOf(" ") + 1))
                    End If
                    ' The status column shows the filter's label rather than the raw state text.
                    newItem.SubItems.Add("正常考勤")
                    ' Takes the text before the first space as the date; this needs a space in the
                    ' text, since IndexOf of -1 would make Substring(0, -1) throw
                    ' ArgumentOutOfRangeException.
                    newItem.SubItems.Add(dt.Rows(i).Item("checkTime").ToString.Substring(0, dt.Rows(i).Item("checkTime").ToString.IndexOf(" ")))
                    newItem.SubItems.Add("0.00")
                    ' Normal records carry no deduction, so the total does not change.
                    total_monery = total_monery + 0.00
                    lstView_Info.Items.Add(newItem)
                    lstView_Info.Refresh()
                End If
            ElseIf cbo_CheckStats.Text.Trim = "迟到" And chbox_checkStats.Checked = True Then
                ' Late rows are those with a non-zero late count and no absence; rows with absence
                ' are left to the "旷工" filter.
                If belateNum <> 0 And noWorkNum = 0 Then
                    Dim newItem As New ListViewItem(dt.Rows(i).Item("userID").ToString)
                    If dt.Rows(i).Item("userName") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("userName").ToString)
                    End If

                    newItem.SubItems.Add(dt.Rows(i).Item("checkType").ToString)
                    If dt.Rows(i).Item("oneTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("oneTime").ToString.Substring(dt.Rows(i).Item("oneTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("twoTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("twoTime").ToString.Substring(dt.Rows(i).Item("twoTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("threeTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("threeTime").ToString.Substring(dt.Rows(i).Item("threeTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("fourTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("fourTime").ToString.Substring(dt.Rows(i).Item("fourTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("fiveTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("fiveTime").ToString.Substring(dt.Rows(i).Item("fiveTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("sixTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("sixTime").ToString.Substring(dt.Rows(i).Item("sixTime").ToString.IndexOf(" ") + 1))
                    End If

                    newItem.SubItems.Add("迟到")
                    newItem.SubItems.Add(dt.Rows(i).Item("checkTime").ToString.Substring(0, dt.Rows(i).Item("checkTime").ToString.IndexOf(" ")))
                    ' Only late marks are charged in this view, so 3 late marks at a late rate of
                    ' 10 give 30 even if the same state also records early leave.
                    newItem.SubItems.Add((belateNum * HelperClass.BZ_belateMonery).ToString)
                    total_monery = total_monery + (belateNum * HelperClass.BZ_belateMonery)

                    lstView_Info.Items.Add(newItem)
                    lstView_Info.Refresh()
                End If


            ElseIf cbo_CheckStats.Text.Trim = "早退" And chbox_checkStats.Checked = True Then
                ' Mirrors the late filter: a non-zero early count and no absence.
                If earlyNum <> 0 And noWorkNum = 0 Then
                    Dim newItem As New ListViewItem(dt.Rows(i).Item("userID").ToString)
                    If dt.Rows(i).Item("userName") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("userName").ToString)
                    End If

                    newItem.SubItems.Add(dt.Rows(i).Item("checkType").ToString)
                    If dt.Rows(i).Item("oneTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("oneTime").ToString.Substring(dt.Rows(i).Item("oneTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("twoTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("twoTime").ToString.Substring(dt.Rows(i).Item("twoTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("threeTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("threeTime").ToString.Substring(dt.Rows(i).Item("threeTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("fourTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("fourTime").ToString.Substring(dt.Rows(i).Item("fourTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("fiveTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("fiveTime").ToString.Substring(dt.Rows(i).Item("fiveTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("sixTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("sixTime").ToString.Substring(dt.Rows(i).Item("sixTime").ToString.IndexOf(" ") + 1))
                    End If

                    newItem.SubItems.Add("早退")
                    newItem.SubItems.Add(dt.Rows(i).Item("checkTime").ToString.Substring(0, dt.Rows(i).Item("checkTime").ToString.IndexOf(" ")))
                    ' Only early leaves are charged here: 2 early leaves at an early rate of 5
                    ' give 10.
                    newItem.SubItems.Add((earlyNum * HelperClass.BZ_earlyMonery).ToString)
                    total_monery = total_monery + (earlyNum * HelperClass.BZ_earlyMonery)

                    lstView_Info.Items.Add(newItem)
                    lstView_Info.Refresh()
                End If
            ElseIf cbo_CheckStats.Text.Trim = "旷工" And chbox_checkStats.Checked = True Then
                ' Any non-zero absence count qualifies, and the deduction is one flat absence
                ' rate, so a count of 2 is still charged once.
                If noWorkNum <> 0 Then
                    Dim newItem As New ListViewItem(dt.Rows(i).Item("userID").ToString)
                    If dt.Rows(i).Item("userName") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("userName").ToString)
                    End If

                    newItem.SubItems.Add(dt.Rows(i).Item("checkType").ToString)
                    If dt.Rows(i).Item("oneTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("oneTime").ToString.Substring(dt.Rows(i).Item("oneTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("twoTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("twoTime").ToString.Substring(dt.Rows(i).Item("twoTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("threeTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("threeTime").ToString.Substring(dt.Rows(i).Item("threeTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("fourTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("fourTime").ToString.Substring(dt.Rows(i).Item("fourTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("fiveTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("fiveTime").ToString.Substring(dt.Rows(i).Item("fiveTime").ToString.IndexOf(" ") + 1))
                    End If
                    If dt.Rows(i).Item("sixTime") Is System.DBNull.Value Then
                        newItem.SubItems.Add("")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("sixTime").ToString.Substring(dt.Rows(i).Item("sixTime").ToString.IndexOf(" ") + 1))
                    End If
                    newItem.SubItems.Add("旷工")
                    newItem.SubItems.Add(dt.Rows(i).Item("checkTime").ToString.Substring(0, dt.Rows(i).Item("checkTime").ToString.IndexOf(" ")))
                    newItem.SubItems.Add((1 * HelperClass.BZ_noWorkMonery).ToString)
                    total_monery = total_monery + (1 * HelperClass.BZ_noWorkMonery)
                    lstView_Info.Items.Add(newItem)
                    lstView_Info.Refresh()
                End If
            Else
                ' Reached when the status filter is off or its text is none of the four labels,
                ' and then every row is listed.
                Dim newItem As New ListViewItem(dt.Rows(i).Item("userID").ToString)
                If dt.Rows(i).Item("userName") Is System.DBNull.Value Then
                    newItem.SubItems.Add("")
                Else
                    newItem.SubItems.Add(dt.Rows(i).Item("userName").ToString)
                End If

                newItem.SubItems.Add(dt.Rows(i).Item("checkType").ToString)
                If dt.Rows(i).Item("oneTime") Is System.DBNull.Value Then
                    newItem.SubItems.Add("")
                Else
                    newItem.SubItems.Add(dt.Rows(i).Item("oneTime").ToString.Substring(dt.Rows(i).Item("oneTime").ToString.IndexOf(" ") + 1))
                End If
                If dt.Rows(i).Item("twoTime") Is System.DBNull.Value Then
                    newItem.SubItems.Add("")
                Else
                    newItem.SubItems.Add(dt.Rows(i).Item("twoTime").ToString.Substring(dt.Rows(i).Item("twoTime").ToString.IndexOf(" ") + 1))
                End If
                If dt.Rows(i).Item("threeTime") Is System.DBNull.Value Then
                    newItem.SubItems.Add("")
                Else
                    newItem.SubItems.Add(dt.Rows(i).Item("threeTime").ToString.Substring(dt.Rows(i).Item("threeTime").ToString.IndexOf(" ") + 1))
                End If
                If dt.Rows(i).Item("fourTime") Is System.DBNull.Value Then
                    newItem.SubItems.Add("")
                Else
                    newItem.SubItems.Add(dt.Rows(i).Item("fourTime").ToString.Substring(dt.Rows(i).Item("fourTime").ToString.IndexOf(" ") + 1))
                End If
                If dt.Rows(i).Item("fiveTime") Is System.DBNull.Value Then
                    newItem.SubItems.Add("")
                Else
                    newItem.SubItems.Add(dt.Rows(i).Item("fiveTime").ToString.Substring(dt.Rows(i).Item("fiveTime").ToString.IndexOf(" ") + 1))
                End If
                If dt.Rows(i).Item("sixTime") Is System.DBNull.Value Then
                    newItem.SubItems.Add("")
                Else
                    newItem.SubItems.Add(dt.Rows(i).Item("sixTime").ToString.Substring(dt.Rows(i).Item("sixTime").ToString.IndexOf(" ") + 1))
                End If
                ' This is the only branch that checks state for DBNull; a null state leaves the
                ' status column empty.
                If dt.Rows(i).Item("state") Is System.DBNull.Value Then
                    newItem.SubItems.Add("")
                Else

                    ' Absence overrides the raw state text in the status column, matching the flat
                    ' absence charge below.
                    If noWorkNum <> 0 Then
                        newItem.SubItems.Add("旷工")
                    Else
                        newItem.SubItems.Add(dt.Rows(i).Item("state").ToString)
                    End If
                End If
                newItem.SubItems.Add(dt.Rows(i).Item("checkTime").ToString.Substring(0, dt.Rows(i).Item("checkTime").ToString.IndexOf(" ")))
                If noWorkNum <> 0 Then
                    newItem.SubItems.Add((1 * HelperClass.BZ_noWorkMonery).ToString)
                    total_monery = total_monery + (1 * HelperClass.BZ_noWorkMonery)
                Else
                    ' Without absence, late and early are combined: 1 late mark at 10 plus 2 early
                    ' leaves at 5 give 20.
                    newItem.SubItems.Add(((belateNum * HelperClass.BZ_belateMonery) + (earlyNum * HelperClass.BZ_earlyMonery)).ToString)
                    total_monery = total_monery + ((belateNum * HelperClass.BZ_belateMonery) + (earlyNum * HelperClass.BZ_earlyMonery))
                End If


                lstView_Info.Items.Add(newItem)
                lstView_Info.Refresh()
            End If

            ' The bar advances for every row, including rows a status filter skipped.
            ToolStripProgressBar1.Value = (i + 1)
            StatusStrip1.Refresh()
            
        Next
        tssl_info.Text = "完成"
        ToolStripProgressBar1.Visible = False
        StatusStrip1.Refresh()
        tssl_MoneryTotal.Text = "总扣款金额为：" + total_monery.ToString() + " 元(￥)"
        StatusStrip1.Refresh()

    End Sub
    ''' <summary>
    ''' As its twin frmCheckStatistics: opens on this month, counted by month.
    ''' </summary>
    Private Sub frmCheckStatistics1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The form opens on the current month; for the range pickers, on the 17th AddDays(1 - 17)
        ' = AddDays(-16) gives the 1st of the month as the start.
        cbo_Months.Text = Now.Month.ToString
        dtp_StartDate.Value = Now.Date.AddDays(1 - Now.Day)
        dtp_EndDate.Value = Now.Date
        ' Checking rdo_Month raises the CheckedChanged handler, which enables cbo_Months and
        ' disables the two date pickers.
        rdo_Month.Checked = True
    End Sub

    Private Sub btn_TJ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_TJ.Click
        ShowInfo()
    End Sub

    Private Sub btn_TJTJ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_TJTJ.Click
        GetDateInfo()
    End Sub

    Private Sub btn_OutExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_OutExcel.Click
        ' An empty list stops the export with a message; cancelling the save dialog writes
        ' nothing.
        If lstView_Info.Items.Count = 0 Then
            MsgBox("  对不起!没有统计的项目。", MsgBoxStyle.Information, "错误提醒")
            Exit Sub
        End If
        If SaveFileDialog.ShowDialog() = DialogResult.OK Then
            ' Passes the list view itself, so the export takes whatever rows and edited values are
            ' currently displayed.
            HelperClass.SaveDataToExcel(lstView_Info, SaveFileDialog.FileName)
        End If
    End Sub

    ''' <summary>
    ''' The name and status filters and the month/range choice, as in frmCheckStatistics.
    ''' </summary>
    Private Sub chbox_Name_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbox_Name.CheckedChanged
        ' The names are reloaded every time the box is checked, and Panel1 is visible only while
        ' it stays checked.
        If chbox_Name.Checked Then GetAllUserNames()
        Panel1.Visible = chbox_Name.Checked
    End Sub

    Private Sub GetAllUserNames()
        ' Fills the name list from SHOPPING_GUIDE with "全部用户" first, which the query treats as no
        ' name filter; when the table is Nothing, the old items are kept.
        Dim table As System.Data.DataTable = AccessHandle.GetDataTable("select GUIDE_NAME from SHOPPING_GUIDE")
        If Not table Is Nothing Then
            cbo_Names.Items.Clear()
            cbo_Names.Items.Add("全部用户")
            For i2 As Integer = 0 To table.Rows.Count - 1
                cbo_Names.Items.Add(table.Rows(i2)(0).ToString)
            Next
        End If
    End Sub

    Private Sub chbox_checkStats_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbox_checkStats.CheckedChanged
        ' Panel2 holds the status filter and is visible only while its check box is checked.
        Panel2.Visible = chbox_checkStats.Checked
    End Sub

    ''' <summary>
    ''' Handles the CheckedChanged event of both radio buttons, so the enabled controls follow
    ''' whichever one ends up selected.
    ''' </summary>
    Private Sub rdo_Month_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo_Month.CheckedChanged, rdo_SEndDate.CheckedChanged
        cbo_Months.Enabled = rdo_Month.Checked
        dtp_StartDate.Enabled = rdo_SEndDate.Checked
        dtp_EndDate.Enabled = rdo_SEndDate.Checked
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        ' Fade out and hide the form
        AnimateWindow(Me.Handle, 100, &H90000)
        ' Close runs after AnimateWindow returns, so the animation finishes before the form is
        ' closed.
        Close()
    End Sub
    ''' <summary>
    ''' Drag state shared by the PictureBox1 mouse handlers: the flag is set on MouseDown and
    ''' cleared on MouseUp, and the point keeps where the press happened.
    ''' </summary>
    Dim bFormDragging As Boolean
    Dim oPointClicked As Point
    ''' <summary>
    ''' While the button is held, the form moves so that the clicked point stays under the cursor.
    ''' </summary>
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As Point
            ' The position is converted with the form's PointToScreen, and is then shifted back by
            ' the click point and by the caption height plus border height.
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            ' For example, a click at (10, 5) with a caption height of 23 and a border height of 1
            ' subtracts (10, 29) from the screen point.
            oPointMoveTo.Offset(oPointClicked.X * -1, _
            (oPointClicked.Y + SystemInformation.CaptionHeight + _
            SystemInformation.BorderSize.Height) * -1)
            Me.Location = oPointMoveTo
        End If
    End Sub
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        bFormDragging = True
        ' Stores the press position in PictureBox1 coordinates so that MouseMove can keep this
        ' offset during the drag.
        oPointClicked = New Point(e.X, e.Y)
    End Sub
    Private Sub PictureBox5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' PictureBox5 appears while the mouse moves over it or over PictureBox4, and hides when
        ' the mouse leaves PictureBox5.
        PictureBox5.Visible = True
    End Sub
    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub
    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub

End Class
