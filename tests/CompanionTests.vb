Imports System.Reflection
Imports MySql.Data.MySqlClient
Imports Xunit

' The tray companion CRMUpdate.exe (008 MainForm), built and shown as the program starts it,
' on a fresh MkData.mdb with its switches (sys_info Is_*) set, and the shop server on the local
' MariaDB (.ci/mariadb.sh). The shop's number is what BaseSet stores when the shop types it (Reg_No:
' Head_Office, Branch_Office, Site_No, 18 characters each); a fresh one each test keeps the server
' rows of other runs apart. The licence table holds no row for it.
Public Class CompanionTests
    Private conn As OleDbConnection
    Private ReadOnly Head As String = Guid.NewGuid.ToString("N").Substring(0, 18)
    Private ReadOnly Branch As String = Guid.NewGuid.ToString("N").Substring(0, 18)
    Private ReadOnly Server As New MySqlConnection(String.Format("server={0};user id={1}; password={2}; database=mksytem_manager; pooling=false;charset=gb2312", "db.example", "dbuser", "<password>"))

    Private Function Db(ByVal table As String) As CallaFen.CallaFen
        Return New CallaFen.CallaFen(conn, table)
    End Function

    Private Function Remote(ByVal table As String) As CallaFen.LanlaLinMySQlDb
        Return New CallaFen.LanlaLinMySQlDb(Server, table)
    End Function

    ' A fresh MkData.mdb with the shop's number and the given companion switches on.
    Private Sub Fresh(ByVal ParamArray switches() As String)
        conn = New OleDbConnection(FreshDb())
        Dim ht As New Hashtable From {{"Reg_No", Head & Branch & "000000000000000001"}}
        For Each s As String In switches
            ht.Add(s, True)
        Next
        Db("SYS_INFO").Update(ht, "")
    End Sub

    ' The companion as CRMUpdate.exe starts it: MainForm shown, its Load sets the switches.
    Private Function Companion() As Object
        Dim f As New CRMUpdate.MainForm
        f.Show()
        Return f
    End Function

    ' A designer control of MainForm (Friend).
    Private Shared Function Ctl(ByVal f As Object, ByVal name As String) As Object
        Return f.GetType.GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f)
    End Function

    ' Pumps the message loop (the workers Invoke onto it) until cond holds or 30 s pass.
    Private Shared Function WaitFor(ByVal cond As Func(Of Boolean)) As Boolean
        Dim until As DateTime = Now.AddSeconds(30)
        Do Until cond() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Return cond()
    End Function

    ' Unticking 网络数据同步更新 stops both sync workers after their pass.
    Private Sub StopSync(ByVal f As Object)
        Ctl(f, "ShuJuGengXin").Checked = False
        Threading.Thread.Sleep(1500)
        f.Dispose()
        Remote("member").Delete("Head_Office='" & Head & "'")
        Remote("sys_senddata").Delete("Head_Office='" & Head & "'")
        Server.Close()
    End Sub

    ' Members added here are queued in Sys_SendData by MK.AddSQL (as AddMember1 does); a row for
    ' another branch (MK.AddSQL with its offices) is forwarded to the server's sys_senddata.
    <Fact>
    Public Sub SendRunsTheQueuedRowsOnTheServer()
        Fresh("Is_updata")
        For Each m In {New With {.No = "C001", .Name = "张丽"}, New With {.No = "C002", .Name = "王芳"}}
            LORRIDEX.MK.AddSQL("MEMBER", New Hashtable From {{"MEMBER_NO", m.No}, {"MEMBER_NAME", m.Name}, {"BALANCE", 100}}, "")
        Next
        LORRIDEX.MK.AddSQL("update member set BALANCE=50 where MEMBER_NO='C001'", "跨店会员", Head, "otherbranch")
        Assert.Equal(3, Db("Sys_SendData").Find("", "", "").Rows.Count)
        Dim f As Object = Companion()
        Try
            Assert.True(WaitFor(Function() Db("Sys_SendData").Find("", "", "").Rows.Count = 0))
            Dim dt As DataTable = Remote("member").Find("", "Head_Office='" & Head & "' and Branch_Office='" & Branch & "'", "MEMBER_NO")
            Assert.Equal({"张丽", "王芳"}, dt.Rows.Cast(Of DataRow).Select(Function(r) r("MEMBER_NAME").ToString))
            Dim fw As DataTable = Remote("sys_senddata").Find("", "Head_Office='" & Head & "'", "")
            Assert.Equal("otherbranch", fw.Rows.Cast(Of DataRow).Single()("Branch_Office"))
        Finally
            StopSync(f)
        End Try
    End Sub

    ' A member's comment ending in a backslash (a folder), added and then changed, reaches the server as typed.
    <Fact>
    Public Sub SendKeepsABackslashAtTheEndOfAValue()
        Fresh("Is_updata")
        LORRIDEX.MK.AddSQL("MEMBER", New Hashtable From {{"MEMBER_NO", "C003"}, {"COMMENT", "照片在 D:\会员\"}}, "")
        LORRIDEX.MK.UpdateSQL("MEMBER", New Hashtable From {{"COMMENT", "照片在 E:\"}}, "MEMBER_NO='C003'", "", False)
        Dim f As Object = Companion()
        Try
            Assert.True(WaitFor(Function() Db("Sys_SendData").Find("", "", "").Rows.Count = 0))
            Assert.Equal("照片在 E:\", Remote("member").Find("COMMENT", "Head_Office='" & Head & "'", "").Rows(0)(0))
        Finally
            StopSync(f)
        End Try
    End Sub

    ' A follow-up deleted in CRMDetails (as CRM's 所有回访记录 opens it) is queued for the server, where it goes too.
    <Fact>
    Public Sub FollowUpDeletedInItsHistoryGoesOnTheServer()
        Fresh("Is_updata")
        Db("Customers_New").Add(New Hashtable From {{"Theme", "初访"}, {"Member_ID", 1}})
        Remote("customers_new").Add(New Hashtable From {{"Customers_ID", 1}, {"Theme", "初访"}, {"Head_Office", Head}, {"Branch_Office", Branch}})
        Dim d As New LORRIDEX.CRMDetails
        d.Memeber_ID("1", "王丽", "admin")
        d.Show()
        F(d, "ListViewEx2").Items(0).Selected = True
        Assert.Contains("除成功", String.Join("", AnswerDialogs(Sub() F(d, "ButtonX4").PerformClick())))
        Dim c As Object = Companion()
        Try
            Assert.True(WaitFor(Function() Db("Sys_SendData").Find("", "", "").Rows.Count = 0))
            Assert.Equal(0, Remote("customers_new").Find("", "Head_Office='" & Head & "'", "").Rows.Count)
        Finally
            Remote("customers_new").Delete("Head_Office='" & Head & "'")
            StopSync(c)
        End Try
    End Sub

    ' The server's rows for this shop run on MkData.mdb in their order and leave the server; a row for
    ' another branch stays there.
    <Fact>
    Public Sub ReceiveRunsTheServerRowsForThisShop()
        Fresh("Is_updata")
        For Each sql As String In {"insert into MEMBER(MEMBER_NO,MEMBER_NAME,BALANCE) values('R001','李娜',0)", "update MEMBER set BALANCE=80 where MEMBER_NO='R001'"}
            Remote("sys_senddata").Add(New Hashtable From {{"SendData", sql}, {"MemberType", "跨店会员"}, {"Head_Office", Head}, {"Branch_Office", Branch}})
        Next
        Remote("sys_senddata").Add(New Hashtable From {{"SendData", "delete from MEMBER"}, {"MemberType", "跨店会员"}, {"Head_Office", Head}, {"Branch_Office", "otherbranch"}})
        Dim f As Object = Companion()
        Try
            Assert.True(WaitFor(Function() Remote("sys_senddata").Find("", "Head_Office='" & Head & "' and Branch_Office='" & Branch & "'", "").Rows.Count = 0))
            Dim m As DataRow = Db("MEMBER").Find("", "MEMBER_NO='R001'", "").Rows(0)
            Assert.Equal("李娜", m("MEMBER_NAME"))
            Assert.Equal(80.0, CDbl(m("BALANCE")))
            Assert.Equal(1, Remote("sys_senddata").Find("", "Head_Office='" & Head & "'", "").Rows.Count)
        Finally
            StopSync(f)
        End Try
    End Sub

    ' A number fed to the caller-ID box: the member's TanPing pop-up and a TelShow row; an unknown
    ' number is logged as 无该会员信息 with no pop-up.
    <Fact>
    Public Sub IncomingCallShowsTheMemberAndIsLogged()
        Fresh("Is_AutoFrom")
        For Each m In {New With {.No = "T001", .Name = "张丽", .Tel = "0571-88001111", .Mobile = "13800001111"}, New With {.No = "T002", .Name = "王芳", .Tel = "", .Mobile = "13900002222"}}
            Db("MEMBER").Add(New Hashtable From {{"MEMBER_NO", m.No}, {"MEMBER_NAME", m.Name}, {"TEL", m.Tel}, {"MOBILE_NO", m.Mobile}, {"SEX", 1}, {"MEMBER_GRADE_ID", 1}})
        Next
        Dim f As Object = Companion()
        Try
            QNVICCUBLib.qnviccub.FeedIncomingCall("13900002222")
            Assert.True(WaitFor(Function() Application.OpenForms.OfType(Of LORRIDEX.TanPing).Any()))
            Dim tp As LORRIDEX.TanPing = Application.OpenForms.OfType(Of LORRIDEX.TanPing).Single()
            Assert.Equal("王芳", Ctl(tp, "MEMBER_NAME").Text)
            tp.Close()
            QNVICCUBLib.qnviccub.FeedIncomingCall("13700009999")
            Assert.True(WaitFor(Function() Db("TelShow").Find("", "", "").Rows.Count = 2))
            Dim log As DataTable = Db("TelShow").Find("", "", "")
            Assert.Equal({"王芳|13900002222", "无该会员信息|13700009999"}, log.Rows.Cast(Of DataRow).Select(Function(r) r("MEMBER_NAME") & "|" & r("TelNo")))
            Assert.False(Application.OpenForms.OfType(Of LORRIDEX.TanPing).Any())
        Finally
            Ctl(f, "LaiDianTanPin").Checked = False
            f.Dispose()
        End Try
    End Sub

    ' Tray menu 查看库存提醒: the goods under their stock floor, not services nor goods above it.
    <Fact>
    Public Sub StockReminderListsGoodsUnderTheirFloor()
        Fresh()
        For Each p In {New With {.Name = "洗面奶", .Stock = 2, .Min = 5, .Type = "商品"}, New With {.Name = "精华液", .Stock = 0, .Min = 1, .Type = "商品"},
                       New With {.Name = "面霜", .Stock = 9, .Min = 5, .Type = "商品"}, New With {.Name = "洗面", .Stock = 0, .Min = 5, .Type = "服务"}}
            Db("PRODUCT_INFO").Add(New Hashtable From {{"PRODUCT_NAME", p.Name}, {"STOCK_NUM", p.Stock}, {"Min_STOCK_NUM", p.Min}, {"PRODUCT_Type", p.Type}})
        Next
        Dim f As Object = Companion()
        Try
            Ctl(f, "查看库存提醒ToolStripMenuItem").PerformClick()
            Dim text As String = Ctl(f, "NotifyIcon1").BalloonTipText
            Assert.Contains("产品名称：洗面奶   库存量：2", text)
            Assert.Contains("产品名称：精华液   库存量：0", text)
            Assert.DoesNotContain("面霜", text)
            Assert.DoesNotContain("：洗面 ", text)
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
