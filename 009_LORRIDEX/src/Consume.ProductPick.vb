' Lets the user pick a product and add it to a purchase list, validating the entry and updating
' order totals. ButtonX10 opens myForm modally, and its SelectProduct event stores the chosen row
' in CurrProdact. goumaishoping reads CurrProdact, so a product must be selected before ButtonX11
' can add anything. AddProduct turns a product row into one list line and adds its amounts to the
' shared totals boxes. Arithmetic on text-box text relies on VB's implicit string-to-number
' conversion.
Imports DevComponents.AdvTree
Imports System.Windows.Forms
Imports System.IO.Ports '导入端口通讯类


Partial Public Class Consume
    Inherits System.Windows.Forms.UserControl

    Public Sub LoadReturnChoice(ByVal Prouduct As DataRow)
        TextBoxX19.Text = Prouduct("PRODUCT_NAME").ToString
        TextBoxX18.Text = Prouduct("SALE_PRICE")
        ' Both operands are text, so VB converts them to numbers before multiplying; a non-numeric
        ' quantity in TextBoxX17 throws.
        TextBoxX16.Text = TextBoxX18.Text * TextBoxX17.Text
        MyProductNO1 = Prouduct("PRODUCT_NO").ToString
    End Sub


    Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX10.Click
        myForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Storing the row in CurrProdact is what lets goumaishoping pass its first check and read
    ''' STOCK_NUM.
    ''' </summary>
    Private Sub myForm_SelectProduct(ByVal Product As System.Data.DataRow) Handles myForm.SelectProduct
        LoadProductInfo(Product)
        PRODUCT_NO.Text = Product("PRODUCT_NO")
        CurrProdact = Product
    End Sub

    Private Sub ButtonX11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX11.Click
        goumaishoping()
    End Sub
    ''' <summary>
    ''' Checks run in order: selection, then discount, then final price, then stock. The first
    ''' failure shows a message and stops before anything is added.
    ''' </summary>
    Sub goumaishoping()
        If CurrProdact Is Nothing Then

            MsgBox("   请选中商品后，再加入购买列表！ ", MsgBoxStyle.Information, "会员消费")
            Me.PRODUCT_NO.Focus()
            Exit Sub
        End If

        If Me.ZheKou1.Text.Trim = "" Then

            MsgBox("   商品的折扣不能为空！ ", MsgBoxStyle.Information, "会员消费")
            Me.ZheKou1.Focus()
            Exit Sub
        End If

        If Me.DEAR_PRICE.Text.Trim = "" Then

            MsgBox("   最终价不能为空！ ", MsgBoxStyle.Information, "会员消费")

            Me.ZheKou1.Focus()
            Exit Sub
        End If


        '判断数量
        If CurrProdact("STOCK_NUM") < BUY_COUNT.Value Then

            MsgBox("   商品的库存不够！ ", MsgBoxStyle.Information, "会员消费")
            ProductClear()
            Exit Sub
        End If

        AddProductDX(CurrProdact)
        Me.PRODUCT_NO.Focus()
        ' With no member id entered, the member name and number boxes are blanked as well.
        If Me.MEMBER_ID1.Text.Trim = "" Then
            MEMBER_NAME.Text = ""
            MEMBER_NO.Text = ""
            MEMBER_ID1.Text = ""
        End If


        ButtonX12.Enabled = True

        ButtonX8.Enabled = True

        ' ButtonX17 is enabled when Redeem_open is "Y" or empty, and disabled for any other value.
        If SysInfo("Redeem_open").ToString = "Y" Or SysInfo("Redeem_open").ToString = "" Then
            ButtonX17.Enabled = True
        Else
            ButtonX17.Enabled = False
        End If


    End Sub
    Sub AddProduct(ByVal Product As DataRow)

        ' The columns are, in order: product number, name, group, sale price, discounted price,
        ' quantity, line total, commission, purchase price and info id.
        Dim xListViewItem As New ListViewItem

        xListViewItem.Text = Product("PRODUCT_NO")

        xListViewItem.SubItems.Add(Product("PRODUCT_NAME"))
        xListViewItem.SubItems.Add(Product("GROUP_NAME"))

        xListViewItem.SubItems.Add(Product("SALE_PRICE"))
        ' Empty discount or final-price boxes become 0 so the multiplications below have a number
        ' to convert.
        If ZheKou1.Text = "" Then
            ZheKou1.Text = 0
        End If
        xListViewItem.SubItems.Add(Product("SALE_PRICE") * ZheKou1.Text)
        xListViewItem.SubItems.Add(BUY_COUNT.Value)
        If DEAR_PRICE.Text = "" Then
            DEAR_PRICE.Text = 0
        End If
        xListViewItem.SubItems.Add(BUY_COUNT.Value * DEAR_PRICE.Text)

        ' Way_ID "1" means a fixed commission per unit. Way_ID "0" means a percentage of the final
        ' price, e.g. 80 × 2 units × 5/100 = 8. Every other listed combination adds a "0" column
        ' and keeps yingcang_total, setting it to "0" only when it is empty.
        If Product("Way_ID").ToString = "1" And Product("Deduct_a_percentage").ToString <> "0" Then
            xListViewItem.SubItems.Add(BUY_COUNT.Value * Product("Deduct_a_percentage"))

            ' One operand is numeric, so + adds as numbers, and yingcang_total must already hold
            ' numeric text.
            yingcang_total.Text = yingcang_total.Text + BUY_COUNT.Value * Product("Deduct_a_percentage")
        ElseIf Product("Way_ID").ToString = "0" And Product("Deduct_a_percentage").ToString <> "0" Then
            xListViewItem.SubItems.Add(DEAR_PRICE.Text * BUY_COUNT.Value * (Product("Deduct_a_percentage") / 100))

            yingcang_total.Text = yingcang_total.Text + (DEAR_PRICE.Text * BUY_COUNT.Value * (Product("Deduct_a_percentage") / 100))

        ElseIf Product("Way_ID").ToString = "" And Product("Deduct_a_percentage").ToString = "" Then
            xListViewItem.SubItems.Add("0")
            If yingcang_total.Text = "" Then yingcang_total.Text = "0"
        ElseIf Product("Way_ID").ToString = "" And Product("Deduct_a_percentage").ToString = "0" Then
            xListViewItem.SubItems.Add("0")
            If yingcang_total.Text = "" Then yingcang_total.Text = "0"
        ElseIf Product("Way_ID").ToString = "1" And Product("Deduct_a_percentage").ToString = "0" Then
            xListViewItem.SubItems.Add("0")
            If yingcang_total.Text = "" Then yingcang_total.Text = "0"
        ElseIf Product("Way_ID").ToString = "" And Product("Deduct_a_percentage").ToString <> "" Then
            xListViewItem.SubItems.Add("0")
            If yingcang_total.Text = "" Then yingcang_total.Text = "0"
        ElseIf Product("Way_ID").ToString = "0" And Product("Deduct_a_percentage").ToString = "0" Then
            xListViewItem.SubItems.Add("0")
            If yingcang_total.Text = "" Then yingcang_total.Text = "0"
        End If

        ' If Purchase_PRICE converts to an empty string, the column gets "0" instead.
        If Product("Purchase_PRICE").ToString <> "" Then
            xListViewItem.SubItems.Add(Product("Purchase_PRICE"))
        Else
            xListViewItem.SubItems.Add("0")
        End If


        xListViewItem.SubItems.Add(Product("PRODUCT_INFO_ID"))

        ' The line keeps the whole product row, so later code can read any of its fields.
        xListViewItem.Tag = Product

        ' Example: sale price 100, count 2 and final price 80 add 200 to YINGSHOU_MONEY1 and 160
        ' to SHISHOU_MONEY1, which makes YOUHUI_MONEY1 40.
        YINGSHOU_MONEY1.Text = YINGSHOU_MONEY1.Text + BUY_COUNT.Value * Product("SALE_PRICE")
        SHISHOU_MONEY1.Text = SHISHOU_MONEY1.Text + (BUY_COUNT.Value * DEAR_PRICE.Text)
        YOUHUI_MONEY1.Text = YINGSHOU_MONEY1.Text - SHISHOU_MONEY1.Text


        ' With BONUS_RATIO 10 and SHISHOU_MONEY1 165, 16.5 goes through CInt, which rounds half to
        ' even and gives 16. An empty or zero ratio gives 0.
        If SysInfo("BONUS_RATIO").ToString <> "" AndAlso SysInfo("BONUS_RATIO") <> 0 Then
            GET_BONUS1.Text = CInt(SHISHOU_MONEY1.Text / SysInfo("BONUS_RATIO"))
        Else

            GET_BONUS1.Text = 0
        End If
        ProductClear()
    End Sub

End Class
