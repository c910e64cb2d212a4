' Handles member returns on the Consume1 form: a scanned product code is looked up, checked
' against the member's purchase history and added as a line to ListViewEx3. AddProduct1 and
' Deletetuihuan keep the running totals in step: amount due (yingfu1), actual refund (shifu1),
' discount, commission and points. When the Replacementshop exchange dialog raises kuochutuihuan,
' the exchange amount is subtracted to give the net refund in TextBoxX15 and the net points in
' TextBoxX11. Returned_Enter then opens either the plain refund dialog or the return-and-exchange
' payment dialog, depending on whether any exchange items exist.
Imports System.Data.OleDb 'OleDbDataAdapter 要用到这命名空间
Imports MoneyBox
Partial Public Class Consume1
    Inherits System.Windows.Forms.Form

    '会员退货
    Public Sub tuihuoshop()


        ' Needs a product already loaded by the Enter handler on TextBoxX20; the discount and
        ' final-price boxes must also be filled, because AddProduct1 computes from them.
        If CurrProdact1 Is Nothing Then
            MsgBox("   请选中商品后，再加入购买列表！ ", MsgBoxStyle.Information, "会员退货")
            TextBoxX20.Focus()
            Return
        End If

        If TextBoxX17.Text.Trim = "" Then
            MsgBox("   商品的折扣不能为空！ ", MsgBoxStyle.Information, "会员退货")
            TextBoxX17.Focus()
            Return
        End If
        If TextBoxX16.Text.Trim = "" Then
            MsgBox("   最终价不能为空！ ", MsgBoxStyle.Information, "会员退货")
            TextBoxX16.Focus()
            Return
        End If

        AddProduct1(CurrProdact1) '添加到列表


        TextBoxX20.Focus()
        ' Adding a line enables the commit, delete and exchange buttons; the delete handler turns
        ' them off again once the list is empty.
        Returned_Enter.Enabled = True
        Delete_Enter.Enabled = True
        Choose_returned.Enabled = True
        If Replacementshop.ListViewEx1.Items.Count > 0 Then jisu_huanhuo.Text = Replacementshop.ListViewEx1.Items.Count & " 件" Else jisu_huanhuo.Text = "0 件"

    End Sub


    ''' <summary>
    ''' Builds one return line with columns 0 code, 1 name, 2 group, 3 sale price, 4 final price, 5
    ''' quantity, 6 line total, 7 commission, 8 purchase price, 9 product info id; Deletetuihuan
    ''' reads columns 3, 5, 6 and 7 back by position.
    ''' </summary>
    Public Sub AddProduct1(ByVal Product1 As DataRow)


        Dim item As ListViewItem = New ListViewItem '消费的具体商品信息
        item.Text = Product1("PRODUCT_NO")
        item.SubItems.Add(Product1("PRODUCT_NAME")) '产品名称
        item.SubItems.Add(Product1("GROUP_NAME")) '分组
        item.SubItems.Add(Product1("SALE_PRICE")) '价格
        item.SubItems.Add(TextBoxX16.Text) '优惠价
        item.SubItems.Add(IntegerInput1.Value) '数量

        ' Line total is final price times quantity, e.g. 20 × 3 = 60; String * Integer converts
        ' the text to a number.
        item.SubItems.Add(TextBoxX16.Text * IntegerInput1.Value)

        '提成
        If Product1("Way_ID").ToString = "1" And Product1("Deduct_a_percentage").ToString <> "0" Then '1为金额
            ' Way_ID "1" means a fixed amount per unit, e.g. 2 per unit × 3 units = 6.
            item.SubItems.Add(IntegerInput1.Value * Product1("Deduct_a_percentage"))
            ' Text + number performs numeric addition here, so tichen_total accumulates rather
            ' than concatenating.
            tichen_total.Text = tichen_total.Text + (IntegerInput1.Value * Product1("Deduct_a_percentage"))
        ElseIf Product1("Way_ID").ToString = "0" And Product1("Deduct_a_percentage").ToString <> "0" Then
            ' Way_ID "0" means a percentage of the line total, e.g. 60 × 5/100 = 3.
            item.SubItems.Add(((TextBoxX16.Text * IntegerInput1.Value) * (Product1("Deduct_a_percentage") / 100)))
            tichen_total.Text = tichen_total.Text + ((TextBoxX16.Text * IntegerInput1.Value) * (Product1("Deduct_a_percentage") / 100))
        ElseIf Product1("Way_ID").ToString = "" And Product1("Deduct_a_percentage").ToString = "" Then
            ' Each remaining combination records zero commission; Val only normalises the existing
            ' total.
            item.SubItems.Add("0")
            tichen_total.Text = Val(tichen_total.Text)
        ElseIf Product1("Way_ID").ToString = "" And Product1("Deduct_a_percentage").ToString = "0" Then
            item.SubItems.Add("0")
            tichen_total.Text = Val(tichen_total.Text)
        ElseIf Product1("Way_ID").ToString = "1" And Product1("Deduct_a_percentage").ToString = "0" Then
            item.SubItems.Add("0")
            tichen_total.Text = Val(tichen_total.Text)
        ElseIf Product1("Way_ID").ToString = "" And Product1("Deduct_a_percentage").ToString <> "" Then
            item.SubItems.Add("0")
            tichen_total.Text = Val(tichen_total.Text)
        ElseIf Product1("Way_ID").ToString = "0" And Product1("Deduct_a_percentage").ToString = "0" Then
            item.SubItems.Add("0")
            tichen_total.Text = Val(tichen_total.Text)
        End If
        If Product1("Purchase_PRICE").ToString <> "" Then
            item.SubItems.Add(Product1("Purchase_PRICE"))
        Else
            item.SubItems.Add("0")
        End If


        item.SubItems.Add(Product1("PRODUCT_INFO_ID"))


        item.Tag = Product1 '这个会把一行数据放到Tag里
        ListViewEx3.Items.Add(item)

        ' Each line adds sale price × quantity to the amount due and final price × quantity to the
        ' actual refund; the discount is always their difference.
        yingfu1.Text += Product1("SALE_PRICE") * IntegerInput1.Value '应退总金额——加起来 
        shifu1.Text = shifu1.Text + TextBoxX16.Text * IntegerInput1.Value '实退总金额
        youhui1.Text = yingfu1.Text - shifu1.Text '优惠总金额

        If SysInfo("BONUS_RATIO").ToString <> "" AndAlso SysInfo("BONUS_RATIO") <> 0 Then  '积分
            ' Points are recomputed from the whole refund total, not added per line; CInt rounds
            ' halves to even, so 250 / 100 = 2.5 gives 2.
            TextBoxX3.Text = CInt(shifu1.Text / SysInfo("BONUS_RATIO"))

        Else
            TextBoxX3.Text = 0
        End If
        ' Clears the product entry fields so the next scan starts fresh.
        tuihuanClear() '加入后清空商品的所有数据

    End Sub

    '删除
    Private Sub Delete_Enter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_Enter.Click
        If ListViewEx3.SelectedItems.Count > 0 Then
            ' The name is read before Deletetuihuan removes the item, so the message can still
            ' show it.
            Dim productName As String = ListViewEx3.SelectedItems(0).SubItems(1).Text
            Deletetuihuan()
            TextBoxX15.Text = 0
            TextBoxX11.Text = 0
            ' tuih1 and thjf1 hold the last exchange amount and points from Replacementshop, so
            ' the net refund and points stay consistent after a line is removed.
            TextBoxX15.Text = shifu1.Text - tuih1

            TextBoxX11.Text = TextBoxX3.Text - thjf1
            MsgBox("   商品[" & productName & "],删除成功！  ", MsgBoxStyle.Information, "会员退货")
            If ListViewEx3.Items.Count > 0 Then
                If Replacementshop.ListViewEx1.Items.Count > 0 Then jisu_huanhuo.Text = Replacementshop.ListViewEx1.Items.Count & " 件" Else jisu_huanhuo.Text = "0 件"
            Else : jisu_huanhuo.Text = "0 件"
            End If
        Else
            MsgBox("   请选中商品后，再移除商品！ ", MsgBoxStyle.Information, "会员退货")
        End If
        ' Runs whether or not a line was removed, so an empty list always leaves the buttons
        ' disabled and the nets at "0.00".
        If ListViewEx3.Items.Count < 1 Then
            Returned_Enter.Enabled = False
            Delete_Enter.Enabled = False
            Choose_returned.Enabled = False
            TextBoxX15.Text = "0.00"
            TextBoxX11.Text = "0.00"
        End If
        TextBoxX20.Focus()
    End Sub

    Public Sub Deletetuihuan()

        Dim item As ListViewItem = New ListViewItem
        ' Assumes a selected item exists; the click handler checks this before calling.
        item = ListViewEx3.SelectedItems(0)

        ' Columns must stay in the order AddProduct1 adds them: 3 sale price, 5 quantity, 6 line
        ' total, 7 commission. This reverses the additions made there.
        yingfu1.Text = yingfu1.Text - item.SubItems(5).Text * item.SubItems(3).Text '应退总金额
        shifu1.Text = shifu1.Text - item.SubItems(6).Text '实退总金额
        tichen_total.Text = Val(tichen_total.Text) - Val(item.SubItems(7).Text)
        youhui1.Text = yingfu1.Text - shifu1.Text '优惠总金额


        If SysInfo("BONUS_RATIO").ToString = "" OrElse SysInfo("BONUS_RATIO") = 0 Then

            TextBoxX3.Text = 0
        Else
            ' Points are recomputed from the reduced refund total, mirroring AddProduct1.
            TextBoxX3.Text = CInt(shifu1.Text / SysInfo("BONUS_RATIO"))

        End If
        ' Removal happens last because the totals above read this item's subitems.
        ListViewEx3.Items.Remove(item)
    End Sub
    '扫描商品
    Private Sub ButtonX23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX23.Click
        saomatuihuo()

    End Sub

    '会员退货支付
    Private Sub TextBoxX20_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX20.KeyDown
        ' Acts only on Enter, and only while the zhufuquere flag is set.
        If e.KeyCode = Keys.Enter AndAlso zhufuquere Then
            Dim dt1 As DataTable
            Dim product As DataRow

            If Trim(TextBoxX20.Text) = "" Then MsgBox("   没有找到商品，请确认商品编号是否正确！   ", MsgBoxStyle.Information, "会员退货") : TextBoxX19.Text = "" : TextBoxX18.Text = 0 : TextBoxX16.Text = 0 : IntegerInput1.Value = 1 : Return

            product = GetProduct(TextBoxX20.Text) '通过编号得到商品信息

            If product Is Nothing Then
                MsgBox("   没有找到商品，请确认商品编号是否正确！  ", MsgBoxStyle.Information, "会员退货")
                TextBoxX19.Text = ""
                TextBoxX18.Text = 0
                TextBoxX16.Text = 0
                IntegerInput1.Value = 1
            Else
                ' On a match the row becomes the current product and the box is rewritten with
                ' MyProductNO1; the history query below uses that value.
                LoadReturnChoice(product)
                CurrProdact1 = product '加到当前商品
                TextBoxX20.Text = MyProductNO1

            End If


            dt1 = New DataTable
            Dim sql As String = ""

            '查找最后一次该会员消费这个商品的对应信息是否一致

            sql = "select * from View_Deal_Detail where PRODUCT_INFO_ID='" & TextBoxX20.Text.Trim.Replace("'", "''") & "'and DEAL_DETAIL.MEMBER_NO =" & CurrMember("MEMBER_ID") & "and ORIGINAL_PRICE>= 0 and DEAL_DATETIME=(select max(DEAL_DATETIME) from View_Deal_Detail where PRODUCT_INFO_ID='" & TextBoxX20.Text.Trim.Replace("'", "''") & "'and DEAL_DETAIL.MEMBER_NO =" & CurrMember("MEMBER_ID") & "and ORIGINAL_PRICE>= 0) "
            dt1 = mydd.Find(sql)

            If dt1.Rows.Count > 0 Then
                tuihuoshop()
            Else
                ' With no matching purchase the return can still proceed, but only after the user
                ' confirms.
                If MsgBox("   本会员没有该商品消费记录！是否继续？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "未消费提示") = MsgBoxResult.No Then Return
                tuihuoshop()
            End If
            dt1 = Nothing
        End If
    End Sub

    Private Sub Returned_Enter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Returned_Enter.Click


        ' A negative net means the exchange items cost more than the refund, so the dialog is
        ' relabelled to collect money and defaults to deducting from the card balance.
        If Val(TextBoxX15.Text.Trim) < 0 Then '应退金额充入会员卡内为负，提示是否将会员卡扣出相应金额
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
        ' With no exchange items the simple refund dialog is used with the card balance and refund
        ' total; otherwise the exchange dialog also receives the exchange total and the net
        ' amount.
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
    Private Sub ButtonX16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX16.Click
        ' An empty code queries all of the member's records, so the user must confirm; both
        ' branches then pass the same values to RecordsCheck.
        If TextBoxX20.Text.Trim = "" Then
            If MsgBox("   没有输入商品编号或条码，查询结果为该会员所有消费记录！是否继续？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "记录查询提示") = MsgBoxResult.No Then Return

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

    Private Sub Choose_returned_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Choose_returned.Click

        ' Passes the discount, refund total and points so the exchange dialog can offset its items
        ' against them.
        Replacementshop.ShowForm3(TextBoxX17.Text, shifu1.Text, TextBoxX3.Text)

        Replacementshop.ShowDialog()
        Replacementshop.PRODUCT_NO.Focus()
    End Sub
    ''' <summary>
    ''' Stores the exchange amount and points for later deletes, then sets the nets: a refund of 100
    ''' against an exchange of 130 gives -30, which switches Returned_Enter into collect mode.
    ''' </summary>
    Private Sub Replacementshop_kuochutuihuan(ByVal tuih As Double, ByVal thjf As Double) Handles Replacementshop.kuochutuihuan

        tuih1 = tuih
        thjf1 = thjf
        TextBoxX15.Text = Val(shifu1.Text) - Val(tuih1)
        TextBoxX11.Text = Val(TextBoxX3.Text) - Val(thjf1)

        If Replacementshop.ListViewEx1.Items.Count > 0 Then jisu_huanhuo.Text = Replacementshop.ListViewEx1.Items.Count & " 件" Else jisu_huanhuo.Text = "0 件"
    End Sub

End Class
