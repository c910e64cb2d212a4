Imports System.IO
Imports System.Reflection
Imports Xunit

' The member statistics screens built as MenuClick builds them, on a fresh
' MkData.mdb holding two members, each with records 3 days ago and today (inside a week) and one
' 40 days ago (outside it).
Public Class StatisticsTests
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

    Private Shared ReadOnly Days() As Integer = {0, -3, -40}

    ' A fresh MkData.mdb with members M001 王丽 and M002 李娜, and the screen docked in a shown form.
    Private Function Screen(Of T As {Control, New})() As T
        conn = New OleDbConnection(FreshDb())
        For m As Integer = 1 To 2
            Add("MEMBER", "MEMBER_NO", "M00" & m, "MEMBER_NAME", If(m = 1, "王丽", "李娜"), "BALANCE", 100.0, "BONUS", 50.0, "Owe_Money", 0.0,
                "VALIDITY_DATE", Now.AddYears(1).ToString, "MEMBER_STATE", "Y", "MEMBER_GRADE_ID", 1, "REG_DATE", Now.AddDays(Days(m - 1)).ToString,
                "BIRTHDAY_YEAR", New Date(1990, m, 1).ToString, "Calendar_Judgment", "0")
        Next
        Return ShowScreen(New T, Db("sys_admin").Find("", "", "").Rows(0))
    End Function

    Private Shared Sub Click(ByVal o As Object, ByVal button As String)
        CType(F(o, button), Button).PerformClick()
        Application.DoEvents()
    End Sub

    ' Sets the screen's two date pickers to a week ending today.
    Private Shared Sub LastWeek(ByVal o As Object, ByVal start As String, ByVal [end] As String)
        F(o, start).Value = Today.AddDays(-7)
        F(o, [end]).Value = Today
    End Sub

    ' The grid's first column, data rows only.
    Private Shared Function Column0(ByVal grid As DataGridView) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells(0).Value)).ToList()
    End Function

    ' A deal of each member on each of Days: DEAL_HISTORY_ID D<member><n>, 100 a deal.
    Private Sub AddDeals()
        For m As Integer = 1 To 2
            For n As Integer = 0 To 2
                Dim d As Date = Today.AddDays(Days(n)).AddHours(10)
                Add("DEAL_HISTORY", "DEAL_HISTORY_ID", "D" & m & n, "MEMBER_NO", m, "OPERATOR_ID", "admin", "DEAL_DATETIME", d.ToString, "DEAL_DATE", d.ToString,
                    "YINGSHOU_MONEY", 100.0, "SHISHOU_MONEY", 100.0, "YOUHUI_MONEY", 0.0, "SHISHOU_CASH", 100.0, "KOUCHU_CARD_BALANCE", 0.0,
                    "KOUCHU_DEALTIME", 0, "GET_BONUS", 10.0, "PAY_TYPE", "订单结算", "SHOPPING_GUIDE_ID", 1)
                Add("DEAL_DETAIL", "DEAL_HISTORY_ID", "D" & m & n, "MEMBER_NO", m, "SHOPPING_GUIDE_ID", 1, "OPERATOR_ID", "admin", "PRODUCT_INFO_ID", "P01",
                    "PRODUCT_NAME", "面霜", "PRODUCT_GROUP_NAME", "护肤", "ORIGINAL_PRICE", 100.0, "DEAR_PRICE", 100.0, "BUY_COUNT", 1, "TOTAL_PRICE", 100.0,
                    "GET_BONUS", 10.0, "DEAL_DATE", d.ToString, "COMMISSION_MONEY", 5.0, "PRODUCT_Type", "商品", "Charge_package", 0.0)
            Next
        Next
    End Sub

    <Fact>
    Public Sub ConsumeStatListsTheDealsOfTheChosenDays()
        Dim c As LORRIDEX.ConsumeStat = Screen(Of LORRIDEX.ConsumeStat)()
        AddDeals()
        LastWeek(c, "StarData", "EndData")
        Click(c, "ButtonX1")
        Dim rows As List(Of String) = Column0(F(c, "DataGridViewX1"))
        Assert.Equal({"D10", "D11", "D20", "D21"}, rows.Take(4).OrderBy(Function(s) s))
        Assert.Equal("合计：", rows(5))
        Assert.Equal(400.0, Val(F(c, "YINGSHOU_MONEY").Text))
    End Sub

    ' Deleting a sale of P01 × 2 puts the 2 back on its stock of 8, in MkData.mdb and in the
    ' statement queued for the server (queued for a shop with its number, as BaseSet stores it).
    <Fact>
    Public Sub ConsumeStatDeletingASalePutsItsCountBackOnTheStock()
        Dim c As LORRIDEX.ConsumeStat = Screen(Of LORRIDEX.ConsumeStat)()
        Db("SYS_INFO").Update(New Hashtable From {{"Reg_No", New String("1"c, 54)}}, "")
        Add("PRODUCT_INFO", "PRODUCT_NO", "P01", "PRODUCT_NAME", "面霜", "STOCK_NUM", 8, "PRODUCT_Type", "商品")
        Add("DEAL_HISTORY", "DEAL_HISTORY_ID", "D1", "MEMBER_NO", 1, "OPERATOR_ID", "admin", "DEAL_DATETIME", Now.ToString, "DEAL_DATE", Now.ToString,
            "YINGSHOU_MONEY", 200.0, "SHISHOU_MONEY", 200.0, "PAY_TYPE", "订单结算", "SHOPPING_GUIDE_ID", 1)
        Add("DEAL_DETAIL", "DEAL_HISTORY_ID", "D1", "MEMBER_NO", 1, "SHOPPING_GUIDE_ID", 1, "OPERATOR_ID", "admin", "PRODUCT_INFO_ID", "P01", "PRODUCT_NAME", "面霜",
            "ORIGINAL_PRICE", 100.0, "DEAR_PRICE", 100.0, "BUY_COUNT", 2, "TOTAL_PRICE", 200.0, "DEAL_DATE", Now.ToString, "PRODUCT_Type", "商品")
        Add("Service_Commission", "CHARGE_HISTORY_NO", "D1", "GUIDE_NAME", "小张", "Service_Amount", 10.0) ' the sale's staff commission goes with it
        Db("Commission_set_up").Update(New Hashtable From {{"Commission_Password", "810,23"}}, "") ' 123, as 提成设置 stores it
        LastWeek(c, "StarData", "EndData")
        Click(c, "ButtonX1")
        CType(F(c, "DataGridViewX1"), DataGridView).Rows(0).Selected = True
        ' 打开删除权限: the password dialog, answered with 123.
        ReadDialog(Sub() Press(F(c, "Label66")),
                   Function(d)
                       F(d, "TextBoxX1").Text = "123"
                       Click(d, "ButtonX3")
                       Return Nothing
                   End Function)
        Assert.Contains("删除成功", String.Join("", AnswerDialogs(Sub() Click(c, "shanchu1"), DialogResult.Yes)))
        Assert.Equal(10, CInt(Db("PRODUCT_INFO").Find("", "PRODUCT_NO='P01'", "").Rows(0)("STOCK_NUM")))
        Assert.Equal(0, Db("Service_Commission").Find("", "CHARGE_HISTORY_NO='D1'", "").Rows.Count)
        Assert.Contains("Update PRODUCT_INFO  set STOCK_NUM= 10 where PRODUCT_NO ='P01' and", String.Join(vbLf, Db("Sys_SendData").Find("", "", "").Rows.Cast(Of DataRow).Select(Function(r) r("SendData"))))
    End Sub

    ' One record of each member on each of Days: its id is prefix & member & n.
    Private Sub AddDated(ByVal table As String, ByVal dateColumn As String, ByVal idColumn As String, ByVal prefix As String, ByVal ParamArray kv() As Object)
        For m As Integer = 1 To 2
            For n As Integer = 0 To 2
                Add(table, New Object() {idColumn, prefix & m & n, dateColumn, Today.AddDays(Days(n)).AddHours(9).ToString, "MEMBER_NO", m.ToString,
                            "MEMBER_NAME", If(m = 1, "王丽", "李娜"), "OPERATOR_ID", "admin"}.Concat(kv).ToArray())
            Next
        Next
    End Sub

    Private Shared Function Ids(ByVal grid As DataGridView, ByVal prefix As String) As String()
        Return Column0(grid).Where(Function(s) s.StartsWith(prefix)).OrderBy(Function(s) s).ToArray()
    End Function

    Private Shared ReadOnly InRange() As String = {"10", "11", "20", "21"}

    Private Shared Function Expected(ByVal prefix As String) As String()
        Return InRange.Select(Function(s) prefix & s).ToArray()
    End Function

    <Fact>
    Public Sub AddFondsStatListsTheRechargesOfTheChosenDays()
        Dim c As LORRIDEX.AddFondsStat = Screen(Of LORRIDEX.AddFondsStat)()
        For m As Integer = 1 To 2
            For n As Integer = 0 To 2
                Add("CHARGE_HISTORY", "CHARGE_HISTORY_NO", "C" & m & n, "MEMBER_NO", m, "CHARGE_DATETIME", Today.AddDays(Days(n)).AddHours(9).ToString,
                    "CHARGE_NUM", 100, "BONUS", 10.0, "LEAVING_DEAL_TIMES", 0, "SHISHOU_MONEY", 100.0, "Owe_Money", 0.0, "Payment_of_arrears", 0.0,
                    "Package_amount", 0.0, "OPERATOR_ID", "admin")
            Next
        Next
        F(c, "TabControl1").SelectedTab = F(c, "TabItem1")
        LastWeek(c, "StarData", "EndData")
        Click(c, "ButtonX4")
        Assert.Equal(Expected("C"), Ids(F(c, "DataGridViewX1"), "C"))
        Assert.Equal(400.0, Val(F(c, "SHISHOU_MONEY").Text))
        ' The package records of the week (从 DateTimeInput12 到 DateTimeInput11) of the chosen type.
        For n As Integer = 0 To 2
            For Each k In {"充套餐", "赠送"}
                Add("Package_Schedule", "Package_HISTORY_NO", "T" & k & n, "data", Today.AddDays(Days(n)).AddHours(9).ToString, "MEMBER_NO", "M001",
                    "MEMBER_NAME", "王丽", "GROUP_NAME", "护理", "Paid_in_money", 100.0, "Package_number_of", 5, "Recharge_classification", k, "OPERATOR_ID", "admin")
            Next
        Next
        F(c, "TabControl1").SelectedTab = F(c, "TabItem3")
        F(c, "ComboBoxEx6").SelectedIndex = 2
        LastWeek(c, "DateTimeInput12", "DateTimeInput11")
        Click(c, "ButtonX14")
        Assert.Equal({"T赠送0", "T赠送1"}, Ids(F(c, "DataGridViewX4"), "T"))
    End Sub

    <Fact>
    Public Sub MemberStatFindsMembersByNameAndSumsTheirCards()
        Dim c As LORRIDEX.MemberStat = Screen(Of LORRIDEX.MemberStat)()
        Click(c, "ButtonX1")
        Assert.Equal({"M001", "M002"}, Ids(F(c, "DataGridViewX1"), "M"))
        Assert.Equal(200.0, Val(F(c, "KA_MONEY").Text))
        F(c, "MEMBER_NAME").Text = "李娜"
        Click(c, "ButtonX1")
        Assert.Equal({"M002"}, Ids(F(c, "DataGridViewX1"), "M"))
        Assert.Equal("本次搜索到会员记录：1条。", F(c, "RecordNum").Text)
        Add("MEMBER", "MEMBER_NO", "M003", "MEMBER_NAME", "周青", "VALIDITY_DATE", Now.AddYears(1).ToString, "MEMBER_STATE", "Y", "MEMBER_GRADE_ID", 1) ' no birthday stored
        F(c, "MEMBER_NAME").Text = "周青"
        Click(c, "ButtonX1")
        Assert.Equal({"M003"}, Ids(F(c, "DataGridViewX1"), "M"))
    End Sub

    ' Runs action and, when a dialog opens, reads it with read and closes it; returns what it read.
    Private Shared Function ReadDialog(ByVal action As Action, ByVal read As Func(Of Form, Object)) As Object
        Dim result As Object = Nothing
        Using timer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each d As Form In OpenFormsNow()
                                           If d.Modal AndAlso d.Visible AndAlso d.DialogResult = DialogResult.None Then
                                               result = read(d)
                                               d.DialogResult = DialogResult.Cancel
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return result
    End Function

    ' Picks a member in the screen's embedded member search (Consume_Search1).
    Private Shared Function PickMember(ByVal c As Object, ByVal noOrName As String) As List(Of String)
        Dim search As Object = F(c, "Consume_Search1")
        F(search, "MemberNoOrName").Text = noOrName
        Return AnswerDialogs(Sub() Click(search, "ButtonX1"))
    End Function

    <Fact>
    Public Sub IntegralSearchListsThePickedMembersRedemptions()
        Dim c As LORRIDEX.IntegralSearch = Screen(Of LORRIDEX.IntegralSearch)()
        For m As Integer = 1 To 2
            For n As Integer = 0 To 2
                Add("BONUS_EXCHANGE_HISTORY", "MEMBER_NO", m, "OPERATOR_ID", "admin", "EXCHANGE_DATETIME", Today.AddDays(Days(n)).ToString, "BONUS_NUM", "20", "MONEY_NUM", 2)
            Next
        Next
        PickMember(c, "李娜")
        Assert.Equal({"M002", "M002", "M002"}, Ids(F(c, "DataGridViewX1"), "M"))
        Assert.Equal(60.0, Val(F(c, "BONUS_NUM").Text))
    End Sub

    <Fact>
    Public Sub ConsumeSearchListsThePickedMembersDealsAndTheirItems()
        Dim c As LORRIDEX.ConsumeSearch = Screen(Of LORRIDEX.ConsumeSearch)()
        AddDeals()
        Assert.Contains("对不起,没有查到该会员信息!", String.Join("", PickMember(c, "M009")))
        PickMember(c, "M001")
        Assert.Equal({"D10", "D11", "D12"}, Ids(F(c, "DataGridViewX1"), "D"))
        Assert.Equal(300.0, Val(F(c, "YINGSHOU_MONEY").Text))
        ' The selected deal's items, in the detail window that ButtonX1 opens.
        CType(F(c, "DataGridViewX1"), DataGridView).Rows(1).Selected = True
        Dim items As ListView = ReadDialog(Sub() Click(c, "ButtonX1"), Function(d) F(d, "ListViewEx1"))
        Assert.Equal({"P01"}, items.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
    End Sub

    <Fact>
    Public Sub AddFundsSearchListsThePickedMembersRecharges()
        Dim c As LORRIDEX.AddFundsSearch = Screen(Of LORRIDEX.AddFundsSearch)()
        For m As Integer = 1 To 2
            For n As Integer = 0 To 2
                Add("CHARGE_HISTORY", "CHARGE_HISTORY_NO", "C" & m & n, "MEMBER_NO", m, "CHARGE_DATETIME", Today.AddDays(Days(n)).ToString,
                    "CHARGE_NUM", 100, "BONUS", 10.0, "LEAVING_DEAL_TIMES", 1, "SHISHOU_MONEY", 100.0, "OPERATOR_ID", "admin")
            Next
        Next
        PickMember(c, "M002")
        Assert.Equal({"C20", "C21", "C22"}, Ids(F(c, "DataGridViewX1"), "C"))
        Assert.Equal(300.0, Val(F(c, "SHISHOU_MONEY").Text))
        ' A recharge with cents counts its cents.
        Add("CHARGE_HISTORY", "CHARGE_HISTORY_NO", "C23", "MEMBER_NO", 2, "CHARGE_DATETIME", Today.ToString, "CHARGE_NUM", 0.5, "BONUS", 0.0,
            "LEAVING_DEAL_TIMES", 0, "SHISHOU_MONEY", 0.5, "OPERATOR_ID", "admin")
        PickMember(c, "M002")
        Assert.Equal(300.5, Val(F(c, "SHISHOU_MONEY").Text))
    End Sub

    <Fact>
    Public Sub ReturnsRecordsListsReturnsOfTheChosenDaysAndOpensTheDetails()
        Dim c As LORRIDEX.Returns_Records = Screen(Of LORRIDEX.Returns_Records)()
        AddDated("Return_Summary", "Returns_time", "Returns_Order_ID", "R", "Be_returned_MONEY", 50.0, "Solid_Back_MONEY", 50.0)
        AddDated("Return_Of_Goods", "Returns_time", "Returns_Order_ID", "R", "Returns_the_price", 50.0, "Returns_Nett", "50",
                 "Returns_Quantity", 1, "Returns_Total", 50.0, "Returns_Integral", 0.0)
        AddDated("Replacement_Of_Goods", "Replacement_time", "Returns_Order_ID", "R", "Replacement_the_price", 30.0, "Replacement_Paid", 30.0,
                 "Replacement_Quantity", 1, "Replacement_Total", 30.0)
        LastWeek(c, "DateTime_track", "DateTime_track1")
        Click(c, "ButtonX1")
        Assert.Equal(Expected("R"), Ids(F(c, "DataGridViewX1"), "R"))
        Assert.Equal(200.0, Val(F(c, "yingtui").Text))
        ' The return and exchange detail windows list the last month's records.
        For Each button As String In {"ButtonX4", "ButtonX3"}
            Assert.Equal(Expected("R"), ReadDialog(Sub() Click(c, button), Function(w) Ids(F(w, "DataGridViewX1"), "R")))
        Next
        ' A return and an exchange line holding only their totals load, empty fields adding 0.
        Add("Return_Of_Goods", "Returns_Order_ID", "N", "Returns_Total", 20.0)
        Add("Replacement_Of_Goods", "Returns_Order_ID", "N", "Replacement_Total", 10.0)
        For Each box As String In {"tuihuoxiao", "tuihuoshi", "tuihuozong", "huanhuoyingshuo", "huanhuoshishuo", "huanhuozong"}
            F(c, box).Text = "0"
        Next
        c.tuihuojilu("N")
        c.huanhuojilu("N")
        Assert.Equal({"0", "20", "0", "10"}, {F(c, "tuihuoxiao").Text, F(c, "tuihuozong").Text, F(c, "huanhuoshishuo").Text, F(c, "huanhuozong").Text})
    End Sub

    <Fact>
    Public Sub ReturnsRecordsFormCountsNoRowsWhenTheNextSearchFindsNone()
        Dim c As LORRIDEX.Returns_Records1 = Screen(Of LORRIDEX.Returns_Records1)()
        AddDated("Return_Summary", "Returns_time", "Returns_Order_ID", "R", "Be_returned_MONEY", 50.0, "Solid_Back_MONEY", 50.0)
        LastWeek(c, "DateTime_track", "DateTime_track1")
        F(c, "huiyuan_text1").Text = "王丽"
        Click(c, "ButtonX1")
        Assert.Equal("2", F(c, "tiaosu").Text)
        F(c, "huiyuan_text1").Text = "无此人"
        Click(c, "ButtonX1")
        Assert.Equal("0", F(c, "tiaosu").Text)
    End Sub

    <Fact>
    Public Sub ReferralMemberListsReferralsOfTheChosenDaysAndTheirPoints()
        Dim c As LORRIDEX.Referral_Member = Screen(Of LORRIDEX.Referral_Member)()
        AddDated("Points_Referral_Summary", "Summary_time", "Order_No", "P", "Product_Accounts", 100.0, "The_amount_paid", 100.0, "Total_score_obtained", 10.0, "Referral_Points", 5.0)
        AddDated("Referral_Points", "Points_time", "Order_No", "P", "Quantity", 1, "Sales_price", 100.0, "Total_price", 100.0, "Earn_points", 10.0, "Referral_Integral", 5.0)
        LastWeek(c, "DateTime_track", "DateTime_track1")
        Click(c, "ButtonX1")
        Assert.Equal(Expected("P"), Ids(F(c, "DataGridViewX1"), "P"))
        Assert.Equal(Expected("P"), ReadDialog(Sub() Click(c, "ButtonX4"), Function(w) Ids(F(w, "DataGridViewX1"), "P")))
    End Sub

    <Fact>
    Public Sub ArrearsDetailQueryListsPaymentsOfTheChosenDays()
        Dim c As LORRIDEX.ArrearsDetailQuery = Screen(Of LORRIDEX.ArrearsDetailQuery)()
        AddDated("Payment_Money", "Date_Time", "Serial_Number", "A", "Amount_Owed", 80.0, "Payment_Of_Arrears", 30.0, "Payment_Balance", 0.0, "Charge_Card_Balance", 0.0)
        LastWeek(c, "DateTime_track", "DateTime_track1")
        Click(c, "ButtonX1")
        Assert.Equal(Expected("A"), Ids(F(c, "DataGridViewX1"), "A"))
        Assert.Equal(120.0, Val(F(c, "zhifu_1").Text))
    End Sub

    ' The follow-up and skin-test reports are paid features: the trial shows the notice and
    ' disables the query; the query itself (behind the check) lists the chosen days.
    <Fact>
    Public Sub ReturnCustomersListsFollowUpsOfTheChosenDaysBehindItsFeatureCheck()
        Dim c As LORRIDEX.Return_Customers = Screen(Of LORRIDEX.Return_Customers)()
        For m As Integer = 1 To 2
            For n As Integer = 0 To 2
                Add("Customers_New", "Theme", "T" & m & n, "Member_ID", m, "Member_NAME", If(m = 1, "王丽", "李娜"), "Type_Of_Task", "回访",
                    "Revisiting_Time", Today.AddDays(Days(n)).ToString, "Status", "已回访", "OPERATOR_ID", "admin")
            Next
        Next
        Assert.False(F(c, "ButtonX1").Enabled)
        Assert.True(F(c, "tishi").Visible)
        LastWeek(c, "DateTime_track", "DateTime_track1")
        c.LoadVwList1()
        Dim list As ListView = F(c, "ListViewEx2")
        Assert.Equal(Expected("T"), list.Items.Cast(Of ListViewItem).Select(Function(x) x.SubItems(6).Text).OrderBy(Function(x) x))
        Assert.Equal("查询记录为：4 条", F(c, "LabelX2").Text)
    End Sub

    <Fact>
    Public Sub TestDetailsListsSkinTestsOfTheChosenDaysBehindItsFeatureCheck()
        Dim c As LORRIDEX.Test_Details = Screen(Of LORRIDEX.Test_Details)()
        For m As Integer = 1 To 2
            For n As Integer = 0 To 2
                Add("Skin_test_records", "Identifier", "S" & m & n, "ID", "1", "MEMBER_ID", m.ToString, "MEMBER_NO", "M00" & m, "MEMBER_NAME", If(m = 1, "王丽", "李娜"),
                    "Skin_Part", "面部", "Skin_Content", "干性,", "Summarize_the_contents", "补水", "Test_Date", Today.AddDays(Days(n)).ToString, "OPERATOR_ID", "admin")
            Next
        Next
        Assert.False(F(c, "ButtonX1").Enabled)
        LastWeek(c, "DateTime_track", "DateTime_track1")
        c.LoadVwList1()
        Dim list As ListView = F(c, "ListViewEx1")
        Assert.Equal(Expected("S"), list.Items.Cast(Of ListViewItem).Select(Function(x) x.SubItems(1).Text).OrderBy(Function(x) x))
        Assert.Equal("1、面部[干性]", list.Items(0).SubItems(7).Text)
    End Sub

    ' A test saved with no content ticked (Skin_Content empty) is listed with an empty content.
    <Fact>
    Public Sub TestDetailsListsATestWithNoContent()
        Dim c As LORRIDEX.Test_Details = Screen(Of LORRIDEX.Test_Details)()
        Add("Skin_test_records", "Identifier", "E1", "ID", "1", "MEMBER_ID", "1", "MEMBER_NO", "M001", "MEMBER_NAME", "王丽",
            "Skin_Part", "面部", "Skin_Content", "", "Summarize_the_contents", "补水", "Test_Date", Today.ToString, "OPERATOR_ID", "admin")
        LastWeek(c, "DateTime_track", "DateTime_track1")
        c.LoadVwList1()
        Assert.Equal("1、面部[]", F(c, "ListViewEx1").Items(0).SubItems(7).Text)
    End Sub

    ' Visit rate is a paid feature: the trial shows the notice and disables the chart button.
    <Fact>
    Public Sub MembersToShopIsRefusedInTheTrial()
        Dim c As LORRIDEX.MembersToShop = Screen(Of LORRIDEX.MembersToShop)()
        Assert.False(F(c, "ButtonX2").Enabled)
        Assert.True(F(c, "tishi").Visible)
    End Sub

    ' Export is a paid feature: the trial is refused. The export routine the screens call writes
    ' the grid shown (headers, then its rows) through the Excel stand-in.
    <Fact>
    Public Sub ConsumeStatExportIsRefusedInTheTrialAndTheExportWritesTheRowsShown()
        Dim c As LORRIDEX.ConsumeStat = Screen(Of LORRIDEX.ConsumeStat)()
        AddDeals()
        LastWeek(c, "StarData", "EndData")
        Click(c, "ButtonX1")
        Assert.Contains("该功能只针对付费用户", String.Join("", AnswerDialogs(Sub() Click(c, "ButtonX2"))))
        Dim file As String = Path.Combine(Path.GetTempPath(), "会员消费统计.xls")
        Dim grid As DataGridView = F(c, "DataGridViewX1")
        Assert.Contains("数据导出成功", String.Join("", AnswerDialogs(Sub() LORRIDEX.MK.DataToExecl(grid, file))))
        Dim lines() As String = IO.File.ReadAllLines(file)
        Assert.Equal(1 + grid.Rows.Count, lines.Length)
        Assert.StartsWith(grid.Columns(0).HeaderText & vbTab, lines(0))
        Assert.Equal({"D10", "D11", "D20", "D21"}, lines.Skip(1).Take(4).Select(Function(l) l.Split(ControlChars.Tab)(0)).OrderBy(Function(x) x))
        Assert.StartsWith("合计：", lines.Last)
    End Sub
End Class
