' Builds the list of products a member is returning in ListViewEx3 and keeps running money totals
' in text boxes. Pressing Enter in TextBoxX20 looks the code up with GetProduct, checks it against
' the member's latest purchase of that product, and then adds a row through tuihuoshop and
' AddProduct1. Deletetuihuan reverses one row's amounts. Replacementshop raises kuochutuihuan with
' two amounts, kept in tuih1 and thjf1, which TextBoxX15 and TextBoxX11 subtract from shifu1 and
' TextBoxX3. The totals exist only as control text and are changed step by step, so each
' subtraction has to match the addition made for that row.
Imports LORRIDEX.Zhifutuihuo
Imports System.Data.SqlClient
Imports System.Web
Imports System.Web.Services.Protocols
Imports System.Security.Cryptography
Imports System.Windows.Forms


Partial Public Class Consume
    Inherits UserControl

    ''' <summary>
    ''' Checks CurrProdact1, TextBoxX17 and TextBoxX16 in that order. The first failed check shows a
    ''' message, focuses the field and adds nothing. After a row is added it enables the three
    ''' buttons that Delete_Enter_Click disables again once the list is empty.
    ''' </summary>
    Public Sub tuihuoshop()
        If CurrProdact1 Is Nothing Then
            MsgBox("   请选中商品后，再加入购买列表！ ", MsgBoxStyle.Information, "会员退货")
            TextBoxX20.Focus()
            Exit Sub
        End If
        If TextBoxX17.Text.Trim = "" Then
            MsgBox("   商品的折扣不能为空！ ", MsgBoxStyle.Information, "会员退货")
            TextBoxX17.Focus()
            Exit Sub
        End If
        If TextBoxX16.Text.Trim = "" Then
            MsgBox("   最终价不能为空！ ", MsgBoxStyle.Information, "会员退货")
            TextBoxX16.Focus()
            Exit Sub
        End If

        AddProduct1(CurrProdact1)
        TextBoxX20.Focus()
        Returned_Enter.Enabled = True
        Delete_Enter.Enabled = True
        Choose_returned.Enabled = True
        ' The piece count shown here comes from Replacementshop's list, not from ListViewEx3.
        If Replacementshop.ListViewEx1.Items.Count > 0 Then
            jisu_huanhuo.Text = Replacementshop.ListViewEx1.Items.Count & " 件"
        Else
            jisu_huanhuo.Text = "0 件"
        End If
    End Sub
    ''' <summary>
    ''' Each row's columns are, in order: product no, name, group, sale price, final price,
    ''' quantity, line total, commission, purchase price, product info id. Deletetuihuan reads
    ''' columns 3, 5, 6 and 7 by index, so the order must not change.
    ''' </summary>
    Sub AddProduct1(ByVal Product1 As DataRow)
        Dim itmProduct1 As ListViewItem
        itmProduct1 = New ListViewItem()
        itmProduct1.Text = Product1("PRODUCT_NO")
        itmProduct1.SubItems.Add(Product1("PRODUCT_NAME"))
        itmProduct1.SubItems.Add(Product1("GROUP_NAME"))
        itmProduct1.SubItems.Add(Product1("SALE_PRICE"))
        ' TextBoxX16 text multiplied by IntegerInput1 relies on VB converting the string to a
        ' number, e.g. "12.5" × 3 = 37.5. Text that is not numeric raises an InvalidCastException.
        itmProduct1.SubItems.Add(TextBoxX16.Text)
        itmProduct1.SubItems.Add(IntegerInput1.Value)
        itmProduct1.SubItems.Add(TextBoxX16.Text * IntegerInput1.Value)
        ' Way_ID "1" pays a fixed commission per unit, e.g. 3 units at 5 give 15. Way_ID "0" pays
        ' a percentage of TextBoxX16 times IntegerInput1, e.g. 200 × 2 × 5 / 100 = 20. The other
        ' listed combinations add "0" so the column still exists.
        If Product1("Way_ID").ToString = "1" And (Product1("Deduct_a_percentage").ToString <> "0") Then
            itmProduct1.SubItems.Add(IntegerInput1.Value * Product1("Deduct_a_percentage"))
            ' Adding a number to tichen_total.Text converts the text to Double first. The
            ' zero-commission branches below rewrite the box through Val, which turns blank text
            ' into 0.
            tichen_total.Text = tichen_total.Text + (IntegerInput1.Value * Product1("Deduct_a_percentage"))
        ElseIf (Product1("Way_ID").ToString = "0" And (Product1("Deduct_a_percentage").ToString <> "0")) Then
            itmProduct1.SubItems.Add((TextBoxX16.Text * IntegerInput1.Value) * (Product1("Deduct_a_percentage") / 100))
            tichen_total.Text = tichen_total.Text + ((TextBoxX16.Text * IntegerInput1.Value) * (Product1("Deduct_a_percentage") / 100))
        ElseIf (Product1("Way_ID").ToString = "" And (Product1("Deduct_a_percentage").ToString = "")) Then
            itmProduct1.SubItems.Add("0")
            tichen_total.Text = Val(tichen_total.Text)
        ElseIf (Product1("Way_ID").ToString = "" And (Product1("Deduct_a_percentage").ToString = "0")) Then
            itmProduct1.SubItems.Add("0")
            tichen_total.Text = Val(tichen_total.Text)
        ElseIf (Product1("Way_ID").ToString = "1" And (Product1("Deduct_a_percentage").ToString = "0")) Then
            itmProduct1.SubItems.Add("0")
            tichen_total.Text = Val(tichen_total.Text)
        ElseIf (Product1("Way_ID").ToString = "" And (Product1("Deduct_a_percentage").ToString <> "")) Then
            itmProduct1.SubItems.Add("0")
            tichen_total.Text = Val(tichen_total.Text)
        ElseIf (Product1("Way_ID").ToString = "0" And (Product1("Deduct_a_percentage").ToString = "0")) Then
            itmProduct1.SubItems.Add("0")
            tichen_total.Text = Val(tichen_total.Text)
        End If


        ' A blank purchase price is stored as "0", so this column always holds a number.
        If Product1("Purchase_PRICE").ToString <> "" Then

            itmProduct1.SubItems.Add(Product1("Purchase_PRICE"))
        Else
            itmProduct1.SubItems.Add("0")
        End If

        itmProduct1.SubItems.Add(Product1("PRODUCT_INFO_ID"))
        ' Tag keeps the source DataRow with the list row.
        itmProduct1.Tag = Product1
        ListViewEx3.Items.Add(itmProduct1)
        ' yingfu1 grows by sale price × quantity and shifu1 by final price × quantity, and youhui1
        ' is their difference. With a sale price of 100, a final price of 80 and 2 units, they
        ' grow by 200, 160 and 40.
        yingfu1.Text = yingfu1.Text + Product1("SALE_PRICE") * IntegerInput1.Value
        shifu1.Text = shifu1.Text + (TextBoxX16.Text * IntegerInput1.Value)
        youhui1.Text = yingfu1.Text - shifu1.Text


        ' TextBoxX3 is recomputed from the whole shifu1 total. CInt rounds half to even, so 250 /
        ' 100 gives 2. AndAlso skips the numeric comparison when the ratio is blank, and a blank
        ' or zero ratio gives 0 instead of dividing by zero.
        If (SysInfo("BONUS_RATIO").ToString <> "" AndAlso SysInfo("BONUS_RATIO") <> 0) Then
            TextBoxX3.Text = CInt(shifu1.Text / SysInfo("BONUS_RATIO"))
        Else
            TextBoxX3.Text = 0
        End If
        tuihuanClear()
    End Sub

    Private Sub Delete_Enter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Delete_Enter.Click
        Dim productName As String
        ' The name is read before Deletetuihuan removes the row so the message can still show it.
        ' TextBoxX15 and TextBoxX11 are then rebuilt from the totals and the tuih1 and thjf1
        ' amounts from the last kuochutuihuan event.
        If ListViewEx3.SelectedItems.Count > 0 Then
            productName = Me.ListViewEx3.SelectedItems(0).SubItems(1).Text
            Deletetuihuan()
            TextBoxX15.Text = 0
            TextBoxX11.Text = 0
            TextBoxX15.Text = shifu1.Text - tuih1
            TextBoxX11.Text = TextBoxX3.Text - thjf1
            MsgBox("   商品[" & productName & "],删除成功！  ", MsgBoxStyle.Information, "会员退货")
            If ListViewEx3.Items.Count > 0 Then
                If Replacementshop.ListViewEx1.Items.Count > 0 Then
                    jisu_huanhuo.Text = Replacementshop.ListViewEx1.Items.Count & " 件"
                Else
                    jisu_huanhuo.Text = "0 件"
                End If
            Else
                jisu_huanhuo.Text = "0 件"
            End If
        Else
            MsgBox("   请选中商品后，再移除商品！ ", MsgBoxStyle.Information, "会员退货")
        End If
        ' Runs whether or not anything was removed. An empty list disables the buttons and resets
        ' both difference boxes to "0.00".
        If Me.ListViewEx3.Items.Count < 1 Then
            Me.Returned_Enter.Enabled = False
            Me.Delete_Enter.Enabled = False
            Me.Choose_returned.Enabled = False
            TextBoxX15.Text = "0.00"
            TextBoxX11.Text = "0.00"
        End If
        TextBoxX20.Focus()
    End Sub
    ''' <summary>
    ''' Requires a selected row, because SelectedItems(0) throws otherwise, and Delete_Enter_Click
    ''' checks this. It reverses AddProduct1 by column index: yingfu1 loses quantity (5) × sale
    ''' price (3), shifu1 loses the line total (6), and tichen_total loses the commission (7).
    ''' </summary>
    Sub Deletetuihuan()
        Dim itmProduct1 As New ListViewItem
        itmProduct1 = Me.ListViewEx3.SelectedItems(0)
        yingfu1.Text = yingfu1.Text - CDbl(itmProduct1.SubItems(5).Text) * CDbl(itmProduct1.SubItems(3).Text)
        shifu1.Text = shifu1.Text - CDbl(itmProduct1.SubItems(6).Text)
        tichen_total.Text = Val(tichen_total.Text) - Val(itmProduct1.SubItems(7).Text)
        youhui1.Text = yingfu1.Text - shifu1.Text
        If (SysInfo("BONUS_RATIO").ToString = "" OrElse SysInfo("BONUS_RATIO") = 0) Then
            TextBoxX3.Text = 0
        Else
            TextBoxX3.Text = CInt(shifu1.Text / SysInfo("BONUS_RATIO"))
        End If

        ' The row is removed only after its values have been read.
        Me.ListViewEx3.Items.Remove(itmProduct1)
    End Sub
    Private Sub ButtonX23_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX23.Click
        saomatuihuo()
    End Sub

    Private Sub TextBoxX20_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBoxX20.KeyDown
        Dim myTable As DataTable
        Dim str As String
        Dim row As DataRow

        ' Reacts only to Enter and only while zhufuquere is True. A blank code resets the name,
        ' price and quantity fields and stops.
        If e.KeyCode = Keys.Enter Then
            If zhufuquere = True Then
                If Trim(TextBoxX20.Text) = "" Then
                    MsgBox("   没有找到商品，请确认商品编号是否正确！   ", MsgBoxStyle.Information, "会员退货")
                    TextBoxX19.Text = ""
                    TextBoxX18.Text = 0
                    TextBoxX16.Text = 0
                    IntegerInput1.Value = 1
                    Exit Sub
                End If
                row = GetProduct(TextBoxX20.Text)

                If row Is Nothing Then
                    MsgBox("   没有找到商品，请确认商品编号是否正确！  ", MsgBoxStyle.Information, "会员退货")
                    TextBoxX19.Text = ""
                    TextBoxX18.Text = 0
                    TextBoxX16.Text = 0
                    IntegerInput1.Value = 1
                Else
                    ' TextBoxX20 is replaced with MyProductNO1 before the query is built, so the
                    ' history lookup uses that value rather than the typed text.
                    LoadReturnChoice(row)
                    CurrProdact1 = row
                    TextBoxX20.Text = MyProductNO1
                End If
                myTable = New DataTable
                str = ""
                ' Selects this member's detail rows for the product at its most recent
                ' DEAL_DATETIME with a non-negative ORIGINAL_PRICE. Single quotes in the code are
                ' doubled so they stay inside the SQL literal.
                str = "select * from View_Deal_Detail where PRODUCT_INFO_ID='" _
                    + TextBoxX20.Text.Trim.Replace("'", "''") & "'and DEAL_DETAIL.MEMBER_NO =" & _
                    CurrMember("MEMBER_ID") & "and ORIGINAL_PRICE>= 0 and DEAL_DATETIME=(select max(DEAL_DATETIME) from View_Deal_Detail where PRODUCT_INFO_ID='" _
                    + TextBoxX20.Text.Trim.Replace("'", "''") & "'and DEAL_DETAIL.MEMBER_NO =" & _
                    CurrMember("MEMBER_ID") & "and ORIGINAL_PRICE>= 0) "
                myTable = mydd.Find(str)
                ' With a matching purchase the item is added directly. With none, the user must
                ' answer Yes to add it anyway, and No leaves the list unchanged.
                If myTable.Rows.Count > 0 Then
                    tuihuoshop()
                Else
                    If MsgBox("   本会员没有该商品消费记录！是否继续？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "未消费提示") = MsgBoxResult.No Then Exit Sub
                    tuihuoshop()

                End If
                myTable = Nothing
            End If
        End If
    End Sub

    Private Sub Returned_Enter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Returned_Enter.Click
        ' A negative TextBoxX15 switches tuihuanzhifu to payment wording with card deduction
        ' checked. Zero or more switches it to refund wording with the card option unchecked.
        If Val(TextBoxX15.Text.Trim) < 0 Then
            tuihuanzhifu.Label13.Text = "使用会员卡内金额："
            tuihuanzhifu.Label1.Text = "应收金额："
            tuihuanzhifu.Label2.Text = "实收金额："
            tuihuanzhifu.Label4.Text = "找零金额："
            tuihuanzhifu.CheckBoxX1.Checked = True
            tuihuanzhifu.CheckBoxX1.Text = "是否扣除卡内金额"
        Else
            tuihuanzhifu.Label13.Text = "应退金额充入卡内："
            tuihuanzhifu.Label1.Text = "应退金额："
            tuihuanzhifu.Label2.Text = "实退金额："
            tuihuanzhifu.Label4.Text = "找回金额："
            tuihuanzhifu.CheckBoxX1.Checked = False
            tuihuanzhifu.CheckBoxX1.Text = "是否把退回充入会员卡内"
        End If
        ' Without replacement items, tuihuozhifu gets the card balance and shifu1. Otherwise
        ' tuihuanzhifu also gets Replacementshop's total and the difference. Each dialog's cash
        ' input is reset to 0 before it is shown modally.
        If Replacementshop.ListViewEx1.Items.Count <= 0 Then
            tuihuozhifu.tuihuoform(CurrMember("BALANCE"), shifu1.Text)
            tuihuozhifu.SHITUIXIANJIN_CASH.Value = 0
            tuihuozhifu.ShowDialog()

        Else
            tuihuanzhifu.tuihuanform(shifu1.Text, Replacementshop.shifu1.Text, TextBoxX15.Text, CurrMember("BALANCE"))
            tuihuanzhifu.SHISHOU_CASH_1.Value = 0
            tuihuanzhifu.SHISHOU_CASH_1.Focus()
            tuihuanzhifu.ShowDialog()
        End If
    End Sub

    Private Sub ButtonX16_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX16.Click

        ' The branches do the same thing, except that a blank code first asks for confirmation
        ' because the query then covers all of the member's records. tb20 and thbh are set before
        ' RecordsCheck reads them.
        If TextBoxX20.Text.Trim = "" Then
            If MsgBox("   没有输入商品编号或条码，查询结果为该会员所有消费记录！是否继续？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "记录查询提示") = MsgBoxResult.No Then Exit Sub
            tb20 = ""
            thbh = ""
            tb20 = TextBoxX20.Text.Trim
            thbh = MyProductNO1
            RecordsCheck.ShowForm(CurrMember)
            RecordsCheck.showform1(tb20, thbh)
            RecordsCheck.ShowDialog()
        Else
            tb20 = ""
            thbh = ""
            tb20 = TextBoxX20.Text.Trim
            thbh = MyProductNO1
            RecordsCheck.ShowForm(CurrMember)
            RecordsCheck.showform1(tb20, thbh)
            RecordsCheck.ShowDialog()
        End If

    End Sub

    Private Sub Choose_returned_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Choose_returned.Click
        ' Passes the discount, the returned total and TextBoxX3. The focus call runs only after
        ' the modal dialog closes.
        Replacementshop.ShowForm3(TextBoxX17.Text, shifu1.Text, TextBoxX3.Text)
        Replacementshop.ShowDialog()
        Replacementshop.PRODUCT_NO.Focus()
    End Sub
    Private Sub Replacementshop_kuochutuihuan(ByVal tuih As Double, ByVal thjf As Double) Handles Replacementshop.kuochutuihuan

        ' The amounts are stored so Delete_Enter_Click can apply them again after a removal. Val
        ' treats blank text as 0, so with shifu1 at 300 and tuih at 120, TextBoxX15 becomes 180.
        tuih1 = tuih
        thjf1 = thjf
        TextBoxX15.Text = Val(shifu1.Text) - Val(tuih1)
        TextBoxX11.Text = Val(TextBoxX3.Text) - Val(thjf1)
        If Replacementshop.ListViewEx1.Items.Count > 0 Then
            jisu_huanhuo.Text = Replacementshop.ListViewEx1.Items.Count & " 件"
        Else
            jisu_huanhuo.Text = "0 件"
        End If
    End Sub


End Class
