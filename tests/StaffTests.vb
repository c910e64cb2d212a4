Imports System.Reflection
Imports Xunit

' The staff, pay and attendance screens built as MenuClick (UserControls)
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
        If staff Then
            Add("SHOPPING_GUIDE", "GUIDE_NO", "01", "GUIDE_NAME", "张敏", "TEL_FIELD", "13800000001", "Commission_type", 0, "Amount", 5.0)
            Add("SHOPPING_GUIDE", "GUIDE_NO", "02", "GUIDE_NAME", "刘芳", "TEL_FIELD", "13800000002", "Commission_type", 1, "Amount", 8.0)
        End If
        Return ShowScreen(New T, Db("sys_admin").Find("", "ADMIN_ID='admin'", "").Rows(0))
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
        ' Fixed plus tiered for both commissions saves the employee.
        F(s, "EMPLOYEE").Text = "04"
        F(s, "RadioButton7").Checked = True
        F(s, "RadioButton4").Checked = True
        Click(s, "ButtonX1_Click")
        Assert.Equal(1L, CLng(Rows("select count(*) from SHOPPING_GUIDE where GUIDE_NO='04' and Commission_type=3 and Consumption_Category=3").Rows(0)(0)))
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
        Add("check_calc", "belateTime", 5, "earlyTime", 5, "noWorkLog", "迟到", "noOffdutyLog", "早退", "belateByNeglectWorkTime", 120, "earlyByNeglectWorkTime", 120, "offdutyByPushWorkTime", 0)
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
        Assert.Equal({"保存成功!"}, WithDialog(c, "btn_OutExcel_Click", "导出为Excel", Sub(d) d.AcceptButton.PerformClick()))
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

    ' Four punches a day, and 张敏's one punch at 12:00 is 180 minutes late (over the 120 that makes
    ' it 旷工): the day stays 旷工, not 早退. The program reads the rules once
    ' (HelperClass.H_IsInit): they are read again here, and after, for the other tests.
    <Fact>
    Public Sub CheckStatisticsOfflineKeepsAnAbsenceOnAFourPunchDay()
        Dim c As LORRIDEX.frmCheckStatistics = Screen(Of LORRIDEX.frmCheckStatistics)()
        AddAttendanceRules()
        Db("check_classManger").Update(New Hashtable From {{"checkCount", 4}}, "1=1")
        Add("check_templog", "userID", 1, "userName", "张敏", "machineNumber", 1, "verifyMode", "指纹验证", "time", Today.AddHours(12).ToString, "date", Today.ToString)
        Dim isInit As FieldInfo = GetType(LORRIDEX.MK).Assembly.GetType("LORRIDEX.HelperClass").GetField("H_IsInit", BindingFlags.Static Or BindingFlags.NonPublic)
        isInit.SetValue(Nothing, False)
        Try
            F(c, "rdo_SEndDate").Checked = True
            F(c, "dtp_StartDate").Value = Today
            Click(c, "btn_TJTJ_Click")
            Assert.Equal("+旷工", Rows("select state from check_log").Rows(0)(0))
        Finally
            isInit.SetValue(Nothing, False)
        End Try
    End Sub

    <Fact>
    Public Sub CheckStatisticsMonthRunsToItsLastDayAndUpdatesAsTheQueryCharges()
        Dim c As LORRIDEX.frmCheckStatistics1 = Screen(Of LORRIDEX.frmCheckStatistics1)()
        AddAttendanceRules()
        Add("check_log", "userID", 2, "userName", "刘芳", "checkType", "指纹验证", "state", "+迟到+正常", "checkTime", New Date(Today.Year, 1, 31).ToString)
        F(c, "cbo_Months").Text = "2"
        Assert.Contains("未找到", Click(c, "btn_speedyQuery_Click")(0))
        F(c, "cbo_Months").Text = "1"
        Click(c, "btn_speedyQuery_Click")
        Dim list As ListView = F(c, "lstView_Info")
        list.Items(0).Selected = True
        F(c, "cbo_StaticUP").Text = "+迟到+旷工"
        Click(c, "btn_UP_Click")
        Assert.Equal({"50", "总扣款金额为：50 元(￥)"}, {list.Items(0).SubItems(11).Text, F(c, "tssl_MoneryTotal").Text})
    End Sub
    ' Sales today of 张敏 (GUIDE_ID 1) and 刘芳 (2), and one of 张敏 two months ago, outside the range.
    Private Sub AddDeals()
        For Each d As Object() In {New Object() {"D1", 1, Now.ToString, 100.0, 90.0, 9.0}, New Object() {"D2", 2, Now.ToString, 200.0, 180.0, 14.4}, New Object() {"D3", 1, Now.AddMonths(-2).ToString, 50.0, 50.0, 5.0}}
            Add("DEAL_HISTORY", "DEAL_HISTORY_ID", d(0), "SHOPPING_GUIDE_ID", d(1), "DEAL_DATETIME", d(2), "DEAL_DATE", d(2), "YINGSHOU_MONEY", d(3), "KOUCHU_DEALTIME", d(1), "PAY_TYPE", "现金")
            Add("DEAL_DETAIL", "DEAL_HISTORY_ID", d(0), "SHOPPING_GUIDE_ID", d(1), "DEAL_DATE", d(2), "PRODUCT_NAME", "洗发水", "BUY_COUNT", 1, "ORIGINAL_PRICE", d(3), "TOTAL_PRICE", d(4), "COMMISSION_MONEY", d(5), "OPERATOR_ID", "admin")
        Next
    End Sub

    Private Shared Function Column(ByVal grid As DataGridView, ByVal c As Integer) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(c).Value)).ToArray
    End Function

    ' Runs a handler while act answers the dialog titled title that it opens (a picker, a save
    ' dialog); returns the message boxes shown.
    Private Shared Function WithDialog(ByVal o As Object, ByVal handler As String, ByVal title As String, ByVal act As Action(Of Form)) As List(Of String)
        Using timer As New Timer With {.Interval = 10}
            AddHandler timer.Tick, Sub()
                                       For Each d As Form In OpenFormsNow()
                                           If d.Modal AndAlso d.Visible AndAlso d.Text = title Then act(d)
                                       Next
                                   End Sub
            timer.Start()
            Return Click(o, handler)
        End Using
    End Function

    <Fact>
    Public Sub TrackRecordListsTheCommissionsOfTheRange()
        Dim t As LORRIDEX.TrackRecord1 = Screen(Of LORRIDEX.TrackRecord1)()
        AddDeals()
        Click(t, "ButtonX1_Click")
        Assert.Equal({"D1", "D2"}, Column(F(t, "DataGridViewX1"), 0))
        Assert.Equal({"300", "270", "23.4"}, {F(t, "YINGSHOU_MONEY").Text, F(t, "SHISHOU_CASH2").Text, F(t, "TICHENG_CASH").Text})
        F(t, "yuangong_text").Text = "02"
        Click(t, "ButtonX1_Click")
        Assert.Equal({"刘芳"}, Column(F(t, "DataGridViewX1"), 3))
        Assert.Contains("付费用户", Click(t, "ButtonX2_Click")(0))
    End Sub

    <Fact>
    Public Sub RegistrationRegistersTheWagesOfTheChosenStaff()
        Dim r As LORRIDEX.REGISTRATION1 = Screen(Of LORRIDEX.REGISTRATION1)()
        r.caozuoyuan("admin")
        Assert.Contains("请选择员工姓名", Click(r, "ButtonX1_Click")(0))
        For i As Integer = 0 To 1
            WithDialog(r, "Button1_Click", "员工选择", Sub(d)
                                                       F(d, "ListViewEx1").Items(i).Selected = True
                                                       F(d, "ButtonX4").PerformClick()
                                                   End Sub)
            F(r, "jinge").Value = 3000 + i * 100
            Assert.Contains("工资登记成功", Click(r, "ButtonX1_Click")(0))
        Next
        Dim list As ListView = F(r, "ListViewEx2")
        list.Items(1).Selected = True
        Assert.Contains("未对<发生金额>进行修改", Click(r, "ButtonX2_Click")(0))
        F(r, "jinge").Value = 3500
        Assert.Contains("修改成功", Click(r, "ButtonX2_Click")(0))
        Dim dt As DataTable = Rows("select GUIDE_NAME, AMOUNT_WAGE, OPERATOR from WAGE_REGISTRATION order by WAGE__ID")
        Assert.Equal({"张敏|3000|admin", "刘芳|3500|admin"}, dt.Rows.Cast(Of DataRow).Select(Function(x) String.Join("|", x.ItemArray)))
        ' A record without dates shows the default range.
        Add("WAGE_REGISTRATION", "GUIDE_NAME", "王静", "AMOUNT_WAGE", 100.0)
        Click(r, "ProductSearch_Click")
        list.Items(2).Selected = True
        Assert.Equal({Today, Today.AddMonths(1)}, {F(r, "DateTime_qs").Value.Date, F(r, "DateTime_zz").Value.Date})
    End Sub

    <Fact>
    Public Sub PanliStatSumsTheSalesOfEachStaff()
        Dim p As LORRIDEX.PanliStat1 = Screen(Of LORRIDEX.PanliStat1)()
        AddDeals()
        Click(p, "ButtonX4_Click")
        Assert.Equal({"张敏", "刘芳"}, Column(F(p, "DataGridViewX1"), 0))
        Assert.Equal({"3", "300"}, {F(p, "KOUCHU_DEALTIME").Text, F(p, "YINGSHOU_MONEY").Text})
        F(p, "SHOPGUIDE").Text = "刘芳"
        Click(p, "ButtonX4_Click")
        Assert.Equal({"D2"}, Column(F(p, "DataGridViewX1"), 1))
        Assert.Contains("付费用户", Click(p, "ButtonX3_Click")(0))
    End Sub

    <Fact>
    Public Sub RechargeCommissionListsTheRechargesOfTheRange()
        Dim c As LORRIDEX.RechargeCommission1 = Screen(Of LORRIDEX.RechargeCommission1)()
        For Each d As Object() In {New Object() {"C1", "张敏", "01", Now.ToString, 500.0, 25.0}, New Object() {"C2", "刘芳", "02", Now.ToString, 1000.0, 80.0}, New Object() {"C3", "张敏", "01", Now.AddMonths(-3).ToString, 300.0, 15.0}}
            Add("Deduct_a_percentage", "CHARGE_HISTORY_NO", d(0), "Staff_name", d(1), "GUIDE_NO", d(2), "Staff_DATETIME", d(3), "Input_Amount", d(4), "Staff_Settlement", d(5))
        Next
        Click(c, "ButtonX1_Click")
        Assert.Equal({"2", "1500", "105"}, {F(c, "SULIANG_MONEY").Text, F(c, "jinghuo1").Text, F(c, "xiaoshuo1").Text})
        F(c, "yuangong_text").Text = "张敏"
        Click(c, "ButtonX1_Click")
        Assert.Equal({"C1"}, Column(F(c, "DataGridViewX1"), 0))
    End Sub

    <Fact>
    Public Sub ServiceCommissionListsTheServicesOfTheRange()
        Dim c As LORRIDEX.ServiceCommission1 = Screen(Of LORRIDEX.ServiceCommission1)()
        For Each d As Object() In {New Object() {"S1", "张敏", "01", Now.ToString, 168.0, 16.8}, New Object() {"S2", "刘芳", "02", Now.ToString, 298.0, 29.8}, New Object() {"S3", "刘芳", "02", Now.AddDays(-40).ToString, 98.0, 9.8}}
            Add("Service_Commission", "CHARGE_HISTORY_NO", d(0), "GUIDE_NAME", d(1), "GUIDE_NO", d(2), "Service_DATETIME", d(3), "PRODUCT_NAME", "面部护理", "SALE_PRICE", d(4), "BUY_COUNT", 1, "Service_Amount", d(5))
        Next
        Click(c, "ButtonX1_Click")
        Assert.Equal({"2", "466", "46.6"}, {F(c, "SULIANG_MONEY1").Text, F(c, "jinghuo1").Text, F(c, "xiaoshuo1").Text})
        F(c, "yuangong_text").Text = "02"
        Click(c, "ButtonX1_Click")
        Assert.Equal({"S2"}, Column(F(c, "DataGridViewX1"), 0))
        ' 扣减总次数 is deduct count (SALE_PRICE) × BUY_COUNT; a manual commission row has neither.
        Add("Service_Commission", "CHARGE_HISTORY_NO", "S4", "GUIDE_NAME", "张敏", "GUIDE_NO", "01", "Service_DATETIME", Now.ToString, "SALE_PRICE", 2.0, "BUY_COUNT", 3, "Service_Amount", 3.0)
        Add("Service_Commission", "CHARGE_HISTORY_NO", "S5", "GUIDE_NAME", "张敏", "GUIDE_NO", "01", "Service_DATETIME", Now.ToString, "Service_Amount", 5.0)
        F(c, "yuangong_text").Text = "01"
        Click(c, "ButtonX1_Click")
        Assert.Equal({"3", "174", "24.8"}, {F(c, "SULIANG_MONEY1").Text, F(c, "jinghuo1").Text, F(c, "xiaoshuo1").Text})
    End Sub

    <Fact>
    Public Sub MsmStatCountsTheSentMessages()
        Dim m As LORRIDEX.MsmStat1 = Screen(Of LORRIDEX.MsmStat1)()
        For Each d As Object() In {New Object() {"13800000001", Now.ToString, 1, "生日祝福短信", "生日快乐"}, New Object() {"13800000001,13800000002", Now.ToString, 2, "群发手机短信", New String("优"c, 70)}, New Object() {"13800000002", Now.AddDays(-1).ToString, 1, "群发手机短信", "昨天"}}
            Add("SMS_SEND_HISTORY", "RECEIVE_MOBILE_NO", d(0), "SEND_DATETIME", d(1), "MOBILE_NUM", d(2), "SMS_TYPE", d(3), "SMS_CONTENT", d(4), "OPERATOR_ID", "admin")
        Next
        Click(m, "ButtonX4_Click")
        Assert.Equal("5", F(m, "SmsCount").Text)
        F(m, "SMS_TYPE").SelectedIndex = 2
        Click(m, "ButtonX4_Click")
        Assert.Equal({"13800000001"}, Column(F(m, "DataGridViewX1"), 1))
        Assert.Equal("1", F(m, "SmsCount").Text)
    End Sub

    <Fact>
    Public Sub PayrollAccountingExportsItsSheet()
        Dim p As LORRIDEX.PayrollAccounting = Screen(Of LORRIDEX.PayrollAccounting)()
        Assert.Empty(WithDialog(p, "ButtonX2_Click", "保存为", Sub(d) d.CancelButton.PerformClick()))
        ' The handler names the file itself (员工工资表_<date>.xls); the dialog's own name is accepted.
        Dim save As SaveFileDialog = F(p, "SaveFileDialog1")
        Assert.Contains("数据导出成功", WithDialog(p, "ButtonX2_Click", save.Title, Sub(d) d.AcceptButton.PerformClick()).Last)
        Assert.Contains("员工工资表_", save.FileName)
        Assert.True(IO.File.Exists(save.FileName))
        IO.File.Delete(save.FileName)
    End Sub

    <Fact>
    Public Sub PanliSetAddsRenamesAndDeletesGuides()
        Dim p As LORRIDEX.PanliSet = Screen(Of LORRIDEX.PanliSet)()
        AddDeals()
        F(p, "GUIDE_NO").Text = "01"
        F(p, "GUIDE_NAME").Text = "王静"
        Assert.Contains("已经有该导购编号", Click(p, "ButtonX1_Click")(0))
        F(p, "GUIDE_NO").Text = "03"
        Assert.Contains("导购信息添加成功", Click(p, "ButtonX1_Click")(0))
        Dim list As ListView = F(p, "ListViewEx1")
        list.Items(1).Selected = True
        F(p, "NGUIDE_NAME").Text = "刘芳芳"
        Assert.Contains("修改成功", Click(p, "ButtonX2_Click")(0))
        Assert.Contains("已有业绩", Click(p, "ButtonX3_Click")(0))
        list.Items(2).Selected = True
        Assert.Contains("删除成功", Click(p, "ButtonX3_Click").Last)
        Assert.Equal({"张敏", "刘芳芳"}, Rows("select GUIDE_NAME from SHOPPING_GUIDE order by GUIDE_ID").Rows.Cast(Of DataRow).Select(Function(x) CStr(x(0))))
    End Sub

    <Fact>
    Public Sub FrmMainConnectsAndSavesTheMachineSettings()
        Dim m As LORRIDEX.frmMain1 = Screen(Of LORRIDEX.frmMain1)(False)
        F(m, "cbo_PortNumber").Text = ""
        Assert.Equal({"串口号不能为空!"}, Click(m, "btn_Connection_Click"))
        F(m, "cbo_PortNumber").Text = "COM2"
        F(m, "cbo_MachineNumber").Text = "一"
        F(m, "cbo_Baud").Text = "115200"
        Assert.Equal({"考勤机连接失败！"}, Click(m, "btn_Connection_Click"))
        Assert.DoesNotContain("保存配置成功!", Click(m, "btn_SaveConfig_Click"))
        F(m, "cbo_MachineNumber").Text = "1"
        F(m, "cbo_Baud").Text = "115200"
        Assert.Equal({"考勤机连接成功！"}, Click(m, "btn_Connection_Click"))
        Assert.Equal({"保存配置成功!"}, Click(m, "btn_SaveConfig_Click"))
        F(m, "cbo_PortNumber").Text = "USB"
        F(m, "cbo_MachineNumber").Text = "2"
        Assert.Equal({"保存成功！"}, Click(m, "btn_SaveConfig_Click"))
        Assert.Equal("USB|2|115200", String.Join("|", Rows("select * from check_configuration").Rows.Cast(Of DataRow).Single.ItemArray))
        Click(m, "btn_Disconnection_Click")
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKey("ZKK28", False)
    End Sub

    <Fact>
    Public Sub FrmCheckSavesTheRules()
        Dim c As LORRIDEX.frmCheck1 = Screen(Of LORRIDEX.frmCheck1)(False)
        F(c, "cbo_baseBeginWeekday").Text = ""
        Assert.Equal({"请选择每周从周几开始考勤！"}, Click(c, "btn_baseOk_Click"))
        F(c, "cbo_baseBeginWeekday").Text = "星期一"
        Assert.Equal({"设置成功！"}, Click(c, "btn_baseOk_Click"))
        For Each n As String In {"belateTime", "earlyTime", "noWorkLog", "noOffdutyLog", "belateByNelectWorkTime", "earlyByNeglectWorkTime", "offdutyByPushWorkTime"}
            F(c, "cbo_" & n).SelectedIndex = 1
        Next
        Assert.Equal({"设置成功！"}, Click(c, "btn_calcOk_Click"))
        F(c, "cbo_belateMonery").Text = "10"
        F(c, "cbo_earlyMonery").Text = "5"
        F(c, "cbo_noWorkMonery").Text = "50"
        Assert.Equal({"保存信息成功！"}, Click(c, "btn_Sure_Click"))
        F(c, "cbo_belateMonery").Text = "20"
        Assert.Equal({"修改信息成功！"}, Click(c, "btn_Sure_Click"))
        F(c, "cbo_earlyMonery").Text = "五元"
        Assert.Equal({"请输入正确的金额！"}, Click(c, "btn_Sure_Click"))
        Assert.Equal("20|5|50", String.Join("|", Rows("select * from check_calcMonery").Rows.Cast(Of DataRow).Single.ItemArray))
        Assert.Equal("2|2|旷工|旷工|40|40|40", String.Join("|", Rows("select * from check_calc").Rows(0).ItemArray))
    End Sub

    <Fact>
    Public Sub SetUserInfoPutsTheStaffOnTheMachine()
        Dim s As LORRIDEX.frmSetUserInfoToK281 = Screen(Of LORRIDEX.frmSetUserInfoToK281)()
        zkemkeeper.CZKEM.Users.Clear()
        F(s, "txt_UserNO").Text = "A1"
        Assert.Equal({"请确保输入的员工编号为数字型！"}, Click(s, "btn_Query_Click"))
        Click(s, "btn_Query_Click")
        Dim list As ListView = F(s, "lsv_UserInfo")
        list.Items(0).Selected = True
        Assert.Equal({"请先在'考勤管理'中保存连接配置！"}, Click(s, "tsmi_UPUserInfo_Click"))
        Add("check_configuration", "Serial_Number", "USB", "Machine_Number", "1")
        Click(s, "tsmi_UpAllUserInfo_Click")
        Assert.Equal({"01|张敏", "02|刘芳"}, zkemkeeper.CZKEM.Users.Values.Select(Function(u) u.EnrollNumber & "|" & u.Name))
        Assert.Equal({"删除张敏数据成功！"}, Click(s, "tsml_delUser_Click"))
        Assert.Equal({"02"}, zkemkeeper.CZKEM.Users.Keys)
    End Sub

    <Fact>
    Public Sub SetUserInfoK28DeletesAllUsersAndClearsTheLog()
        Dim s As LORRIDEX.frmSetUserInfoToK28 = Screen(Of LORRIDEX.frmSetUserInfoToK28)()
        Add("check_configuration", "Serial_Number", "USB", "Machine_Number", "1")
        Punch()
        Click(s, "btn_Query_Click")
        Click(s, "tsmi_UpAllUserInfo_Click")
        Click(s, "tsml_delAllUser_Click")
        Assert.Empty(zkemkeeper.CZKEM.Users)
        Assert.Equal({"确定要清空考勤记录吗？", "删除记录成功！"}, Click(s, "tsslClearAll_Click"))
        Assert.Empty(zkemkeeper.CZKEM.GeneralLogs)
    End Sub

    <Fact>
    Public Sub ClassMangerOpensAgainFromFrmMainWithTheSavedShifts() ' four punches a day saved, then 班次管理 again
        Dim m As LORRIDEX.frmMain1 = Screen(Of LORRIDEX.frmMain1)(False)
        Dim c As New LORRIDEX.frmClassManger1
        c.Show()
        F(c, "rdo_Four").Checked = True
        F(c, "dtp_pan2ZWXBSJ").Value = Today.AddHours(12)
        F(c, "dtp_pan5mdOffStartTime").Value = Today.AddHours(11.5)
        Click(c, "btn_Ok_Click")
        F(c, "TabControl1").SelectedIndex = 1    ' the time windows' page, where its OK button is
        Click(c, "btn_timeScopeOK_Click")
        Dim seen As String = ""
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each d As Form In Application.OpenForms.OfType(Of LORRIDEX.frmClassManger).Where(Function(x) x.Modal).ToList()
                                       seen = Format(F(d, "dtp_pan2ZWXBSJ").Value, "HH:mm") & "|" & Format(F(d, "dtp_pan5mdOffStartTime").Value, "HH:mm")
                                       d.Close()
                                   Next
                               End Sub
            t.Start()
            m.GetType.GetMethod("btn_BCGL_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(m, {m, EventArgs.Empty})
        End Using
        Assert.Equal("12:00|11:30", seen)
    End Sub
End Class
