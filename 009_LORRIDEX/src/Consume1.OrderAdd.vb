' Adds a product DataRow to the current sale, either as a ListView item or as a row of
' DataGridViewX2. Each add method computes the line's unit and line amounts and its commission,
' then updates the form's running totals: receivable, actual, difference, commission and bonus.
' Both read the discount, price and quantity inputs and end by calling ProductClear. On the
' tiered-discount path, shopzhekou sets the shared field zhekuoje, and AddProductDX sets it back
' to 1 around the whole-sale lookup. zhuanjieshaoxianshi copies the current member's referrer into
' whichever settlement tab is open.
Imports CallaFen.CallaFen
Partial Public Class Consume1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sub-items go in this order: number, name, group, sale price, discounted unit price,
    ''' quantity, line amount, commission, purchase price, product info ID. The row itself is kept
    ''' in Tag.
    ''' </summary>
    Public Sub AddProduct(ByVal Product As DataRow)
        Dim item As New ListViewItem
        item.Text = Product("PRODUCT_NO")
        item.SubItems.Add(Product("PRODUCT_NAME"))
        item.SubItems.Add(Product("GROUP_NAME"))
        item.SubItems.Add(Product("SALE_PRICE"))

        ' An empty discount field is written back as 0 so the multiplication below can convert it;
        ' the unit price then shows as 0.
        If ZheKou1.Text = "" Then
            ZheKou1.Text = 0
        End If
        item.SubItems.Add(Product("SALE_PRICE") * ZheKou1.Text)
        item.SubItems.Add(BUY_COUNT.Value)
        If DEAR_PRICE.Text = "" Then
            DEAR_PRICE.Text = 0
        End If
        ' The line amount uses the price typed into DEAR_PRICE, not the product's sale price.
        item.SubItems.Add(BUY_COUNT.Value * DEAR_PRICE.Text)

        ' Way_ID "1" pays a fixed commission per unit, so 3 units at 5 give 15. Way_ID "0" is a
        ' percentage of the line amount, so 2 units at 50 with 10 give 100 × 10 / 100 = 10. Both
        ' add to the running commission total.
        If Product("Way_ID").ToString = "1" And Not (Product("Deduct_a_percentage").ToString() = "0") Then     '操作方式
            item.SubItems.Add(BUY_COUNT.Value * Product("Deduct_a_percentage"))
            yingcang_total.Text += (BUY_COUNT.Value * Product("Deduct_a_percentage"))
        ElseIf Product("Way_ID").ToString = "0" And Not (Product("Deduct_a_percentage").ToString() = "0") Then
            item.SubItems.Add((DEAR_PRICE.Text * BUY_COUNT.Value) * (Product("Deduct_a_percentage") / 100))
            yingcang_total.Text += (DEAR_PRICE.Text * BUY_COUNT.Value) * (Product("Deduct_a_percentage") / 100)
        ElseIf Product("Way_ID").ToString = "" And Product("Deduct_a_percentage").ToString = "" Then
            ' In this and each later branch the line gets no commission, and the running
            ' commission total keeps its value; an empty total becomes 0.
            item.SubItems.Add("0")
            If yingcang_total.Text = "" Then yingcang_total.Text = "0"
        ElseIf Product("Way_ID").ToString = "" And Product("Deduct_a_percentage").ToString = "0" Then
            item.SubItems.Add("0")
            If yingcang_total.Text = "" Then yingcang_total.Text = "0"
        ElseIf Product("Way_ID").ToString = "1" And Product("Deduct_a_percentage").ToString = "0" Then
            item.SubItems.Add("0")
            If yingcang_total.Text = "" Then yingcang_total.Text = "0"
        ElseIf Product("Way_ID").ToString = "" And Not (Product("Deduct_a_percentage").ToString() = "") Then
            item.SubItems.Add("0")
            If yingcang_total.Text = "" Then yingcang_total.Text = "0"
        ElseIf Product("Way_ID").ToString = "0" And Product("Deduct_a_percentage").ToString = "0" Then
            item.SubItems.Add("0")
            If yingcang_total.Text = "" Then yingcang_total.Text = "0"
        End If


        ' A missing purchase price is shown as "0" so the column is never blank.
        If Product("Purchase_PRICE").ToString <> "" Then     '进价
            item.SubItems.Add(Product("Purchase_PRICE"))
        Else
            item.SubItems.Add("0")
        End If


        item.SubItems.Add(Product("PRODUCT_INFO_ID"))

        item.Tag = Product
        ' These Text += steps do numeric addition, because the right side is a number. The
        ' receivable total grows by quantity × sale price, and the actual total by quantity ×
        ' typed price.
        YINGSHOU_MONEY1.Text += BUY_COUNT.Value * Product("SALE_PRICE")
        SHISHOU_MONEY1.Text = SHISHOU_MONEY1.Text + BUY_COUNT.Value * DEAR_PRICE.Text
        YOUHUI_MONEY1.Text = YINGSHOU_MONEY1.Text - SHISHOU_MONEY1.Text
        ' Bonus points are the actual total divided by BONUS_RATIO and rounded by CInt, so 255 /
        ' 10 = 25.5 gives 26. A blank or zero ratio gives 0 and avoids division by zero.
        If Not SysInfo("BONUS_RATIO").ToString = "" AndAlso SysInfo("BONUS_RATIO") <> 0 Then
            GET_BONUS1.Text = CInt(SHISHOU_MONEY1.Text / SysInfo("BONUS_RATIO"))
        Else
            GET_BONUS1.Text = 0
        End If
        ProductClear()
    End Sub


    ''' <summary>
    ''' n is read before Rows.Add and then used as the index of the added row. Cells 7, 8 and 12 are
    ''' not filled here.
    ''' </summary>
    Public Sub AddProductDX(ByVal Product As DataRow)
        Dim dt As DataTable
        Dim n As Integer = DataGridViewX2.Rows.Count
        dt = New DataTable
        DataGridViewX2.Rows.Add()
        Dim item As System.Windows.Forms.DataGridViewRow = DataGridViewX2.Rows(n)
        item.Cells(0).Value = Product("PRODUCT_NO")
        item.Cells(1).Value = Product("PRODUCT_NAME")
        item.Cells(2).Value = Product("GROUP_NAME")
        item.Cells(3).Value = Product("SALE_PRICE")
        If ZheKou1.Text = "" Then
            ZheKou1.Text = 0
        End If
        If DEAR_PRICE.Text = "" Then
            DEAR_PRICE.Text = 0
        End If

        ' sz holds the tiered-discount setting. Only its first row is read, and the tiered path
        ' runs only when Discount_commission is "Y".
        If sz.Rows.Count > 0 Then '判断是否开启商场折扣
            If sz.Rows(0)("Discount_commission").ToString() = "Y" Then
                ' The tier is chosen by the unit sale price. If no tier matches, zhekuoje keeps
                ' its earlier value, which the end of this method leaves at 1.
                shopzhekou(Product("SALE_PRICE"))              '获取折扣
                ' Cell 13 is set by Commission_classification: "1" gives the product's percentage,
                ' "2" gives the tier discount, "3" gives 0. Any other value leaves the cell empty.
                If sz.Rows(0)("Commission_classification").ToString() = "1" Then
                    item.Cells(13).Value = Product("Deduct_a_percentage").ToString()
                ElseIf sz.Rows(0)("Commission_classification").ToString() = "2" Then
                    item.Cells(13).Value = zhekuoje
                ElseIf sz.Rows(0)("Commission_classification").ToString() = "3" Then
                    item.Cells(13).Value = 0
                End If
                ' Example: sale price 100 in a tier with discount 0.9 gives unit 90, and 3 units
                ' give line amount 270. The typed DEAR_PRICE is not used on this path.
                item.Cells(4).Value = (Product("SALE_PRICE") * zhekuoje) '应收金额赋值
                item.Cells(6).Value = ((BUY_COUNT.Value * Product("SALE_PRICE"))) * zhekuoje
            Else
                item.Cells(4).Value = (Product("SALE_PRICE") * ZheKou1.Text) '应收金额赋值
                item.Cells(6).Value = (BUY_COUNT.Value * DEAR_PRICE.Text)
            End If
        Else
            item.Cells(4).Value = (Product("SALE_PRICE") * ZheKou1.Text) '应收金额赋值
            item.Cells(6).Value = (BUY_COUNT.Value * DEAR_PRICE.Text)
        End If
        item.Cells(5).Value = BUY_COUNT.Value
        If DEAR_PRICE.Text = "" Then
            DEAR_PRICE.Text = 0
        End If

        If Product("Way_ID").ToString = "1" And Not (Product("Deduct_a_percentage").ToString() = "0") Then     '操作方式
            item.Cells(9).Value = BUY_COUNT.Value * Product("Deduct_a_percentage")
            yingcang_total.Text += (BUY_COUNT.Value * Product("Deduct_a_percentage"))
        ElseIf Product("Way_ID").ToString = "0" And Not (Product("Deduct_a_percentage").ToString() = "0") Then
            item.Cells(9).Value = (DEAR_PRICE.Text * BUY_COUNT.Value) * (Product("Deduct_a_percentage") / 100)
            yingcang_total.Text += (DEAR_PRICE.Text * BUY_COUNT.Value) * (Product("Deduct_a_percentage") / 100)
        ElseIf Product("Way_ID").ToString = "" And Product("Deduct_a_percentage").ToString = "" Then
            item.Cells(9).Value = "0"
            If yingcang_total.Text = "" Then yingcang_total.Text = "0"
        ElseIf Product("Way_ID").ToString = "" And Product("Deduct_a_percentage").ToString = "0" Then
            item.Cells(9).Value = "0"
            If yingcang_total.Text = "" Then yingcang_total.Text = "0"
        ElseIf Product("Way_ID").ToString = "1" And Product("Deduct_a_percentage").ToString = "0" Then
            item.Cells(9).Value = "0"
            If yingcang_total.Text = "" Then yingcang_total.Text = "0"
        ElseIf Product("Way_ID").ToString = "" And Not (Product("Deduct_a_percentage").ToString() = "") Then
            item.Cells(9).Value = "0"
            If yingcang_total.Text = "" Then yingcang_total.Text = "0"
        ElseIf Product("Way_ID").ToString = "0" And Product("Deduct_a_percentage").ToString = "0" Then
            item.Cells(9).Value = "0"
            If yingcang_total.Text = "" Then yingcang_total.Text = "0"
        End If
        If Product("Purchase_PRICE").ToString <> "" Then     '进价
            item.Cells(10).Value = Product("Purchase_PRICE")
        Else
            item.Cells(10).Value = "0"
        End If

        item.Cells(11).Value = Product("PRODUCT_INFO_ID")
        item.Tag = Product
        YINGSHOU_MONEY1.Text += BUY_COUNT.Value * Product("SALE_PRICE")

        ' With tiered discount on, the actual total is recomputed from the whole receivable total
        ' instead of being accumulated line by line.
        If sz.Rows.Count > 0 AndAlso sz.Rows(0)("Discount_commission").ToString() = "Y" Then
            ' zhekuoje is reset so that, when no tier matches the total, the factor is 1 and there
            ' is no discount.
            zhekuoje = 1
            ' The receivable text is converted to the Integer parameter, so decimals are rounded
            ' before the tier lookup.
            shopzhekou(YINGSHOU_MONEY1.Text)
            gudingzhekou.Text = zhekuoje
            ' Example: a receivable total of 300 in the tier 200–500 with discount 0.8 gives
            ' actual 240 and difference 60.
            SHISHOU_MONEY1.Text = YINGSHOU_MONEY1.Text * zhekuoje
            YOUHUI_MONEY1.Text = YINGSHOU_MONEY1.Text - SHISHOU_MONEY1.Text
            If Not SysInfo("BONUS_RATIO").ToString = "" AndAlso SysInfo("BONUS_RATIO") <> 0 Then
                GET_BONUS1.Text = CInt(SHISHOU_MONEY1.Text / SysInfo("BONUS_RATIO"))
            Else
                GET_BONUS1.Text = 0
            End If
            ' Setting zhekuoje back to 1 keeps this sale's discount from carrying into the next
            ' product's unit-price lookup.
            zhekuoje = 1
        Else
            ' Without tiered discount, the actual total accumulates quantity × typed price, as in
            ' AddProduct.
            SHISHOU_MONEY1.Text = SHISHOU_MONEY1.Text + BUY_COUNT.Value * DEAR_PRICE.Text
            YOUHUI_MONEY1.Text = YINGSHOU_MONEY1.Text - SHISHOU_MONEY1.Text
            If Not SysInfo("BONUS_RATIO").ToString = "" AndAlso SysInfo("BONUS_RATIO") <> 0 Then
                GET_BONUS1.Text = CInt(SHISHOU_MONEY1.Text / SysInfo("BONUS_RATIO"))
            Else
                GET_BONUS1.Text = 0
            End If

        End If
        ProductClear()
    End Sub
#Region "商场折扣"
    ''' <summary>
    ''' The result comes back only through the shared zhekuoje field. The amount goes into an
    ''' Integer parameter, so fractional amounts are rounded on the call.
    ''' </summary>
    Public Sub shopzhekou(ByVal jinge As Integer)           '折扣商场享受折扣
        Dim zhekou As New CallaFen.CallaFen(OleConn, "Trade_discounts") '是否开启商场折扣
        Dim dt As New DataTable
        dt = zhekou.Find("", "", "")
        If dt.Rows.Count > 0 Then
            Dim i As Integer
            For i = 0 To dt.Rows.Count - 1
                ' A tier matches when Initial_amount < amount ≤ End_money, so 200 falls in 100–200
                ' and not in 200–500. If several tiers match, the last one in table order wins.
                If dt.Rows(i)("Initial_amount") < jinge And jinge <= dt.Rows(i)("End_money") Then
                    zhekuoje = dt.Rows(i)("Discount")
                End If
            Next
        End If
    End Sub
#End Region


#Region "转节绍人"
    ''' <summary>
    ''' Looks up the member whose MEMBER_ID equals the current member's Referral_Member_ID.
    ''' </summary>
    Public Sub zhuanjieshaoxianshi()
        Dim db As New CallaFen.CallaFen(OleConn, "MEMBER")
        Dim dt As New DataTable
        dt = db.Find("", "MEMBER_ID=" & CurrMember("Referral_Member_ID"), "")
        If dt.Rows.Count > 0 Then             '转节绍人
            ' The target fields depend on the open tab's caption. On any other tab, or with no
            ' matching member, nothing changes.
            If TabControl1.SelectedTab.Text = "手工结算" Then
                MEMBER_NO1.Text = dt.Rows(0)("MEMBER_NO")
                MEMBER_NAME1.Text = dt.Rows(0)("MEMBER_NAME")
                MEMBER_ID2.Text = dt.Rows(0)("MEMBER_ID")
            ElseIf TabControl1.SelectedTab.Text = "订单结算" Then
                MEMBER_NO.Text = dt.Rows(0)("MEMBER_NO")
                MEMBER_NAME.Text = dt.Rows(0)("MEMBER_NAME")
                MEMBER_ID1.Text = dt.Rows(0)("MEMBER_ID")
            End If
        End If
        db = Nothing
        dt = Nothing
    End Sub
#End Region

End Class
