' Saves a goods return or exchange to the database and prints its receipt, using the member in
' CurrMember, the operator in caozuoyuan1 and the amounts in this form's controls and the
' Replacementshop form. SaveDeal1 creates CurrFormNo and writes the Return_Summary row. tuihuo1
' and savedea_huanhuo reuse CurrFormNo, so they must run after SaveDeal1. savedeal2 takes its own
' number in CurrFormNo2. Each method that builds a DEAL_HISTORY or Return_Summary row also passes
' it to CALNELIA.AddSQL. For a cross-store member ("跨店会员") that call also gets the member's branch
' office, and the row gets a Branch_Office1 key.
Partial Public Class Consume1
    Inherits System.Windows.Forms.Form

    '换货

    ''' <summary>
    ''' 保存客户相关信息
    ''' </summary>
    ''' <remarks></remarks>
    Sub savedeal2()
        ' Writes the returned goods to DEAL_HISTORY as a deal whose money, bonus and commission
        ' fields are all negated.
        Dim db As New CallaFen.CallaFen(CALNELIA.OleConn, "DEAL_HISTORY")
        Dim newdbvalue As New Hashtable
        ' Takes a fresh form number and keeps it in CurrFormNo2, apart from the CurrFormNo used by
        ' the Return_Summary and replacement rows.
        CurrFormNo2 = CALNELIA.CreateFormNo()
        newdbvalue.Add("DEAL_HISTORY_ID", CurrFormNo2)
        newdbvalue.Add("MEMBER_NO", CurrMember("MEMBER_ID")) '----应该存member_id
        newdbvalue.Add("OPERATOR_ID", caozuoyuan1)
        newdbvalue.Add("DEAL_DATETIME", Now.ToString)
        newdbvalue.Add("DEAL_DATE", Now.ToShortDateString)
        newdbvalue.Add("PAY_TYPE", TabControl1.SelectedTab.Text)
        ' Unary minus turns the text into a number and negates it, so a due amount of "120" is
        ' stored as -120.
        newdbvalue.Add("YINGSHOU_MONEY", -yingfu1.Text)
        newdbvalue.Add("SHISHOU_MONEY", -shifu1.Text)
        newdbvalue.Add("YOUHUI_MONEY", -youhui1.Text)
        ' The return/exchange cash figure comes from tuihuosumxianjing, not a textbox, and is
        ' negated the same way.
        newdbvalue.Add("SHISHOU_CASH", -tuihuosumxianjing) '换货补退
        newdbvalue.Add("KOUCHU_CARD_BALANCE", "0")
        newdbvalue.Add("GET_BONUS", -TextBoxX3.Text)
        ' The guide key is added only when the combo box has entries; otherwise the row has no
        ' SHOPPING_GUIDE_ID at all.
        If ComboBoxEx2.Items.Count > 0 Then
            newdbvalue.Add("SHOPPING_GUIDE_ID", ComboBoxEx2.SelectedItem.tag("GUIDE_ID")) '换货
        End If
        newdbvalue.Add("COMMENT", TextBoxX14.Text)
        newdbvalue.Add("Change1", 0)
        newdbvalue.Add("TOTAL_COMMISSION", -tichen_total.Text)
        newdbvalue.Add("Service_No", TextBoxX9.Text)

        db.Add(newdbvalue)
        ' Branch_Office1 is added only after db.Add has run. It was absent during that insert but
        ' is present when the table reaches AddSQL.
        If myMemberType = "跨店会员" Then
            newdbvalue.Add("Branch_Office1", CurrMember("Branch_Office"))
        End If
        ' Cross-store members pass their branch office to AddSQL; everyone else passes an empty
        ' string.
        If myMemberType = "跨店会员" Then
            CALNELIA.AddSQL("DEAL_HISTORY", newdbvalue, CurrMember("Branch_Office"))    '同步
        Else
            CALNELIA.AddSQL("DEAL_HISTORY", newdbvalue, "")       '同步
        End If
    End Sub

    ''' <summary>
    ''' Writes the Return_Summary header for a plain return or an exchange; a non-empty
    ''' Replacementshop list is what makes it an exchange.
    ''' </summary>
    Sub SaveDeal1()
        Dim db As New CallaFen.CallaFen(CALNELIA.OleConn, "Return_Summary")
        Dim newdbvalue As New Hashtable
        ' Sets the CurrFormNo that tuihuo1 and savedea_huanhuo later reuse as their order or deal
        ' id.
        CurrFormNo = CALNELIA.CreateFormNo()
        newdbvalue.Add("Returns_Order_ID", CurrFormNo)
        newdbvalue.Add("MEMBER_NO", CurrMember("MEMBER_ID")) '----应该存member_id
        newdbvalue.Add("MEMBER_NAME", CurrMember("MEMBER_NAME"))
        newdbvalue.Add("OPERATOR_ID", caozuoyuan1)
        newdbvalue.Add("Returns_time", Now.ToString)


        If ComboBoxEx2.Items.Count > 0 Then
            newdbvalue.Add("SHOPPING_GUIDE_ID", ComboBoxEx2.SelectedItem.tag("GUIDE_ID")) '换货时记录美容顾问id
            newdbvalue.Add("SHOPPING_GUIDE_NAME", ComboBoxEx2.SelectedItem.tag("GUIDE_NAME")) '换货时记录美容顾问姓名
        End If
        newdbvalue.Add("Be_returned_MONEY", yingfu1.Text)
        newdbvalue.Add("Solid_Back_MONEY", shifu1.Text)
        newdbvalue.Add("Preferential_MONEY", youhui1.Text)
        newdbvalue.Add("Returns_Integral", TextBoxX3.Text)
        ' Replacement prices, the difference and the payment and change figures are recorded only
        ' when replacement goods were picked.
        If Replacementshop.ListViewEx1.Items.Count > 0 Then
            newdbvalue.Add("Replacement_the_price", Replacementshop.yingfu1.Text)
            newdbvalue.Add("Replacement_Paid", Replacementshop.shifu1.Text)
            newdbvalue.Add("Replacement_Total", Replacementshop.shifu1.Text)
            newdbvalue.Add("Replacement_Integral", Replacementshop.TextBoxX3.Text)
            newdbvalue.Add("Replacement_Difference", TextBoxX15.Text)
            newdbvalue.Add("Replacement_Points_Difference", TextBoxX11.Text)
            newdbvalue.Add("Total_Receivables", TextBoxX15.Text)
            newdbvalue.Add("Total_Paid", tuihuanzhifu.SHISHOU_CASH_1.Text)
            newdbvalue.Add("Keep_The_Change", tuihuanzhifu.ZhaoLing_1.Text)
            ' The difference text is compared as a number. With TextBoxX15 at "30" and CheckBoxX_3
            ' set, Prepaid_Card gets kouchu1; at "-10" it gets 0.
            If TextBoxX15.Text.Trim > 0 Then
                If CheckBoxX_3 = True Then
                    newdbvalue.Add("Prepaid_Card", kouchu1)   '预付卡扣除
                Else
                    newdbvalue.Add("Prepaid_Card", 0)   '预付卡扣除
                End If
            Else
                newdbvalue.Add("Prepaid_Card", 0)   '预付卡扣除
            End If
        End If
        newdbvalue.Add("Ticket_No", TextBoxX9.Text)
        newdbvalue.Add("Points_deductions", TextBoxX11.Text)

        ' Prepaid_Card is added either in the exchange block above or in this return branch, never
        ' both, so Hashtable.Add never meets the key twice.
        If Replacementshop.ListViewEx1.Items.Count <= 0 Then
            newdbvalue.Add("Returns_classification", "退货")    '退货
            ' For a plain return, the prepaid card figure is congzhi_1 when checkchongzhi is set,
            ' else 0.
            If checkchongzhi = True Then
                newdbvalue.Add("Prepaid_Card", congzhi_1)   '预付卡扣除
            Else
                newdbvalue.Add("Prepaid_Card", 0)   '预付卡扣除
            End If
        Else
            newdbvalue.Add("Returns_classification", "换货")
            ' The card deduction goes to Deduction_Money only when the difference is zero or
            ' negative. For example, "-10" with CheckBoxX_3 set stores kouchu1 here and 0 in
            ' Prepaid_Card.
            If CheckBoxX_3 = True And TextBoxX15.Text.Trim <= 0 Then
                newdbvalue.Add("Deduction_Money", kouchu1)  '预付卡扣款
            Else
                newdbvalue.Add("Deduction_Money", "0")
            End If
        End If

        newdbvalue.Add("COMMENT", TextBoxX14.Text)

        db.Add(newdbvalue)
        If myMemberType = "跨店会员" Then
            newdbvalue.Add("Branch_Office1", CurrMember("Branch_Office"))
        End If
        If myMemberType = "跨店会员" Then
            CALNELIA.AddSQL("Return_Summary", newdbvalue, CurrMember("Branch_Office"))    '同步
        Else
            CALNELIA.AddSQL("Return_Summary", newdbvalue, "")       '同步
        End If
    End Sub

    ''' <summary>
    ''' Writes one Replacement_Of_Goods row for a single list item. Unlike the other save methods,
    ''' it does not call AddSQL.
    ''' </summary>
    Sub tuihuo1(ByVal lv As ListViewItem)
        Dim db As New CallaFen.CallaFen(CALNELIA.OleConn, "Replacement_Of_Goods")
        Dim newdbvalue As New Hashtable
        ' Links the row to the Return_Summary header through CurrFormNo, which SaveDeal1 must
        ' already have set.
        newdbvalue.Add("Returns_Order_ID", CurrFormNo)
        newdbvalue.Add("MEMBER_NO", CurrMember("MEMBER_ID")) '----应该存member_id
        newdbvalue.Add("MEMBER_NAME", CurrMember("MEMBER_NAME"))
        newdbvalue.Add("OPERATOR_ID", caozuoyuan1)
        newdbvalue.Add("Replacement_time", Now.ToString)
        If ComboBoxEx2.Items.Count > 0 Then
            newdbvalue.Add("SHOPPING_GUIDE_ID", ComboBoxEx2.SelectedItem.tag("GUIDE_ID")) '换货时记录美容顾问id
            newdbvalue.Add("SHOPPING_GUIDE_NAME", ComboBoxEx2.SelectedItem.tag("GUIDE_NAME")) '换货时记录美容顾问姓名
        End If
        ' Sub-items 0 to 6 are read by position as number, name, class, price, paid, quantity and
        ' total, so the item needs at least seven sub-items.
        newdbvalue.Add("Replacement_Number", lv.SubItems(0).Text)
        newdbvalue.Add("Replacement_name", lv.SubItems(1).Text)
        newdbvalue.Add("Replacement_Classification", lv.SubItems(2).Text)
        newdbvalue.Add("Replacement_the_price", lv.SubItems(3).Text)
        newdbvalue.Add("Replacement_Paid", lv.SubItems(4).Text)
        newdbvalue.Add("Replacement_Quantity", lv.SubItems(5).Text)
        newdbvalue.Add("Replacement_Total", lv.SubItems(6).Text)
        newdbvalue.Add("Returns_classification", "换货")
        newdbvalue.Add("COMMENT", COMMENT.Text)

        db.Add(newdbvalue)
        newdbvalue = Nothing
    End Sub

    ''' <summary>
    ''' Records the replacement goods as a DEAL_HISTORY row under the same id as the Return_Summary
    ''' header.
    ''' </summary>
    Sub savedea_huanhuo()
        '保存客户相关信息
        Dim newdbvalue As New Hashtable
        newdbvalue.Add("DEAL_HISTORY_ID", CurrFormNo)
        newdbvalue.Add("MEMBER_NO", CurrMember("MEMBER_ID")) '----应该存member_id
        newdbvalue.Add("OPERATOR_ID", caozuoyuan1)
        newdbvalue.Add("DEAL_DATETIME", Now.ToString)
        newdbvalue.Add("DEAL_DATE", Now.ToShortDateString)
        newdbvalue.Add("PAY_TYPE", TabControl1.SelectedTab.Text)
        ' Unlike savedeal2, these amounts come from Replacementshop and are stored positive.
        newdbvalue.Add("YINGSHOU_MONEY", Replacementshop.yingfu1.Text)
        newdbvalue.Add("SHISHOU_MONEY", Replacementshop.shifu1.Text)
        newdbvalue.Add("YOUHUI_MONEY", Replacementshop.youhui1.Text)
        newdbvalue.Add("SHISHOU_CASH", Replacementshop.shifu1.Text)
        ' The card balance deduction kouchu1 is stored only when CheckBoxX_3 is set; otherwise it
        ' is "0".
        If CheckBoxX_3 = True Then
            newdbvalue.Add("KOUCHU_CARD_BALANCE", kouchu1)
        Else
            newdbvalue.Add("KOUCHU_CARD_BALANCE", "0")
        End If
        newdbvalue.Add("GET_BONUS", Replacementshop.TextBoxX3.Text)
        If ComboBoxEx2.Items.Count > 0 Then
            newdbvalue.Add("SHOPPING_GUIDE_ID", ComboBoxEx2.SelectedItem.tag("GUIDE_ID")) '换货时记录美容顾问id
        End If
        newdbvalue.Add("COMMENT", TextBoxX14.Text)
        newdbvalue.Add("Change1", 0)
        newdbvalue.Add("TOTAL_COMMISSION", Replacementshop.yingcang_total.Text)
        newdbvalue.Add("Service_No", TextBoxX9.Text)
        ' The row is handed to myee.Add rather than to a new CallaFen instance as in the other
        ' save methods.
        myee.Add(newdbvalue)
        If myMemberType = "跨店会员" Then
            newdbvalue.Add("Branch_Office1", CurrMember("Branch_Office"))
        End If
        If myMemberType = "跨店会员" Then
            CALNELIA.AddSQL("DEAL_HISTORY", newdbvalue, CurrMember("Branch_Office"))    '同步
        Else
            CALNELIA.AddSQL("DEAL_HISTORY", newdbvalue, "")       '同步
        End If
    End Sub
    ''' <summary>
    ''' Builds the return/exchange receipt text and prints the report title and the body as two
    ''' separate strings.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage

        Dim message10 As String = ""
        ' message10 stays empty unless the selected tab is "退货/换货". It then becomes tuihuomsg for
        ' a plain return or tuihuomsg1 when replacement goods exist.
        If TabControl1.SelectedTab.Text = "退货/换货" Then
            If Replacementshop.ListViewEx1.Items.Count <= 0 Then
                message10 = tuihuomsg
            Else
                message10 = tuihuomsg1 '换货
            End If
        End If

        '收银小票
        Dim message As String = ""
        message += "         欢迎光临" + vbCrLf
        message += "   以下是您的退换货信息！ " + vbCrLf
        message += "=============================" + vbCrLf
        message = message + "卡号：" & CurrMember("MEMBER_NO") & vbCrLf
        message = message + "姓名：" & CurrMember("MEMBER_NAME") & vbCrLf
        message += "-----------------------------" + vbCrLf
        message += "品名/条码     数量     金额" + vbCrLf
        message += message10 + vbCrLf
        message += Now.ToString + vbCrLf
        ' The advisor line is printed only when an advisor is selected in ComboBoxEx2. Unlike the
        ' save methods, there is no item-count check here.
        If ComboBoxEx2.SelectedItem IsNot Nothing Then
            message = message + "美容顾问：" & ComboBoxEx2.SelectedItem.tag("GUIDE_NAME") & vbCrLf
        End If
        message += "操作员：" & caozuoyuan1 + vbCrLf
        message = message + "服务热线：" & SysInfo("REPORT_TEL") & vbCrLf
        message = message + "地址：" & SysInfo("REPORT_ADDRESS") & vbCrLf
        message += "备注：" & TextBoxX14.Text + vbCrLf
        ' Three blank lines are printed before the closing rule.
        message += vbCrLf
        message += vbCrLf
        message += vbCrLf
        message += "-----------------------------" + vbCrLf
        CALNELIA.PrintString(SysInfo("REPORT_TITLE"), 12, 10, 10, e)
        CALNELIA.PrintString(message, 9, 10, 40, e)
    End Sub
End Class
