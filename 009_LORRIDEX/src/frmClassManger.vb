''' <summary>
''' 班次管理
''' </summary>
Public Class frmClassManger

#Region " 事件 "
    ''' <summary>
    ''' 窗体加载
    ''' </summary>
    Private Sub frmClassManger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loading fills the form from the saved rows before the user sees it. GetCheckClassManger
        ' sets one of the three radio buttons. WinForms raises CheckedChanged when a radio
        ' button's Checked value actually changes, so ShowPanel may also run during loading. Both
        ' methods lay the panels out the same way.
        Call GetCheckClassManger()
    End Sub

    ''' <summary>
    ''' 考勤时间点设置
    ''' </summary>
    Private Sub ShowPanel()
        ' Panels come in two groups: Panel1–Panel3 hold the time points for two, four and six
        ' checks, and Panel4–Panel6 hold the matching time scopes. Each branch shows exactly one
        ' panel from each group and hides the other two. If no radio button is checked, no branch
        ' runs and the layout stays as it is.
        If rdo_Two.Checked = True Then
            ' Panel1 takes Panel2's location so the time-point panel sits in the same place
            ' whichever mode is shown. Panel2 is never moved, so its designer location is the
            ' shared anchor.
            Panel1.Location = Panel2.Location
            '隐藏四次和六次
            Panel2.Visible = False
            Panel3.Visible = False
            '显示每天两次考勤
            Panel1.Visible = True

            '隐藏四次和六次时间段考勤
            Panel4.Location = New System.Drawing.Point(19, 70)
            ' Panel4 has just been put at (19, 70), the same point the four-check branch gives
            ' Panel5. Only the six-check scope panel, Panel6, goes higher, at (19, 20), presumably
            ' because it holds twelve pickers rather than four or eight.
            Panel5.Visible = False
            Panel6.Visible = False
            '显示每天两次考勤
            Panel4.Visible = True
        ElseIf rdo_Four.Checked = True Then
            ' Panel2 is shown where the designer placed it; this branch does not set its location.
            Panel1.Visible = False
            Panel3.Visible = False

            Panel2.Visible = True

            '隐藏两次和六次时间段考勤
            Panel5.Location = New System.Drawing.Point(19, 70)
            ' Panel5 was moved to (19, 70) just above, matching Panel4's spot in the two-check
            ' branch.
            Panel4.Visible = False
            Panel6.Visible = False
            '显示每天四次考勤
            Panel5.Visible = True
        ElseIf rdo_Six.Checked = True Then
            ' Panel3 is moved onto Panel2's location for the same reason as Panel1 in the
            ' two-check branch.
            Panel3.Location = Panel2.Location
            '隐藏两次和四次
            Panel1.Visible = False
            Panel2.Visible = False
            '显示每天六次

            Panel3.Visible = True
            '隐藏两次和四次时间段考勤
            Panel6.Location = New System.Drawing.Point(19, 20)
            ' Panel6 was placed at (19, 20) just above, higher than the (19, 70) used for Panel4
            ' and Panel5.
            Panel4.Visible = False
            Panel5.Visible = False
            '显示每天六次考勤
            Panel6.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' 显示设置面板:每天两次
    ''' </summary>
    Private Sub rdo_Two_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_Two.CheckedChanged
        ' A switch between radio buttons raises CheckedChanged on both the button being cleared
        ' and the button being set. ShowPanel looks only at which button is checked when it runs,
        ' so the repeated call leaves the same layout.
        Call ShowPanel()
    End Sub

    ''' <summary>
    ''' 显示设置面板:每天四次考勤
    ''' </summary>
    Private Sub rdo_Four_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_Four.CheckedChanged
        ' Same as for rdo_Two: ShowPanel recomputes the whole layout from the current radio state.
        Call ShowPanel()
    End Sub
    ''' <summary>
    ''' 显示设置面板:每天六次考勤
    ''' </summary>
    Private Sub rdo_Six_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_Six.CheckedChanged
        ' Same as for rdo_Two: ShowPanel recomputes the whole layout from the current radio state.
        Call ShowPanel()
    End Sub

    ''' <summary>
    ''' 考勤时间点设置:确定按钮
    ''' </summary>
    Private Sub btn_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Ok.Click
        ' The checked radio button decides which panel's pickers are written to check_classManger.
        ' The pickers in the hidden panels are ignored.
        If rdo_Two.Checked Then
            Call SaveTwoCheck()

        ElseIf rdo_Four.Checked Then
            Call SaveFourCheck()
        Else
            ' Else covers rdo_Six and also the case where no radio button is checked, which then
            ' saves the six-check pickers.
            Call SaveSixCheck()
        End If
    End Sub

    ''' <summary>
    ''' 考勤时间点设置:取消按钮
    ''' </summary>
    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        ' Closes without saving anything; edits not confirmed with btn_Ok are discarded.
        Me.Close()
    End Sub

    ''' <summary>
    ''' 考勤时间段设置：确定按钮
    ''' </summary>
    Private Sub btn_timeScopeOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_timeScopeOK.Click
        ' Uses the same radio choice as btn_Ok_Click, but writes the time-scope pickers of Panel4,
        ' Panel5 or Panel6 to check_timeScope.
        If rdo_Two.Checked Then
            Call SaveTwoScope()

        ElseIf rdo_Four.Checked Then
            Call SaveFourScope()
        Else
            ' As in btn_Ok_Click, this branch also runs when no radio button is checked.
            Call SaveSixScope()
        End If
    End Sub

    ''' <summary>
    ''' 考勤时间段设置：取消按钮
    ''' </summary>
    Private Sub btn_ScopeCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ScopeCancel.Click
        ' Closes without saving the time scopes.
        Me.Close()
    End Sub

#End Region

#Region " 方法 "

    ''' <summary>
    ''' 保存每天两次考勤
    ''' </summary>
    Private Sub SaveTwoCheck()
        ' check_classManger is treated as a one-row settings table. A count decides between
        ' updating the existing data and inserting the first row.
        Dim sql As String
        Dim dt As DataTable
        sql = "select count(*) from check_classManger"
        ' If GetDataTable returns Nothing, the whole save is skipped and no message is shown.
        dt = AccessHandle.GetDataTable(sql)
        If Not dt Is Nothing Then
            ' count(*) always yields exactly one row with one column, so Rows(0)(0) is the row
            ' count.
            Dim count As Integer = Convert.ToInt32(dt.Rows(0)(0))
            If count > 0 Then
                ' The UPDATE has no WHERE clause, so it sets these values in every row. Two-check
                ' mode keeps only the morning start and afternoon off times and sets the other
                ' four time columns to null. This clears values left by a four- or six-check save.
                ' Each picker's text is wrapped in # to make an Access date/time literal; for
                ' example, text 8:30:00 becomes #8:30:00#.
                sql = "update check_classManger set checkCount=2,monringStartWorkTime=#" & dtp_pan1ZSSBSJ.Text.Trim _
                      & "#,middayOffdutyTime=null" _
                      & ",afternoonStartWorkTime=null,afternoonOffdutyTime=#" & dtp_pan1XWXBSJ.Text.Trim _
                      & "#,eveningStartWorkTime=null,eveningOffdutyTime=null"
                ' ExeTSql's Boolean result only picks which message box appears; nothing is
                ' retried or rolled back.
                If AccessHandle.ExeTSql(sql, Nothing) Then
                    MessageBox.Show("修改设置成功！")
                Else
                    MessageBox.Show("修改设置失败!")
                End If
            Else
                ' The first save inserts one row. The values follow the column list in order:
                ' checkCount, the six times, and the integer 2 concatenated as the literal 2.
                sql = "insert into check_classManger([checkCount],[monringStartWorkTime]" _
                        & ",[middayOffdutyTime],[afternoonStartWorkTime],[afternoonOffdutyTime]" _
                        & ",[eveningStartWorkTime],[eveningOffdutyTime]) values(" _
                        & 2 & ",#" & dtp_pan1ZSSBSJ.Text.Trim & "#,null,null,#" _
                        & dtp_pan1XWXBSJ.Text.Trim & "#,null,null)"
                ' Success and failure messages for an insert differ from the update messages, so
                ' the user can tell which path ran.
                If AccessHandle.ExeTSql(sql, Nothing) Then
                    MessageBox.Show("设置成功！")
                Else
                    MessageBox.Show("设置失败!")
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' 保存每天四次考勤设置
    ''' </summary>
    Private Sub SaveFourCheck()
        ' Same count-then-update-or-insert flow as SaveTwoCheck, using the four pickers in Panel2.
        Dim sql As String
        Dim dt As DataTable
        sql = "select count(*) from check_classManger"
        dt = AccessHandle.GetDataTable(sql)
        If Not dt Is Nothing Then
            Dim count As Integer = Convert.ToInt32(dt.Rows(0)(0))
            ' The four-check values fill the morning and afternoon start and off columns. Only the
            ' two evening columns are cleared to null.
            If count > 0 Then
                sql = "update check_classManger set checkCount=4,monringStartWorkTime=#" & dtp_pan2ZSSBSJ.Text.Trim _
                      & "#,middayOffdutyTime=#" & dtp_pan2ZWXBSJ.Text.Trim _
                      & "#,afternoonStartWorkTime=#" & dtp_pan2XWSBSJ.Text.Trim _
                      & "#,afternoonOffdutyTime=#" & dtp_pan2XWXBSJ.Text.Trim _
                      & "#,eveningStartWorkTime=null,eveningOffdutyTime=null"
                If AccessHandle.ExeTSql(sql, Nothing) Then
                    MessageBox.Show("修改设置成功！")
                Else
                    MessageBox.Show("修改设置失败!")
                End If
            Else
                ' The insert writes checkCount 4, the four picker literals in column order, and
                ' null for both evening columns.
                sql = "insert into check_classManger([checkCount],[monringStartWorkTime]" _
                        & ",[middayOffdutyTime],[afternoonStartWorkTime],[afternoonOffdutyTime]" _
                        & ",[eveningStartWorkTime],[eveningOffdutyTime]) values(" _
                        & 4 & ",#" & dtp_pan2ZSSBSJ.Text.Trim & "#,#" & dtp_pan2ZWXBSJ.Text.Trim _
                        & "#,#" & dtp_pan2XWSBSJ.Text.Trim & "#,#" & dtp_pan2XWXBSJ.Text.Trim _
                        & "#,null,null)"
                If AccessHandle.ExeTSql(sql, Nothing) Then
                    MessageBox.Show("设置成功！")
                Else
                    MessageBox.Show("设置失败!")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' 保存每天六次考勤设置
    ''' </summary>
    Private Sub SaveSixCheck()
        ' Same flow as SaveTwoCheck, using the six pickers in Panel3 and leaving no time column
        ' null.
        Dim sql As String
        Dim dt As DataTable
        sql = "select count(*) from check_classManger"
        dt = AccessHandle.GetDataTable(sql)
        If Not dt Is Nothing Then
            Dim count As Integer = Convert.ToInt32(dt.Rows(0)(0))
            ' Every time column gets a value here, so any nulls left by a two- or four-check save
            ' are overwritten.
            If count > 0 Then
                sql = "update check_classManger set checkCount=6,monringStartWorkTime=#" & dtp_pan3ZSSBSJ.Text.Trim _
                      & "#,middayOffdutyTime=#" & dtp_pan3ZWXBSJ.Text.Trim _
                      & "#,afternoonStartWorkTime=#" & dtp_pan3XWSBSJ.Text.Trim _
                      & "#,afternoonOffdutyTime=#" & dtp_pan3XWXBSJ.Text.Trim _
                      & "#,eveningStartWorkTime=#" & dtp_pan3WSSBSJ.Text.Trim _
                      & "#,eveningOffdutyTime=#" & dtp_pan3WSXBSJ.Text.Trim & "#"
                If AccessHandle.ExeTSql(sql, Nothing) Then
                    MessageBox.Show("修改设置成功！")
                Else
                    MessageBox.Show("修改设置失败!")
                End If
            Else
                ' The insert writes checkCount 6 and all six picker literals, in the same order as
                ' the column list.
                sql = "insert into check_classManger([checkCount],[monringStartWorkTime]" _
                        & ",[middayOffdutyTime],[afternoonStartWorkTime],[afternoonOffdutyTime]" _
                        & ",[eveningStartWorkTime],[eveningOffdutyTime]) values(" _
                        & 6 & ",#" & dtp_pan3ZSSBSJ.Text.Trim & "#,#" & dtp_pan3ZWXBSJ.Text.Trim _
                        & "#,#" & dtp_pan3XWSBSJ.Text.Trim & "#,#" & dtp_pan3XWXBSJ.Text.Trim _
                        & "#,#" & dtp_pan3WSSBSJ.Text.Trim & "#,#" & dtp_pan3WSXBSJ.Text.Trim & "#)"
                If AccessHandle.ExeTSql(sql, Nothing) Then
                    MessageBox.Show("设置成功！")
                Else
                    MessageBox.Show("设置失败!")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' 获取考勤班次设置信息
    ''' </summary>
    Private Sub GetCheckClassManger()
        ' Reads both settings tables in full but uses only the first row of each. The mode comes
        ' from check_classManger alone, and check_timeScope only fills the scope panel for that
        ' mode.
        Dim sql1 As String = "select * from check_classManger"
        Dim sql2 As String = "select * from check_timeScope"
        Dim dt1 As DataTable = AccessHandle.GetDataTable(sql1)
        Dim dt2 As DataTable = AccessHandle.GetDataTable(sql2)
        ' With no settings row, or with GetDataTable returning Nothing, the radio buttons, panels
        ' and pickers keep their designer state.
        If Not dt1 Is Nothing AndAlso dt1.Rows.Count > 0 Then
            ' Only 2 and 4 have their own cases; 6 and any other stored number fall into Case Else
            ' and show the six-check layout. A null checkCount makes Convert.ToInt32 throw
            ' InvalidCastException.
            Select Case Convert.ToInt32(dt1.Rows(0)("checkCount"))
                Case 2
                    rdo_Two.Checked = True
                    '隐藏四次和六次
                    Panel1.Location = Panel2.Location
                    Panel2.Visible = False
                    Panel3.Visible = False
                    '显示每天两次考勤
                    Panel1.Visible = True
                    ' The stored time goes to the picker as its long-time text ("T"), the text
                    ' that the Time format parses; an empty value gives "", which resets it.
                    dtp_pan1ZSSBSJ.Text = String.Format("{0:T}", dt1.Rows(0)("monringStartWorkTime"))
                    ' The two-check panel shows only the morning start and afternoon off times,
                    ' matching the two columns SaveTwoCheck fills.
                    dtp_pan1XWXBSJ.Text = String.Format("{0:T}", dt1.Rows(0)("afternoonOffdutyTime"))
                    '隐藏四次和六次时间段考勤
                    Panel4.Location = New System.Drawing.Point(19, 70)
                    Panel5.Visible = False
                    Panel6.Visible = False
                    '显示每天两次考勤
                    Panel4.Visible = True
                    ' The scope row is checked on its own, so time points can load even when
                    ' check_timeScope is empty. Columns that a different mode's save set to null
                    ' load as empty text.
                    If Not dt2 Is Nothing AndAlso dt2.Rows.Count > 0 Then
                        dtp_pan4mStartTime.Text = String.Format("{0:T}", dt2.Rows(0)("mStartTime"))
                        dtp_pan4mEndTime.Text = String.Format("{0:T}", dt2.Rows(0)("mEndTime"))
                        dtp_pan4afOffStartTime.Text = String.Format("{0:T}", dt2.Rows(0)("afOffStartTime"))
                        dtp_pan4afOffEndTime.Text = String.Format("{0:T}", dt2.Rows(0)("afOffEndTime"))
                    End If
                ' As in ShowPanel, Panel2 stays at its designer location and is not moved.
                Case 4
                    rdo_Four.Checked = True
                    Panel1.Visible = False
                    Panel3.Visible = False
                    Panel2.Visible = True
                    ' These four columns are the ones SaveFourCheck writes; the evening columns
                    ' are ignored in this mode.
                    dtp_pan2ZSSBSJ.Text = String.Format("{0:T}", dt1.Rows(0)("monringStartWorkTime"))
                    dtp_pan2ZWXBSJ.Text = String.Format("{0:T}", dt1.Rows(0)("middayOffdutyTime"))
                    dtp_pan2XWSBSJ.Text = String.Format("{0:T}", dt1.Rows(0)("afternoonStartWorkTime"))
                    dtp_pan2XWXBSJ.Text = String.Format("{0:T}", dt1.Rows(0)("afternoonOffdutyTime"))
                    '隐藏两次和六次时间段考勤
                    Panel5.Location = New System.Drawing.Point(19, 70)
                    Panel4.Visible = False
                    Panel6.Visible = False
                    '显示每天四次考勤
                    Panel5.Visible = True
                    ' Eight scope columns load here, the ones SaveFourScope writes. The four
                    ' evening scope columns are not read.
                    If Not dt2 Is Nothing AndAlso dt2.Rows.Count > 0 Then
                        dtp_pan5mStartTime.Text = String.Format("{0:T}", dt2.Rows(0)("mStartTime"))
                        dtp_pan5mEndTime.Text = String.Format("{0:T}", dt2.Rows(0)("mEndTime"))
                        dtp_pan5mdOffStartTime.Text = String.Format("{0:T}", dt2.Rows(0)("mdOffStartTime"))
                        dtp_pan5mdOffEndTime.Text = String.Format("{0:T}", dt2.Rows(0)("mdOffEndTime"))
                        dtp_pan5afStartTime.Text = String.Format("{0:T}", dt2.Rows(0)("afStartTime"))
                        dtp_pan5afEndTime.Text = String.Format("{0:T}", dt2.Rows(0)("afEndTime"))
                        dtp_pan5afOffStartTime.Text = String.Format("{0:T}", dt2.Rows(0)("afOffStartTime"))
                        dtp_pan5afOffEndTime.Text = String.Format("{0:T}", dt2.Rows(0)("afOffEndTime"))
                    End If
                ' Reached for checkCount 6 and for any value other than 2 or 4.
                Case Else
                    rdo_Six.Checked = True
                    '隐藏两次和四次
                    Panel3.Location = Panel2.Location
                    Panel1.Visible = False
                    Panel2.Visible = False
                    '显示每天六次
                    Panel3.Visible = True
                    ' All six time columns are read. If the row was last saved in two- or
                    ' four-check mode, the nulls there give empty picker text.
                    dtp_pan3ZSSBSJ.Text = String.Format("{0:T}", dt1.Rows(0)("monringStartWorkTime"))
                    dtp_pan3ZWXBSJ.Text = String.Format("{0:T}", dt1.Rows(0)("middayOffdutyTime"))
                    dtp_pan3XWSBSJ.Text = String.Format("{0:T}", dt1.Rows(0)("afternoonStartWorkTime"))
                    dtp_pan3XWXBSJ.Text = String.Format("{0:T}", dt1.Rows(0)("afternoonOffdutyTime"))
                    dtp_pan3WSSBSJ.Text = String.Format("{0:T}", dt1.Rows(0)("eveningStartWorkTime"))
                    dtp_pan3WSXBSJ.Text = String.Format("{0:T}", dt1.Rows(0)("eveningOffdutyTime"))
                    '显示每天六次考勤的时间段
                    Panel6.Location = New System.Drawing.Point(19, 20)
                    ' Panel6 has just been placed at (19, 20), the same position ShowPanel uses.
                    Panel4.Visible = False
                    Panel5.Visible = False
                    Panel6.Visible = True

                    ' All twelve scope columns are read, matching the full set written by
                    ' SaveSixScope.
                    If Not dt2 Is Nothing AndAlso dt2.Rows.Count > 0 Then
                        dtp_pan6mStartTime.Text = String.Format("{0:T}", dt2.Rows(0)("mStartTime"))
                        dtp_pan6mEndTime.Text = String.Format("{0:T}", dt2.Rows(0)("mEndTime"))
                        dtp_pan6mdOffStartTime.Text = String.Format("{0:T}", dt2.Rows(0)("mdOffStartTime"))
                        dtp_pan6mdOffEndTime.Text = String.Format("{0:T}", dt2.Rows(0)("mdOffEndTime"))
                        dtp_pan6afStartTime.Text = String.Format("{0:T}", dt2.Rows(0)("afStartTime"))
                        dtp_pan6afEndTime.Text = String.Format("{0:T}", dt2.Rows(0)("afEndTime"))
                        dtp_pan6afOffStartTime.Text = String.Format("{0:T}", dt2.Rows(0)("afOffStartTime"))
                        dtp_pan6afOffEndTime.Text = String.Format("{0:T}", dt2.Rows(0)("afOffEndTime"))
                        dtp_pan6evenStartTime.Text = String.Format("{0:T}", dt2.Rows(0)("evenStartTime"))
                        dtp_pan6evenEndTime.Text = String.Format("{0:T}", dt2.Rows(0)("evenEndTime"))
                        dtp_pan6evenOffStartTime.Text = String.Format("{0:T}", dt2.Rows(0)("evenOffStartTime"))
                        dtp_pan6evenOffEndTime.Text = String.Format("{0:T}", dt2.Rows(0)("evenOffEndTime"))
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' 保存每天两次考勤的时间段
    ''' </summary>
    Private Sub SaveTwoScope()
        ' check_timeScope is kept as a one-row table, with the same count-then-update-or-insert
        ' pattern as SaveTwoCheck.
        Dim sql As String
        Dim dt As DataTable
        sql = "select count(*) from check_timeScope"
        dt = AccessHandle.GetDataTable(sql)
        If Not dt Is Nothing Then
            ' As with check_classManger, count(*) returns a single row, and a Nothing result skips
            ' the save silently.
            Dim count As Integer = Convert.ToInt32(dt.Rows(0)(0))
            If count > 0 Then
                ' The UPDATE has no WHERE clause, so every row gets these values. Two-check mode
                ' stores only the morning start window and the afternoon off window. The other
                ' eight scope columns are set to null, so a later load in another mode shows them
                ' empty.
                sql = "update check_timeScope set mStartTime=#" _
                    & dtp_pan4mStartTime.Text.Trim & "#,mEndTime=#" & dtp_pan4mEndTime.Text.Trim _
                    & "#,mdOffStartTime=null,mdOffEndTime=null,afStartTime=null,afEndTime=null,afOffStartTime=#" _
                    & dtp_pan4afOffStartTime.Text.Trim & "#,afOffEndTime=#" _
                    & dtp_pan4afOffEndTime.Text.Trim & "#,evenStartTime=null,evenEndTime=null,evenOffStartTime=null,evenOffEndTime=null"
                If AccessHandle.ExeTSql(sql, Nothing) Then
                    MessageBox.Show("修改设置成功！")
                Else
                    MessageBox.Show("修改设置失败!")
                End If
            Else
                ' Twelve columns are listed. The values are the two morning literals, four nulls,
                ' the two afternoon-off literals and four evening nulls, in that order.
                sql = "insert into check_timeScope([mStartTime],[mEndTime],[mdOffStartTime],[mdOffEndTime]" _
                    & ",[afStartTime],[afEndTime],[afOffStartTime],[afOffEndTime],[evenStartTime],[evenEndTime],[evenOffStartTime],[evenOffEndTime]) values(#" _
                    & dtp_pan4mStartTime.Text.Trim & "#,#" & dtp_pan4mEndTime.Text.Trim & _
                    "#,null,null,null,null,#" & dtp_pan4afOffStartTime.Text.Trim & _
                    "#,#" & dtp_pan4afOffEndTime.Text.Trim & "#,null,null,null,null)"
                If AccessHandle.ExeTSql(sql, Nothing) Then
                    MessageBox.Show("设置成功！")
                Else
                    MessageBox.Show("设置失败!")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' 保存每天四次考勤的时间段
    ''' </summary>
    Private Sub SaveFourScope()
        ' Same flow as SaveTwoScope, using the eight scope pickers in Panel5.
        Dim sql As String
        Dim dt As DataTable
        sql = "select count(*) from check_timeScope"
        dt = AccessHandle.GetDataTable(sql)
        If Not dt Is Nothing Then
            Dim count As Integer = Convert.ToInt32(dt.Rows(0)(0))
            If count > 0 Then
                ' Eight scope columns get picker literals; only the four evening columns are set
                ' to null.
                sql = "update check_timeScope set mStartTime=#" & dtp_pan5mStartTime.Text.Trim & "#,mEndTime=#" & dtp_pan5mEndTime.Text.Trim _
                    & "#,mdOffStartTime=#" & dtp_pan5mdOffStartTime.Text.Trim & "#,mdOffEndTime=#" & dtp_pan5mdOffEndTime.Text.Trim _
                    & "#,afStartTime=#" & dtp_pan5afStartTime.Text.Trim & "#,afEndTime=#" & dtp_pan5afEndTime.Text.Trim _
                    & "#,afOffStartTime=#" & dtp_pan5afOffStartTime.Text.Trim & "#,afOffEndTime=#" & dtp_pan5afOffEndTime.Text.Trim _
                    & "#,evenStartTime=null,evenEndTime=null,evenOffStartTime=null,evenOffEndTime=null"
                If AccessHandle.ExeTSql(sql, Nothing) Then
                    MessageBox.Show("修改设置成功！")
                Else
                    MessageBox.Show("修改设置失败!")
                End If
            Else
                ' The insert values follow the twelve-column list: eight picker literals and then
                ' four nulls for the evening scope.
                sql = "insert into check_timeScope([mStartTime],[mEndTime],[mdOffStartTime],[mdOffEndTime]" _
                    & ",[afStartTime],[afEndTime],[afOffStartTime],[afOffEndTime],[evenStartTime],[evenEndTime],[evenOffStartTime],[evenOffEndTime]) values(#" _
                    & dtp_pan5mStartTime.Text.Trim & "#,#" & dtp_pan5mEndTime.Text.Trim _
                    & "#,#" & dtp_pan5mdOffStartTime.Text.Trim & "#,#" & dtp_pan5mdOffEndTime.Text.Trim _
                    & "#,#" & dtp_pan5afStartTime.Text.Trim & "#,#" & dtp_pan5afEndTime.Text.Trim _
                    & "#,#" & dtp_pan5afOffStartTime.Text.Trim & "#,#" & dtp_pan5afOffEndTime.Text.Trim & _
                    "#,null,null,null,null)"
                If AccessHandle.ExeTSql(sql, Nothing) Then
                    MessageBox.Show("设置成功！")
                Else
                    MessageBox.Show("设置失败!")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' 保存每天六次考勤的时间段
    ''' </summary>
    Private Sub SaveSixScope()
        ' Same flow as SaveTwoScope, using all twelve scope pickers in Panel6.
        Dim sql As String
        Dim dt As DataTable
        sql = "select count(*) from check_timeScope"
        dt = AccessHandle.GetDataTable(sql)
        If Not dt Is Nothing Then
            Dim count As Integer = Convert.ToInt32(dt.Rows(0)(0))
            If count > 0 Then
                ' Every scope column receives a literal, so nulls left by a two- or four-check
                ' save are replaced.
                sql = "update check_timeScope set mStartTime=#" & dtp_pan6mStartTime.Text.Trim & "#,mEndTime=#" & dtp_pan6mEndTime.Text.Trim _
                    & "#,mdOffStartTime=#" & dtp_pan6mdOffStartTime.Text.Trim & "#,mdOffEndTime=#" & dtp_pan6mdOffEndTime.Text.Trim _
                    & "#,afStartTime=#" & dtp_pan6afStartTime.Text.Trim & "#,afEndTime=#" & dtp_pan6afEndTime.Text.Trim _
                    & "#,afOffStartTime=#" & dtp_pan6afOffStartTime.Text.Trim & "#,afOffEndTime=#" & dtp_pan6afOffEndTime.Text.Trim _
                    & "#,evenStartTime=#" & dtp_pan6evenStartTime.Text.Trim & "#,evenEndTime=#" & dtp_pan6evenEndTime.Text.Trim _
                    & "#,evenOffStartTime=#" & dtp_pan6evenOffStartTime.Text.Trim & "#,evenOffEndTime=#" & dtp_pan6evenOffEndTime.Text.Trim _
                    & "#"
                If AccessHandle.ExeTSql(sql, Nothing) Then
                    MessageBox.Show("修改设置成功！")
                Else
                    MessageBox.Show("修改设置失败!")
                End If
            Else
                ' The twelve literals appear in the same order as the column list, from mStartTime
                ' through evenOffEndTime.
                sql = "insert into check_timeScope([mStartTime],[mEndTime],[mdOffStartTime],[mdOffEndTime]" _
                    & ",[afStartTime],[afEndTime],[afOffStartTime],[afOffEndTime],[evenStartTime],[evenEndTime],[evenOffStartTime],[evenOffEndTime]) values(#" _
                    & dtp_pan6mStartTime.Text.Trim & "#,#" & dtp_pan6mEndTime.Text.Trim _
                    & "#,#" & dtp_pan6mdOffStartTime.Text.Trim & "#,#" & dtp_pan6mdOffEndTime.Text.Trim _
                    & "#,#" & dtp_pan6afStartTime.Text.Trim & "#,#" & dtp_pan6afEndTime.Text.Trim _
                    & "#,#" & dtp_pan6afOffStartTime.Text.Trim & "#,#" & dtp_pan6afOffEndTime.Text.Trim _
                    & "#,#" & dtp_pan6evenStartTime.Text.Trim & "#,#" & dtp_pan6evenEndTime.Text.Trim _
                    & "#,#" & dtp_pan6evenOffStartTime.Text.Trim & "#,#" & dtp_pan6evenOffEndTime.Text.Trim & _
                    "#)"
                ' As in the other saves, the message box is the only report of success or failure.
                If AccessHandle.ExeTSql(sql, Nothing) Then
                    MessageBox.Show("设置成功！")
                Else
                    MessageBox.Show("设置失败!")
                End If
            End If
        End If
    End Sub
#End Region


End Class
