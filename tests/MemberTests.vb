Imports System.IO
Imports System.Reflection
Imports Xunit

' The member screens built as MenuClick builds them
' (the UserControl with the operator's row as Tag, docked in a shown Form) or as the section
' panels do (the Form twin, caozuoyuan set, then shown), on a fresh MkData.mdb.
Public Class MemberTests
    Private conn As OleDbConnection

    ' Before any method that touches MK is compiled: MK opens MkData.mdb in Application.StartupPath.
    Private Function Db(ByVal table As String) As CallaFen.CallaFen
        Return New CallaFen.CallaFen(conn, table)
    End Function

    Private Function Value(ByVal sql As String) As Object
        Return Db("MEMBER").Find(sql).Rows(0)(0)
    End Function

    ' A fresh MkData.mdb with two members (M001 balance 500 and 100 points, M002) and one service.
    Private Function Admin() As DataRow
        conn = New OleDbConnection(FreshDb())
        For Each m In {New With {.No = "M001", .Name = "王丽", .Mobile = "13800000001"}, New With {.No = "M002", .Name = "李娜", .Mobile = "13800000002"}}
            Db("MEMBER").Add(New Hashtable From {{"MEMBER_NO", m.No}, {"MEMBER_NAME", m.Name}, {"MOBILE_NO", m.Mobile}, {"BALANCE", If(m.No = "M001", 500.0, 0.0)},
                                                 {"BONUS", If(m.No = "M001", 100, 0)}, {"LEAVING_DEAL_TIMES", 0}, {"Owe_Money", 0}, {"MEMBER_PASSWORD", "123"}, {"SEX", 1}, {"IDENTITY_TYPE", 0}, {"BIRTHDAY_YEAR", "1990/5/6"},
                                                 {"VALIDITY_DATE", Now.AddYears(1).ToString}, {"REG_DATE", Now.ToString}, {"MEMBER_STATE", "Y"}, {"MEMBER_GRADE_ID", 1}})
        Next
        Db("Product_Group").Add(New Hashtable From {{"GROUP_NAME", "护理"}, {"GROUP_Type", "服务"}})
        Db("PRODUCT_INFO").Add(New Hashtable From {{"PRODUCT_NO", "S01"}, {"PRODUCT_NAME", "洗面"}, {"PRODUCT_GROUP_ID", 1}, {"SALE_PRICE", 80.0}, {"STOCK_NUM", 0}, {"Purchase_PRICE", 80.0}, {"PRODUCT_Type", "服务"}})
        Db("SHOPPING_GUIDE").Add(New Hashtable From {{"GUIDE_NAME", "小张"}, {"GUIDE_NO", "G1"}})
        Return Db("sys_admin").Find("", "ADMIN_ID='admin'", "").Rows(0)
    End Function

    ' On a fresh MkData.mdb, the screen as the program opens it (TestSupport.ShowScreen).
    Private Function Open(Of T As {Control, New})() As Object
        Dim row As DataRow = Admin()
        Return ShowScreen(New T, row)
    End Function

    Private Shared Function Click(ByVal o As Object, ByVal button As String, Optional ByVal answer As DialogResult = DialogResult.OK) As String
        Return String.Join("|", AnswerDialogs(Sub() F(o, button).PerformClick(), answer))
    End Function

    <Fact>
    Public Sub AddMemberSavesTwoMembersAndRefusesADuplicateCardNo()
        Dim a As Object = Open(Of LORRIDEX.AddMember1)()
        Assert.Contains("会员卡号不能为空", Click(a, "ButtonX1"))
        For Each m In {"M003", "M004"}
            F(a, "MEMBER_NO").Text = m
            F(a, "MEMBER_NAME").Text = "张" & m
            F(a, "MOBILE_NO").Text = "139" & m
            ' Only the first one has a password: the next starts with both password boxes empty.
            If m = "M003" Then F(a, "MEMBER_PASSWORD").Text = "1" : F(a, "RMEMBER_PASSWORD").Text = "1"
            Assert.Contains("新建成功", Click(a, "ButtonX1"))
        Next
        For Each m In {"M003", "Ｍ００３"}
            F(a, "MEMBER_NO").Text = m
            F(a, "MEMBER_NAME").Text = "重复"
            Assert.Contains("会员卡号重复", Click(a, "ButtonX1"))
        Next
        Assert.Equal(4L, CLng(Value("select count(*) from MEMBER")))
        Assert.Equal("张M004", Value("select MEMBER_NAME from MEMBER where MEMBER_NO='M004' and MEMBER_STATE='Y' and MEMBER_GRADE_ID=1"))
    End Sub
    <Fact>
    Public Sub ImportMembersReadsTheSheetAndSkipsACardNoAlreadyThere()
        Dim i As Object = Open(Of LORRIDEX.ImportsMember)()
        Dim file As String = Path.Combine(Path.GetTempPath, "members.xls")
        ' Excel gives Nothing for an empty cell, which the import cannot add: every cell holds a value.
        Dim cols As String = "卡号,等级,姓名,性别,电话,手机,邮箱,证件,证件号,QQ,生日,地址,单位,有效期,备注,"
        IO.File.WriteAllLines(file, {cols.Replace(",", vbTab),
            "M010,普通会员,赵敏,女,-,13900000010,-,身份证,-,-,1990/1/2,-,-,2030/1/1,-,".Replace(",", vbTab),
            "M011,金卡,钱多,男,-,13900000011,-,护照,-,-,1991/3/4,-,-,2030/1/1,-,x".Replace(",", vbTab),
            "M001,普通会员,重复,男,-,-,-,身份证,-,-,1992/1/1,-,-,2030/1/1,-,".Replace(",", vbTab)})
        i.FileName = file
        Assert.Contains("导入成功：2条  导入失败：1 条", Click(i, "Button1"))
        Assert.Equal(4L, CLng(Value("select count(*) from MEMBER")))
        Assert.Equal("钱多", Value("select MEMBER_NAME from MEMBER where MEMBER_NO='M011' and SEX='0' and IDENTITY_TYPE='5' and MEMBER_GRADE_ID=2"))
        Assert.Equal("金卡", Value("select GRADE_NAME from MEMBER_GRADE where MEMBER_GRADE_ID=2"))
    End Sub
    <Fact>
    Public Sub ImportMembersFailsARowWithoutBirthdayOrValidityDateAndGoesOn()
        Dim i As Object = Open(Of LORRIDEX.ImportsMember)()
        Dim file As String = Path.Combine(Path.GetTempPath, "members-nodates.xls")
        IO.File.WriteAllLines(file, {"卡号,等级,姓名,性别,电话,手机,邮箱,证件,证件号,QQ,生日,地址,单位,有效期,备注,".Replace(",", vbTab),
            "M010,普通会员,赵敏,女,-,-,-,身份证,-,-,,-,-,2030/1/1,-,".Replace(",", vbTab),
            "M011,普通会员,钱多,男,-,-,-,身份证,-,-,1991/3/4,-,-,,-,".Replace(",", vbTab),
            "M012,普通会员,孙丽,女,-,-,-,身份证,-,-,1992/5/6,-,-,2030/1/1,-,x".Replace(",", vbTab)})
        i.FileName = file
        Assert.Contains("导入成功：1条  导入失败：2 条", Click(i, "Button1"))
        Assert.Equal("孙丽", Value("select MEMBER_NAME from MEMBER where MEMBER_NO='M012'"))
        Assert.Equal(3L, CLng(Value("select count(*) from MEMBER")))
    End Sub
    <Fact>
    Public Sub ImportMembersShowsTheErrorThatStopsTheImportBeforeTheCounts()
        Dim i As Object = Open(Of LORRIDEX.ImportsMember)()
        Dim file As String = Path.Combine(Path.GetTempPath, "members-noname.xls")
        ' An empty name (Nothing) is stored, but the MEMBER_ID lookup by name then finds nothing and
        ' throws: the import stops at that row.
        IO.File.WriteAllLines(file, {"卡号,等级,姓名,性别,电话,手机,邮箱,证件,证件号,QQ,生日,地址,单位,有效期,备注,".Replace(",", vbTab),
            "M010,普通会员,赵敏,女,-,-,-,身份证,-,-,1990/1/2,-,-,2030/1/1,-,".Replace(",", vbTab),
            "M011,普通会员,,男,-,-,-,身份证,-,-,1991/3/4,-,-,2030/1/1,-,x".Replace(",", vbTab)})
        i.FileName = file
        Dim shown As String() = AnswerDialogs(Sub() F(i, "Button1").PerformClick()).ToArray
        Assert.Equal(2, shown.Length)
        Assert.Contains("导入成功：", shown(1))
    End Sub
    ' Picks a member in a screen's embedded member search (Consume_Search).
    Private Shared Sub PickMember(ByVal screen As Object, ByVal search As String, ByVal no As String)
        F(F(screen, search), "MemberNoOrName").Text = no
        F(F(screen, search), "ButtonX1").PerformClick()
    End Sub

    <Fact>
    Public Sub RechargeAddsCashToTheCardAndRecordsTheRecharge()
        Dim h As Object = Open(Of LORRIDEX.HYFunds)()
        Assert.Contains("请选择会员", Click(h, "ButtonX4"))
        PickMember(h, "Consume_Search1", "M001")
        Assert.Contains("没有填写任何充值信息", Click(h, "ButtonX4"))
        F(h, "BALANCE1").Value = 200
        Assert.Contains("充值成功", Click(h, "ButtonX4", DialogResult.Yes))
        Assert.Equal(700.0, CDbl(Value("select BALANCE from MEMBER where MEMBER_NO='M001'")))
        Assert.Equal(200.0, CDbl(Value("select CHARGE_NUM from CHARGE_HISTORY where MEMBER_NO='1' and OPERATOR_ID='admin'")))
    End Sub
    ' A member of another branch (found on the shop server, 跨店会员) owing 100 pays 50 of it here:
    ' the refusal comes before anything is saved or queued for the server.
    <Fact>
    Public Sub ACrossBranchMemberCannotPayADebtHere()
        Dim row As DataRow = Admin()
        Dim head As String = Guid.NewGuid.ToString("N").Substring(0, 18)
        Db("SYS_INFO").Update(New Hashtable From {{"Reg_No", head & New String("1"c, 18) & New String("2"c, 18)}, {"Cross_Shop", "Y"}}, "")
        Dim remote As New CallaFen.LanlaLinMySQlDb(New MySql.Data.MySqlClient.MySqlConnection(LORRIDEX.MK.mysqlconnStr), "member")
        remote.Add(New Hashtable From {{"Head_Office", head}, {"Branch_Office", "otherbranch"}, {"MEMBER_ID", 9001}, {"MEMBER_NO", "K001"}, {"MEMBER_NAME", "赵敏"}, {"BALANCE", 0}, {"BONUS", 0},
                                       {"LEAVING_DEAL_TIMES", 0}, {"Owe_Money", 100}, {"MEMBER_GRADE_ID", 1}, {"VALIDITY_DATE", Now.AddYears(1).ToString("yyyy-MM-dd HH:mm:ss")}, {"MEMBER_STATE", "Y"}})
        Try
            Dim h As Object = ShowScreen(New LORRIDEX.HYFunds, row)
            PickMember(h, "Consume_Search1", "K001")
            F(h, "qiankuan_1").Value = 50
            Assert.Contains("不能跨店支付欠款", Click(h, "ButtonX4", DialogResult.Yes))
            Assert.Equal(0L, CLng(Value("select count(*) from Payment_Money")))
            Assert.Equal(0L, CLng(Value("select count(*) from Sys_SendData")))
        Finally
            remote.Delete("Head_Office='" & head & "'")
        End Try
    End Sub
    ' When a picker dialog opens, selects its first list row and presses its confirm button.
    Private Shared Sub ConfirmOnShow(ByVal dialog As Form, ByVal list As String, ByVal confirm As String)
        OnShow(dialog, Sub()
                           F(dialog, list).Items(0).Selected = True
                           F(dialog, confirm).PerformClick()
                       End Sub)
    End Sub
    ' Runs action once, inside the dialog's modal loop, the next time it is shown (Shown fires only the first time).
    Private Shared Sub OnShow(ByVal dialog As Form, ByVal action As Action)
        Dim once As EventHandler = Nothing
        once = Sub()
                   If Not dialog.Visible Then Return
                   RemoveHandler dialog.VisibleChanged, once
                   dialog.BeginInvoke(action)
               End Sub
        AddHandler dialog.VisibleChanged, once
    End Sub

    <Fact>
    Public Sub SellingAServiceItemToACardAddsItsVisits()
        Dim h As Object = Open(Of LORRIDEX.HYFunds)()
        F(h, "ButtonX2").PerformClick()
        Assert.Equal("未选择会员不能操作，请先选择会员！", F(h, "zhuangtailan").Text)
        PickMember(h, "Consume_Search1", "M002")
        ConfirmOnShow(F(h, "myselectserver"), "ListViewEx1", "ButtonX1")
        F(h, "ButtonX2").PerformClick()
        Dim row As DataGridViewRow = F(h, "DataGridViewX4").Rows(0)
        row.Cells(4).Value = "160"
        row.Cells(6).Value = "2"
        ' A second service added and removed again leaves the totals of the first alone.
        Db("PRODUCT_INFO").Add(New Hashtable From {{"PRODUCT_NO", "S02"}, {"PRODUCT_NAME", "按摩"}, {"PRODUCT_GROUP_ID", 1}, {"Purchase_PRICE", 50.0}, {"PRODUCT_Type", "服务"}})
        F(h, "PRODUCT_NO1").Text = "S02"
        F(h, "ButtonX3").PerformClick()
        Dim other As DataGridViewRow = F(h, "DataGridViewX4").Rows(1)
        other.Cells(4).Value = "40"
        other.Cells(6).Value = "1"
        other.Selected = True
        F(h, "ButtonX5").PerformClick()
        Assert.Equal("160|2", F(h, "DEAL_TIMES_Money").Text & "|" & F(h, "LEAVING_DEAL_TIMES").Text)
        Assert.Contains("充值成功", Click(h, "ButtonX4", DialogResult.Yes))
        Assert.Equal(2L, CLng(Value("select LEAVING_DEAL_TIMES from CHARGE_COUNT where MEMBER_ID=2 and PRODUCT_NO='S01' and Recharge_classification='按单项'")))
        Assert.Equal(2L, CLng(Value("select LEAVING_DEAL_TIMES from MEMBER where MEMBER_ID=2")))
        Assert.Equal(160.0, CDbl(Value("select SHISHOU_MONEY from CHARGE_HISTORY where MEMBER_NO='2'")))
    End Sub

    <Fact>
    Public Sub RechargeWithAStaffPaysItsCommission()
        Dim h As Object = Open(Of LORRIDEX.HYFunds)()
        Db("SHOPPING_GUIDE").Update(New Hashtable From {{"Commission_type", 0}, {"Amount", 10}}, "GUIDE_ID=1")
        PickMember(h, "Consume_Search1", "M001")
        F(h, "BALANCE1").Value = 300
        F(h, "TabControl1").SelectedTab = F(h, "TabItem4")
        ConfirmOnShow(F(h, "yuangongxuanze1"), "ListViewEx1", "ButtonX4")
        F(h, "ButtonX15").PerformClick()
        Assert.Equal("小张", F(h, "DataGridViewX1").Rows(0).Cells(1).Value)
        Assert.Contains("充值成功", Click(h, "ButtonX4", DialogResult.Yes))
        Assert.Equal(30.0, CDbl(Value("select Staff_Settlement from Deduct_a_percentage where Staff_ID=1 and Input_Amount=300")))
    End Sub
    ' A screen's own (private) handler, for a menu item the stand-in cannot click.
    Private Shared Function Handler(ByVal o As Object, ByVal name As String, ByVal answer As DialogResult) As String
        Dim m As MethodInfo = o.GetType.GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic)
        Return String.Join("|", AnswerDialogs(Sub() m.Invoke(o, {Nothing, EventArgs.Empty}), answer))
    End Function

    <Fact>
    Public Sub MaintainMembersEditsOneAndDeletesAnother()
        Dim m As Object = Open(Of LORRIDEX.Member)()
        PickMember(m, "Consume_Search1", "M001")
        Assert.Equal("王丽", F(m, "MEMBER_NAME").Text)
        F(m, "MEMBER_NAME").Text = ""
        Assert.Contains("会员名称不能为空", Click(m, "ButtonX1"))
        F(m, "MEMBER_NAME").Text = "王丽丽"
        F(m, "MOBILE_NO").Text = "13911112222"
        Assert.Contains("修改成功", Click(m, "ButtonX1"))
        PickMember(m, "Consume_Search1", "M002")
        Assert.Contains("删除成功", Click(m, "ButtonX2", DialogResult.Yes))
        Assert.Equal("王丽丽13911112222", Value("select MEMBER_NAME || MOBILE_NO from MEMBER where MEMBER_NO='M001'"))
        Assert.Equal(1L, CLng(Value("select count(*) from MEMBER")))
    End Sub

    <Fact>
    Public Sub ReportingACardLostLocksItAndCancellingUnlocksIt()
        Dim m As Object = Open(Of LORRIDEX.Member)()
        PickMember(m, "Consume_Search1", "M001")
        Assert.Contains("挂失成功", Click(m, "ButtonX3", DialogResult.Yes))
        Assert.Equal("L", Value("select MEMBER_STATE from MEMBER where MEMBER_NO='M001'"))
        PickMember(m, "Consume_Search1", "M001")
        Assert.Equal("挂失，卡锁定", F(m, "MEMBER_STATE").Text)
        Assert.Contains("取消挂失成功", Handler(m, "ButtonItem1_Click", DialogResult.Yes))
        Assert.Equal("Y", Value("select MEMBER_STATE from MEMBER where MEMBER_NO='M001'"))
    End Sub

    <Fact>
    Public Sub RedeemingPointsMovesThemToTheCardBalance()
        Dim i As Object = Open(Of LORRIDEX.Integral)()
        PickMember(i, "Consume_Search1", "M002")
        Assert.Contains("该会员没有可用积分", Click(i, "ButtonX1"))
        PickMember(i, "Consume_Search1", "M001")
        Assert.Contains("积分兑换成功", Click(i, "ButtonX1", DialogResult.Yes))
        Assert.Equal(600.0, Value("select BALANCE + BONUS from MEMBER where MEMBER_NO='M001'"))
        Assert.Equal(100.0, CDbl(Value("select MONEY_NUM from BONUS_EXCHANGE_HISTORY where MEMBER_NO='1' and BONUS_NUM=100")))
    End Sub
    <Fact>
    Public Sub RedeemingPointsFromTheHomeScreenRecordsTheOperator() ' SystemHome's 积分兑换 opens Integral1
        Dim home As Object = Open(Of LORRIDEX.SystemHome)()
        Db("sys_admin").Update(New Hashtable From {{"ADMIN_RIGHT", ";Integral;"}}, "ADMIN_ID='admin'")
        Dim i As Form = F(home, "Integral1"), msgs As String = ""
        OnShow(i, Sub()
                      PickMember(i, "Consume_Search1", "M001")
                      msgs = Click(i, "ButtonX1", DialogResult.Yes)
                      i.Close()
                  End Sub)
        Press(F(home, "JiFenDuiHuan_1"))
        Assert.Contains("积分兑换成功", msgs)
        Assert.Equal("admin", Value("select OPERATOR_ID from BONUS_EXCHANGE_HISTORY where MEMBER_NO='1'"))
    End Sub
    <Fact>
    Public Sub GiftCatalogueAddsGiftsRefusesADuplicateAndEditsOne()
        Dim g As Object = Open(Of LORRIDEX.IntegralGifts)()
        Assert.Contains("请输入礼品编号", Click(g, "ButtonX1"))
        For Each n In {1, 2}
            F(g, "GIFTS_NO1").Text = "L0" & n
            F(g, "GIFTS_NAME1").Text = "面膜" & n
            F(g, "Exchange_Integral1").Value = 100 * n
            Assert.Contains("礼品信息添加成功", Click(g, "ButtonX1"))
        Next
        Assert.Contains("已经有该礼品编号", Click(g, "ButtonX1"))
        F(g, "ListViewEx1").Items(0).Selected = True
        F(g, "Exchange_Integral1").Value = 150
        Assert.Contains("礼品信息修改成功", Click(g, "ButtonX2"))
        Assert.Equal("L01面膜1150.0|L02面膜2200.0", Value("select group_concat(GIFTS_NO || GIFTS_NAME || Exchange_Integral, '|') from (select * from Gifts_INFO order by GIFTS_NO)"))
        ' A gift added after a selection, then 删除: the shown gift is not selected, so the selected L01 must stay.
        F(g, "GIFTS_NO1").Text = "L03"
        F(g, "GIFTS_NAME1").Text = "面膜3"
        Assert.Contains("礼品信息添加成功", Click(g, "ButtonX1"))
        Assert.Contains("选择要删除", Click(g, "ButtonX3"))
        Assert.Equal("L01,L02,L03", Value("select group_concat(GIFTS_NO) from (select * from Gifts_INFO order by GIFTS_NO)"))
    End Sub
    ' Answers the member picker (xuanzehuiyuan) when it opens: the row of card no, then its OK button.
    Private Shared Sub PickOnShow(ByVal picker As Form, ByVal no As String)
        OnShow(picker, Sub()
                           For Each r As DataGridViewRow In F(picker, "DataGridViewX1").Rows
                               r.Selected = (CStr(r.Cells(0).Value) = no)
                           Next
                           F(picker, "ButtonX12").PerformClick()
                       End Sub)
    End Sub
    ' Two skin test categories with their items.
    Private Sub AddSkinTests()
        For Each p In {New With {.Part = "面部", .Items = {"干性", "毛孔粗大"}}, New With {.Part = "眼部", .Items = {"黑眼圈"}}}
            Db("Skin_Test_Table").Add(New Hashtable From {{"Skin_Part", p.Part}})
            For Each c In p.Items
                Db("Test_Content").Add(New Hashtable From {{"ID", CLng(Value("select max(ID) from Skin_Test_Table"))}, {"Skin_Content", c}})
            Next
        Next
    End Sub

    ' The save sits behind the paid feature PIFUCESHI (its buttons stay disabled): their handlers run directly.
    <Fact>
    Public Sub SkinTestSavesEachCategoryOnceForTheChosenMember()
        Dim s As Object = Open(Of LORRIDEX.SkinTest)()
        AddSkinTests()
        s.LoadVwList()
        Assert.Contains("没有选择会员", Handler(s, "baocun_Click", DialogResult.OK))
        PickOnShow(F(s, "xuanzehuiyuan1"), "M001")
        Handler(s, "ButtonX4_Click", DialogResult.OK)
        Assert.Equal("王丽", F(s, "MEMBER_NAME").Text)
        For Each i In {0, 1}
            F(s, "ListViewEx1").SelectedItems.Clear()
            F(s, "ListViewEx1").Items(i).Selected = True
            Handler(s, "ButtonX8_Click", DialogResult.OK)
            Handler(s, "tianjia_Click", DialogResult.OK)
            Assert.Contains("测试添加成功", Handler(s, "baocun_Click", DialogResult.OK))
        Next
        Assert.Contains("已经添加了该会员测试记录", Handler(s, "baocun_Click", DialogResult.OK))
        Assert.Equal("面部干性;毛孔粗大;|眼部黑眼圈;", Value("select group_concat(Skin_Part || Skin_Content, '|') from Skin_test_records where MEMBER_NO='M001' and Testers='小张' and OPERATOR_ID='admin'"))
        Assert.Equal(1L, CLng(Value("select count(distinct Identifier) from Skin_test_records")))
    End Sub

    ' TestResults as SkinTest's 所有测试结果 opens it, and TestView as its double-click does.
    <Fact>
    Public Sub SkinTestResultsListATestEditItAndDeleteIt()
        Admin()
        AddSkinTests()
        For Each r In {New With {.Id = "1", .Part = "面部", .Content = "干性;毛孔粗大;"}, New With {.Id = "2", .Part = "眼部", .Content = "黑眼圈;"}}
            Db("Skin_test_records").Add(New Hashtable From {{"Identifier", "T1"}, {"ID", r.Id}, {"MEMBER_ID", "1"}, {"MEMBER_NO", "M001"}, {"MEMBER_NAME", "王丽"},
                                                            {"Skin_Part", r.Part}, {"Skin_Content", r.Content}, {"Summarize_the_contents", "补水"}, {"Test_Date", Now.ToString}, {"Testers", "小张"}, {"OPERATOR_ID", "admin"}})
        Next
        Dim t As New LORRIDEX.TestResults
        t.Memeber_ID("1", "王丽", "admin")
        t.Show()
        Assert.Equal("1、面部[干性;毛孔粗大]" & vbCrLf & "2、眼部[黑眼圈]", F(t, "ListViewEx1").Items(0).SubItems(7).Text)
        Assert.Contains("请选择您要删除的记录", Click(t, "ButtonX4"))
        Dim v As New LORRIDEX.TestView
        v.ceshi("T1")
        v.Show()
        F(v, "ListViewEx1").Items(0).Selected = True
        F(v, "cheshilr").SetItemChecked(1, False)
        F(v, "tianjia").PerformClick()
        Assert.Contains("测试修改成功", Click(v, "ButtonX10"))
        Assert.Equal("干性;", Value("select Skin_Content from Skin_test_records where ID='1'"))
        F(t, "ListViewEx1").Items(0).Selected = True
        Assert.Contains("测试内容,全部清除成功", Click(t, "ButtonX4"))
        Assert.Equal(0L, CLng(Value("select count(*) from Skin_test_records")))
    End Sub

    ' TestView on a test with nothing saved: 面部's results, added, do not stay when 眼部 is picked.
    <Fact>
    Public Sub TestViewStartsEachUnsavedCategoryWithNoResults()
        Admin()
        AddSkinTests()
        Dim v As New LORRIDEX.TestView
        v.ceshi("T2")
        v.Show()
        F(v, "ListViewEx1").Items(0).Selected = True
        F(v, "ButtonX8").PerformClick()
        F(v, "tianjia").PerformClick()
        Assert.Equal(2, F(v, "ListViewEx3").Items.Count)
        F(v, "ListViewEx1").SelectedItems.Clear()
        F(v, "ListViewEx1").Items(1).Selected = True
        Assert.Equal(0, F(v, "ListViewEx3").Items.Count)
    End Sub

    ' The save sits behind the paid feature KEHUHUIFANG (its button stays disabled): its handler runs directly.
    <Fact>
    Public Sub FollowUpVisitIsRegisteredForEachChosenMember()
        Dim c As Object = Open(Of LORRIDEX.CRM)()
        Assert.Contains("没有选择会员", Handler(c, "ButtonX1_Click", DialogResult.OK))
        For Each m In {"M001", "M002"}
            PickOnShow(F(c, "xuanzehuiyuan1"), m)
            F(c, "ButtonX4").PerformClick()
            F(c, "huifang").Text = "回访" & m
            F(c, "jieguo").Text = "满意"
            Assert.Contains("客户回访登记成功", Handler(c, "ButtonX1_Click", DialogResult.OK))
        Next
        Assert.Equal("1回访M001王丽|2回访M002李娜", Value("select group_concat(Member_ID || Theme || Member_NAME, '|') from Customers_New where Staff=1 and Return_Visit_Results='满意' and OPERATOR_ID='admin'"))
    End Sub

    ' CRMDetails as CRM's 所有回访记录 opens it, ClientModify as its double-click does: the modify keeps
    ' the visit's own time, staff (the second one) and operator.
    <Fact>
    Public Sub FollowUpHistoryListsAMembersVisitsModifiesOneAndDeletesOne()
        Admin()
        Db("SHOPPING_GUIDE").Add(New Hashtable From {{"GUIDE_NAME", "小李"}, {"GUIDE_NO", "G2"}})
        For Each t In {"初访", "复访"}
            Db("Customers_New").Add(New Hashtable From {{"Theme", t}, {"Member_ID", 1}, {"Member_NAME", "王丽"}, {"Type_Of_Task", "回访"}, {"Staff", 2},
                                                        {"Revisiting_Time", "2026/12/1 23:23:29"}, {"Status", "进行中"}, {"OPERATOR_ID", "admin"}})
        Next
        Dim d As New LORRIDEX.CRMDetails
        d.Memeber_ID("1", "王丽", "admin")
        d.Show()
        Assert.Equal(2, F(d, "ListViewEx2").Items.Count)
        Assert.Contains("请选择您要删除的记录", Click(d, "ButtonX4"))
        Dim m As New LORRIDEX.ClientModify
        m.ceshi(1)
        m.Show()
        Assert.Equal("初访", F(m, "huifang").Text)
        F(m, "huifang").Text = "初访改"
        Assert.Contains("客户回访修改成功", Click(m, "ButtonX1"))
        F(d, "ListViewEx2").Items(1).Selected = True
        Assert.Contains("除成功", Click(d, "ButtonX4"))
        Assert.Equal("初访改回访进行中2.0admin", Value("select group_concat(Theme || Type_Of_Task || Status || Staff || OPERATOR_ID) from Customers_New"))
        Assert.Equal(#12/1/2026 11:23:29 PM#, CDate(Value("select Revisiting_Time from Customers_New")))
    End Sub

    ' 回访明细 opened by the flow panel MemberManagement (built as MenuClick builds it) gets the
    ' panel's operator for its 删除. 查询 and 删除 sit behind the paid feature HUIFANGMINGXI: they run directly.
    <Fact>
    Public Sub FollowUpDetailsFromTheMemberPanelDeletesAVisit()
        Dim row As DataRow = Admin()
        Db("sys_admin").Update(New Hashtable From {{"ADMIN_RIGHT", ";Return_Customers;"}}, "ADMIN_ID='admin'")
        Db("Customers_New").Add(New Hashtable From {{"Theme", "初访"}, {"Member_ID", 1}, {"Member_NAME", "王丽"}, {"Staff", 1}, {"Revisiting_Time", Now.ToString}, {"OPERATOR_ID", "admin"}})
        Dim panel As Object = ShowScreen(New LORRIDEX.MemberManagement, row)
        Dim d As Object = F(panel, "Return_Customers1")
        OnShow(d, Sub()
                      d.LoadVwList1()
                      F(d, "ListViewEx2").Items(0).Selected = True
                      d.GetType.GetMethod("ButtonX4_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(d, {Nothing, EventArgs.Empty})
                  End Sub)
        Assert.Contains("回访内容删除成功", Handler(panel, "huifangminxi_1_Click", DialogResult.OK))
        Assert.Equal(0L, CLng(Value("select count(*) from Customers_New")))
    End Sub

    ' MemberDetails as CRM's 会员详细资料 opens it.
    <Fact>
    Public Sub MemberDetailsShowsTheCardAndSavesAnEdit()
        Admin()
        Db("Charge_Count").Add(New Hashtable From {{"MEMBER_ID", 1}, {"PRODUCT_NO", "S01"}, {"LEAVING_DEAL_TIMES", 3}})
        Dim d As New LORRIDEX.MemberDetails
        d.ShowMemeber("1")
        d.Show()
        Assert.Equal("M001王丽500有效", F(d, "MEMBER_NO").Text & F(d, "MEMBER_NAME").Text & F(d, "BALANCE").Text & F(d, "MEMBER_STATE").Text)
        Assert.Equal("总次数：3", F(d, "LEAVING_DEAL_TIMES").Text)
        F(d, "RMEMBER_PASSWORD").Text = "999"
        Assert.Contains("密码输入不一致", Click(d, "ButtonX1"))
        F(d, "RMEMBER_PASSWORD").Text = "123"
        F(d, "MOBILE_NO").Text = "13977778888"
        Assert.Contains("会员信息修改成功", Click(d, "ButtonX1"))
        Assert.Equal("王丽13977778888", Value("select MEMBER_NAME || MOBILE_NO from MEMBER where MEMBER_ID=1"))
    End Sub

    ' The appointments of the caller pop-up: TanPing as 008's loadTP builds it, with its MemberEvent.
    <Fact>
    Public Sub AppointmentsAreAddedChangedAndDeletedInTheCallerPopUp()
        Admin()
        Db("MEMBER").Update(New Hashtable From {{"TEL", "0731-1"}}, "MEMBER_ID=1")
        Dim t As New LORRIDEX.TanPing
        t.LoadData(Db("MEMBER").Find("", "MEMBER_ID=1", "").Rows(0))
        t.Show()
        Dim e As Object = F(t, "MemberEvent1")
        Assert.Contains("没有设置[事件提醒标题]", Click(e, "ButtonX2"))
        For Each title In {"护理预约", "复诊预约"}
            F(e, "TITLE").Text = title
            Assert.Contains("事件保存成功", Click(e, "ButtonX2"))
        Next
        F(e, "ListViewEx1").Items(0).Selected = True
        F(e, "TITLE").Text = "护理改期"
        Assert.Contains("事件修改成功", Click(e, "ButtonX3"))
        F(e, "ListViewEx1").SelectedItems.Clear()
        F(e, "ListViewEx1").Items(1).Selected = True
        Assert.Contains("事件删除成功", Click(e, "ButtonX4"))
        Assert.Equal("护理改期", Value("select group_concat(TITLE) from EVENT_ALERT where MEMBER_ID=1"))
    End Sub

    ' The caller pop-up of a member with no landline (TEL null).
    <Fact>
    Public Sub CallerPopUpShowsAMemberWithNoLandline()
        Admin()
        Dim t As New LORRIDEX.TanPing
        t.LoadData(Db("MEMBER").Find("", "MEMBER_ID=1", "").Rows(0))
        Assert.Equal("|13800000001", F(t, "TEL").Text & "|" & F(t, "MOBILE_NO").Text)
    End Sub

    ' 会员到店率 as MenuClick builds it, in the current year. 统计 sits behind the paid feature HUIYUANDAODIAN: its handler runs directly.
    <Fact>
    Public Sub MembersToShopCountsTheCurrentYear()
        Dim m As Object = Open(Of LORRIDEX.MembersToShop)()
        Handler(m, "ButtonX2_Click", DialogResult.OK)
        Assert.Equal(Year(Now) & "(年度)", F(m, "Label33").Text)
    End Sub

    ' HYFunds' package tab sells the 护理 service group as a package. The package and gift buttons sit behind the paid feature TAOCANCHONGZHI: their handlers run directly.
    <Fact>
    Public Sub SellingAPackageAddsItsServicesToTheCard()
        Dim h As Object = Open(Of LORRIDEX.HYFunds)()
        PickMember(h, "Consume_Search1", "M001")
        F(h, "TabControl1").SelectedTab = F(h, "TabItem2")
        ConfirmOnShow(F(h, "myselectserver"), "ListViewEx2", "ButtonX6")
        Handler(h, "ButtonX12_Click", DialogResult.OK)
        ConfirmOnShow(F(h, "taocanxuanze1"), "ListViewEx1", "ButtonX1")
        Handler(h, "ButtonX9_Click", DialogResult.OK)
        Dim pack As DataGridViewRow = F(h, "DataGridViewX2").Rows(0), item As DataGridViewRow = F(h, "DataGridViewX3").Rows(0)
        Assert.Contains("输入次数超过套餐(护理)购买次数", String.Join("", AnswerDialogs(Sub() item.Cells(4).Value = "5")))
        pack.Cells(2).Value = "300"
        pack.Cells(3).Value = "0.8"
        pack.Cells(5).Value = "5"
        item.Cells(4).Value = "5"
        Assert.Contains("充值成功", Click(h, "ButtonX4", DialogResult.Yes))
        Assert.Equal("护理240.0", Value("select GROUP_NAME || Paid_in_money from Package_table where Member_ID='1' and Recharge_classification='充套餐'"))
        Assert.Equal("300.0|240.0", Value("select Charge_packages_money || '|' || Package_amount from CHARGE_HISTORY")) ' price, amount received
        Assert.Equal(5L, CLng(Value("select LEAVING_DEAL_TIMES from CHARGE_COUNT where MEMBER_ID=1 and PRODUCT_NO='S01' and Recharge_classification='按套餐'")))
    End Sub

    ' In both twins, a package added and removed again leaves the paid money (实收) at the stored-value and bonus amounts entered before.
    <Fact>
    Public Sub RemovingAPackageKeepsTheBalanceAndBonusInThePaidMoney()
        For Each t As Type In {GetType(LORRIDEX.HYFunds), GetType(LORRIDEX.HYFunds1)}
            Dim h As Object = ShowScreen(Activator.CreateInstance(t), Admin())
            PickMember(h, "Consume_Search1", "M001")
            F(h, "BALANCE1").Value = 200
            F(h, "BONUS_Money1").Value = 50
            ConfirmOnShow(F(h, "myselectserver"), "ListViewEx2", "ButtonX6")
            Handler(h, "ButtonX12_Click", DialogResult.OK)
            F(h, "DataGridViewX2").Rows(0).Cells(2).Value = "300"
            F(h, "DataGridViewX2").Rows(0).Selected = True
            Handler(h, "ButtonX11_Click", DialogResult.OK)
            Assert.Equal(t.Name & " 250", t.Name & " " & F(h, "SHISHOU_MONEY").Text)
            Assert.Contains("充值成功", Click(h, "ButtonX4", DialogResult.Yes))
            Assert.Equal(250.0, CDbl(Value("select SHISHOU_MONEY from CHARGE_HISTORY where MEMBER_NO='1'")))
            CType(If(TypeOf h Is Form, h, h.Parent), Form).Close()
        Next
    End Sub

    <Fact>
    Public Sub GivingAPackageAddsItsServicesAsGifts()
        Dim h As Object = Open(Of LORRIDEX.HYFunds)()
        F(h, "TabControl1").SelectedTab = F(h, "TabItem5")
        ' A second gift of the same package adds its visits and its amount, cents kept, to the first.
        For Each gift In {New With {.Money = "100.5", .Visits = 2L, .Total = 100.5}, New With {.Money = "50.25", .Visits = 4L, .Total = 150.75}}
            PickMember(h, "Consume_Search1", "M002")
            ConfirmOnShow(F(h, "Selectfuwu1"), "ListViewEx2", "ButtonX6")
            Handler(h, "ButtonX6_Click", DialogResult.OK)
            ConfirmOnShow(F(h, "taocanxuanze2"), "ListViewEx1", "ButtonX1")
            Handler(h, "ButtonX18_Click", DialogResult.OK)
            F(h, "DataGridViewX6").Rows(0).Cells(3).Value = "2"
            F(h, "DataGridViewX5").Rows(0).Cells(4).Value = "2"
            If gift.Visits = 2 Then Assert.Contains("没有填写任何充值信息", Click(h, "ButtonX4", DialogResult.Yes))
            F(h, "DataGridViewX6").Rows(0).Cells(2).Value = gift.Money
            Assert.Contains("充值成功", Click(h, "ButtonX4", DialogResult.Yes))
            Assert.Equal(gift.Visits, CLng(Value("select LEAVING_DEAL_TIMES from CHARGE_COUNT where MEMBER_ID=2 and PRODUCT_NO='S01' and Recharge_classification='赠送'")))
            Assert.Equal(gift.Total, CDbl(Value("select Subscription_money from Package_table where Member_ID=2 and Recharge_classification='赠送'")))
        Next
    End Sub
End Class
