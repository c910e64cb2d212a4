' Keeps a member's product order on the consumption control: each chosen product becomes a row of
' DataGridViewX2, and running totals for amount due, amount paid, savings, stored commission and
' bonus points are kept in text boxes. AddProductDX and DeleteProduct update those totals row by
' row, so rows must be added and removed through them, and ProductListClear zeroes the totals
' together with the grid. When the first sz row has Discount_commission "Y", shopzhekou picks a
' rate from the Trade_discounts tiers into the shared zhekuoje field, and callers reset that field
' to 1 after use. ButtonX12 then hands the paid amount to the payment form.
Partial Public Class Consume
    Inherits System.Windows.Forms.UserControl


    '完成会员商品的销售  开始


    ''' <summary>
    ''' 添加会员商品
    ''' </summary>
    Public Sub AddProductDX(ByVal Product As DataRow)
        ' The row count taken before Add is the index of the new row, so Row refers to the line
        ' just appended.
        Dim intRecode As Integer
        intRecode = Me.DataGridViewX2.Rows.Count
        Dim Row As DataGridViewRow
        Dim dt As DataTable = New DataTable
        Me.DataGridViewX2.Rows.Add()
        Row = Me.DataGridViewX2.Rows(intRecode)
        Row.Cells(0).Value = Product("PRODUCT_NO")
        Row.Cells(1).Value = Product("PRODUCT_NAME")
        Row.Cells(2).Value = Product("GROUP_NAME")
        Row.Cells(3).Value = Product("SALE_PRICE")
        ' A blank rate becomes 1 (no discount) so the multiplication below converts a number, not an empty
        ' string.
        If Me.ZheKou1.Text = "" Then
            Me.ZheKou1.Text = 1
        End If
        ' A blank unit price becomes 0 before it is multiplied below.
        If Me.DEAR_PRICE.Text = "" Then
            Me.DEAR_PRICE.Text = 0
        End If


        ' In tiered mode the rate comes from the tier that holds this product's sale price.
        ' Otherwise ZheKou1 gives the rate and DEAR_PRICE the charged unit price. If no tier
        ' matches, zhekuoje keeps its previous value, which the resets to 1 normally leave at 1.
        If sz.Rows.Count > 0 Then
            If sz.Rows(0).Item("Discount_commission").ToString = "Y" Then  '打折提成计算方式折扣加提成
                shopzhekou(Product("SALE_PRICE"))
                If sz.Rows(0).Item("Commission_classification").ToString = "1" Then   '按百分比抽取
                    ' Cell 13 holds the product's own percentage for classification 1, the tier
                    ' rate itself for 2, and zero for 3.
                    Row.Cells(13).Value = Product("Deduct_a_percentage").ToString '抽佣
                ElseIf sz.Rows(0).Item("Commission_classification").ToString = "2" Then  '为实际支付价格的抽取比例
                    Row.Cells(13).Value = zhekuoje '抽佣
                ElseIf sz.Rows(0).Item("Commission_classification").ToString = "3" Then
                    Row.Cells(13).Value = 0 '抽佣
                End If
                ' Example: a sale price of 100 in a tier with Discount 0.8 gives a discounted
                ' price of 80 and, for 3 units, a line amount of 240.
                Row.Cells(4).Value = Product("SALE_PRICE") * zhekuoje '折扣
                Row.Cells(6).Value = Me.BUY_COUNT.Value * Product("SALE_PRICE") * zhekuoje

            Else '直接折扣
                Row.Cells(4).Value = Product("SALE_PRICE") * Me.ZheKou1.Text '折扣
                Row.Cells(6).Value = Me.BUY_COUNT.Value * Me.DEAR_PRICE.Text
            End If
        Else
            Row.Cells(4).Value = Product("SALE_PRICE") * Me.ZheKou1.Text '折扣
            Row.Cells(6).Value = Me.BUY_COUNT.Value * Me.DEAR_PRICE.Text '折扣
        End If


        Row.Cells(5).Value = Me.BUY_COUNT.Value '数量

        If Me.DEAR_PRICE.Text = "" Then
            Me.DEAR_PRICE.Text = 0
        End If
        ' Way_ID 1 treats Deduct_a_percentage as a fixed amount per unit. Way_ID 0 treats it as a
        ' percentage of the charged price, so DEAR_PRICE 50, 2 units and a value of 10 store 10.
        ' The other listed combinations store 0 and only keep the total from being blank.
        If Product("Way_ID").ToString = "1" And Product("Deduct_a_percentage").ToString <> "0" Then
            Row.Cells(9).Value = Me.BUY_COUNT.Value * Product("Deduct_a_percentage")  '存储抽佣
            ' Cell 9 holds exactly what DeleteProduct later subtracts from this total.
            Me.yingcang_total.Text = Me.yingcang_total.Text + Me.BUY_COUNT.Value * Product("Deduct_a_percentage") '应存抽佣合计

        ElseIf Product("Way_ID").ToString = "0" And Product("Deduct_a_percentage").ToString <> "0" Then
            Row.Cells(9).Value = Me.DEAR_PRICE.Text * Me.BUY_COUNT.Value * (Product("Deduct_a_percentage") / 100)
            Me.yingcang_total.Text = Me.yingcang_total.Text + Me.DEAR_PRICE.Text * Me.BUY_COUNT.Value * (Product("Deduct_a_percentage") / 100)   '存储抽佣 折扣
        ElseIf Product("Way_ID").ToString = "" And Product("Deduct_a_percentage").ToString = "" Then
            Row.Cells(9).Value = "0"  '存储抽佣
            If Me.yingcang_total.Text = "" Then Me.yingcang_total.Text = "0" '应存抽佣合计
        ElseIf Product("Way_ID").ToString = "" And Product("Deduct_a_percentage").ToString = "0" Then
            Row.Cells(9).Value = "0"  '存储抽佣
            If Me.yingcang_total.Text = "" Then Me.yingcang_total.Text = "0" '应存抽佣合计
        ElseIf Product("Way_ID").ToString = "1" And Product("Deduct_a_percentage").ToString = "0" Then
            Row.Cells(9).Value = "0"  '存储抽佣
            If Me.yingcang_total.Text = "" Then Me.yingcang_total.Text = "0" '应存抽佣合计 
        ElseIf Product("Way_ID").ToString = "" And Product("Deduct_a_percentage").ToString <> "" Then
            Row.Cells(9).Value = "0"  '存储抽佣
            If Me.yingcang_total.Text = "" Then Me.yingcang_total.Text = "0" '应存抽佣合计 
        ElseIf Product("Way_ID").ToString = "0" And Product("Deduct_a_percentage").ToString = "0" Then
            Row.Cells(9).Value = "0"  '存储抽佣
            If Me.yingcang_total.Text = "" Then Me.yingcang_total.Text = "0" '应存抽佣合计 
        End If


        If Product("Purchase_PRICE").ToString <> "" Then
            Row.Cells(10).Value = Product("Purchase_PRICE") '采购价格
        Else
            Row.Cells(10).Value = "0" '采购价格
        End If
        Row.Cells(11).Value = Product("PRODUCT_INFO_ID")

        Row.Tag = Product
        ' Amount due always uses the undiscounted sale price, matching the quantity × price (cells
        ' 5 and 3) that DeleteProduct subtracts.
        Me.YINGSHOU_MONEY1.Text = Me.YINGSHOU_MONEY1.Text + Me.BUY_COUNT.Value * Product("SALE_PRICE")  '应收金额
        ' Like the check above, this reads sz.Rows(0) only when sz holds at least one row
        ' here.
        If sz.Rows.Count > 0 AndAlso sz.Rows(0).Item("Discount_commission").ToString = "Y" Then

            ' In tiered mode the discount is recomputed from the whole order total rather than
            ' summed per line. A total of 300 in a tier (200, 500] with Discount 0.9 gives 270
            ' paid, 30 saved and, with BONUS_RATIO 10, 27 points. Resetting the rate to 1 first
            ' makes a total that fits no tier pay full price.
            zhekuoje = 1
            shopzhekou(Me.YINGSHOU_MONEY1.Text)  '直接使用原始价格
            Me.gudingzhekou.Text = zhekuoje
            Me.SHISHOU_MONEY1.Text = Me.YINGSHOU_MONEY1.Text * zhekuoje  '金额乘以折扣
            Me.YOUHUI_MONEY1.Text = Me.YINGSHOU_MONEY1.Text - Me.SHISHOU_MONEY1.Text
            ' Bonus points are the paid amount divided by BONUS_RATIO and rounded by CInt; a blank
            ' or zero ratio gives 0 instead.
            If SysInfo("BONUS_RATIO").ToString <> "" AndAlso SysInfo("BONUS_RATIO") <> 0 Then
                Me.GET_BONUS1.Text = CInt(Me.SHISHOU_MONEY1.Text / SysInfo("BONUS_RATIO"))
            Else
                Me.GET_BONUS1.Text = 0
            End If
            ' Resetting the rate means the next shopzhekou call starts from no discount.
            zhekuoje = 1
        Else
            ' In direct mode this line's charged amount, count × DEAR_PRICE, is added to the
            ' running paid total.
            Me.SHISHOU_MONEY1.Text = Me.SHISHOU_MONEY1.Text + Me.BUY_COUNT.Value * Me.DEAR_PRICE.Text  '实收金额加上折扣金额数量
            Me.YOUHUI_MONEY1.Text = Me.YINGSHOU_MONEY1.Text - Me.SHISHOU_MONEY1.Text   '应收-实收
            If SysInfo("BONUS_RATIO").ToString <> "" AndAlso SysInfo("BONUS_RATIO") <> 0 Then
                Me.GET_BONUS1.Text = CInt(Me.SHISHOU_MONEY1.Text / SysInfo("BONUS_RATIO"))
            Else
                Me.GET_BONUS1.Text = 0
            End If
        End If
        ProductClear()  '商品选择完毕后清空
    End Sub
    ''' <summary>
    ''' Sets zhekuoje to the Discount of each Trade_discounts row where Initial_amount &lt; jinge
    ''' &lt;= End_money. The lower bound is exclusive, and if tiers overlap the last matching row
    ''' wins. The amount is converted to Integer on entry, so any fraction is rounded. With no
    ''' match, zhekuoje is left unchanged.
    ''' </summary>
    Public Sub shopzhekou(ByVal jinge As Integer)
        Dim dt As DataTable
        Dim dao3 As New CallaFen.CallaFen(MK.OleConn, "Trade_discounts")
        dt = New DataTable
        dt = dao3.Find("", "", "")
        Dim i As Integer
        If dt.Rows.Count > 0 Then
            For i = 0 To dt.Rows.Count - 1
                If dt.Rows(i).Item("Initial_amount") < jinge And jinge <= dt.Rows(i).Item("End_money") Then
                    zhekuoje = dt.Rows(i).Item("Discount")
                End If
            Next
        End If


    End Sub
    '选中更低级别的会员的时候，显示直接介绍人的信息
    Public Sub zhuanjieshaoxianshi()
        ' Looks up the member whose ID is the current member's referrer and fills the fields of
        ' the selected tab, 手工结算 or 订单结算. If no member is found or another tab is selected,
        ' nothing changes.
        Dim dao As New CallaFen.CallaFen(MK.OleConn, "MEMBER")
        Dim dt As New DataTable
        dt = dao.Find("", "MEMBER_ID=" & CurrMember("Referral_Member_ID"), "")

        If dt.Rows.Count > 0 Then
            If Me.TabControl1.SelectedTab.Text = "手工结算" Then
                Me.MEMBER_NO1.Text = dt.Rows(0).Item("MEMBER_NO")
                Me.MEMBER_NAME1.Text = dt.Rows(0).Item("MEMBER_NAME")
                Me.MEMBER_ID2.Text = dt.Rows(0).Item("MEMBER_ID")
            ElseIf Me.TabControl1.SelectedTab.Text = "订单结算" Then
                Me.MEMBER_NO.Text = dt.Rows(0).Item("MEMBER_NO")
                Me.MEMBER_NAME.Text = dt.Rows(0).Item("MEMBER_NAME")
                Me.MEMBER_ID1.Text = dt.Rows(0).Item("MEMBER_ID")
            End If
        End If
        dao = Nothing
        dt = Nothing
    End Sub


    '会员移除商品
    Public Sub DeleteProduct()
        ' Works on the first selected row, so a row must be selected and must only be removed
        ' afterwards. Amount due drops by quantity × sale price, the same amount AddProductDX
        ' added.
        Me.YINGSHOU_MONEY1.Text = Me.YINGSHOU_MONEY1.Text - (Me.DataGridViewX2.SelectedRows(0).Cells(5).Value * Me.DataGridViewX2.SelectedRows(0).Cells(3).Value)
        Me.yingcang_total.Text = Me.yingcang_total.Text - Me.DataGridViewX2.SelectedRows(0).Cells(9).Value '应存抽佣合计
        ' Reads sz.Rows(0) with no count check, so sz must hold a row here. In tiered mode the
        ' paid amount is recomputed from the tier of the reduced total; otherwise the line amount
        ' in cell 6 is subtracted.
        If sz.Rows(0).Item("Discount_commission").ToString = "Y" Then
            shopzhekou(Me.YINGSHOU_MONEY1.Text)
            Me.SHISHOU_MONEY1.Text = Me.YINGSHOU_MONEY1.Text * zhekuoje '金额乘以折扣
            shopzhekou(Me.YINGSHOU_MONEY1.Text)
            zhekuoje = 1
        Else
            Me.SHISHOU_MONEY1.Text = Me.SHISHOU_MONEY1.Text - (Me.DataGridViewX2.SelectedRows(0).Cells(6).Value)
        End If


        Me.YOUHUI_MONEY1.Text = Me.YINGSHOU_MONEY1.Text - Me.SHISHOU_MONEY1.Text
        If SysInfo("BONUS_RATIO") = 0 Then
            Me.GET_BONUS1.Text = 0
        Else
            Me.GET_BONUS1.Text = CInt(Me.SHISHOU_MONEY1.Text / SysInfo("BONUS_RATIO"))
        End If
    End Sub


    '每选择一个商品都要清空一下所有填写过的东西
    Public Sub ProductClear()
        Me.PRODUCT_NO.Text = ""
        Me.PRODUCT_NAME.Text = ""
        ' Quantity returns to 1 so the next product starts with a single unit.
        Me.BUY_COUNT.Value = 1
        Me.ORIGINAL_PRICE.Text = 0
        Me.DEAR_PRICE.Text = 0
        MyProductNO = ""
        CurrProdact = Nothing
    End Sub
    '清空所有的东西  更换会员，那边更换
    Public Sub ProductListClear()
        ' Totals stay correct only through per-row updates, so they are zeroed together with the
        ' grid, and the fixed-rate display goes back to 1.
        Me.YINGSHOU_MONEY1.Text = 0
        Me.SHISHOU_MONEY1.Text = 0
        Me.YOUHUI_MONEY1.Text = 0
        Me.GET_BONUS1.Text = 0
        Me.yingcang_total.Text = 0
        Me.COMMENT1.Text = ""
        Me.gudingzhekou.Text = 1
        Me.DataGridViewX2.Rows.Clear()

    End Sub
    '清空所有的东西  更换会员，那边更换
    Public Sub ServerListClear()

        ' Resets the service list's totals together with its grid, DataGridViewX1.
        Me.KOUCHU_DEALTIME.Text = 0
        Me.GET_BONUS2.Text = 0
        Me.xiaoshuozong.Text = 0
        Me.COMMENT2.Text = ""
        Me.DataGridViewX1.Rows.Clear()

    End Sub
    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        If Me.DataGridViewX2.SelectedRows.Count > 0 Then
            ' The name is read before removal for the message, and DeleteProduct runs first
            ' because it reads the selected row's cells.
            Dim str As String = Me.DataGridViewX2.SelectedRows(0).Cells(1).Value
            Me.DeleteProduct()
            Me.DataGridViewX2.Rows.Remove(Me.DataGridViewX2.SelectedRows(0))
            MsgBox("   商品[" + str + "],删除成功！  ", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "会员消费")
        Else
            MsgBox("   请选中商品后，再移除商品！ ", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "会员消费")
        End If

        ' With no rows left, settling and removing are disabled.
        If Me.DataGridViewX2.Rows.Count < 1 Then
            ButtonX12.Enabled = False
            ButtonX8.Enabled = False
        End If
        PRODUCT_NO.Focus()
    End Sub
#Region "处理支付窗体的事件"

#End Region
    ''' <summary>
    ''' 结算商品
    ''' </summary>
    Private Sub ButtonX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX12.Click
        ' Opens the shared connection if it is closed and reloads SysInfo before payment. A blank
        ' bonus becomes 0, then the paid amount and the member's balance and bonus go to the
        ' payment form.
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If
        SysInfo = loadSysInfo()
        If Me.GET_BONUS1.Text = "" Then
            Me.GET_BONUS1.Text = 0
        End If
        myZhiFu.ShowZhiFu(Me.SHISHOU_MONEY1.Text, Me.CurrMember("BALANCE"), Me.CurrMember("BONUS"))
    End Sub




    '完成会员商品的销售  结束
End Class
