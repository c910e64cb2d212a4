Imports System.Reflection
Imports Xunit

' Issue 19 (jobs 64-79): the staff, pay and attendance screens built as MenuClick (UserControls)
' or PersonnelManagement (Form twins) builds them, on a fresh MkData.mdb. In the trial the paid
' features (YUANGONGJIANDANG, KAOQINGGUANLI, ...) stay refused: the screens are built directly and
' a button the check disabled is run through its handler, as once the check has passed.
Public Class StaffTests
    Private conn As OleDbConnection

    Private Function Db(ByVal table As String) As CallaFen.CallaFen
        Return New CallaFen.CallaFen(conn, table)
    End Function

    Private Sub Add(ByVal table As String, ByVal ParamArray kv() As Object)
        Dim ht As New Hashtable
        For i As Integer = 0 To kv.Length - 1 Step 2
            ht.Add(kv(i), kv(i + 1))
        Next
        Db(table).Add(ht)
    End Sub

    ' A fresh MkData.mdb with staff 01 张敏 and 02 刘芳 (GUIDE_ID 1 and 2), and the screen shown:
    ' a UserControl docked in a form with the admin row as Tag, a Form twin shown itself.
    Private Function Screen(Of T As {Control, New})(Optional ByVal staff As Boolean = True) As T
        conn = New OleDbConnection(FreshDb())
        CloseProgramConnection()
        If staff Then
            Add("SHOPPING_GUIDE", "GUIDE_NO", "01", "GUIDE_NAME", "张敏", "TEL_FIELD", "13800000001", "Commission_type", 0, "Amount", 5.0)
            Add("SHOPPING_GUIDE", "GUIDE_NO", "02", "GUIDE_NAME", "刘芳", "TEL_FIELD", "13800000002", "Commission_type", 1, "Amount", 8.0)
        End If
        Dim c As New T
        If TypeOf c Is Form Then
            CType(CObj(c), Form).Show()
        Else
            c.Tag = Db("sys_admin").Find("", "ADMIN_ID='admin'", "").Rows(0)
            Dim f As New Form With {.Size = New Size(1040, 660)}
            c.Dock = DockStyle.Fill
            f.Controls.Add(c)
            f.Show()
        End If
        Application.DoEvents()
        Return c
    End Function

    ' MK.OleConn, the program's one connection, on the file FreshDb replaces (in its own method:
    ' MK's initializer reads out/MkData.mdb, so it runs after UseOutAsStartupPath).
    <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining)>
    Private Shared Sub CloseProgramConnection()
        If LORRIDEX.MK.OleConn.State = ConnectionState.Open Then LORRIDEX.MK.OleConn.Close()
    End Sub

    ' A control or WithEvents field of the screen (they are Friend/Private).
    Private Shared Function F(ByVal o As Object, ByVal name As String) As Object
        Dim p As PropertyInfo = o.GetType.GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        If p IsNot Nothing Then Return p.GetValue(o, Nothing)
        Return o.GetType.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(o)
    End Function

    ' Runs a button's Click handler (the method that Handles it), also when the paid-feature check
    ' left the button disabled; returns the message boxes it showed.
    Private Shared Function Click(ByVal o As Object, ByVal handler As String, Optional ByVal answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim m As MethodInfo = Nothing
        Dim t As Type = o.GetType
        Do While m Is Nothing
            m = t.GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
            t = t.BaseType
        Loop
        Dim texts As List(Of String) = AnswerDialogs(Sub() m.Invoke(o, New Object() {o, EventArgs.Empty}), answer)
        Application.DoEvents()
        Return texts
    End Function

    Private Function Rows(ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Dim da As New OleDbDataAdapter(sql, conn)
        da.Fill(dt)
        Return dt
    End Function

    <Fact>
    Public Sub StaffAddsStaffAndShowsTheChosenOne()
        Dim s As LORRIDEX.Staff = Screen(Of LORRIDEX.Staff)()
        F(s, "EMPLOYEE").Text = "02"
        F(s, "xingming").Text = "王静"
        Assert.Contains("已经有该员工编号", Click(s, "ButtonX1_Click")(0))
        F(s, "EMPLOYEE").Text = "03"
        F(s, "tel_FIELD").Text = "13800000003"
        Click(s, "ButtonX1_Click")
        Assert.Equal("王静", Rows("select GUIDE_NAME from SHOPPING_GUIDE where GUIDE_NO='03'").Rows(0)(0))
        Dim list As ListView = F(s, "ListViewEx1")
        Assert.Equal(3, list.Items.Count)
        list.Items(1).Selected = True
        Application.DoEvents()
        Assert.Equal("刘芳", F(s, "xingming").Text)
        Assert.Equal("13800000002", F(s, "tel_FIELD").Text)
        Assert.Equal(8.0, F(s, "Amount_1").Value)
    End Sub

    <Fact>
    Public Sub PhasedExplainOpensFromStaff()
        Dim s As LORRIDEX.Staff1 = Screen(Of LORRIDEX.Staff1)()
        Assert.Equal({"分阶段提成说明"}, Click(s, "Label22_Click"))
    End Sub

    <Fact>
    Public Sub ClassMangerSavesTheShiftsThenChangesThem()
        Dim c As LORRIDEX.frmClassManger1 = Screen(Of LORRIDEX.frmClassManger1)(False)
        F(c, "rdo_Two").Checked = True
        F(c, "dtp_pan1ZSSBSJ").Value = Today.AddHours(9)
        F(c, "dtp_pan1XWXBSJ").Value = Today.AddHours(18)
        Assert.Equal({"设置成功！"}, Click(c, "btn_Ok_Click"))
        F(c, "dtp_pan1XWXBSJ").Value = Today.AddHours(17.5)
        Assert.Equal({"修改设置成功！"}, Click(c, "btn_Ok_Click"))
        Dim r As DataRow = Rows("select * from check_classManger").Rows(0)
        Assert.Equal(2, CInt(r("checkCount")))
        Assert.Equal("17:30", CDate(r("afternoonOffdutyTime")).ToString("HH:mm"))
    End Sub

    <Fact>
    Public Sub CheckLogListsTheDaysOfTheChosenStaff()
        Dim c As LORRIDEX.frmCheckLog1 = Screen(Of LORRIDEX.frmCheckLog1)()
        For d As Integer = 0 To 1
            For u As Integer = 1 To 2
                Add("check_log", "userID", u, "userName", If(u = 1, "张敏", "刘芳"), "checkType", "指纹验证", "checkTime", Today.AddDays(-d).ToString,
                    "oneTime", Today.AddDays(-d).AddHours(9).ToString, "twoTime", Today.AddDays(-d).AddHours(18).ToString, "state", "")
            Next
        Next
        F(c, "dtp_StartDate").Value = Today.AddDays(-1)
        F(c, "dtp_EndDate").Value = Today.AddDays(-2)
        Assert.Contains("开始日期不能大于结束日期", Click(c, "btn_Query_Click")(0))
        F(c, "dtp_EndDate").Value = Today
        Dim names As ComboBox = F(c, "cbo_Names")
        names.SelectedItem = "刘芳"
        Click(c, "btn_Query_Click")
        Dim list As ListView = F(c, "lstView_Info")
        Assert.Equal(2, list.Items.Count)
        Assert.Equal("2", list.Items(0).Text)
        Assert.Equal("09:00:00", list.Items(0).SubItems(3).Text)
    End Sub

    ' The shop's attendance settings as frmMain1, frmCheck1 and frmClassManger1 save them: the
    ' machine on COM1, fines 10/5/50, late/early after 5 minutes, two punches a day 09:00-18:00.
    Private Sub AddAttendanceRules()
        Add("check_configuration", "Serial_Number", "1", "Machine_Number", "1", "Baud_Rate", 115200)
        Add("check_calcMonery", "belateMonery", 10.0, "earlyMonery", 5.0, "noWorkMonery", 50.0)
        Add("check_calc", "belateTime", 5, "earlyTime", 5, "noWorkLog", 1, "noOffdutyLog", 1, "belateByNeglectWorkTime", 120, "earlyByNeglectWorkTime", 120, "offdutyByPushWorkTime", 0)
        Add("check_baseSet", "baseCountTime", "5", "baseBeginWeekDay", "1", "baseBeginDay", "1")
        Add("check_classManger", "checkCount", 2, "monringStartWorkTime", Today.AddHours(9).ToString, "afternoonOffdutyTime", Today.AddHours(18).ToString)
        Add("check_timeScope", "mStartTime", Today.AddHours(7).ToString, "mEndTime", Today.AddHours(11).ToString, "afOffStartTime", Today.AddHours(16).ToString, "afOffEndTime", Today.AddHours(21).ToString)
    End Sub

    ' Punches on the machine stand-in: 01 张敏 on time, 02 刘芳 20 minutes late.
    Private Shared Sub Punch()
        zkemkeeper.CZKEM.GeneralLogs.Clear()
        For Each p As String() In {New String() {"01", "8:55"}, New String() {"01", "18:05"}, New String() {"02", "9:20"}, New String() {"02", "18:01"}}
            zkemkeeper.CZKEM.GeneralLogs.Add(New zkemkeeper.CZKEM.GeneralLogData With {.EnrollNumber = p(0), .VerifyMode = 1, .Time = Today.Add(TimeSpan.Parse(p(1)))})
        Next
    End Sub

    <Fact>
    Public Sub CheckStatisticsCountsTheMachinesPunchesAndExportsThem()
        Dim c As LORRIDEX.frmCheckStatistics1 = Screen(Of LORRIDEX.frmCheckStatistics1)()
        AddAttendanceRules()
        Punch()
        Dim list As ListView = F(c, "lstView_Info")
        Assert.Contains("没有统计的项目", Click(c, "btn_OutExcel_Click")(0))
        F(c, "rdo_SEndDate").Checked = True
        F(c, "dtp_StartDate").Value = Today
        F(c, "dtp_EndDate").Value = Today
        Assert.Empty(Click(c, "btn_TJ_Click"))
        Assert.Equal({"张敏", "刘芳"}, list.Items.Cast(Of ListViewItem).Select(Function(it) it.SubItems(1).Text))
        Assert.Equal({"+迟到+正常", "10"}, {list.Items(1).SubItems(9).Text, list.Items(1).SubItems(11).Text})
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "staff-check.xls")
        IO.File.Delete(file)
        F(c, "SaveFileDialog").FileName = file
        Dim t2 As List(Of String) = Nothing
        Using timer As New Timer With {.Interval = 10}
            ' The save dialog (Mono's file dialog form) is accepted with its own button.
            AddHandler timer.Tick, Sub()
                                       For Each d As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           If d.Modal AndAlso d.AcceptButton IsNot Nothing AndAlso d.Text = "导出为Excel" Then d.AcceptButton.PerformClick()
                                       Next
                                   End Sub
            timer.Start()
            t2 = Click(c, "btn_OutExcel_Click")
        End Using
        Assert.Equal({"保存成功!"}, t2)
        Assert.Contains("刘芳", IO.File.ReadAllText(file))
        ' The name filter lists the staff; one chosen counts that staff only.
        F(c, "chbox_Name").Checked = True
        Dim names As ComboBox = F(c, "cbo_Names")
        Assert.Equal({"全部用户", "张敏", "刘芳"}, names.Items.Cast(Of String))
        names.SelectedItem = "刘芳"
        Click(c, "btn_TJ_Click")
        Assert.Equal("刘芳", list.Items.Cast(Of ListViewItem).Single().SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub CheckStatisticsOfflineCountsThePunchesReadBefore()
        Dim c As LORRIDEX.frmCheckStatistics = Screen(Of LORRIDEX.frmCheckStatistics)()
        AddAttendanceRules()
        For Each p As String() In {New String() {"1", "张敏", "9:12"}, New String() {"1", "张敏", "17:40"}, New String() {"2", "刘芳", "8:50"}, New String() {"2", "刘芳", "18:10"}}
            Add("check_templog", "userID", CInt(p(0)), "userName", p(1), "machineNumber", 1, "verifyMode", "指纹验证", "time", Today.Add(TimeSpan.Parse(p(2))).ToString, "date", Today.ToString)
        Next
        Assert.Equal(Now.Month.ToString, F(c, "cbo_Months").Text)
        F(c, "rdo_SEndDate").Checked = True
        F(c, "dtp_StartDate").Value = Today.AddDays(1)
        Assert.Contains("开始日期不能大于结束日期", Click(c, "btn_TJTJ_Click")(0))
        F(c, "dtp_StartDate").Value = Today
        Assert.Empty(Click(c, "btn_TJTJ_Click"))
        Dim list As ListView = F(c, "lstView_Info")
        Assert.Equal({"+迟到+早退", "+正常+正常"}, list.Items.Cast(Of ListViewItem).Select(Function(it) it.SubItems(9).Text))
    End Sub
End Class
