' Records a member's return or exchange and prints a receipt for it. The save methods build
' column-to-value Hashtables from the form's controls and the Replacementshop control. Each row is
' written to a table through a CallaFen object or `myee`, and the three header-level saves also
' pass the row to MK.AddSQL. SaveDeal1 sets CurrFormNo, and tuihuo1 and savedea_huanhuo reuse it,
' so SaveDeal1 must run before them to link their rows to the same summary. savedeal2 draws its
' own number into CurrFormNo2. The print handler picks which prepared item text goes on the
' receipt from the same replacement-list count that the saves branch on.
Imports CallaFen

Partial Public Class Consume
    Inherits System.Windows.Forms.UserControl

#Region "退货代码"
    '退货保存
    Public Sub savedeal2()
        Dim mydeal As New CallaFen.CallaFen(MK.OleConn, "DEAL_HISTORY")
        Dim CmdPara = New Hashtable
        ' The number is stored in CurrFormNo2 rather than CurrFormNo, so this row does not share
        ' the return summary's ID.
        CurrFormNo2 = MK.CreateFormNo()
        CmdPara.Add("DEAL_HISTORY_ID", CurrFormNo2)
        CmdPara.Add("MEMBER_NO", CurrMember("MEMBER_ID"))
        CmdPara.Add("OPERATOR_ID", Me.Tag("ADMIN_ID")) '操作员
        CmdPara.Add("DEAL_DATETIME", Now.ToString)
        CmdPara.Add("DEAL_DATE", Now.ToShortDateString) '交易日期
        CmdPara.Add("PAY_TYPE", TabControl1.SelectedTab.Text) '支付类型
        CmdPara.Add("YINGSHOU_MONEY", -CDbl(yingfu1.Text)) ' 应收金额
        CmdPara.Add("SHISHOU_MONEY", -CDbl(shifu1.Text)) ' 实收金额
        CmdPara.Add("YOUHUI_MONEY", -CDbl(youhui1.Text))  ' 优惠金额
        CmdPara.Add("SHISHOU_CASH", -tuihuosumxianjing)  '原现金支付
        CmdPara.Add("KOUCHU_CARD_BALANCE", "0")   ' 原抵扣
        CmdPara.Add("GET_BONUS", -CDbl(TextBoxX3.Text))  '实际得到积分
        If ComboBoxEx2.Items.Count > 0 Then
            ' If the combo has items but none is selected, SelectedItem is Nothing and the `.tag`
            ' lookup fails, so a selection is required whenever the list is non-empty.
            CmdPara.Add("SHOPPING_GUIDE_ID", ComboBoxEx2.SelectedItem.tag("GUIDE_ID"))
        End If
        CmdPara.Add("COMMENT", TextBoxX14.Text) '交易备注
        CmdPara.Add("Change1", 0) '交易找零
        CmdPara.Add("TOTAL_COMMISSION", -CDbl(tichen_total.Text)) '提成总计
        CmdPara.Add("Service_No", TextBoxX9.Text)
        mydeal.Add(CmdPara)
        ' Branch_Office1 is added after mydeal.Add, so only the MK.AddSQL payload carries it and
        ' the local row does not.
        If myMemberType = "跨店会员" Then
            CmdPara.Add("Branch_Office1", CurrMember("Branch_Office"))
        End If
        If myMemberType = "跨店会员" Then
            MK.AddSQL("DEAL_HISTORY", CmdPara, CurrMember("Branch_Office"))
        Else
            MK.AddSQL("DEAL_HISTORY", CmdPara, "")
        End If
    End Sub
    '退货保存
    Public Sub SaveDeal1()
        Dim mydeal As New CallaFen.CallaFen(MK.OleConn, "Return_Summary")
        Dim CmdPara = New Hashtable
        CurrFormNo = MK.CreateFormNo()
        CmdPara.Add("Returns_Order_ID", CurrFormNo) '退货订单号
        CmdPara.Add("MEMBER_NO", CurrMember("MEMBER_ID"))
        CmdPara.Add("MEMBER_NAME", CurrMember("MEMBER_NAME"))
        CmdPara.Add("OPERATOR_ID", Me.Tag("ADMIN_ID")) '操作员
        CmdPara.Add("Returns_time", Now.ToString)
        If ComboBoxEx2.Items.Count > 0 Then
            CmdPara.Add("SHOPPING_GUIDE_ID", ComboBoxEx2.SelectedItem.tag("GUIDE_ID"))
            CmdPara.Add("SHOPPING_GUIDE_NAME", ComboBoxEx2.SelectedItem.tag("GUIDE_NAME"))
        End If
        CmdPara.Add("Be_returned_MONEY", yingfu1.Text) '应退金额
        CmdPara.Add("Solid_Back_MONEY", shifu1.Text)  '实退金额
        CmdPara.Add("Preferential_MONEY", youhui1.Text)  '优惠金额
        CmdPara.Add("Returns_Integral", TextBoxX3.Text)  '退货积分
        ' A non-empty Replacementshop list means the return is an exchange. The same count test is
        ' made again at the later `If`, so the two blocks that add Prepaid_Card never both run.
        ' This matters because Hashtable.Add throws on a duplicate key.
        If Replacementshop.ListViewEx1.Items.Count > 0 Then
            CmdPara.Add("Replacement_the_price", Replacementshop.yingfu1.Text)
            CmdPara.Add("Replacement_Paid", Replacementshop.shifu1.Text)
            CmdPara.Add("Replacement_Total", Replacementshop.shifu1.Text)
            CmdPara.Add("Replacement_Integral", Replacementshop.TextBoxX3.Text)  '换货积分
            CmdPara.Add("Replacement_Difference", TextBoxX15.Text)
            CmdPara.Add("Replacement_Points_Difference", TextBoxX11.Text)
            CmdPara.Add("Total_Receivables", TextBoxX15.Text)
            CmdPara.Add("Total_Paid", tuihuanzhifu.SHISHOU_CASH_1.Text)
            CmdPara.Add("Keep_The_Change", tuihuanzhifu.ZhaoLing_1.Text)

            ' In an exchange, kouchu1 is booked as Prepaid_Card only when the difference in
            ' TextBoxX15 is positive and CheckBoxX_3 is set. For example, "30" with the box
            ' checked stores kouchu1 here and "0" as Deduction_Money.
            If (CDbl(TextBoxX15.Text.Trim) > 0) Then
                If CheckBoxX_3 = True Then
                    CmdPara.Add("Prepaid_Card", kouchu1)
                Else
                    CmdPara.Add("Prepaid_Card", 0)
                End If
            Else
                CmdPara.Add("Prepaid_Card", 0)
            End If
        End If
        CmdPara.Add("Ticket_No", TextBoxX9.Text)
        CmdPara.Add("Points_deductions", TextBoxX11.Text)
        ' For a plain return, the prepaid figure comes from congzhi_1 when checkchongzhi is set,
        ' and is 0 otherwise.
        If Replacementshop.ListViewEx1.Items.Count <= 0 Then
            CmdPara.Add("Returns_classification", "退货") '退货分类
            If checkchongzhi = True Then
                CmdPara.Add("Prepaid_Card", congzhi_1)
            Else
                CmdPara.Add("Prepaid_Card", 0)
            End If
        Else
            CmdPara.Add("Returns_classification", "换货") '退货分类
            ' This is the mirror of the earlier Prepaid_Card test: a difference of "-10" or "0"
            ' with CheckBoxX_3 set stores kouchu1 here instead, so kouchu1 lands in only one of
            ' the two columns. VB's `And` does not short-circuit, so TextBoxX15 is parsed even
            ' when the box is unchecked.
            If CheckBoxX_3 And CDbl(TextBoxX15.Text.Trim) <= 0 Then
                CmdPara.Add("Deduction_Money", kouchu1)
            Else
                CmdPara.Add("Deduction_Money", "0")
            End If
        End If
        CmdPara.Add("COMMENT", TextBoxX14.Text) '备注
        mydeal.Add(CmdPara)
        If myMemberType = "跨店会员" Then
            CmdPara.Add("Branch_Office1", CurrMember("Branch_Office"))
        End If
        If myMemberType = "跨店会员" Then
            MK.AddSQL("Return_Summary", CmdPara, CurrMember("Branch_Office"))
        Else
            MK.AddSQL("Return_Summary", CmdPara, "")
        End If
    End Sub
    '退货项目入库
    Public Sub tuihuo1(ByVal lv As ListViewItem)
        Dim mydeal As New CallaFen.CallaFen(MK.OleConn, "Replacement_Of_Goods")
        Dim CmdPara = New Hashtable
        CmdPara.Add("Returns_Order_ID", CurrFormNo)
        CmdPara.Add("MEMBER_NO", CurrMember("MEMBER_ID"))
        CmdPara.Add("MEMBER_NAME", CurrMember("MEMBER_NAME"))
        CmdPara.Add("OPERATOR_ID", Me.Tag("ADMIN_ID")) '操作员
        CmdPara.Add("Replacement_time", Now.ToString)
        If ComboBoxEx2.Items.Count > 0 Then
            CmdPara.Add("SHOPPING_GUIDE_ID", ComboBoxEx2.SelectedItem.tag("GUIDE_ID"))
            CmdPara.Add("SHOPPING_GUIDE_NAME", ComboBoxEx2.SelectedItem.tag("GUIDE_NAME"))
        End If
        CmdPara.Add("Replacement_Number", lv.SubItems.Item(0).Text) '代码
        CmdPara.Add("Replacement_name", lv.SubItems.Item(1).Text)
        CmdPara.Add("Replacement_Classification", lv.SubItems.Item(2).Text)  '项目分类
        CmdPara.Add("Replacement_the_price", lv.SubItems.Item(3).Text) '价格
        CmdPara.Add("Replacement_Paid", lv.SubItems.Item(4).Text)
        CmdPara.Add("Replacement_Quantity", lv.SubItems.Item(5).Text)  '数量
        CmdPara.Add("Replacement_Total", lv.SubItems.Item(6).Text)
        CmdPara.Add("Returns_classification", "换货") '退货分类
        CmdPara.Add("COMMENT", COMMENT.Text) '备注
        mydeal.Add(CmdPara)
        CmdPara = Nothing
    End Sub
    '换货保存
    Public Sub savedea_huanhuo()
        Dim CmdPara = New Hashtable
        CmdPara.Add("DEAL_HISTORY_ID", CurrFormNo)
        CmdPara.Add("MEMBER_NO", CurrMember("MEMBER_ID"))
        CmdPara.Add("OPERATOR_ID", Me.Tag("ADMIN_ID")) '操作员
        CmdPara.Add("DEAL_DATETIME", Now.ToString)
        CmdPara.Add("DEAL_DATE", Now.ToShortDateString) '交易日期
        CmdPara.Add("PAY_TYPE", TabControl1.SelectedTab.Text) '支付类型
        CmdPara.Add("YINGSHOU_MONEY", Replacementshop.yingfu1.Text) ' 应收金额
        CmdPara.Add("SHISHOU_MONEY", Replacementshop.shifu1.Text) ' 实收金额
        CmdPara.Add("YOUHUI_MONEY", Replacementshop.youhui1.Text)  ' 优惠金额
        CmdPara.Add("SHISHOU_CASH", Replacementshop.shifu1.Text)  '原现金支付

        ' The card deduction is recorded only when CheckBoxX_3 is set, and is "0" otherwise.
        If CheckBoxX_3 Then
            CmdPara.Add("KOUCHU_CARD_BALANCE", kouchu1)   ' 原抵扣
        Else
            CmdPara.Add("KOUCHU_CARD_BALANCE", "0")   ' 原抵扣
        End If

        CmdPara.Add("GET_BONUS", Replacementshop.TextBoxX3.Text)  '实际得到积分
        If ComboBoxEx2.Items.Count > 0 Then
            CmdPara.Add("SHOPPING_GUIDE_ID", ComboBoxEx2.SelectedItem.tag("GUIDE_ID"))
        End If
        CmdPara.Add("COMMENT", TextBoxX14.Text) '交易备注
        CmdPara.Add("Change1", 0) '交易找零
        CmdPara.Add("TOTAL_COMMISSION", Replacementshop.yingcang_total.Text) '提成总计
        CmdPara.Add("Service_No", TextBoxX9.Text) '服务单号

        ' myee is the class's DEAL_HISTORY table (declared in Consume.Fields.vb).
        myee.Add(CmdPara)
        ' As in the other saves, the branch column goes only to MK.AddSQL, which receives the
        ' member's branch office for cross-store members and an empty string otherwise.
        If myMemberType = "跨店会员" Then
            CmdPara.Add("Branch_Office1", CurrMember("Branch_Office"))
        End If
        If myMemberType = "跨店会员" Then
            MK.AddSQL("DEAL_HISTORY", CmdPara, CurrMember("Branch_Office"))
        Else
            MK.AddSQL("DEAL_HISTORY", CmdPara, "")
        End If

    End Sub
#End Region


    ''' <summary>
    ''' Builds the return receipt body as one newline-joined string, then prints the title from
    ''' SysInfo and the body through separate MK.PrintString calls.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        Dim tuihuomsg2 As String = ""
        ' Outside the return/exchange tab the item section stays empty. Inside it, an empty
        ' replacement list selects the plain-return text tuihuomsg, and a non-empty list selects
        ' tuihuomsg1.
        If TabControl1.SelectedTab.Text = "退货/换货" Then
            If Replacementshop.ListViewEx1.Items.Count <= 0 Then
                tuihuomsg2 = tuihuomsg
            Else
                tuihuomsg2 = tuihuomsg1
            End If
        End If

        Dim InvoiceText As String = ""
        InvoiceText &= "         欢迎光临" & ControlChars.NewLine
        InvoiceText &= "   以下是您的退换货信息！ " & ControlChars.NewLine
        InvoiceText &= "=============================" & ControlChars.NewLine
        InvoiceText &= "卡号：" & CurrMember("MEMBER_NO") & ControlChars.NewLine
        InvoiceText &= "姓名：" & CurrMember("MEMBER_NAME") & ControlChars.NewLine
        InvoiceText &= "-----------------------------" & ControlChars.NewLine
        InvoiceText &= "品名/条码     数量     金额" & ControlChars.NewLine
        InvoiceText &= tuihuomsg2 & ControlChars.NewLine
        InvoiceText &= Now.ToString & ControlChars.NewLine
        ' Unlike the save methods, this guards a missing selection and prints an empty guide name.
        InvoiceText &= "美容顾问：" & If(ComboBoxEx2.SelectedItem Is Nothing, "", ComboBoxEx2.SelectedItem.tag("GUIDE_NAME")) & ControlChars.NewLine
        InvoiceText &= "操作员：" & Me.Tag("ADMIN_ID") & ControlChars.NewLine
        InvoiceText &= "服务热线：" & Me.SysInfo("REPORT_TEL") & ControlChars.NewLine
        InvoiceText &= "地址：" & Me.SysInfo("REPORT_ADDRESS") & ControlChars.NewLine
        InvoiceText &= "备注：" & TextBoxX14.Text & ControlChars.NewLine
        InvoiceText &= ControlChars.NewLine
        InvoiceText &= ControlChars.NewLine
        InvoiceText &= ControlChars.NewLine
        InvoiceText &= "-----------------------------" & ControlChars.NewLine
        MK.PrintString(Me.SysInfo("REPORT_TITLE"), 12, 10, 10, e)
        MK.PrintString(InvoiceText, 9, 10, 40, e)
    End Sub

End Class
