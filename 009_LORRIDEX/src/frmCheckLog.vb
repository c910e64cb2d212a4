''' <summary>
''' 出勤记录: lists the daily attendance rows (check_log) that frmCheckStatistics computes from the
''' clock's punches, for a date range and optionally one staff member. Opened from frmMain and
''' frmMain1 (btn_CXJL); frmCheckLog1 is its "1" skin for PersonnelManagement.
''' </summary>
Public Class frmCheckLog

    Private Sub frmCheckLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The range starts as the current month up to today.
        dtp_StartDate.Value = Now.Date.AddDays(1 - Now.Day)
        dtp_EndDate.Value = Now.Date
        GetAllUserNames()
        ShowLog()
    End Sub

    ''' <summary>
    ''' As in frmCheckStatistics: index 0 is the all-users choice, the staff names follow.
    ''' </summary>
    Private Sub GetAllUserNames()
        Dim table As System.Data.DataTable = AccessHandle.GetDataTable("select GUIDE_NAME from SHOPPING_GUIDE")
        cbo_Names.Items.Clear()
        cbo_Names.Items.Add("全部用户")
        If Not table Is Nothing Then
            For i As Integer = 0 To table.Rows.Count - 1
                cbo_Names.Items.Add(table.Rows(i)(0).ToString)
            Next
        End If
        cbo_Names.SelectedIndex = 0
    End Sub

    Private Sub btn_Query_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Query.Click
        If dtp_StartDate.Value.Date > dtp_EndDate.Value.Date Then
            MsgBox("   开始日期不能大于结束日期！   ", MsgBoxStyle.Information, "出勤记录")
            Exit Sub
        End If
        ShowLog()
    End Sub

    ''' <summary>
    ''' Columns as in frmCheckStatistics: user id, name, check type, the six punch times, status and
    ''' the day. Empty punches stay blank.
    ''' </summary>
    Public Sub ShowLog()
        Dim sql As String = "select * from check_log where checkTime between ? and ?"
        Dim cmd As New OleDbCommand()
        cmd.Connection = New OleDbConnection(MK.Connstr)
        cmd.Parameters.Add(New OleDbParameter).Value = dtp_StartDate.Value.Date
        cmd.Parameters.Add(New OleDbParameter).Value = dtp_EndDate.Value.Date.AddDays(1).AddSeconds(-1)
        If cbo_Names.SelectedIndex > 0 Then
            sql = sql & " and userName=?"
            cmd.Parameters.Add(New OleDbParameter).Value = cbo_Names.Text
        End If
        cmd.CommandText = sql & " order by checkTime,userID"
        Dim da As New OleDbDataAdapter()
        da.SelectCommand = cmd
        Dim dt As New DataTable
        da.Fill(dt)

        lstView_Info.Items.Clear()
        For Each dr As DataRow In dt.Rows
            Dim item As New ListViewItem(dr("userID").ToString)
            item.SubItems.Add(dr("userName").ToString)
            item.SubItems.Add(dr("checkType").ToString)
            For Each col As String In New String() {"oneTime", "twoTime", "threeTime", "fourTime", "fiveTime", "sixTime"}
                If IsDBNull(dr(col)) Then
                    item.SubItems.Add("")
                Else
                    item.SubItems.Add(CDate(dr(col)).ToString("HH:mm:ss"))
                End If
            Next
            item.SubItems.Add(dr("state").ToString)
            item.SubItems.Add(CDate(dr("checkTime")).ToShortDateString)
            lstView_Info.Items.Add(item)
        Next
    End Sub
End Class
