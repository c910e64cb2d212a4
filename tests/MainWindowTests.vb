Imports System.Reflection
Imports Xunit

' LanlaLin's login and main window (LoginForm; MainForm's ribbon joined to
' Module1.MenuClick, which docks the screens in MainPanel), on a fresh MkData.mdb, with the program's
' own instances (My.Forms) and Module1's fields; and 001's MemberReservation1, built in
' LORRIDEX, opened as MemberManagement opens it.
Public Class MainWindowTests
    Private Const Any As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static
    Private Shared ReadOnly Lanla As Assembly = GetType(LanlaLin.LoginForm).Assembly

    Private ReadOnly Db As OleDbConnection

    ' Application.StartupPath first: Mono runs MK's initializer (it opens MkData.mdb) when a method
    ' naming MK is compiled. The program's shared connections (Module1's, MK's) are closed before
    ' their file is made anew.
    Public Sub New()
        UseOutAsStartupPath()
        Db = Fresh()
    End Sub

    Private Shared Function Fresh() As OleDbConnection
        For Each c As OleDbConnection In {Lanla.GetType("LanlaLin.Module1").GetField("OleConn", Any).GetValue(Nothing), LORRIDEX.MK.OleConn}
            If c.State = ConnectionState.Open Then c.Close()
        Next
        Return New OleDbConnection(FreshDb())
    End Function

    ' My.Forms.<name>: the instance MenuClick and the login use.
    Private Shared Function Form(ByVal name As String) As Object
        Dim forms As Object = Lanla.GetType("LanlaLin.My.MyProject").GetProperty("Forms", Any).GetValue(Nothing)
        Return forms.GetType.GetProperty(name, Any).GetValue(forms)
    End Function

    ' The main window as the login leaves it: shown, with the operator's row in Module1.LoginInfo.
    Private Shared Function MainWindow(ByVal operatorRow As DataRow) As Form
        Lanla.GetType("LanlaLin.Module1").GetField("LoginInfo", Any).SetValue(Nothing, operatorRow)
        Dim mf As Form = Form("MainForm")
        mf.Show()
        Application.DoEvents()
        Return mf
    End Function

    ' A ribbon button pressed (its Click, as the ribbon raises it); returns the message boxes.
    Private Shared Function Press(ByVal mf As Form, ByVal button As String) As List(Of String)
        Dim item As Object = F(mf, button)
        Return AnswerDialogs(Sub() GetType(DevComponents.DotNetBar.BaseItem).GetMethod("RaiseClick", Any).Invoke(item, Nothing))
    End Function

    Private Shared Function Shown(ByVal mf As Form) As String
        Return String.Join(",", CType(F(mf, "MainPanel"), Control).Controls.Cast(Of Control).Select(Function(c) c.GetType.Name))
    End Function

    Private Shared Function Admin(ByVal lf As Object) As DataRow
        lf.adminquanxian()
        Return lf.login("admin", "admin")
    End Function

    <Fact>
    Public Sub LoginRefusesAWrongPasswordAndLetsAdminInWithTheDefaultRights()
        Dim lf As Object = Form("LoginForm")
        Dim row As DataRow = Nothing
        Assert.Contains("用户名或密码错误", String.Join("|", AnswerDialogs(Sub() row = lf.login("admin", "adm"))))
        Assert.Null(row)
        Assert.Contains("请输入用户密码", String.Join("|", AnswerDialogs(Sub() row = lf.login("admin", ""))))
        row = Admin(lf)
        Assert.Equal("admin", row("ADMIN_ID"))
        Assert.Contains(";MemberReservation;", row("ADMIN_RIGHT").ToString)
    End Sub

    ' An operator whose password holds an apostrophe (as 操作员管理 stores it) logs in with it.
    <Fact>
    Public Sub AnOperatorLogsInWithAnApostropheInThePassword()
        Dim admins As New CallaFen.CallaFen(Db, "sys_admin")
        admins.Add(New Hashtable From {{"ADMIN_ID", "xiaoli"}, {"ADMIN_PASSWORD", "li'na"}, {"ADMIN_RIGHT", ";Member;"}})
        Dim row As DataRow = Nothing
        AnswerDialogs(Sub() row = Form("LoginForm").login("xiaoli", "li'na"))
        Assert.Equal("xiaoli", row("ADMIN_ID"))
    End Sub

    <Fact>
    Public Sub RibbonButtonsOpenTheirScreensThroughMenuClick()
        Dim mf As Form = MainWindow(Admin(Form("LoginForm")))
        Press(mf, "MemberReservation")
        Assert.Equal("MemberReservation", Shown(mf))
        Press(mf, "SystemHome")
        Assert.Equal("SystemNan1,SystemHome", Shown(mf))
        Assert.Contains("该功能正在开发中", String.Join("|", Press(mf, "SysHelp")))
        mf.Hide()
    End Sub

    <Fact>
    Public Sub AnOperatorWithoutTheRightGetsUserRull()
        Dim admins As New CallaFen.CallaFen(Db, "sys_admin")
        admins.Add(New Hashtable From {{"ADMIN_ID", "cashier"}, {"ADMIN_PASSWORD", "123"}, {"ADMIN_RIGHT", ";Consume;Member;"}})
        Dim mf As Form = MainWindow(Form("LoginForm").login("cashier", "123"))
        Press(mf, "Member")
        Assert.Equal("Member", Shown(mf))
        Press(mf, "HYFunds")
        Assert.Equal("UserRull", Shown(mf))
        mf.Hide()
    End Sub

    ' The main window opens the day's appointment reminder (yuyuetixingtanchu2) when appointments are due
    ' (within the 240 minutes it lists), and none for one tomorrow. Closed, the reminder gives the focus
    ' (F1-F6) back to the main window and closes Module1's connection: the screens and the login after it
    ' still work.
    <Fact>
    Public Sub MainWindowOpensTheAppointmentReminderWhenAppointmentsAreDue()
        Dim bookings As New CallaFen.CallaFen(Db, "Member_Reservation")
        bookings.Add(New Hashtable From {{"ALERT_DATE", Now.AddDays(1).ToString}, {"MEMBER_NO", "M002"}, {"MEMBER_NAME", "李娜"}, {"EVENT_STATUS", "预约"}})
        Dim mf As Form = MainWindow(Admin(Form("LoginForm")))
        Dim reminder As Form = F(mf, "yuyuetixingtanchu2")
        Assert.True(reminder Is Nothing OrElse Not reminder.Visible, "a reminder with nothing to list")
        mf.Dispose()
        bookings.Add(New Hashtable From {{"ALERT_DATE", Now.AddHours(1).ToString}, {"MEMBER_NO", "M001"}, {"MEMBER_NAME", "王丽"}, {"EVENT_STATUS", "预约"}})
        mf = MainWindow(Admin(Form("LoginForm")))
        reminder = F(mf, "yuyuetixingtanchu2")
        Assert.True(reminder IsNot Nothing AndAlso reminder.Visible, "no appointment reminder")
        Assert.Equal("王丽", CType(F(reminder, "DataGridViewX1"), DataGridView).Rows(0).Cells(1).Value)
        F(reminder, "ButtonX1").PerformClick()
        Application.DoEvents()
        Assert.True(mf.ContainsFocus, "the keys do not come back to the main window")
        Press(mf, "MemberReservation")
        Assert.Equal("MemberReservation", Shown(mf))
        Assert.Equal("admin", Admin(Form("LoginForm"))("ADMIN_ID"))
        mf.Hide()
    End Sub

    ' Each tab checked in turn (as a click on its header does): every visible item of its bars shows
    ' as a button that lies inside its bar and inside the main window. LabelX shows its text without markup.
    <Fact>
    Public Sub EveryRibbonItemLiesInsideItsBarAndTheWindow()
        Dim mf As Form = MainWindow(Admin(Form("LoginForm")))
        Dim outside As New List(Of String)
        For Each page In CType(F(mf, "RibbonControl1"), DevComponents.DotNetBar.RibbonControl).Items.OfType(Of DevComponents.DotNetBar.RibbonTabItem).Where(Function(t) t.Visible)
            page.Checked = True
            Application.DoEvents()
            For Each bar In page.Panel.Controls.OfType(Of DevComponents.DotNetBar.RibbonBar)
                For Each item In bar.Items.Where(Function(i) i.Visible)
                    Dim b As Control = bar.Controls.Cast(Of Control).FirstOrDefault(Function(c) c.Tag Is item)
                    If b Is Nothing OrElse Not bar.ClientRectangle.Contains(b.Bounds) OrElse Not mf.ClientRectangle.Contains(mf.RectangleToClient(bar.RectangleToScreen(b.Bounds))) Then outside.Add(item.Name)
                Next
            Next
        Next
        mf.Hide()
        Assert.Empty(outside)
        Assert.Equal("提示：切换到流程界面", F(mf, "LabelX1").Text)
    End Sub

    ' 换班 (Relief) ends the main window, the login's ShowDialog: the login window takes a user name
    ' and password again, and the next operator gets the main window with that operator's rights.
    <Fact>
    Public Sub ChangeOfShiftGoesBackToTheLoginWindow()
        Dim admins As New CallaFen.CallaFen(Db, "sys_admin")
        admins.Add(New Hashtable From {{"ADMIN_ID", "cashier"}, {"ADMIN_PASSWORD", "123"}, {"ADMIN_RIGHT", ";Consume;Member;"}})
        Dim lf As Form = Form("LoginForm"), mf As Form = Form("MainForm"), seen As New List(Of String)
        lf.Show()
        Using t As New Timer With {.Interval = 100, .Enabled = True}
            AddHandler t.Tick, Sub()
                                   If Not mf.Visible Then Return
                                   Press(mf, "HYFunds")
                                   seen.Add(Shown(mf))
                                   Press(mf, "Relief")
                               End Sub
            For Each op In {"admin admin", "cashier 123"}
                F(lf, "TxtUserName").Text = op.Split(" "c)(0)
                F(lf, "TxtPassWord").Text = op.Split(" "c)(1)
                F(lf, "BtLogin").PerformClick()
            Next
        End Using
        ' Each login started CRMUpdate (Shell): its sync would run on the next tests' data.
        Using exitScreen As New LORRIDEX.ExitSystem
            exitScreen.KillProcess("CRMUpdate")
        End Using
        Assert.True(lf.Visible)
        Assert.Equal({"HYFunds", "UserRull"}, seen)
    End Sub

    ' 退出 backs up MkData.mdb into DataBak and ends CRMUpdate (started from the program's folder,
    ' as the login starts it). Its Application.Exit closes every form: the main window runs on a thread
    ' of its own (My.Forms are per thread), in its own message loop, which the exit ends.
    <Fact>
    Public Sub ExitBacksUpTheDataAndEndsCRMUpdate()
        Dim bak As String = IO.Path.Combine(Application.StartupPath, "DataBak", "MkData.mdb")
        If IO.File.Exists(bak) Then IO.File.Delete(bak)
        Dim crm As Process = Process.Start(New ProcessStartInfo(IO.Path.Combine(Application.StartupPath, "CRMUpdate.exe")) With {.WorkingDirectory = Application.StartupPath, .UseShellExecute = False})
        Try
            Dim ui As New Threading.Thread(
                Sub()
                    Lanla.GetType("LanlaLin.Module1").GetField("LoginInfo", Any).SetValue(Nothing, Admin(Form("LoginForm")))
                    Dim mf As Form = Form("MainForm")
                    AddHandler mf.Shown, Sub()
                                             Press(mf, "ExitSystem")
                                             F(CType(F(mf, "MainPanel"), Control).Controls(0), "ButtonX1").PerformClick()
                                         End Sub
                    Application.Run(mf)
                End Sub) With {.IsBackground = True}
            ui.SetApartmentState(Threading.ApartmentState.STA)
            ui.Start()
            Assert.True(ui.Join(30000), "the exit did not end the main window's loop")
            Assert.True(IO.File.Exists(bak))
            Assert.True(crm.WaitForExit(10000), "CRMUpdate still runs")
        Finally
            If Not crm.HasExited Then crm.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub MemberReservationBooksTwoServicesAndAsksForTheService()
        Dim guides As New CallaFen.CallaFen(Db, "SHOPPING_GUIDE")
        guides.Add(New Hashtable From {{"GUIDE_NAME", "小美"}, {"GUIDE_NO", "G01"}})
        Dim r As New LORRIDEX.MemberReservation1
        r.caozuoyuan("admin")
        r.Show()
        Application.DoEvents()
        For Each m In {New With {.No = "M001", .Name = "王丽", .Service = "面部护理"}, New With {.No = "M002", .Name = "李娜", .Service = "肩颈按摩"}}
            F(r, "bianhao").Text = m.No
            F(r, "TextBoxX1").Text = m.Name
            F(r, "fuwuming").Text = m.Service
            Assert.Contains("预约信息添加成功", String.Join("|", AnswerDialogs(Sub() F(r, "ButtonX2").PerformClick())))
        Next
        F(r, "fuwuming").Text = ""
        Assert.Contains("请输入服务项目名称", String.Join("|", AnswerDialogs(Sub() F(r, "ButtonX2").PerformClick())))
        Dim booked As DataTable = New CallaFen.CallaFen(Db, "Member_Reservation").Find("", "", "MEMBER_NO")
        Assert.Equal({"M001|面部护理|小美|admin", "M002|肩颈按摩|小美|admin"}, booked.Rows.Cast(Of DataRow).Select(Function(b) String.Join("|", b("MEMBER_NO"), b("PRODUCT_NAME"), b("GUIDE_NAME"), b("OPERATOR_ID"))).ToArray)
        Assert.Equal(2, CType(F(r, "ListViewEx1"), ListView).Items.Count)
        F(r, "Member_Name").Text = "王"
        F(r, "ButtonX1").PerformClick()
        Assert.Equal("王丽", CType(F(r, "ListViewEx1"), ListView).Items.Cast(Of ListViewItem).Single().Text)
        r.Close()
    End Sub
End Class
