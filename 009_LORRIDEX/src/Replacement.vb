' A member exchange form where the user looks up a product by number or barcode, sets its discount
' and quantity, and adds it to a list view that keeps running totals of list price, paid amount,
' saving, a commission total and points. A product reaches the form through GetProduct or through
' the SelectProduct dialog; both paths end in LoadProductInfo and set CurrProdact, which
' goumaishoping requires before AddProduct appends a row. AddProduct and DeleteProduct change the
' totals incrementally, so they must agree on which sub-item column holds which value. ShowForm3
' must run before the form loads, because the load handler copies zhekou into the discount box. On
' confirm, the paid total and points are raised through kuochutuihuan and the form closes.
Imports CallaFen
Public Class Replacement
    ''' <summary>
    ''' SysInfo is filled in Replacement_Load, and AddProduct, DeleteProduct and the Enter-key
    ''' lookup read BONUS_RATIO and Automatic_Buy from it, so they depend on the load having run.
    ''' </summary>
    Dim SysInfo As DataRow
    Dim MyProductNO As String = ""
    ''' <summary>
    ''' CurrProdact holds the row that was looked up; Nothing means no product is selected, and
    ''' goumaishoping refuses to add anything in that case.
    ''' </summary>
    Dim CurrProdact As DataRow
    ''' <summary>
    ''' A blank code or a code with no match resets the price fields and clears CurrProdact, so a
    ''' product from an earlier lookup cannot be added by mistake.
    ''' </summary>
    Public Sub saoma1()
        If Trim(PRODUCT_NO.Text) = "" Then
            MsgBox("   没有找到商品，请确认商品编号是否正确！   ", MsgBoxStyle.Information, "会员换货")
            PRODUCT_NAME.Text = ""
            ORIGINAL_PRICE.Text = 0
            DEAR_PRICE.Text = 0
            BUY_COUNT.Value = 1
            CurrProdact = Nothing
        Else
            Dim Product As DataRow = GetProduct(PRODUCT_NO.Text)
            If Product Is Nothing Then
                MsgBox("   没有找到商品，请确认商品编号是否正确！  ", MsgBoxStyle.Information, "会员换货")
                PRODUCT_NAME.Text = ""
                ORIGINAL_PRICE.Text = 0
                DEAR_PRICE.Text = 0
                BUY_COUNT.Value = 1
                CurrProdact = Nothing
            Else
                LoadProductInfo(Product)
                CurrProdact = Product
            End If
        End If
    End Sub
    ''' <summary>
    ''' The code is matched against either PRODUCT_NO or Bar_Code, limited to rows whose
    ''' PRODUCT_Type is 商品; the first matching row is returned, or Nothing when there is no match.
    ''' </summary>
    Public Function GetProduct(ByVal ProudctNo As String) As DataRow
        Dim dt As DataTable
        Dim rw As DataRow
        Dim product7 As New CallaFen.CallaFen(MK.OleConn, "View_PRODUCT_INFO")
        ' Single quotes are stripped from the input before it goes into the filter, so "A'1" is
        ' searched as "A1" in both comparisons.
        dt = product7.Find("", "(PRODUCT_NO='" & ProudctNo.Replace("'", "") & "' or Bar_Code='" & ProudctNo.Replace("'", "") & "' ) and PRODUCT_Type='商品'", "")
        If dt.Rows.Count > 0 Then
            rw = dt.Rows.Item(0)
        Else
            rw = Nothing
        End If
        Return rw
    End Function


    ''' <summary>
    ''' zhekou is a multiplier rather than a percentage. For example, 0.9 turns a SALE_PRICE of 100
    ''' into a final price of 90 in LoadProductInfo.
    ''' </summary>
    Private zhekou As Double  '折扣数
    Public Event kuochutuihuan(ByVal tuih As Double, ByVal thjf As Double)
    ''' <summary>
    ''' Only huiyuanzhekou is kept here; the load handler later shows it in ZheKou1.
    ''' </summary>
    Public Sub ShowForm3(ByVal huiyuanzhekou As Double, ByVal tuihuanshop As Double, ByVal jifeikoujian As Double)
        zhekou = huiyuanzhekou
    End Sub
#Region "加入到购买列表"
    Public Sub LoadProductInfo(ByVal Prouduct As DataRow)
        PRODUCT_NAME.Text = Prouduct("PRODUCT_NAME").ToString()
        ORIGINAL_PRICE.Text = Prouduct("SALE_PRICE")
        ' If ShowForm3 was never called, zhekou is 0, so the final price comes out as 0.
        DEAR_PRICE.Text = CDbl(ORIGINAL_PRICE.Text) * zhekou
        MyProductNO = Prouduct("PRODUCT_NO").ToString()
    End Sub

    Private Sub ButtonX11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX11.Click
        goumaishoping()
    End Sub
    Sub goumaishoping()
        If (CurrProdact Is Nothing) Then
            MsgBox("   请选中商品后，再加入购买列表！ ", MsgBoxStyle.Information, "会员换货")
            PRODUCT_NO.Focus()
            Exit Sub
        End If
        If ZheKou1.Text.Trim = "" Then
            MsgBox("   商品的折扣不能为空！ ", MsgBoxStyle.Information, "会员换货")
            ZheKou1.Focus()
            Exit Sub
        End If
        If DEAR_PRICE.Text.Trim = "" Then
            MsgBox("   最终价不能为空！ ", MsgBoxStyle.Information, "会员换货")
            ZheKou1.Focus()
            Exit Sub
        End If

        Dim inList As Double = 0
        For Each row As System.Windows.Forms.ListViewItem In ListViewEx1.Items
            ' Quantities in column 5 of rows whose column 9 matches this PRODUCT_INFO_ID are
            ' summed, so repeated adds of one product are counted together against its stock.
            If row.SubItems.Item(9).Text = CurrProdact("PRODUCT_INFO_ID").ToString() Then inList += Val(row.SubItems.Item(5).Text)
        Next
        ' Example: STOCK_NUM 5, 3 already in the list, BUY_COUNT 3 gives 6 > 5, so the add is
        ' rejected and the input is cleared.
        If (CurrProdact("STOCK_NUM") < BUY_COUNT.Value + inList) Then
            MsgBox("   商品的库存不够！ ", MsgBoxStyle.Information, "会员换货")
            ProductClear()
            Exit Sub
        End If
        AddProduct(CurrProdact)
        PRODUCT_NO.Focus()
        ButtonX2.Enabled = True
        ButtonX3.Enabled = True
    End Sub
    Sub ProductClear()
        PRODUCT_NO.Text = ""
        PRODUCT_NAME.Text = ""
        BUY_COUNT.Value = 1
        ORIGINAL_PRICE.Text = 0
        DEAR_PRICE.Text = 0
        MyProductNO = ""
        CurrProdact = Nothing
    End Sub
    ''' <summary>
    ''' Columns are added in a fixed order: 0 number, 1 name, 2 group, 3 list price, 4 list price
    ''' times discount, 5 quantity, 6 quantity times final price, 7 commission, 8 purchase price, 9
    ''' PRODUCT_INFO_ID. goumaishoping and DeleteProduct read these indexes.
    ''' </summary>
    Sub AddProduct(ByVal Product As DataRow)
        Dim item As New System.Windows.Forms.ListViewItem
        item.Text = Product("PRODUCT_NO")
        item.SubItems.Add(Product("PRODUCT_NAME"))
        item.SubItems.Add(Product("GROUP_NAME"))
        item.SubItems.Add(Product("SALE_PRICE"))
        If (ZheKou1.Text = "") Then
            ZheKou1.Text = 0
        End If
        ' Column 4 uses the discount text, while column 6 uses DEAR_PRICE, which can be edited
        ' separately when discounts are modifiable.
        item.SubItems.Add(Product("SALE_PRICE") * ZheKou1.Text)
        item.SubItems.Add(BUY_COUNT.Value)
        If (DEAR_PRICE.Text = "") Then
            DEAR_PRICE.Text = 0
        End If
        item.SubItems.Add(BUY_COUNT.Value * DEAR_PRICE.Text)
        ' Way_ID 1 charges a fixed amount per unit, for example Deduct 5 and quantity 2 give 10.
        ' Way_ID 0 takes a percentage of the line total, for example Deduct 10, price 90 and
        ' quantity 2 give 18. The remaining listed combinations add 0.
        If Product("Way_ID").ToString = "1" And Product("Deduct_a_percentage").ToString <> "0" Then
            item.SubItems.Add(BUY_COUNT.Value * Product("Deduct_a_percentage"))
            ' The string in yingcang_total is converted implicitly, so the + here is numeric
            ' addition rather than concatenation.
            yingcang_total.Text = yingcang_total.Text + (BUY_COUNT.Value * Product("Deduct_a_percentage"))
        ElseIf Product("Way_ID").ToString = "0" And Product("Deduct_a_percentage").ToString <> "0" Then
            item.SubItems.Add((DEAR_PRICE.Text * BUY_COUNT.Value) * (Product("Deduct_a_percentage") / 100))
            yingcang_total.Text = yingcang_total.Text + ((DEAR_PRICE.Text * BUY_COUNT.Value) * (Product("Deduct_a_percentage") / 100))
        ElseIf Product("Way_ID").ToString = "" And Product("Deduct_a_percentage").ToString = "" Then
            item.SubItems.Add("0")
            yingcang_total.Text = Val(yingcang_total.Text)
        ElseIf Product("Way_ID").ToString = "" And Product("Deduct_a_percentage").ToString = "0" Then
            item.SubItems.Add("0")
            yingcang_total.Text = Val(yingcang_total.Text)
        ElseIf Product("Way_ID").ToString = "1" And Product("Deduct_a_percentage").ToString = "0" Then
            item.SubItems.Add("0")
            yingcang_total.Text = Val(yingcang_total.Text)
        ElseIf Product("Way_ID").ToString = "" And Product("Deduct_a_percentage").ToString <> "" Then
            item.SubItems.Add("0")
            yingcang_total.Text = Val(yingcang_total.Text)
        ElseIf Product("Way_ID").ToString = "0" And Product("Deduct_a_percentage").ToString = "0" Then
            item.SubItems.Add("0")
            yingcang_total.Text = Val(yingcang_total.Text)
        End If

        ' An empty purchase price is stored as "0", so column 8 always holds a number.
        If Product("Purchase_PRICE").ToString <> "" Then
            item.SubItems.Add(Product("Purchase_PRICE"))
        Else
            item.SubItems.Add("0")
        End If

        item.SubItems.Add(Product("PRODUCT_INFO_ID"))

        item.Tag = Product
        ListViewEx1.Items.Add(item)

        ' Example: quantity 2, SALE_PRICE 100, final price 90 adds 200 to yingfu1 and 180 to
        ' shifu1, which makes youhui1 20. With BONUS_RATIO 10 the points become 18. CInt rounds
        ' halves to even.
        yingfu1.Text = Val(yingfu1.Text) + (BUY_COUNT.Value * Product("SALE_PRICE"))
        shifu1.Text = Val(shifu1.Text) + (BUY_COUNT.Value * DEAR_PRICE.Text)
        youhui1.Text = Val(yingfu1.Text) - Val(shifu1.Text)
        If SysInfo("BONUS_RATIO") <> 0 Then
            TextBoxX3.Text = CInt(shifu1.Text / SysInfo("BONUS_RATIO"))
        Else
            TextBoxX3.Text = 0
        End If
        ' Clearing after the add resets CurrProdact, so the next add needs a new lookup.
        ProductClear()
    End Sub
#End Region

    ''' <summary>
    ''' Declared WithEvents so the dialog's SelectProduct event reaches myForm_SelectProduct.
    ''' </summary>
    Dim WithEvents myForm As New SelectProduct
    Dim zhufuquere As Boolean = False
    Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX10.Click
        myForm.ShowDialog()
    End Sub

    Private Sub ButtonX9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX9.Click
        saoma1()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click

        If ListViewEx1.SelectedItems.Count > 0 Then
            Dim itemName As String
            ' The name is read before DeleteProduct removes the row, so the message can still show
            ' it.
            itemName = ListViewEx1.SelectedItems.Item(0).SubItems.Item(1).Text
            DeleteProduct()


            MsgBox("   商品[" & itemName & "],删除成功！  ", MsgBoxStyle.Information, "会员换货")
        Else
            MsgBox("   请选中商品后，再移除商品！ ", MsgBoxStyle.Information, "会员换货")
        End If
        If ListViewEx1.Items.Count < 1 Then
            ButtonX2.Enabled = False
            ButtonX3.Enabled = False
        End If
        PRODUCT_NO.Focus()
    End Sub
    ''' <summary>
    ''' The effect of the first selected row is reversed: quantity times list price (columns 5 and
    ''' 3), the line total (column 6) and the commission (column 7). The saving and the points are
    ''' then recomputed from the new paid total. The caller must make sure a row is selected.
    ''' </summary>
    Sub DeleteProduct()
        Dim item As System.Windows.Forms.ListViewItem
        item = New System.Windows.Forms.ListViewItem
        item = ListViewEx1.SelectedItems.Item(0)
        yingfu1.Text = yingfu1.Text - (item.SubItems.Item(5).Text * item.SubItems.Item(3).Text)
        shifu1.Text = shifu1.Text - (item.SubItems.Item(6).Text)
        yingcang_total.Text = Val(yingcang_total.Text) - Val(item.SubItems.Item(7).Text)
        youhui1.Text = Val(yingfu1.Text) - Val(shifu1.Text)
        If SysInfo("BONUS_RATIO") = 0 Then
            TextBoxX3.Text = 0
        Else
            TextBoxX3.Text = CInt(shifu1.Text / SysInfo("BONUS_RATIO"))
        End If
        ListViewEx1.Items.Remove(item)
    End Sub

    Private Sub Replacement_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '加载本窗体的数据   
        If MK.OleConn.State = ConnectionState.Open Then MK.OleConn.Close()
        SysInfo = MK.loadSysInfo()
        ' Only "Y" unlocks editing; any other value, including an empty one, leaves the field
        ' read-only.
        If SysInfo("CAN_MODIFI_BONUS").ToString = "Y" Then
            TextBoxX3.ReadOnly = False
        Else
            TextBoxX3.ReadOnly = True
        End If
        If SysInfo("CAN_MODIFI_DISCOUNT").ToString = "Y" Then

            ZheKou1.ReadOnly = False
            DEAR_PRICE.ReadOnly = False
        Else
            ZheKou1.ReadOnly = True
            DEAR_PRICE.ReadOnly = True
        End If


        ' The totals are set to 0.00 only when the list is empty.
        If ListViewEx1.Items.Count() <= 0 Then
            yingfu1.Text = "0.00"
            shifu1.Text = "0.00"
            youhui1.Text = "0.00"
            TextBoxX3.Text = "0.00"
            yingcang_total.Text = "0.00"
        End If

        PRODUCT_NO.Focus()
        ' Setting the text fires ZheKou1_TextChanged, which stores the value in Tag and recomputes
        ' DEAR_PRICE.
        ZheKou1.Text = zhekou
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        ' This raises the paid total and points without checking the list, unlike ButtonX2.
        RaiseEvent kuochutuihuan(shifu1.Text, TextBoxX3.Text)
        Me.Close()
    End Sub

    Private Sub myForm_SelectProduct(ByVal Product As DataRow) Handles myForm.SelectProduct
        LoadProductInfo(Product)
        PRODUCT_NO.Text = Product("PRODUCT_NO")
        CurrProdact = Product
    End Sub


    Private Sub ZheKou1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZheKou1.KeyPress
        Dim keyCh As Char = e.KeyChar
        ' Only digits, control keys and the '.' character (code 46) are accepted.
        If Not (Char.IsDigit(keyCh) Or Char.IsControl(keyCh) Or Asc(e.KeyChar) = 46) Then
            e.Handled = True
        End If


    End Sub

    Private Sub ZheKou1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZheKou1.TextChanged
        ' Text that is not numeric, or a value above 1, is reverted to the last accepted value
        ' kept in Tag. Example: 0.85 with a list price of 100 is accepted and sets DEAR_PRICE to
        ' 85.
        If Not IsNumeric(sender.Text) Then
            sender.Text = sender.Tag
        End If
        If sender.Text.Trim <> "" Then
            If CDbl(sender.Text) > 1 Then
                sender.Text = sender.Tag
            Else
                sender.Tag = CDbl(sender.Text)
                DEAR_PRICE.Text = Math.Round(Val(ZheKou1.Text) * Val(ORIGINAL_PRICE.Text), 2)

            End If
        End If
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If ListViewEx1.Items.Count > 0 Then
            RaiseEvent kuochutuihuan(shifu1.Text, TextBoxX3.Text)
            Me.Close()
        Else
            MsgBox("   没有选择换货商品,请重新选择！   ", MsgBoxStyle.Information, "换货选择")
        End If
    End Sub

    ''' <summary>
    ''' The match count decides the path. Fewer than two matches resolve directly through
    ''' GetProduct; two or more open the SelectProduct dialog with the typed code filled in.
    ''' </summary>
    Private Sub PRODUCT_NO_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRODUCT_NO.KeyDown
        Dim dt As DataTable
        Dim product7 As New CallaFen.CallaFen(MK.OleConn, "View_PRODUCT_INFO")
        dt = product7.Find("", "(PRODUCT_NO='" & PRODUCT_NO.Text.Replace("'", "") & "' or Bar_Code='" & PRODUCT_NO.Text.Replace("'", "") & "' ) and PRODUCT_Type='商品'", "")

        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If Trim(PRODUCT_NO.Text) = "" Then
                MsgBox("   没有找到商品，请确认商品编号是否正确！   ", MsgBoxStyle.Information, "会员退货")
                PRODUCT_NAME.Text = ""
                ORIGINAL_PRICE.Text = 0
                DEAR_PRICE.Text = 0
                BUY_COUNT.Value = 1
                CurrProdact = Nothing
                Exit Sub
            End If

            If dt.Rows.Count < 2 Then
                Dim Product As DataRow = GetProduct(PRODUCT_NO.Text)
                If Product Is Nothing Then
                    MsgBox("   没有找到商品，请确认商品编号是否正确！  ", MsgBoxStyle.Information, "会员退货")
                    PRODUCT_NAME.Text = ""
                    ORIGINAL_PRICE.Text = 0
                    DEAR_PRICE.Text = 0
                    BUY_COUNT.Value = 1
                    PRODUCT_NO.Text = ""
                    CurrProdact = Nothing
                    Exit Sub
                Else
                    LoadProductInfo(Product)
                    CurrProdact = Product
                    ' With Automatic_Buy set to "Y", the product is added at once using the
                    ' current quantity and discount.
                    If SysInfo("Automatic_Buy").ToString = "Y" Then
                        goumaishoping()
                    End If
                End If
            Else
                myForm.PRODUCT_NO.Text = PRODUCT_NO.Text
                myForm.ShowDialog()
            End If
        End If

    End Sub
End Class
