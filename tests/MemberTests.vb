Imports System.IO
Imports System.Reflection
Imports Xunit

' Issue 16: the member screens (jobs 17-21, 30-40 of jobs.md §5) built as MenuClick builds them
' (the UserControl with the operator's row as Tag, docked in a shown Form) or as the section
' panels do (the Form twin, caozuoyuan set, then shown), on a fresh MkData.mdb.
Public Class MemberTests
    Private conn As OleDbConnection

    ' Before any method that touches MK is compiled: MK opens MkData.mdb in Application.StartupPath.
    Public Sub New()
        UseOutAsStartupPath()
    End Sub

    Private Function Db(ByVal table As String) As CallaFen.CallaFen
        Return New CallaFen.CallaFen(conn, table)
    End Function

    Private Function Value(ByVal sql As String) As Object
        Return Db("MEMBER").Find(sql).Rows(0)(0)
    End Function

    ' A fresh MkData.mdb with two members (M001 balance 500 and 100 points, M002) and one service.
    Private Function Admin() As DataRow
        If LORRIDEX.MK.OleConn.State = ConnectionState.Open Then LORRIDEX.MK.OleConn.Close()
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

    ' On a fresh MkData.mdb, the UserControl as MenuClick docks it (the operator's row as Tag), or the
    ' Form twin as a section panel opens it (caozuoyuan set; shown, not modal, so the test goes on).
    Private Function Open(Of T As {Control, New})() As Object
        Dim row As DataRow = Admin()
        Dim o As Object = New T
        If TypeOf o Is Form Then
            If o.GetType.GetMethod("caozuoyuan") IsNot Nothing Then o.caozuoyuan("admin")
            o.Show()
        Else
            o.Tag = row
            Dim host As New Form With {.Size = New Size(1040, 700)}
            o.Dock = DockStyle.Fill
            host.Controls.Add(o)
            host.Show()
        End If
        Application.DoEvents()
        Return o
    End Function

    ' A control or WithEvents field of a screen (they are Friend/Private).
    Private Shared Function F(ByVal o As Object, ByVal name As String) As Object
        Dim p As PropertyInfo = o.GetType.GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        If p IsNot Nothing Then Return p.GetValue(o, Nothing)
        Return o.GetType.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(o)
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
            Assert.Contains("新建成功", Click(a, "ButtonX1"))
        Next
        F(a, "MEMBER_NO").Text = "M003"
        F(a, "MEMBER_NAME").Text = "重复"
        Assert.Contains("会员卡号重复", Click(a, "ButtonX1"))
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
    ' When a picker dialog opens, selects its first list row and presses its confirm button.
    Private Shared Sub ConfirmOnShow(ByVal dialog As Form, ByVal list As String, ByVal confirm As String)
        AddHandler dialog.Shown, Sub()
                                     F(dialog, list).Items(0).Selected = True
                                     F(dialog, confirm).PerformClick()
                                 End Sub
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
    Public Sub ChangingTheCardNumberRefusesATakenOne()
        Dim m As Object = Open(Of LORRIDEX.Member)()
        PickMember(m, "Consume_Search1", "M001")
        Dim dialog As Form = F(m, "myChangeNo"), msgs As String = ""
        AddHandler dialog.Shown, Sub()
                                     F(dialog, "New_MEMBER_NO").Text = "M002"
                                     msgs = Click(dialog, "ButtonX1")
                                     F(dialog, "New_MEMBER_NO").Text = "M009"
                                     msgs &= Click(dialog, "ButtonX1")
                                 End Sub
        F(m, "ButtonX4").PerformClick()
        Assert.Contains("会员卡号重复", msgs)
        Assert.Contains("新会员卡号为：M009", msgs)
        Assert.Equal("王丽", Value("select MEMBER_NAME from MEMBER where MEMBER_NO='M009'"))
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
End Class
