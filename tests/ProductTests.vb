Imports System.IO
Imports System.Reflection
Imports Xunit

' The product screens, each built as MenuClick (UserControl, Tag = the
' operator's sys_admin row, docked in a shown Form) or as CommodityManagement (the Form twin,
' ShowDialog) builds it, on a fresh MkData.mdb holding the category 护肤 with the products
' P01 面霜 (sale 100, 10% commission) and P02 精华 (sale 200), both out of stock.
Public Class ProductTests
    Private conn As OleDbConnection
    Private admin As DataRow

    Private Function Db(ByVal table As String) As CallaFen.CallaFen
        Return New CallaFen.CallaFen(conn, table)
    End Function

    Private Function Value(ByVal sql As String) As Object
        Return Db("PRODUCT_INFO").Find(sql).Rows(0)(0)
    End Function

    Public Sub New()
        conn = New OleDbConnection(FreshDb())
        admin = Db("sys_admin").Find("", "ADMIN_ID='admin'", "").Rows(0)
        Db("Product_Group").Add(New Hashtable From {{"GROUP_NAME", "护肤"}, {"GROUP_Type", "商品"}})
        For Each p In {New With {.No = "P01", .Name = "面霜", .Price = 100.0}, New With {.No = "P02", .Name = "精华", .Price = 200.0}}
            Db("PRODUCT_INFO").Add(New Hashtable From {{"PRODUCT_NO", p.No}, {"PRODUCT_NAME", p.Name}, {"PRODUCT_GROUP_ID", 1}, {"SALE_PRICE", p.Price},
                {"STOCK_NUM", 0}, {"Purchase_PRICE", 0}, {"Min_STOCK_NUM", 0}, {"PRODUCT_Type", "商品"}, {"Deduct_a_percentage", 10.0}, {"Way_ID", 0}})
        Next
    End Sub

    ' The screen docked in a shown Form, as MenuClick docks it in MainForm.MainPanel.
    Private Function Dock(Of T As Control)(ByVal uc As T) As T
        uc.Tag = admin
        Dim f As New Form With {.Size = New Size(1040, 660)}
        uc.Dock = DockStyle.Fill
        f.Controls.Add(uc)
        f.Show()
        Application.DoEvents()
        Return uc
    End Function

    ' Presses a button and returns the texts of the message boxes it shows, all answered OK.
    Private Shared Function Click(ByVal o As Object, ByVal button As String) As String
        Return String.Join("|", AnswerDialogs(Sub() F(o, button).PerformClick()))
    End Function

    ' Selects the list item whose text is the given one (the list's selection handler fills the fields).
    Private Shared Sub SelectItem(ByVal o As Object, ByVal list As String, ByVal text As String)
        For Each item As ListViewItem In F(o, list).Items
            item.Selected = (item.Text = text)
        Next
    End Sub

    ' Runs action once the dialog is on screen (a Form's Shown comes only at its first showing).
    Private Shared Sub WhenShown(ByVal dialog As Form, ByVal action As Action)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               If Not dialog.Visible Then Return
                               t.Dispose()
                               action()
                           End Sub
        t.Start()
    End Sub

    ' Stock in on ProductStorage or ProductStorage1: each product picked in shanping (商品选择),
    ' given a quantity and a purchase price and added to the list, then the list saved.
    Private Function StockIn(ByVal screen As Object, ByVal ParamArray items() As Object) As String
        Dim picker As Form = F(screen, "myform"), msgs As String = ""
        For i As Integer = 0 To items.Length - 1 Step 3
            Dim pick As String = items(i)
            WhenShown(picker, Sub()
                                  SelectItem(picker, "ListViewEx2", pick)
                                  F(picker, "ButtonX4").PerformClick()
                              End Sub)
            F(screen, "Button1").PerformClick()
            F(screen, "STOCK_NUM").Value = items(i + 1)
            F(screen, "IntegerInput2").Value = items(i + 2)
            msgs &= Click(screen, "ButtonX8")
        Next
        Return msgs & Click(screen, "ButtonX6")
    End Function

    ' Sells at checkout (Consume, 订单结算): P01 × count to member M001, paid from her card, as the cashier does it.
    Private Sub SellAtCheckout(ByVal count As Integer)
        Db("SHOPPING_GUIDE").Add(New Hashtable From {{"GUIDE_NAME", "小张"}, {"GUIDE_NO", "G1"}, {"Consumption_Category", 0}, {"Consumer_Commission", 10}})
        Db("MEMBER").Add(New Hashtable From {{"MEMBER_NO", "M001"}, {"MEMBER_NAME", "王丽"}, {"SEX", 1}, {"BALANCE", 500.0}, {"BONUS", 0}, {"LEAVING_DEAL_TIMES", 0}, {"Owe_Money", 0},
                                             {"MEMBER_PASSWORD", "123"}, {"VALIDITY_DATE", Now.AddYears(1).ToString}, {"MEMBER_STATE", "Y"}, {"MEMBER_GRADE_ID", 1}})
        Dim c As LORRIDEX.Consume = Dock(New LORRIDEX.Consume)
        F(c, "TabControl1").SelectedTab = F(c, "TabItem2")
        F(F(c, "Consume_Search4"), "MemberNoOrName").Text = "M001"
        CType(F(F(c, "Consume_Search4"), "ButtonX1"), Button).PerformClick()
        F(c, "PRODUCT_NO").Text = "P01"
        CType(F(c, "ButtonX9"), Button).PerformClick()
        F(c, "BUY_COUNT").Value = count
        CType(F(c, "ButtonX11"), Button).PerformClick()
        Dim pay As Form = F(c, "myZhiFu")
        AddHandler pay.Shown, Sub()
                                  F(pay, "ConsumePWD").Text = "123"
                                  CType(F(pay, "ButtonX1"), Button).PerformClick()
                              End Sub
        Assert.Contains("支付成功", String.Join("", AnswerDialogs(Sub() F(c, "ButtonX12").PerformClick(), DialogResult.Yes)))
    End Sub

    <Fact>
    Public Sub ProductCategoriesAreAddedRenamedAndDeleted()
        Dim s As LORRIDEX.PruductSet = Dock(New LORRIDEX.PruductSet)
        For Each name In {"彩妆", "香水"}
            F(s, "GROUP_NAME").Text = name
            Assert.Contains("添加成功", Click(s, "ButtonX1"))
        Next
        Assert.Contains("已经有该商品分类", Click(s, "ButtonX1"))
        SelectItem(s, "ListViewEx1", "香水")
        F(s, "NGROUP_NAME").Text = "男士香水"
        Assert.Contains("修改成功", Click(s, "ButtonX2"))
        SelectItem(s, "ListViewEx1", "护肤")
        Assert.Contains("已使用，不能删除", Click(s, "ButtonX3"))
        SelectItem(s, "ListViewEx1", "彩妆")
        Assert.Contains("删除成功", Click(s, "ButtonX3"))
        Assert.Equal("护肤,男士香水", String.Join(",", Db("Product_Group").Find("", "GROUP_Type='商品'", "PRODUCT_GROUP_ID").Rows.Cast(Of DataRow).Select(Function(r) r("GROUP_NAME"))))
    End Sub

    <Fact>
    Public Sub ProductsAreAddedWithCommissionAndModified()
        Dim s As LORRIDEX.PruductSet = Dock(New LORRIDEX.PruductSet)
        F(s, "TabControl1").SelectedTab = F(s, "TabItem2")
        F(s, "PRODUCT_NO").Text = "P03"
        Assert.Contains("请输入商品名称", Click(s, "ButtonX4"))
        F(s, "PRODUCT_NAME").Text = "面膜"
        F(s, "SALE_PRICE").Value = 50.0
        F(s, "RadioButton2").Checked = True
        F(s, "Deduct_a_percentage").Value = 5.0
        Assert.Contains("添加成功", Click(s, "ButtonX4"))
        F(s, "PRODUCT_NO").Text = "P04"
        Assert.Contains("已经有该商品名称", Click(s, "ButtonX4"))
        SelectItem(s, "ListViewEx2", "P01")
        F(s, "SALE_PRICE").Value = 120.0
        Assert.Contains("修改成功", Click(s, "ButtonX5"))
        Assert.Equal(3, F(s, "ListViewEx2").Items.Count)
        Assert.Equal(120.0, CDbl(Value("select SALE_PRICE from PRODUCT_INFO where PRODUCT_NO='P01'")))
        Assert.Equal(1L, CLng(Value("select Way_ID from PRODUCT_INFO where PRODUCT_NO='P03' and PRODUCT_NAME='面膜' and SALE_PRICE=50 and Deduct_a_percentage=5 and STOCK_NUM=0")))
    End Sub

    <Fact>
    Public Sub FixedCommissionKeepsItsDecimals() ' DisplayFormat "0" shows 9, PRODUCT_INFO keeps 8.5
        Dim s As LORRIDEX.PruductSet = Dock(New LORRIDEX.PruductSet)
        F(s, "TabControl1").SelectedTab = F(s, "TabItem2")
        F(s, "PRODUCT_NO").Text = "P05"
        F(s, "PRODUCT_NAME").Text = "眼霜"
        F(s, "RadioButton2").Checked = True
        F(s, "Deduct_a_percentage").Value = 8.5
        Assert.Contains("添加成功", Click(s, "ButtonX4"))
        Assert.Equal(8.5, CDbl(Value("select Deduct_a_percentage from PRODUCT_INFO where PRODUCT_NO='P05'")))
    End Sub

    <Fact>
    Public Sub ServiceCategoriesAreAddedWithTheirNumbers()
        Dim s As LORRIDEX.PruductSet = Dock(New LORRIDEX.PruductSet)
        F(s, "TabControl1").SelectedTab = F(s, "TabItem3")
        Assert.Contains("请选择要删除的服务分类", Click(s, "ButtonX7"))
        For Each c In {New With {.No = "F1", .Name = "面部护理"}, New With {.No = "F2", .Name = "身体护理"}}
            F(s, "GROUP_NAME3").Text = c.Name
            F(s, "TextBoxX1").Text = c.No
            Assert.Contains("添加成功", Click(s, "ButtonX9"))
        Next
        F(s, "GROUP_NAME3").Text = "美甲"
        Assert.Contains("已经有该服务编号", Click(s, "ButtonX9"))
        Assert.Equal(2, F(s, "ListViewEx3").Items.Count)
        Assert.Equal(2L, CLng(Value("select count(*) from Product_Group where GROUP_Type='服务' and FW_Number in ('F1','F2')")))
    End Sub

    <Fact>
    Public Sub ServiceItemsAreAddedInTheirCategory()
        Db("Product_Group").Add(New Hashtable From {{"GROUP_NAME", "面部护理"}, {"FW_Number", "F1"}, {"GROUP_Type", "服务"}})
        Dim s As LORRIDEX.PruductSet = Dock(New LORRIDEX.PruductSet)
        F(s, "TabControl1").SelectedTab = F(s, "TabItem4")
        Assert.Contains("请输入服务编号", Click(s, "ButtonX12"))
        For Each v In {New With {.No = "S01", .Name = "洗面", .Price = 80.0}, New With {.No = "S02", .Name = "补水", .Price = 120.0}}
            F(s, "PRODUCT_NO2").Text = v.No
            F(s, "PRODUCT_NAME2").Text = v.Name
            F(s, "SALE_PRICE2").Value = v.Price
            Assert.Contains("添加成功", Click(s, "ButtonX12"))
        Next
        ' 修改 with a number and name typed but no service picked from the list.
        F(s, "PRODUCT_NO2").Text = "S03"
        F(s, "PRODUCT_NAME2").Text = "刮痧"
        Assert.Contains("请选择要修改的服务", Click(s, "ButtonX11"))
        Assert.Equal(2, F(s, "ListViewEx4").Items.Count)
        Assert.Equal(200.0, CDbl(Value("select sum(SALE_PRICE) from View_PRODUCT_INFO where PRODUCT_Type='服务' and GROUP_NAME='面部护理'")))
    End Sub

    <Fact>
    Public Sub ProductsAreImportedFromASpreadsheet()
        Dim file As String = Path.Combine(Application.StartupPath, "products-import.xls")
        IO.File.WriteAllText(file, "分类	编号	名称	售价	进价	单位	库存	最低库存	条码	提成	方式" & vbCrLf &
                                   "彩妆	P11	口红	99	40	支	5	1	6901	10	0" & vbCrLf &
                                   "护肤	P12	爽肤水	60	25	瓶	3	1	6902	5	1	备注" & vbCrLf &
                                   "护肤	P01	旧面霜	10	5	瓶	1	1	6903	0	0" & vbCrLf)
        Dim m As New LORRIDEX.MtoDForm With {.FileName = file}
        Dim msgs As New List(Of String)
        AddHandler m.Shown, Sub() msgs = AnswerDialogs(Sub()
                                                           F(m, "Button1").PerformClick()
                                                           F(m, "Button1").PerformClick()
                                                       End Sub)
        m.ShowDialog()
        IO.File.Delete(file)
        Assert.Contains("导入成功：2条  导入失败：1 条", String.Join("", msgs))
        Assert.Equal(5L, CLng(Value("select STOCK_NUM from View_PRODUCT_INFO where PRODUCT_NO='P11' and GROUP_NAME='彩妆' and PRODUCT_Type='商品'")))
        Assert.Equal(25.0, CDbl(Value("select Purchase_PRICE from PRODUCT_INFO where PRODUCT_NO='P12' and PRODUCT_GROUP_ID=1")))
        Assert.Equal("面霜", Value("select PRODUCT_NAME from PRODUCT_INFO where PRODUCT_NO='P01'"))
    End Sub

    <Fact>
    Public Sub StockInRaisesStockAndRecordsTheBill()
        Dim s As LORRIDEX.ProductStorage = Dock(New LORRIDEX.ProductStorage)
        Assert.Contains("请添加商品", Click(s, "ButtonX6"))
        Dim msgs As String = StockIn(s, "P01", 10, 60.0, "P01", 3, 60.0, "P02", 4, 150.0)
        Assert.Contains("添加商品重复", msgs)
        Assert.Contains("入库成功", msgs)
        Assert.Equal(10L, CLng(Value("select STOCK_NUM from PRODUCT_INFO where PRODUCT_NO='P01' and Purchase_PRICE=60")))
        Assert.Equal(4L, CLng(Value("select STOCK_NUM from PRODUCT_INFO where PRODUCT_NO='P02' and Purchase_PRICE=150")))
        Assert.Equal(14L, CLng(Value("select sum(GOODS_QUANTITY) from View_storagelist_Record where OPERATOR_ID='admin'")))
    End Sub

    <Fact>
    Public Sub StockInFromTheSectionPanelFormTwin() ' ProductStorage1 (001's form, as CommodityManagement shows it)
        Dim s As New LORRIDEX.ProductStorage1
        F(s, "PictureBox5").Visible = False
        s.Show()    ' CommodityManagement uses ShowDialog; shown modeless here so that the answerer leaves it open
        Dim msgs As String = StockIn(s, "P02", 6, 150.0)
        Assert.Contains("入库成功", msgs)
        Assert.Equal(6L, CLng(Value("select STOCK_NUM from PRODUCT_INFO where PRODUCT_NO='P02' and Purchase_PRICE=150")))
        Assert.Equal(6L, CLng(Value("select GOODS_QUANTITY from View_storagelist_Record where STORAGE_NO='P02'")))
    End Sub

    <Fact>
    Public Sub StockInOnTheFormTwinQueuesTheStockUpdateForItsProduct()
        Db("SYS_INFO").Update(New Hashtable From {{"Reg_No", New String("1"c, 54)}}, "") ' a shop number: AddSQL and UpdateSQL queue for the shop server
        Dim s As New LORRIDEX.ProductStorage1
        s.Show()
        StockIn(s, "P02", 6, 150.0)
        Dim sent As String = String.Join(vbLf, Db("Sys_SendData").Find("", "", "").Rows.Cast(Of DataRow).Select(Function(r) r("SendData")))
        Assert.Matches("Update PRODUCT_INFO  set [^\n]*STOCK_NUM= 6[^\n]* where PRODUCT_NO ='P02' and ", sent)
    End Sub

    <Fact>
    Public Sub StockStatisticsShowStockAndItsValue() ' after stock in and a sale
        StockIn(Dock(New LORRIDEX.ProductStorage), "P01", 10, 60.0, "P02", 4, 150.0)
        SellAtCheckout(2)
        Dim s As LORRIDEX.PruductStat = Dock(New LORRIDEX.PruductStat)
        F(s, "TabControl1").SelectedTab = F(s, "TabItem2")
        F(s, "EndSTOCK_NUM").Value = 100
        Click(s, "ButtonX2")
        Assert.Equal(2, F(s, "DataGridViewX2").Rows.Count)
        Assert.Equal("12", F(s, "TextBoxX1").Text)          ' 8 + 4 in stock
        Assert.Equal("1080", F(s, "TextBoxX2").Text)        ' 8 × 60 + 4 × 150 purchase value
        Assert.Equal("1600", F(s, "TextBoxX3").Text)        ' 8 × 100 + 4 × 200 sale value
        Db("PRODUCT_INFO").Add(New Hashtable From {{"PRODUCT_NO", "P03"}, {"PRODUCT_NAME", "试用装"}, {"PRODUCT_GROUP_ID", 1}, {"STOCK_NUM", 3}, {"Purchase_PRICE", 20.0}, {"PRODUCT_Type", "商品"}})
        Click(s, "ButtonX2")                                ' P03 has no sale price: its stock and purchase value still count
        Assert.Equal("15|1140|1600", F(s, "TextBoxX1").Text & "|" & F(s, "TextBoxX2").Text & "|" & F(s, "TextBoxX3").Text)
    End Sub

    <Fact>
    Public Sub ProductSalesStatisticsSumTheDay()
        StockIn(Dock(New LORRIDEX.ProductStorage), "P01", 10, 60.0)
        SellAtCheckout(3)
        Dim s As LORRIDEX.PruductStat = Dock(New LORRIDEX.PruductStat)
        Click(s, "ButtonX4")
        Assert.Equal(1, F(s, "DataGridViewX1").Rows.Count)
        Assert.Equal("3", F(s, "BUY_COUNT").Text)
        Assert.Equal("300", F(s, "TOTAL_PRICE").Text)
        Assert.Equal("180", F(s, "jinghuo_Total").Text)
    End Sub

    <Fact>
    Public Sub StockInDetailsListTheBills()
        StockIn(Dock(New LORRIDEX.ProductStorage), "P01", 10, 60.0, "P02", 4, 150.0)
        Dim s As LORRIDEX.StorageDetails = Dock(New LORRIDEX.StorageDetails)
        F(s, "shangping_text").Text = "精华"
        Click(s, "ButtonX1")
        Assert.Equal(1, F(s, "DataGridViewX1").Rows.Count)
        Assert.Equal("P02", F(s, "DataGridViewX1").Rows(0).Cells(1).Value)
        F(s, "shangping_text").Text = ""
        Click(s, "ButtonX1")
        Assert.Equal(2, F(s, "DataGridViewX1").Rows.Count)
        Assert.Equal("14", F(s, "SULIANG_MONEY").Text)
        Assert.Equal("1200", F(s, "jinghuo").Text)      ' 10 × 60 + 4 × 150
        Assert.Equal("1800", F(s, "xiaoshuo").Text)     ' 10 × 100 + 4 × 200
    End Sub

    <Fact>
    Public Sub ProfitAfterStockInAndCheckout() ' a paid feature; the test starts behind its check
        StockIn(Dock(New LORRIDEX.ProductStorage), "P01", 10, 60.0)
        SellAtCheckout(2)
        Assert.Equal(8L, CLng(Value("select STOCK_NUM from PRODUCT_INFO where PRODUCT_NO='P01'")))
        Dim s As LORRIDEX.ProfitAnalysis = Dock(New LORRIDEX.ProfitAnalysis)
        Assert.False(F(s, "ButtonX1").Enabled)
        s.LoadVwList()
        Assert.Equal("200", F(s, "xiaoshuo_1").Text)        ' sales 2 × 100
        Assert.Equal("120", F(s, "jinghuo_1").Text)         ' purchase 2 × 60
        Assert.Equal("20", F(s, "TextBoxX_zong").Text)      ' 10% commission
        Assert.Equal("60", F(s, "zonglirun").Text)
        Assert.Equal("60", F(s, "DataGridViewX1").Rows(0).Cells(14).Value.ToString)
    End Sub

    <Fact>
    Public Sub SalesSummaryGroupsByDay()
        StockIn(Dock(New LORRIDEX.ProductStorage), "P01", 10, 60.0)
        SellAtCheckout(2)
        Dim s As LORRIDEX.SaleStat = Dock(New LORRIDEX.SaleStat)
        F(s, "StarData").Value = Today.AddDays(-7)
        F(s, "EndData").Value = Today.AddDays(-1)
        Click(s, "ButtonX4")
        Assert.Equal(0, F(s, "DataGridViewX1").Rows.Count)
        F(s, "EndData").Value = Today
        Click(s, "ButtonX4")
        Assert.Equal(1, F(s, "DataGridViewX1").Rows.Count)
        Assert.Equal("200", F(s, "YINGSHOU_MONEY1").Text)
        Assert.Equal("200", F(s, "SHISHOU_MONEY1").Text)
    End Sub

    <Fact>
    Public Sub StockInDetailsTwinTotalsPriceTimesQuantity() ' StorageDetails1, as CommodityManagement shows it
        StockIn(Dock(New LORRIDEX.ProductStorage), "P01", 10, 60.0, "P02", 4, 150.0)
        Dim s As Object = ShowScreen(New LORRIDEX.StorageDetails1, admin)
        Click(s, "ButtonX1")
        Assert.Equal("1200", F(s, "jinghuo").Text)
        Assert.Equal("1800", F(s, "xiaoshuo").Text)
    End Sub

    <Fact>
    Public Sub ProfitTakesAReturnOffTheTotals() ' P01 × 2 sold, one returned (its price, count, total and commission stored negative)
        For Each d In {New With {.Id = "D1", .Count = 2}, New With {.Id = "D2", .Count = -1}}
            Db("DEAL_HISTORY").Add(New Hashtable From {{"DEAL_HISTORY_ID", d.Id}, {"MEMBER_NO", 1}, {"DEAL_DATETIME", Now.ToString}})
            Db("DEAL_DETAIL").Add(New Hashtable From {{"DEAL_HISTORY_ID", d.Id}, {"PRODUCT_INFO_ID", "P01"}, {"BUY_COUNT", d.Count}, {"TOTAL_PRICE", 100.0 * d.Count},
                                                     {"Purchase_PRICE", 60.0 * Math.Sign(d.Count)}, {"COMMISSION_MONEY", 10.0 * d.Count}, {"DEAL_DATE", Today.ToShortDateString}})
        Next
        Dim s As LORRIDEX.ProfitAnalysis = Dock(New LORRIDEX.ProfitAnalysis)
        s.LoadVwList()
        Assert.Equal("60", F(s, "jinghuo_1").Text)         ' 2 × 60 - 60
        Assert.Equal("30", F(s, "zonglirun").Text)         ' 100 - 60 - 10
        Assert.Equal("-30", F(s, "DataGridViewX1").Rows(1).Cells(14).Value.ToString)
    End Sub
End Class
