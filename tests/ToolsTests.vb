Imports System.IO
Imports System.Reflection
Imports Xunit

' The tools and system settings screens and the SMS they
' send, built as MenuClick builds them (the UserControl with the operator's row as Tag, docked in a
' shown Form) or as the section panels do (the Form twin, caozuoyuan set, then shown), on a fresh
' MkData.mdb. The SMS goes to out/SmsGateway.exe (.ci/servers.sh), which keeps what it is sent in
' out/SmsGateway.sent.txt.
Public Class ToolsTests
    Private conn As OleDbConnection

    ' Before any method that names MK is compiled (Mono runs MK's initializer then; it opens MkData.mdb).
    Public Sub New()
        FreshDb()
    End Sub

    Private Function Db(ByVal table As String) As CallaFen.CallaFen
        Return New CallaFen.CallaFen(conn, table)
    End Function

    Private Function Value(ByVal sql As String) As Object
        Return Db("MEMBER").Find(sql).Rows(0)(0)
    End Function

    ' A fresh MkData.mdb with two members (one born today, one with a lunar birthday today), the
    ' gateway's account in SYS_INFO, and the admin row as LoginForm reads it.
    Private Function Admin() As DataRow
        conn = New OleDbConnection(FreshDb())
        Dim lunar As String = New LORRIDEX.Turndate().nlgl(Today, False, False)
        For Each m In {New With {.No = "M001", .Name = "王丽", .Mobile = "13800000001", .Born = Today.AddYears(-30), .Lunar = "0"},
                       New With {.No = "M002", .Name = "李娜", .Mobile = "13800000002", .Born = Today.AddYears(-25).AddDays(-40), .Lunar = "1"}}
            Db("MEMBER").Add(New Hashtable From {{"MEMBER_NO", m.No}, {"MEMBER_NAME", m.Name}, {"MOBILE_NO", m.Mobile}, {"BALANCE", 0.0}, {"BONUS", 0},
                                                 {"BIRTHDAY_YEAR", m.Born.ToString}, {"Calendar_Judgment", m.Lunar}, {"Lunar_Calendar", If(m.Lunar = "1", lunar, "")},
                                                 {"REG_DATE", Now.ToString}, {"MEMBER_STATE", "Y"}, {"MEMBER_GRADE_ID", 1}})
        Next
        Db("SYS_INFO").Update(New Hashtable From {{"SMS_ACCOUT", "mk8686"}, {"SMS_PASSWORD", "sms8686"}}, "")
        Return Db("sys_admin").Find("", "ADMIN_ID='admin'", "").Rows(0)
    End Function

    ' On a fresh MkData.mdb, the screen as the program opens it (TestSupport.ShowScreen).
    Private Function Open(Of T As {Control, New})() As Object
        Dim row As DataRow = Admin()
        Return ShowScreen(New T, row)
    End Function

    Private Shared Function Click(ByVal o As Object, ByVal button As String, Optional ByVal answer As DialogResult = DialogResult.OK) As String
        Return String.Join("|", AnswerDialogs(Sub() Press(F(o, button)), answer))
    End Function

    ' Clicks a button that opens a modal picker of type T, and does the user's part in it. Any
    ' other dialog that opens instead is answered OK; their texts are returned.
    Private Shared Function Pick(Of T As Form)(ByVal o As Object, ByVal button As String, ByVal inPicker As Action(Of Object)) As String
        Dim others As String = ""
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim picker As Form = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Modal)
                                       If picker IsNot Nothing Then
                                           timer.Stop()
                                           inPicker(picker)
                                           Return
                                       End If
                                       For Each f As Form In OpenFormsNow().Where(Function(x) x.Modal AndAlso x.DialogResult = DialogResult.None).ToList
                                           others &= f.Text & "|"
                                           f.DialogResult = DialogResult.OK
                                       Next
                                   End Sub
            timer.Start()
            Press(F(o, button))
        End Using
        Return others
    End Function

    Private Shared Function SentFile() As String
        Return Path.Combine(Application.StartupPath, "SmsGateway.sent.txt")
    End Function

    ' The lines the gateway keeps that were sent after the given count of lines.
    Private Shared Function SentSince(ByVal before As Integer) As String()
        Return If(File.Exists(SentFile), File.ReadAllLines(SentFile).Skip(before).ToArray, New String() {})
    End Function

    Private Shared Function SentCount() As Integer
        Return SentSince(0).Length
    End Function

    <Fact>
    Public Sub MsmSetSavesTheAccountAndShowsItsBalance()
        Dim s As Object = Open(Of LORRIDEX.MsmSet)()
        F(s, "SMS_PASSWORD").Text = "wrong"
        Assert.Contains("账号或密码错误", Click(s, "ButtonX4"))
        F(s, "SMS_PASSWORD").Text = "sms8686"
        F(s, "SMS_SEND_NAME").Text = "【丽人坊】"
        Assert.Contains("数据更新成功", Click(s, "ButtonX1"))
        Assert.Matches("该账号还有\d+条短信", Click(s, "ButtonX4"))
        Assert.Equal("【丽人坊】", Value("select SMS_SEND_NAME from SYS_INFO where SMS_ACCOUT='mk8686' and SMS_PASSWORD='sms8686'"))
    End Sub

    <Fact>
    Public Sub MsmSendsToTwoChosenMembersAndRefusesAnEmptyMessage()
        Dim m As Object = Open(Of LORRIDEX.MSM1)()
        Assert.Contains("请录入手机号", Click(m, "ButtonX2"))
        Pick(Of LORRIDEX.SelectMember)(m, "ButtonX1", Sub(p)
                                                                        F(p, "ButtonX1").PerformClick()
                                                                        F(p, "ButtonX4").PerformClick()
                                                                    End Sub)
        Assert.Equal("13800000001,13800000002", F(m, "TextBoxX1").Text)
        Assert.Contains("请录入发送的短信内容", Click(m, "ButtonX2"))
        F(m, "msg").Text = "周末护理八折"
        Dim before As Integer = SentCount()
        Assert.Contains("短信已经发送", Click(m, "ButtonX2"))
        Dim sent() As String = SentSince(before)
        Assert.Equal(2, sent.Length)
        Assert.Contains(vbTab & "13800000002" & vbTab & "周末护理八折", sent(1))
        Assert.Equal(2L, CLng(Value("select MOBILE_NUM from SMS_SEND_HISTORY where SMS_TYPE='群发手机短信' and OPERATOR_ID='admin'")))
    End Sub

    ' 002's LanlaLin.exe, loaded as MenuClick's caller: its LoginForm gives admin its rights
    ' (adminquanxian) and returns the operator's row (login), as the user's login does.
    Private Shared Function LanlaLin() As Assembly
        Return Assembly.LoadFrom(Path.Combine(Application.StartupPath, "LanlaLin.exe"))
    End Function

    Private Shared Function Login(ByVal user As String, ByVal password As String) As DataRow
        ' 002's own shared connection (Module1.OleConn) may still be open on an earlier test's MkData.mdb.
        Dim oleConn As Object = LanlaLin.GetType("LanlaLin.Module1").GetField("OleConn").GetValue(Nothing)
        If oleConn.State = ConnectionState.Open Then oleConn.Close()
        Dim form As Object = LanlaLin.CreateInstance("LanlaLin.LoginForm")
        form.adminquanxian()
        Return form.login(user, password)
    End Function

    ' Selects a row of a screen's list view as the user's click does.
    Private Shared Sub Choose(ByVal o As Object, ByVal list As String, ByVal index As Integer)
        Dim lv As ListView = F(o, list)
        lv.SelectedItems.Clear()
        lv.Items(index).Selected = True
        Application.DoEvents()
    End Sub

    Private Function Count(ByVal table As String, Optional ByVal where As String = "") As Long
        Return CLng(Value("select count(*) from " & table & If(where = "", "", " where " & where)))
    End Function

    <Fact>
    Public Sub BirthdayFindsTodaysSolarAndLunarBirthdaysAndSendsTheGreeting()
        Dim b As Object = Open(Of LORRIDEX.Birthday)()
        Click(b, "ButtonX1")
        Assert.Equal(2, F(b, "DataGridViewX1").Rows.Count)
        Assert.Contains("短信内容不能低于三个字", Click(b, "ButtonX4"))
        F(b, "Context").Text = "祝您生日快乐"
        Dim before As Integer = SentCount()
        ' The greeting goes out on a thread of its own, which then shows its "发送短信" box there:
        ' that box is answered on its own thread, and the test waits until it is gone.
        AnswerDialogs(Sub()
                          F(b, "ButtonX4").PerformClick()
                          Dim until As Date = Now.AddSeconds(20), box As Form = Nothing
                          Do While box Is Nothing AndAlso Now < until
                              Threading.Thread.Sleep(50)
                              box = OpenFormsNow().FirstOrDefault(Function(x) x.Text = "发送短信")
                          Loop
                          box?.BeginInvoke(Sub() box.DialogResult = DialogResult.OK)
                          Do While OpenFormsNow().Contains(box) AndAlso Now < until
                              Threading.Thread.Sleep(50)
                          Loop
                      End Sub)
        Dim sent() As String = SentSince(before)
        Assert.Equal(2, sent.Length)
        Assert.All(sent, Sub(line) Assert.Contains(vbTab & "祝您生日快乐", line))
    End Sub

    ' 001's CEvent1, built inside LORRIDEX.dll, as CommonTools' shijiantixing opens it.
    <Fact>
    Public Sub CEventSavesModifiesAndDeletesEvents()
        Dim c As Object = Open(Of LORRIDEX.CEvent1)()
        Assert.Contains("没有设置[事件提醒标题]", Click(c, "ButtonX2"))
        F(c, "IS_SMS_ALERT").Checked = True
        For Each t In {"进货", "回访王丽"}
            F(c, "TITLE").Text = t
            F(c, "CONTENT").Text = t & "内容"
            Assert.Contains("事件保存成功", Click(c, "ButtonX2"))
        Next
        Assert.Equal(2, F(c, "ListViewEx1").Items.Count)
        Choose(c, "ListViewEx1", 1)
        F(c, "TITLE").Text = "回访李娜"
        Assert.Contains("事件修改成功", Click(c, "ButtonX3"))
        Choose(c, "ListViewEx1", 0)
        Assert.Contains("事件删除成功", Click(c, "ButtonX4"))
        Assert.Equal("回访李娜", Value("select group_concat(TITLE) from EVENT_ALERT"))
        ' The SMS flag survives the edit; a filter that leaves fewer rows than the selected index reloads.
        Assert.Equal(1L, Count("EVENT_ALERT", "IS_SMS_ALERT=1"))
        For Each t In {"盘点", "对账"}
            F(c, "TITLE").Text = t
            F(c, "EVENT_STATUS").SelectedIndex = 1
            Click(c, "ButtonX2")
        Next
        Choose(c, "ListViewEx1", 2)
        F(c, "EVENT_STATUS1").SelectedIndex = 1
        Click(c, "ButtonX1")
        Assert.Equal(1, F(c, "ListViewEx1").Items.Count)
    End Sub

    <Fact>
    Public Sub TelshowListsFindsAndDeletesCalls()
        Admin()
        For Each t In {"13800000001", "02088886666"}
            Db("TelShow").Add(New Hashtable From {{"MEMBER_NAME", "王丽"}, {"TelNo", t}, {"TelDate", Now.ToString}})
        Next
        Dim t1 As New LORRIDEX.telshow1
        t1.Show()
        Application.DoEvents()
        Assert.Equal(2, F(t1, "ListViewEx1").Items.Count)
        Assert.Contains("请选中来电记录", Click(t1, "ButtonX1"))
        Choose(t1, "ListViewEx1", 1)
        Assert.Contains("02088886666", Click(t1, "ButtonX1"))
        Assert.Equal(1L, Count("TelShow"))
    End Sub

    ' Deleting one of two calls from the same number keeps the other call.
    <Fact>
    Public Sub TelshowDeletesOnlyTheSelectedCallOfANumber()
        Admin()
        For Each d In {Now.AddHours(-1), Now}
            Db("TelShow").Add(New Hashtable From {{"MEMBER_NAME", "王丽"}, {"TelNo", "13800000001"}, {"TelDate", d.ToString}})
        Next
        Dim t1 As New LORRIDEX.telshow1
        t1.Show()
        Application.DoEvents()
        Choose(t1, "ListViewEx1", 0)
        Assert.Contains("13800000001", Click(t1, "ButtonX1"))
        Assert.Equal(1L, Count("TelShow"))
    End Sub

    <Fact>
    Public Sub MemberTypeSetAddsCategoriesAndRefusesADuplicate()
        Dim m As Object = Open(Of LORRIDEX.MemberTypeSet1)()
        For Each g In {"金卡", "银卡"}
            F(m, "GRADE_NAME").Text = g
            F(m, "DISCOUNT_PERCENT").Value = 0.85
            Assert.Contains("会员分类信息添加成功", Click(m, "ButtonX1"))
        Next
        F(m, "GRADE_NAME").Text = "金卡"
        Assert.Contains("已经有该会员分类", Click(m, "ButtonX1"))
        Assert.Equal(2L, Count("Member_Grade", "GRADE_NAME in ('金卡','银卡') and DISCOUNT_PERCENT=0.85"))
    End Sub

    <Fact>
    Public Sub EmployeesClassifiedAddsTitlesAndRefusesADuplicate()
        Dim e As Object = Open(Of LORRIDEX.Employees_Classified1)()
        For Each g In {"美容师", "店长"}
            F(e, "GUIDE_NO").Text = g
            Assert.Contains("员工职称分类添加成功", Click(e, "ButtonX1"))
        Next
        F(e, "GUIDE_NO").Text = "店长"
        Assert.Contains("已经有该员工分类", Click(e, "ButtonX1"))
        Assert.Equal(2L, Count("Employees_Classified", "Classified in ('美容师','店长')"))
    End Sub

    <Fact>
    Public Sub CaoZuoYuanSetAddsOperatorsWithTheirRights()
        Dim c As Object = Open(Of LORRIDEX.CaoZuoYuanSet2)()
        F(c, "ADMIN_ID").Text = "xiaoli"
        F(c, "ADMIN_PASSWORD").Text = "1"
        F(c, "RADMIN_PASSWORD").Text = "2"
        Assert.Contains("密码不一致", Click(c, "ButtonX1"))
        For Each op In {"xiaoli", "xiaowang"}
            F(c, "ADMIN_ID").Text = op
            F(c, "RADMIN_PASSWORD").Text = "1"
            c.SetRule(False)
            F(c, "Birthday").Checked = True
            Assert.Contains("操作员添加成功", Click(c, "ButtonX1"))
        Next
        Assert.Equal(2L, Count("sys_admin", "ADMIN_ID in ('xiaoli','xiaowang') and ADMIN_PASSWORD='1' and ADMIN_RIGHT like '%;Birthday;%' and ADMIN_RIGHT not like '%MsmSet%'"))
        Assert.Equal("admin,xiaoli,xiaowang", String.Join(",", CType(F(c, "ListViewEx1"), ListView).Items.Cast(Of ListViewItem).Select(Function(i) i.Text)))
        ' The admin row chosen and another ID typed over it: the delete still refuses.
        Choose(c, "ListViewEx1", 0)
        F(c, "ADMIN_ID").Text = "xiaoli"
        Assert.Contains("不能删除", Click(c, "ButtonX3"))
        Assert.Equal(1L, Count("sys_admin", "ADMIN_ID='admin'"))
        ' The new operator logs in (002's LoginForm.login) and MenuClick's rights check
        ' (Module1.isAuthorities) lets through only the screen granted.
        Dim row As DataRow = Login("xiaoli", "1")
        Dim allowed = Function(screen As String) CBool(LanlaLin.GetType("LanlaLin.Module1").GetMethod("isAuthorities", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(Nothing, {row, screen}))
        Assert.True(allowed("Birthday"))
        Assert.False(allowed("MsmSet"))
    End Sub

    <Fact>
    Public Sub BaseSetSavesTheShopSettings()
        Dim b As Object = Open(Of LORRIDEX.BaseSet1)()
        F(b, "REPORT_TITLE").Text = "丽人坊美容院"
        F(b, "REPORT_TEL").Text = "020-88886666"
        Assert.Contains("数据修改成功", Click(b, "ButtonX2"))
        Assert.Equal("丽人坊美容院|020-88886666", Value("select REPORT_TITLE || '|' || REPORT_TEL from SYS_INFO"))
    End Sub

    <Fact>
    Public Sub CommissionSetUpAddsDiscountRangesAndSavesTheRules()
        For Each make As Func(Of Object) In {Function() Open(Of LORRIDEX.CommissionSetUp1)(), Function() Open(Of LORRIDEX.CommissionSetUp)()}
            Dim c As Object = make()
            Assert.Contains("请输入提成范围", Click(c, "newjian"))
            For Each r In {New With {.Low = 0.0, .High = 5.0}, New With {.Low = 6.0, .High = 9.0}}
                F(c, "cushizhi").Value = r.Low
                F(c, "zuizhongzhi").Value = r.High
                F(c, "DISCOUNT_PERCENT").Value = 0.03
                Assert.Contains("商品折扣提成添加成功", Click(c, "newjian"))
            Next
            ' A password with an inner space and a comma comes back whole after the save reloads it.
            F(c, "xgpasssword").Text = "8 8,8"
            Assert.Contains("员工提成设置修改成功", Click(c, "ButtonX2"))
            Assert.Equal("8 8,8", F(c, "xgpasssword").Text)
            Assert.Equal(2L, Count("Trade_discounts", "Discount=0.03"))
            Assert.Equal(1L, Count("Commission_set_up"))
            ' The range starting at 0 can be modified.
            Choose(c, "ListViewEx1", 0)
            F(c, "NDISCOUNT_PERCENT").Value = 0.05
            Assert.Contains("修改成功", Click(c, "Modifygai"))
            Assert.Equal(1L, Count("Trade_discounts", "Initial_amount=0 and Discount=0.05"))
            CType(If(TypeOf c Is Form, c, c.Parent), Form).Close()
        Next
    End Sub

    <Fact>
    Public Sub StageCommissionAddsRangesAndRefusesAStartAlreadyUsed()
        Dim s As Object = Open(Of LORRIDEX.Stage_Commission1)()
        For Each r In {New With {.Low = 0.0, .High = 1000.0}, New With {.Low = 1001.0, .High = 5000.0}}
            F(s, "cushizhi").Value = r.Low
            F(s, "zuizhongzhi").Value = r.High
            F(s, "DISCOUNT_PERCENT").Value = 5.0
            Assert.Contains("分阶段提成添加成功", Click(s, "ButtonX1"))
        Next
        F(s, "cushizhi").Value = 1001.0
        F(s, "zuizhongzhi").Value = 8000.0
        Assert.Contains("已经有该初始值", Click(s, "ButtonX1"))
        Assert.Equal(2L, Count("Stage_Classification", "Commission_Percentage=5"))
    End Sub

    ' Maximums 1000.4 (whole part another row's maximum) and 5000.5 (whole part no row's): each
    ' statement queued for the server (a shop with its number) carries its own row's Stage_ID.
    <Fact>
    Public Sub StageCommissionQueuesEachNewRangeWithItsOwnStageId()
        For Each make As Func(Of Object) In {Function() Open(Of LORRIDEX.Stage_Commission1)(), Function() Open(Of LORRIDEX.Stage_Commission)()}
            Dim s As Object = make()
            Db("SYS_INFO").Update(New Hashtable From {{"Reg_No", New String("1"c, 54)}}, "")
            For Each r In {New With {.Low = 0.0, .High = 1000.0}, New With {.Low = 1000.0, .High = 1000.4}, New With {.Low = 1000.4, .High = 5000.5}}
                F(s, "cushizhi").Value = r.Low
                F(s, "zuizhongzhi").Value = r.High
                Assert.Contains("分阶段提成添加成功", Click(s, "ButtonX1"))
            Next
            Dim sent = Db("Sys_SendData").Find("", "", "Sys_SendData_ID asc").Rows.Cast(Of DataRow).Select(
                Function(d) CStr(d("SendData")).Split({"(", ")"}, StringSplitOptions.None)).Select(
                Function(p) p(3).Split(","c)(Array.IndexOf(p(1).Split(","c), "Stage_ID")))
            Assert.Equal("'1','2','3'", String.Join(",", sent))
            CType(If(TypeOf s Is Form, s, s.Parent), Form).Close()
        Next
    End Sub

    <Fact>
    Public Sub TestSetupAddsCategoriesAndContents()
        Dim t As Object = Open(Of LORRIDEX.TestSetup1)()
        For Each g In {"面部", "颈部"}
            F(t, "GROUP_NAME").Text = g
            Assert.Contains("测试分类信息添加成功", Click(t, "ButtonX1"))
        Next
        Assert.Contains("已经有该测试分类", Click(t, "ButtonX1"))
        F(t, "PRODUCT_GROUP_ID").SelectedIndex = 0
        For Each c In {"油性", "干性"}
            F(t, "TextBoxX1").Text = c
            Assert.Contains("测试信息添加成功", Click(t, "ButtonX17"))
        Next
        Assert.Equal(2L, Count("Skin_Test_Table"))
        Assert.Equal(2L, Count("Test_Content", "ID=(select ID from Skin_Test_Table where Skin_Part='面部')"))
        ' 颈部 may hold 面部's items too, once each.
        F(t, "PRODUCT_GROUP_ID").SelectedIndex = 1
        For Each c In {"干性", "油性"}
            F(t, "TextBoxX1").Text = c
            Assert.Contains("测试信息添加成功", Click(t, "ButtonX17"))
        Next
        Assert.Contains("已经有该测试内容", Click(t, "ButtonX17"))
    End Sub

    <Fact>
    Public Sub DataBackSetBacksUpAndRestoresMkData()
        Dim d As Object = Open(Of LORRIDEX.DataBackSet1)()
        Assert.Contains("数据库保存路径及名称为空", Click(d, "ButtonX2"))
        Dim bak As String = Path.Combine(Path.GetTempPath, "MkData_bak.mdb")
        F(d, "SavaPathFile").Text = bak
        Assert.Contains("数据库备份成功", Click(d, "ButtonX2"))
        Db("MEMBER").Delete("")
        F(d, "SavaPathFile1").Text = bak
        LORRIDEX.MK.OleConn.Close()
        Assert.Contains("数据库恢复成功", Click(d, "ButtonX3", DialogResult.Yes))
        Assert.Equal(2L, Count("MEMBER"))
    End Sub

    ' 会员数据上传, from the flow panel SystemSettings (its Form twin): admin only.
    <Fact>
    Public Sub DataBackSetUploadsTheMembersForAdminOnly()
        Admin()
        Db("sys_admin").Add(New Hashtable From {{"ADMIN_ID", "xiaoli"}, {"ADMIN_PASSWORD", "1"}, {"ADMIN_RIGHT", ";DataBackSet;"}})
        Dim settings As New LORRIDEX.SystemSettings
        Dim host As New Form With {.Size = New Size(1040, 700)}
        host.Controls.Add(settings)
        host.Show()
        Dim texts As String = ""
        For Each op In {"xiaoli", "admin"}
            settings.Tag = Login(op, If(op = "admin", "admin", "1"))
            Dim d As Form = Nothing
            Pick(Of LORRIDEX.DataBackSet1)(settings, "shujubeifen_1", Sub(f)
                                                                          d = f
                                                                          d.DialogResult = DialogResult.Cancel
                                                                      End Sub)
            texts &= Click(d, "ButtonX5")
        Next
        Assert.Contains("您不是[admin]帐户不能使用该功能", texts)
        Assert.Contains("您目前上传的数据为：2 条", texts)
    End Sub

    <Fact>
    Public Sub DataClearNeedsTheAdminPasswordThenClearsTheSmsLog()
        Dim d As Object = Open(Of LORRIDEX.DataClear1)()
        For Each n In {"13800000001", "13800000002"}
            LORRIDEX.MK.MsmTongji(n, "测试", "群发手机短信", "admin")
        Next
        F(d, "AdminPassWord").Text = "wrong"
        Assert.Contains("只有输入正确的[操作密码]", Click(d, "ButtonX1"))
        Assert.Equal(2L, Count("SMS_SEND_HISTORY"))
        F(d, "AdminPassWord").Text = "admin"
        Assert.Contains("数据清除成功", Click(d, "ButtonX1", DialogResult.Yes))
        Assert.Equal(0L, Count("SMS_SEND_HISTORY"))
    End Sub

    ' The calendar window opens and stays up; the page it shows ships in out/ (Mono's WebBrowser shows none).
    <Fact>
    Public Sub CalendarOpens()
        Dim c As Object = Open(Of LORRIDEX.Calendar1)()
        Assert.True(c.Visible)
        Assert.True(File.Exists(Path.Combine(Application.StartupPath, "calendar.htm")))
    End Sub

    ' 计算器 and 记事本, from the ribbon (MenuClick builds LORRIDEX.Calc, CNotepad) and from CommonTools'
    ' flow items: each starts the stand-in out/calc.exe or out/notepad.exe.
    <Fact>
    Public Sub CalculatorAndNotepadStartTheirStandIns()
        Dim tools As Object = Open(Of LORRIDEX.CommonTools)()
        Dim menuClick As MethodInfo = LanlaLin.GetType("LanlaLin.Module1").GetMethod("MenuClick")
        For Each standIn In {New With {.Exe = "calc.exe", .Ribbon = "Calc", .Item = "jisuanqi_1"}, New With {.Exe = "notepad.exe", .Ribbon = "CNotepad", .Item = "jishiben_1"}}
            Assert.True(Starts(standIn.Exe, Sub() menuClick.Invoke(Nothing, {New DevComponents.DotNetBar.ButtonItem With {.Name = standIn.Ribbon, .Tag = "class"}, EventArgs.Empty})))
            Assert.True(Starts(standIn.Exe, Sub() Press(F(tools, standIn.Item))))
        Next
    End Sub

    ' Whether action starts a process of <exe> (Mono runs it as "mono-sgen <exe>"; ended here).
    Private Shared Function Starts(ByVal exe As String, ByVal action As Action) As Boolean
        Dim before As New HashSet(Of Integer)(Process.GetProcesses().Select(Function(p) p.Id))
        action()
        For i As Integer = 1 To 100
            Threading.Thread.Sleep(100)
            For Each p As Process In Process.GetProcesses().Where(Function(x) Not before.Contains(x.Id))
                Dim cmd As String = ""
                Try
                    cmd = File.ReadAllText("/proc/" & p.Id & "/cmdline")
                Catch ex As IOException
                End Try
                If cmd.Contains(ChrW(0) & exe & ChrW(0)) Then p.Kill() : Return True
            Next
        Next
        Return False
    End Function
End Class
