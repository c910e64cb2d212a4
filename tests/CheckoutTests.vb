Imports System.Reflection
Imports Xunit

' The checkout screen (LORRIDEX.Consume) built as MenuClick builds it, on a fresh
' MkData.mdb holding one guide, one product (stock 10, 10% commission), one service (as 服务设置 keeps
' it: deduct count 2 in SALE_PRICE, 5 points in STOCK_NUM, price 30 in Purchase_PRICE) and a member
' (balance 500, password 123) with 5 recharged visits of that service.
Public Class CheckoutTests
    Private conn As OleDbConnection

    Private Function Db(ByVal table As String) As CallaFen.CallaFen
        Return New CallaFen.CallaFen(conn, table)
    End Function

    Private Function Screen(Optional ByVal sysInfo As Hashtable = Nothing, Optional ByVal commissionSetUp As Hashtable = Nothing) As LORRIDEX.Consume
        conn = New OleDbConnection(FreshDb())
        If sysInfo IsNot Nothing Then Db("SYS_INFO").Update(sysInfo, "1=1")
        If commissionSetUp IsNot Nothing Then Db("Commission_set_up").Update(commissionSetUp, "1=1")
        Db("SHOPPING_GUIDE").Add(New Hashtable From {{"GUIDE_NAME", "小张"}, {"GUIDE_NO", "G1"}, {"Consumption_Category", 0}, {"Consumer_Commission", 10}})
        Db("Product_Group").Add(New Hashtable From {{"GROUP_NAME", "护肤"}, {"GROUP_Type", "商品"}})
        Db("PRODUCT_INFO").Add(New Hashtable From {{"PRODUCT_NO", "P01"}, {"PRODUCT_NAME", "面霜"}, {"PRODUCT_GROUP_ID", 1}, {"SALE_PRICE", 100.0}, {"STOCK_NUM", 10},
                                                   {"Purchase_PRICE", 60.0}, {"PRODUCT_Type", "商品"}, {"Deduct_a_percentage", 10.0}, {"Way_ID", 0}, {"Bar_Code", "6901"}})
        Db("PRODUCT_INFO").Add(New Hashtable From {{"PRODUCT_NO", "S01"}, {"PRODUCT_NAME", "洗面"}, {"PRODUCT_GROUP_ID", 1}, {"SALE_PRICE", 2.0}, {"STOCK_NUM", 5},
                                                   {"Purchase_PRICE", 30.0}, {"PRODUCT_Type", "服务"}})
        Db("PRODUCT_INFO").Add(New Hashtable From {{"PRODUCT_NO", "P02"}, {"PRODUCT_NAME", "眼霜"}, {"PRODUCT_GROUP_ID", 1}, {"SALE_PRICE", 150.0}, {"STOCK_NUM", 5},
                                                   {"Purchase_PRICE", 90.0}, {"PRODUCT_Type", "商品"}, {"Deduct_a_percentage", 0.0}, {"Way_ID", 0}, {"Bar_Code", "6902"}})
        Db("MEMBER").Add(New Hashtable From {{"MEMBER_NO", "M001"}, {"MEMBER_NAME", "王丽"}, {"BALANCE", 500.0}, {"BONUS", 0}, {"LEAVING_DEAL_TIMES", 5}, {"Owe_Money", 0},
                                             {"MEMBER_PASSWORD", "123"}, {"VALIDITY_DATE", Now.AddYears(1).ToString}, {"MEMBER_STATE", "Y"}, {"MEMBER_GRADE_ID", 1}, {"SEX", 0}})
        Db("CHARGE_COUNT").Add(New Hashtable From {{"MEMBER_ID", 1}, {"PRODUCT_INFO_ID", 2}, {"PRODUCT_NO", "S01"}, {"LEAVING_DEAL_TIMES", 5}, {"Recharge_classification", "按单项"}})
        Dim c As New LORRIDEX.Consume
        c.Tag = Db("sys_admin").Find("", "", "").Rows(0)
        Dim f As New Form With {.Size = New Size(1040, 660)}
        c.Dock = DockStyle.Fill
        f.Controls.Add(c)
        f.Show()
        Application.DoEvents()
        Return c
    End Function

    ' Opens a tab and picks the member M001 in that tab's member search.
    Private Sub PickMember(ByVal c As Object, ByVal tab As String, ByVal search As String)
        F(c, "TabControl1").SelectedTab = F(c, tab)
        F(F(c, search), "MemberNoOrName").Text = "M001"
        F(F(c, search), "ButtonX1").PerformClick()
    End Sub

    ' Each time the dialog opens, act on it (fill it in and press its confirm button).
    Private onShown As New Dictionary(Of Form, Action(Of Object))
    Private Sub OnShow(ByVal dialog As Form, ByVal act As Action(Of Object))
        If Not onShown.ContainsKey(dialog) Then
            AddHandler dialog.VisibleChanged, Sub()
                                                  If dialog.Visible Then dialog.BeginInvoke(Sub() onShown(dialog)(dialog))
                                              End Sub
        End If
        onShown(dialog) = act
    End Sub

    ' A payment dialog: the password, no receipt, confirm.
    Private Sub PayOnShow(ByVal dialog As Form, ByVal password As String)
        OnShow(dialog, Sub(d)
                           F(d, "ConsumePWD").Text = password
                           F(d, "CheckPrint").Checked = False
                           F(d, "ButtonX1").PerformClick()
                       End Sub)
    End Sub

    ' 手工结算: 50 in cash, password 123, optionally 手工提成设置 first; the confirm box answered Yes.
    Private Function PayManually(ByVal c As Object, Optional ByVal commissionDialog As Boolean = False) As String
        F(c, "huiyuanka").Checked = False
        F(c, "YINGSHOU_MONEY").Value = 50
        F(c, "SHISHOU_CASH").Value = 50
        F(c, "ConsumePWD").Text = "123"
        If commissionDialog Then F(c, "ButtonX27").PerformClick()
        Return String.Join("", AnswerDialogs(Sub() F(c, "ButtonX2").PerformClick(), DialogResult.Yes))
    End Function

    Private Function Value(ByVal sql As String) As Object
        Return Db("MEMBER").Find(sql).Rows(0)(0)
    End Function

    <Fact>
    Public Sub ProductOrderPaidFromCardLowersBalanceAndStockAndPaysCommission()
        Dim c As LORRIDEX.Consume = Screen()
        PickMember(c, "TabItem2", "Consume_Search4")
        Dim msgs As List(Of String) = AnswerDialogs(Sub() F(c, "ButtonX11").PerformClick())
        Assert.Contains("请选中商品后，再加入购买列表！", String.Join("", msgs))
        F(c, "PRODUCT_NO").Text = "P01"
        F(c, "ButtonX9").PerformClick()
        F(c, "BUY_COUNT").Value = 2
        F(c, "ButtonX11").PerformClick()
        PayOnShow(F(c, "myZhiFu"), "123")
        msgs = AnswerDialogs(Sub() F(c, "ButtonX12").PerformClick(), DialogResult.Yes)
        Assert.Contains("支付成功", String.Join("", msgs))
        Assert.Equal(300.0, CDbl(Value("select BALANCE from MEMBER")))
        Assert.Equal(8L, CLng(Value("select STOCK_NUM from PRODUCT_INFO where PRODUCT_NO='P01'")))
        Assert.Equal(200.0, CDbl(Value("select KOUCHU_CARD_BALANCE from DEAL_HISTORY where PAY_TYPE='订单结算'")))
        Assert.Equal(20.0, CDbl(Value("select COMMISSION_MONEY from DEAL_DETAIL where SHOPPING_GUIDE_ID=1 and BUY_COUNT=2")))
    End Sub

    ' Two lines of S01: each shows and saves the service's own deduct count, points and amount, and
    ' the totals add up as numbers.
    <Fact>
    Public Sub PayByVisitCountTakesEachServicesCountPointsAndAmount()
        Dim c As LORRIDEX.Consume = Screen()
        PickMember(c, "TabItem3", "Consume_Search3")
        For i As Integer = 1 To 2
            F(c, "PRODUCT_NO1").Text = "S01"
            F(c, "ButtonX13").PerformClick()
            Assert.Equal("2 5 30", String.Join(" ", F(c, "kouchucishu").Text, F(c, "Xiaofeijifen").Text, F(c, "xiaoshou").Text))
            F(c, "ButtonX6").PerformClick()
        Next
        Assert.Equal("60", F(c, "xiaoshuozong").Text)
        F(c, "DataGridViewX1").Rows(0).Cells(13).Value = "1" ' the staff picked on the first line
        ' 小张 on 固定提成+超出部分按阶段提成: 10% (Consumer_Commission) up to 100; Amount is her recharge rate.
        Db("SHOPPING_GUIDE").Update(New Hashtable From {{"Consumption_Category", 3}, {"A_fixed_amount", 100}, {"Amount", 5}}, "GUIDE_NO='G1'")
        PayOnShow(F(c, "myCSZhiFu"), "000")
        Assert.Contains("密码错误", String.Join("", AnswerDialogs(Sub() F(c, "ButtonX5").PerformClick())))
        PayOnShow(F(c, "myCSZhiFu"), "123")
        Assert.Contains("支付成功", String.Join("", AnswerDialogs(Sub() F(c, "ButtonX5").PerformClick())))
        Assert.Equal(1L, CLng(Value("select LEAVING_DEAL_TIMES from CHARGE_COUNT")))
        Assert.Equal(1L, CLng(Value("select LEAVING_DEAL_TIMES from MEMBER")))
        Assert.Equal(10L, CLng(Value("select BONUS from MEMBER")))
        Assert.Equal(60.0, CDbl(Value("select Item_Amount from DEAL_HISTORY")))
        Assert.Equal(2L, CLng(Value("select count(*) from DEAL_DETAIL where KOUCHU_DEALTIME=2 and GET_BONUS=5 and ORIGINAL_PRICE=30 and TOTAL_PRICE=30")))
        Assert.Equal(3.0, CDbl(Value("select sum(Service_Amount) from Service_Commission")))
    End Sub

    ' With Multi_commission "Y", the staff added in 员工服务提成设置 (ButtonX14) are paid
    ' at a by-count checkout as at 手工结算, which shares the dialog (ButtonX27), each once.
    <Fact>
    Public Sub PayByVisitCountWritesTheStaffSetInTheCommissionDialog()
        Dim c As LORRIDEX.Consume = Screen(, New Hashtable From {{"Multi_commission", "Y"}})
        Db("SHOPPING_GUIDE").Add(New Hashtable From {{"GUIDE_NAME", "小李"}, {"GUIDE_NO", "G2"}})
        PickMember(c, "TabItem3", "Consume_Search3")
        F(c, "PRODUCT_NO1").Text = "S01"
        F(c, "ButtonX13").PerformClick()
        F(c, "ButtonX6").PerformClick()
        OnShow(F(c, "ticheng"), Sub(d)
                                    For Each staff As Object() In {New Object() {0, "按比例", 10}, New Object() {1, "按金额", 5}}
                                        F(d, "SHOPPING_GUIDE_ID").SelectedIndex = staff(0)
                                        F(d, "ComboBoxEx1").SelectedItem = staff(1)
                                        F(d, "BUY_COUNT1").Text = staff(2)
                                        F(d, "ButtonX2").PerformClick()
                                    Next
                                    F(d, "ButtonX1").PerformClick()
                                End Sub)
        F(c, "ButtonX14").PerformClick()
        ' Adding a service clears the staff set (the tab's own hint): they are set again for the whole list.
        F(c, "PRODUCT_NO1").Text = "S01"
        F(c, "ButtonX13").PerformClick()
        F(c, "ButtonX6").PerformClick()
        F(c, "ButtonX14").PerformClick()
        PayOnShow(F(c, "myCSZhiFu"), "123")
        Assert.Contains("支付成功", String.Join("", AnswerDialogs(Sub() F(c, "ButtonX5").PerformClick())))
        Dim staffPaid As Func(Of String, String) = Function(deals) String.Join(" ", Db("Service_Commission").Find("select GUIDE_NAME, Service_Amount from Service_Commission where Commission_Type='手工结算提成' and CHARGE_HISTORY_NO in (select DEAL_HISTORY_ID from DEAL_HISTORY" & deals & ") order by GUIDE_NO").Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1)))
        Assert.Equal("小张 6 小李 5", staffPaid(""))
        ' The next payment (手工结算, the dialog's other tab) pays none of them again.
        PickMember(c, "TabItem1", "Consume_Search1")
        Assert.Contains("支付成功", PayManually(c))
        Assert.Equal(2L, CLng(Value("select count(*) from Service_Commission where Commission_Type='手工结算提成'")))
        ' 手工结算's own 手工提成设置 takes that tab's amount as the base.
        Assert.Contains("支付成功", PayManually(c, True))
        Assert.Equal("小张 5 小李 5", staffPaid(" where PAY_TYPE='手工结算'"))
    End Sub

    <Fact>
    Public Sub ManualSettlementInCashKeepsTheCardBalance()
        Dim c As LORRIDEX.Consume = Screen()
        PickMember(c, "TabItem1", "Consume_Search1")
        Assert.Contains("支付成功", PayManually(c))
        Assert.Equal(500.0, CDbl(Value("select BALANCE from MEMBER")))
        Assert.Equal(50.0, CDbl(Value("select SHISHOU_CASH from DEAL_HISTORY where PAY_TYPE='手工结算'")))
    End Sub

    ' 重新 (ButtonX26) sets the card to pay what its balance covers.
    <Fact>
    Public Sub ManualSettlementAfterResetTakesItFromTheCard()
        Dim c As LORRIDEX.Consume = Screen()
        PickMember(c, "TabItem1", "Consume_Search1")
        F(c, "YINGSHOU_MONEY").Value = 50
        F(c, "ButtonX26").PerformClick()
        F(c, "ConsumePWD").Text = "123"
        Assert.Contains("支付成功", String.Join("", AnswerDialogs(Sub() F(c, "ButtonX2").PerformClick(), DialogResult.Yes)))
        Assert.Equal(450.0, CDbl(Value("select BALANCE from MEMBER")))
    End Sub

    ' A bill's commission total keeps the lines before a product without commission, and the next
    ' bill starts again from 0.
    <Fact>
    Public Sub ProductOrderStoresItsOwnCommissionTotal()
        Dim c As LORRIDEX.Consume = Screen()
        For Each bill As String() In {New String() {"P01", "P02"}, New String() {"P02"}}
            PickMember(c, "TabItem2", "Consume_Search4")
            For Each p As String In bill
                F(c, "PRODUCT_NO").Text = p
                F(c, "ButtonX9").PerformClick()
                F(c, "ButtonX11").PerformClick()
            Next
            PayOnShow(F(c, "myZhiFu"), "123")
            Assert.Contains("支付成功", String.Join("", AnswerDialogs(Sub() F(c, "ButtonX12").PerformClick(), DialogResult.Yes)))
        Next
        Assert.Equal("10 0", String.Join(" ", Db("DEAL_HISTORY").Find("select TOTAL_COMMISSION from DEAL_HISTORY order by KOUCHU_CARD_BALANCE desc").Rows.Cast(Of DataRow).Select(Function(r) CDbl(r(0)))))
    End Sub

    <Fact>
    Public Sub ReturnsAndExchangesStayBehindThePaidFeatureCheck()
        Dim c As LORRIDEX.Consume = Screen()
        PickMember(c, "TabItem4", "Consume_Search5")
        Assert.False(F(c, "ButtonX22").Enabled) ' 手工选择商品 (return)
        Assert.False(F(c, "Returned_Enter").Enabled)
        Assert.True(F(c, "tishi").Visible)
    End Sub

    ' With referral points on, the referral member picked at an order checkout (M002) is kept on the
    ' member and shown at the member's next checkout.
    <Fact>
    Public Sub ReferralChosenAtCheckoutIsShownAtTheNext()
        Dim c As LORRIDEX.Consume = Screen(New Hashtable From {{"Redeem_open", "Y"}, {"Redeem_Money", 10}})
        Db("MEMBER").Add(New Hashtable From {{"MEMBER_NO", "M002"}, {"MEMBER_NAME", "李娜"}, {"BONUS", 0}, {"MEMBER_GRADE_ID", 1}})
        PickMember(c, "TabItem2", "Consume_Search4")
        F(c, "PRODUCT_NO").Text = "P01"
        F(c, "ButtonX9").PerformClick()
        F(c, "ButtonX11").PerformClick()
        OnShow(F(c, "jizhanhuiyuan"), Sub(d)
                                          F(d, "DataGridViewX1").Rows(1).Selected = True
                                          F(d, "ButtonX12").PerformClick()
                                      End Sub)
        F(c, "ButtonX17").PerformClick()
        Assert.Equal("李娜", F(c, "MEMBER_NAME").Text)
        PayOnShow(F(c, "myZhiFu"), "123")
        Assert.Contains("支付成功", String.Join("", AnswerDialogs(Sub() F(c, "ButtonX12").PerformClick(), DialogResult.Yes)))
        PickMember(c, "TabItem2", "Consume_Search4")
        Assert.Equal("李娜", F(c, "MEMBER_NAME").Text)
        Assert.Equal(10L, CLng(Value("select BONUS from MEMBER where MEMBER_NO='M002'")))
    End Sub

    ' Returns and exchanges sit behind the paid-feature check TUIHUANHUO: their buttons are used
    ' as if it had passed. Puts count of 面霜 (bought at 90 yesterday) on the return list of c
    ' (Consume or Consume1).
    Private Sub ReturnList(ByVal c As Object, ByVal count As Integer)
        Db("DEAL_HISTORY").Add(New Hashtable From {{"DEAL_HISTORY_ID", "D1"}, {"MEMBER_NO", 1}, {"DEAL_DATETIME", Now.AddDays(-1).ToString}})
        Db("DEAL_DETAIL").Add(New Hashtable From {{"DEAL_HISTORY_ID", "D1"}, {"MEMBER_NO", 1}, {"PRODUCT_INFO_ID", "P01"}, {"ORIGINAL_PRICE", 100.0}, {"DEAR_PRICE", 90.0}, {"BUY_COUNT", 2}})
        PickMember(c, "TabItem4", "Consume_Search5")
        For Each b As String In {"ButtonX22", "ButtonX21", "Returned_Enter", "Choose_returned"}
            F(c, b).Enabled = True
        Next
        Assert.Contains("请选中商品后，再加入购买列表！", String.Join("", AnswerDialogs(Sub() F(c, "ButtonX21").PerformClick())))
        OnShow(F(c, "myFormReturnChoice"), Sub(d) F(d, "ButtonX1").PerformClick()) ' the first product, 面霜
        F(c, "ButtonX22").PerformClick()
        F(c, "IntegerInput1").Value = count
        F(c, "ButtonX21").PerformClick()
    End Sub

    <Fact>
    Public Sub ReturnedProductGoesBackToStockAndIsRefundedToTheCard()
        Dim c As LORRIDEX.Consume = Screen()
        ReturnList(c, 2)
        OnShow(F(c, "tuihuozhifu"), Sub(d)
                                        F(d, "CheckBoxX1").Checked = True ' refund onto the card
                                        F(d, "XIAOFEIConsumePWD").Text = "123"
                                        F(d, "CheckPrint1").Checked = False
                                        F(d, "ButtonX1").PerformClick()
                                    End Sub)
        Assert.Contains("退货成功", String.Join("", AnswerDialogs(Sub() F(c, "Returned_Enter").PerformClick(), DialogResult.Yes)))
        Assert.Equal(12L, CLng(Value("select STOCK_NUM from PRODUCT_INFO where PRODUCT_NO='P01'")))
        Assert.Equal(680.0, CDbl(Value("select BALANCE from MEMBER")))
        Assert.Equal(2L, CLng(Value("select Returns_Quantity from Return_Of_Goods where Returns_number='P01'")))
        Assert.Equal(180L, CLng(Value("select Returns_Integral from Return_Of_Goods where Returns_number='P01'"))) ' 2 x 90 at ratio 1
        Assert.Equal(180.0, CDbl(Value("select Prepaid_Card from Return_Summary where Returns_classification='退货'")))
        Assert.Equal(-18.0, CDbl(Value("select COMMISSION_MONEY from DEAL_DETAIL where Classification='已退货'")))
    End Sub

    ' One 面霜 back, one 眼霜 (150) out; the difference is taken from the card. Returns the messages.
    Private Function ExchangeOne(ByVal c As Object) As String
        ReturnList(c, 1)
        OnShow(F(c, "Replacementshop"), Sub(d)
                                            F(d, "PRODUCT_NO").Text = "P02"
                                            F(d, "ButtonX9").PerformClick()
                                            F(d, "ButtonX11").PerformClick()
                                            F(d, "ButtonX2").PerformClick()
                                        End Sub)
        F(c, "Choose_returned").PerformClick()
        OnShow(F(c, "tuihuanzhifu"), Sub(d)
                                         F(d, "ConsumePWD_1").Text = "123"
                                         F(d, "CheckPrint_1").Checked = False
                                         F(d, "ButtonX1").PerformClick()
                                     End Sub)
        Return String.Join("", AnswerDialogs(Sub() F(c, "Returned_Enter").PerformClick(), DialogResult.Yes))
    End Function

    <Fact>
    Public Sub ExchangedProductMovesBothStocksAndTakesTheDifferenceFromTheCard()
        Assert.Contains("换货成功", ExchangeOne(Screen()))
        Assert.Equal(11L, CLng(Value("select STOCK_NUM from PRODUCT_INFO where PRODUCT_NO='P01'")))
        Assert.Equal(4L, CLng(Value("select STOCK_NUM from PRODUCT_INFO where PRODUCT_NO='P02'")))
        Assert.Equal(440.0, CDbl(Value("select BALANCE from MEMBER")))
        Assert.Equal(1L, CLng(Value("select Replacement_Quantity from Replacement_Of_Goods where Replacement_Number='P02'")))
    End Sub

    ' The exchange list counts its rows of a product against the stock, and a product
    ' without commission keeps the commission of the rows before it (6 × 100 at 10%).
    <Fact>
    Public Sub ExchangeListCountsListedRowsAgainstStockAndKeepsTheirCommission()
        Screen().FindForm.Close()
        Dim r As New LORRIDEX.Replacement
        r.ShowForm3(1, 0, 0)
        r.Show()
        Dim add = Function(no As String, count As Integer) As String
                      F(r, "PRODUCT_NO").Text = no
                      F(r, "ButtonX9").PerformClick()
                      F(r, "BUY_COUNT").Value = count
                      Return String.Join("", AnswerDialogs(Sub() F(r, "ButtonX11").PerformClick()))
                  End Function
        add("P01", 6)
        Assert.Contains("库存不够", add("P01", 6))
        add("P02", 1)
        Assert.Equal(2, F(r, "ListViewEx1").Items.Count)
        Assert.Equal(60.0, Val(F(r, "yingcang_total").Text))
        r.Close()
    End Sub

    <Fact>
    Public Sub ProductOrderBeyondTheBalanceWarnsAndTakesTheRestInCash()
        Dim c As LORRIDEX.Consume = Screen()
        PickMember(c, "TabItem2", "Consume_Search4")
        F(c, "PRODUCT_NO").Text = "6901" ' by bar code
        F(c, "ButtonX9").PerformClick()
        F(c, "BUY_COUNT").Value = 6
        F(c, "ButtonX11").PerformClick()
        OnShow(F(c, "myZhiFu"), Sub(d)
                                    F(d, "SHISHOU_CASH").Value = 100 ' the card pays its 500
                                    F(d, "ConsumePWD").Text = "123"
                                    F(d, "CheckPrint").Checked = False
                                    F(d, "ButtonX1").PerformClick()
                                End Sub)
        Dim msgs As String = String.Join("", AnswerDialogs(Sub() F(c, "ButtonX12").PerformClick(), DialogResult.Yes))
        Assert.Contains("卡内金额不足", msgs)
        Assert.Contains("支付成功", msgs)
        Assert.Equal(0.0, CDbl(Value("select BALANCE from MEMBER")))
        Assert.Equal(4L, CLng(Value("select STOCK_NUM from PRODUCT_INFO where PRODUCT_NO='P01'")))
        Assert.Equal(100.0, CDbl(Value("select SHISHOU_CASH from DEAL_HISTORY where KOUCHU_CARD_BALANCE=500")))
    End Sub

    ' Records_Check, opened by the returns tab's 查询消费记录 (behind TUIHUANHUO too).
    <Fact>
    Public Sub ReturnRecordCheckListsTheMembersPurchases()
        Dim c As LORRIDEX.Consume = Screen()
        For Each d In {New With {.No = "D1", .P = "P01", .Price = 90.0}, New With {.No = "D2", .P = "P02", .Price = 150.0}}
            Db("DEAL_HISTORY").Add(New Hashtable From {{"DEAL_HISTORY_ID", d.No}, {"MEMBER_NO", 1}, {"DEAL_DATETIME", Now.AddDays(-1).ToString}})
            Db("DEAL_DETAIL").Add(New Hashtable From {{"DEAL_HISTORY_ID", d.No}, {"MEMBER_NO", 1}, {"PRODUCT_INFO_ID", d.P}, {"DEAR_PRICE", d.Price}, {"BUY_COUNT", 1}})
        Next
        PickMember(c, "TabItem4", "Consume_Search5")
        F(c, "ButtonX16").Enabled = True
        Dim list As ListView = F(F(c, "RecordsCheck"), "ListViewEx1")
        OnShow(F(c, "RecordsCheck"), Sub(d) F(d, "ButtonX2").PerformClick()) ' 关闭
        F(c, "TextBoxX20").Text = "S01"
        Assert.Contains("没有找到该会员的消费记录", String.Join("", AnswerDialogs(Sub() F(c, "ButtonX16").PerformClick())))
        F(c, "TextBoxX20").Text = "6902" ' 眼霜's bar code
        AnswerDialogs(Sub() F(c, "ButtonX16").PerformClick())
        Assert.Equal("P02", list.Items.Cast(Of ListViewItem).Single.SubItems(1).Text)
        F(c, "TextBoxX20").Text = ""
        Assert.Contains("所有消费记录", String.Join("", AnswerDialogs(Sub() F(c, "ButtonX16").PerformClick(), DialogResult.Yes)))
        Assert.Equal(2, list.Items.Count)
    End Sub

    ' Consume1, the Form twin the section panels open, names its operator by caozuoyuan (its Tag
    ' stays empty): with deal messages on platform 2, its exchange still finishes.
    <Fact>
    Public Sub Consume1ExchangeWithDealMessagesOnFinishes()
        Screen().FindForm.Close()
        Db("SYS_INFO").Update(New Hashtable From {{"IS_SEND_DEAL_SMS", "Y"}, {"SMS_Platform", "2"}}, "1=1")
        Db("MEMBER").Update(New Hashtable From {{"MOBILE_NO", "13800000000"}}, "1=1")
        Dim w As New LORRIDEX.Consume1
        F(w, "PictureBox5").Visible = False
        w.caozuoyuan("admin")
        Dim msgs As String = ""
        OnShow(w, Sub(c)
                      msgs = ExchangeOne(c)
                      w.Close()
                  End Sub)
        w.ShowDialog()
        Assert.Contains("换货成功", msgs)
        Assert.Equal("admin", Value("select OPERATOR_ID from Replacement_Of_Goods"))
        Assert.Equal(60L, CLng(Value("select BONUS from MEMBER"))) ' 150 out less 90 back, at ratio 1
    End Sub

    ' Consume1's 手工结算, 100 due: with 订金 30 and 免单 70, unticking either one keeps the other
    ' in the change.
    <Fact>
    Public Sub Consume1UntickingDepositOrFreeBillKeepsTheOtherInTheChange()
        Screen().FindForm.Close()
        Dim c As Object = ShowScreen(New LORRIDEX.Consume1, Db("sys_admin").Find("", "", "").Rows(0))
        PickMember(c, "TabItem1", "Consume_Search1")
        F(c, "huiyuanka").Checked = False
        F(c, "YINGSHOU_MONEY").Value = 100
        F(c, "SHISHOU_CASH").Value = 0
        F(c, "dingjing").Checked = True
        F(c, "DoubleInput1").Value = 30
        F(c, "miandan").Checked = True
        F(c, "dingjing").Checked = False
        Assert.Equal("-30", F(c, "ZhaoLing").Text) ' 免单 70 still counts
        F(c, "dingjing").Checked = True
        F(c, "miandan").Checked = False
        Assert.Equal("-70", F(c, "ZhaoLing").Text) ' 订金 30 still counts
        c.Close()
    End Sub

    ' With 积分比例 (BONUS_RATIO) left blank, a return adds, removes and pays its products with no
    ' points, on Consume and on its Form twin Consume1.
    <Theory, InlineData(False), InlineData(True)>
    Public Sub ReturnWithBlankPointsRatioTakesNoPoints(ByVal formTwin As Boolean)
        Dim c As Object = Screen(New Hashtable From {{"BONUS_RATIO", Nothing}})
        If formTwin Then
            c.FindForm.Close()
            c = ShowScreen(New LORRIDEX.Consume1, Db("sys_admin").Find("", "", "").Rows(0))
        End If
        ReturnList(c, 1)
        Assert.Equal("0", F(c, "TextBoxX3").Text)
        F(c, "ButtonX22").PerformClick()
        F(c, "ButtonX21").PerformClick() ' 面霜 once more
        F(c, "ListViewEx3").Items(1).Selected = True
        Assert.Contains("删除成功", String.Join("", AnswerDialogs(Sub() F(c, "Delete_Enter").PerformClick())))
        OnShow(F(c, "tuihuozhifu"), Sub(d)
                                        F(d, "CheckBoxX1").Checked = True
                                        F(d, "XIAOFEIConsumePWD").Text = "123"
                                        F(d, "CheckPrint1").Checked = False
                                        F(d, "ButtonX1").PerformClick()
                                    End Sub)
        Assert.Contains("退货成功", String.Join("", AnswerDialogs(Sub() F(c, "Returned_Enter").PerformClick(), DialogResult.Yes)))
        Assert.Equal("11 0", String.Join(" ", CDbl(Value("select STOCK_NUM from PRODUCT_INFO where PRODUCT_NO='P01'")), CDbl(Value("select Returns_Integral from Return_Of_Goods"))))
        c.FindForm.Close()
    End Sub

    ' The return's commission total is the sum of its list's commissions (10% of 90 each): 1 and 2
    ' 面霜 give 27, removing the 2 leaves 9, saved as -9; the next member starts at 0. On Consume and
    ' on its Form twin Consume1.
    <Theory, InlineData(False), InlineData(True)>
    Public Sub ReturnCommissionTotalSumsTheReturnList(ByVal formTwin As Boolean)
        Dim c As Object = Screen()
        If formTwin Then
            c.FindForm.Close()
            c = ShowScreen(New LORRIDEX.Consume1, Db("sys_admin").Find("", "", "").Rows(0))
        End If
        ReturnList(c, 1)
        F(c, "ButtonX22").PerformClick()
        F(c, "IntegerInput1").Value = 2
        F(c, "ButtonX21").PerformClick()
        Assert.Equal("27", F(c, "tichen_total").Text)
        F(c, "ListViewEx3").Items(1).Selected = True
        Assert.Contains("删除成功", String.Join("", AnswerDialogs(Sub() F(c, "Delete_Enter").PerformClick())))
        OnShow(F(c, "tuihuozhifu"), Sub(d)
                                        F(d, "XIAOFEIConsumePWD").Text = "123"
                                        F(d, "CheckPrint1").Checked = False
                                        F(d, "ButtonX1").PerformClick()
                                    End Sub)
        Assert.Contains("退货成功", String.Join("", AnswerDialogs(Sub() F(c, "Returned_Enter").PerformClick(), DialogResult.Yes)))
        Assert.Equal(-9.0, CDbl(Value("select TOTAL_COMMISSION from DEAL_HISTORY where DEAL_HISTORY_ID<>'D1'")))
        PickMember(c, "TabItem4", "Consume_Search5")
        Assert.Equal("0", F(c, "tichen_total").Text)
        c.FindForm.Close()
    End Sub

    ' 积分 ticked once the bill is paid (card 100, cash 50 more) uses no points, so it redeems no money.
    <Fact>
    Public Sub PointsTickedOnAPaidBillRedeemNothing()
        Dim c As LORRIDEX.Consume = Screen()
        Db("MEMBER").Update(New Hashtable From {{"BONUS", 20}}, "1=1")
        PickMember(c, "TabItem2", "Consume_Search4")
        F(c, "PRODUCT_NO").Text = "P01"
        F(c, "ButtonX9").PerformClick()
        F(c, "ButtonX11").PerformClick()
        OnShow(F(c, "myZhiFu"), Sub(d)
                                    F(d, "SHISHOU_CASH").Value = 50
                                    F(d, "jifen").Checked = True
                                    F(d, "ConsumePWD").Text = "123"
                                    F(d, "CheckPrint").Checked = False
                                    F(d, "ButtonX1").PerformClick()
                                End Sub)
        Assert.Contains("支付成功", String.Join("", AnswerDialogs(Sub() F(c, "ButtonX12").PerformClick(), DialogResult.Yes)))
        Assert.Equal("0 0", String.Join(" ", CDbl(Value("select BONUS from DEAL_HISTORY")), CDbl(Value("select Redeemable_For_Cash from DEAL_HISTORY"))))
    End Sub
End Class
