' Handles the referral-member fields, card-type recharge records, the receipt printout and the
' split-tender checkboxes of the consumption screen. A shared dialog raises jifenhuiyuan to fill
' the referral fields of whichever settlement tab is selected, and the clear buttons empty those
' fields and can also erase the stored referral. Each tender checkbox handler recomputes the field
' sumje as all tendered amounts minus the amount payable, where a negative value is money still
' owed, and prefills its own input with that shortfall. The ValueChanged handlers then keep
' ZhaoLing, the change, in step with the inputs. Points tender converts between points in
' DoubleInput5 and money in zhifu_jine through BONUSTOMONEY_RATIO, the money value of one point.
Imports CallaFen.CallaFen
Imports System.Drawing.Printing
Partial Public Class Consume
    Inherits System.Windows.Forms.UserControl

    Private Sub ButtonX17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX17.Click
        ' Both ButtonX17 and ButtonX24 open this same dialog; the tab selected when it raises
        ' jifenhuiyuan decides which set of fields is filled.
        jizhanhuiyuan.ShowDialog()
    End Sub
    ''' <summary>
    ''' Routes the chosen member by the selected tab's caption. A tab other than these two captions
    ''' receives nothing, so changing a caption breaks the routing.
    ''' </summary>
    Private Sub jizhanhuiyuan_jifenhuiyuan(ByVal memberno As String, ByVal membername As String, ByVal memberID As Integer) Handles jizhanhuiyuan.jifenhuiyuan
        If TabControl1.SelectedTab.Text = "手工结算" Then
            MEMBER_NO1.Text = memberno
            MEMBER_NAME1.Text = membername
            MEMBER_ID2.Text = memberID
        ElseIf TabControl1.SelectedTab.Text = "订单结算" Then
            MEMBER_NO.Text = memberno
            MEMBER_NAME.Text = membername
            MEMBER_ID1.Text = memberID
        End If
    End Sub
    ''' <summary>
    ''' Clears the order-tab referral; ButtonX25 does the same for the manual tab's fields.
    ''' </summary>
    Private Sub ButtonX18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX18.Click
        '取消转介绍会员
        If MEMBER_NAME.Text.Trim <> "" Then
            ' The fields are emptied before the question is asked, so answering No still drops the
            ' referral for the current transaction only.
            MEMBER_NAME.Text = ""
            MEMBER_NO.Text = ""
            MEMBER_ID1.Text = ""
            ' The prompt appears only when the member already has a stored referral; otherwise
            ' clearing the fields is the whole effect.
            If (CurrMember.Item("Referral_Member_ID").ToString <> "") Then
                If MsgBox("   是否删除转介绍会员记录，如果选择[是]则以后不再为该会员" & vbCrLf & _
         "  转介绍积分；如果选择[否]则只针对当前转介绍不积分！", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "删除转介绍会员提示") = MsgBoxResult.No Then
                    Exit Sub
                Else
                    ' Yes passes an empty string so the stored referral is also removed for later
                    ' transactions.
                    Call Savezuanjieshao("")
                End If
            End If
        Else
            MsgBox("    该会员没有转介绍会员,单击确认后退出！   ", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "删除提醒")
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Records a card-type charge of xiangkaleichong as both CHARGE_NUM and SHISHOU_MONEY, with all
    ''' bonus and times fields zero, under the current form number and RegDate.
    ''' </summary>
    Sub Savechongzhi(ByVal xiangkaleichong As Double)
        '保存充值消费记录 香卡类消费
        Dim CurrRecord As Hashtable
        Dim CallaFen As New CallaFen.CallaFen(CALNELIA.OleConn, "CHARGE_HISTORY")
        CurrRecord = New Hashtable
        CurrRecord.Add("MEMBER_NO", CurrMember.Item("MEMBER_ID"))
        CurrRecord.Add("CHARGE_HISTORY_NO", CurrFormNo)
        CurrRecord.Add("OPERATOR_ID", Tag("ADMIN_ID"))
        CurrRecord.Add("CHARGE_DATETIME", RegDate.ToString)
        CurrRecord.Add("CHARGE_NUM", xiangkaleichong)
        CurrRecord.Add("BONUS", 0)
        CurrRecord.Add("BONUS_Money", 0)
        CurrRecord.Add("LEAVING_DEAL_TIMES", 0)
        CurrRecord.Add("DEAL_TIMES_Money", 0)
        CurrRecord.Add("SHISHOU_MONEY", xiangkaleichong)
        If Me.ComboBoxEx2.Items.Count > 0 Then
            ' The guide is added only when the combo has items. Otherwise the record carries no
            ' SHOPPING_GUIDE_ID key at all.
            CurrRecord.Add("SHOPPING_GUIDE_ID", Me.ComboBoxEx2.SelectedItem.tag("GUIDE_ID"))
        End If
        CurrRecord.Add("COMMENT", TextBoxX14.Text)
        If myMemberType = "跨店会员" Then
            ' For a cross-store member the record also carries the member's home branch.
            CurrRecord.Add("Branch_Office1", CurrMember.Item("Branch_Office"))
        End If
        ' The insert has to come first, because getLastId reads the new row's key only after it
        ' exists. The key is then added to the same Hashtable before AddSQL receives it.
        CallaFen.Add(CurrRecord)
        CurrRecord.Add("CHARGE_HISTORY_ID", getLastId("CHARGE_HISTORY", "CHARGE_HISTORY_ID"))
        If myMemberType = "跨店会员" Then
            ' Cross-store members pass their branch to AddSQL, and all others pass an empty
            ' branch.
            AddSQL("CHARGE_HISTORY", CurrRecord, CurrMember.Item("Branch_Office"))
        Else
            AddSQL("CHARGE_HISTORY", CurrRecord, "")
        End If
        CallaFen = Nothing
        CurrRecord = Nothing

    End Sub

    Private Sub ButtonX25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX25.Click
        If MEMBER_NAME1.Text <> "" Then
            MEMBER_NAME1.Text = ""
            MEMBER_NO1.Text = ""
            MEMBER_ID2.Text = ""
            ' Same Yes/No rule as ButtonX18: No leaves the stored referral intact, and Yes erases
            ' it through Savezuanjieshao("").
            If (CurrMember.Item("Referral_Member_ID").ToString <> "") Then
                If MsgBox("   是否删除转介绍会员记录，如果选择[是]则以后不再为该会员" & vbCrLf & _
           "  转介绍积分；如果选择[否]则只针对当前转介绍不积分！", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "删除转介绍会员提示") = MsgBoxResult.No Then
                    Exit Sub
                Else
                    Call Savezuanjieshao("")
                End If
            End If
        Else
            MsgBox("    该会员没有转介绍会员,单击确认后退出！   ", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "删除提醒")
            Exit Sub
        End If

    End Sub

    Private Sub ButtonX24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX24.Click

        jizhanhuiyuan.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds the whole receipt as one string, then prints the configured title and the body in two
    ''' PrintString calls.
    ''' </summary>
    Private Sub PrintDocument3_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument3.PrintPage

        Dim sPrnString As String
        Dim PUB_ServiceList1 As String = ""
        PUB_ServiceList1 = ""
        ' The service list is printed only on the per-visit tab; on other tabs that section stays
        ' empty and only msgs follows the header.
        If TabControl1.SelectedTab.Text = "按次结算" Then
            PUB_ServiceList1 = PrnServerList
        End If

        sPrnString = ""
        sPrnString = sPrnString & "         欢迎光临" & vbCrLf
        sPrnString = sPrnString & "   以下是您的消费信息！ " & vbCrLf
        sPrnString = sPrnString & "=============================" & vbCrLf
        sPrnString = sPrnString & "卡号：" & CurrMember.Item("MEMBER_NO") & vbCrLf
        sPrnString = sPrnString & "姓名：" & CurrMember.Item("MEMBER_NAME") & vbCrLf
        sPrnString = sPrnString & "-----------------------------" & vbCrLf
        sPrnString = sPrnString & "品名/条码  消费次数  剩余次数" & vbCrLf

        sPrnString = sPrnString & PUB_ServiceList1
        sPrnString = sPrnString & msgs & vbCrLf
        sPrnString = sPrnString & Now.ToString & vbCrLf
        ' The beauty-advisor line is read from SHOPPING_GUIDE_ID2 only on the per-visit tab, and
        ' it requires an item to be selected there.
        If TabControl1.SelectedTab.Text = "按次结算" Then
            sPrnString = sPrnString & "美容顾问：" & Me.SHOPPING_GUIDE_ID2.SelectedItem.tag("GUIDE_NAME") & vbCrLf
        End If

        sPrnString = sPrnString & "操作员：" & Tag("ADMIN_ID") & vbCrLf
        sPrnString = sPrnString & "服务热线：" & SysInfo("REPORT_TEL") & vbCrLf
        sPrnString = sPrnString & "地址：" & SysInfo("REPORT_ADDRESS") & vbCrLf
        ' Blank lines pad the end of the body before the closing rule.
        sPrnString = sPrnString & vbCrLf
        sPrnString = sPrnString & vbCrLf
        sPrnString = sPrnString & vbCrLf
        sPrnString = sPrnString & "-----------------------------" & vbCrLf
        PrintString(SysInfo("REPORT_TITLE"), 11, 10, 10, e)
        PrintString(sPrnString, 9, 10, 40, e)


    End Sub


    Private Sub daijingjuan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles daijingjuan.CheckedChanged
        ' Tendered total minus amount payable, rounded to cents. With 100 payable, 30 from the
        ' card and 50 cash, sumje = -20.
        sumje = Math.Round((CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value) - CDbl(SHISHOU_MONEY.Text), 2)
        Select Case daijingjuan.CheckState
            Case CheckState.Checked

                ' Voucher tender needs a nonzero receivable and a negative change, meaning
                ' something is still owed.
                If YINGSHOU_MONEY.Value <> 0 Then

                    If CDbl(ZhaoLing.Text.Trim()) < 0 Then
                        DoubleInput2.Enabled = True
                        If sumje <= 0 Then
                            ' Prefills the voucher with the shortfall: in the example above, sumje
                            ' -20 gives 20.
                            DoubleInput2.Value = Math.Abs(sumje)
                        Else
                            DoubleInput2.Value = 0
                        End If

                        DoubleInput2.Focus()
                        zhifufangshi()
                    Else
                        MsgBox("   对不起,已经没有需要再支付金额,请确认后再重试！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "输入错误")
                        ' Resetting Checked re-raises this handler in the Unchecked case, which
                        ' zeroes the input and calls zhifufangshi before the line below runs.
                        daijingjuan.Checked = False
                        DoubleInput2.Enabled = False
                    End If
                Else
                    daijingjuan.Checked = False
                    DoubleInput2.Enabled = False
                    MsgBox("   对不起,请输入收款金额！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "输入错误")
                    YINGSHOU_MONEY.Focus()
                End If


            ' Unchecking removes the voucher amount and returns focus to cash.
            Case CheckState.Unchecked
                DoubleInput2.Enabled = False
                DoubleInput2.Value = 0
                SHISHOU_CASH.Focus()

                zhifufangshi()
            ' Indeterminate is ignored.
            Case CheckState.Indeterminate

        End Select
    End Sub

    Private Sub yinghangka_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles yinghangka.CheckedChanged
        ' Same shortfall as in the voucher handler. The bank-card input is prefilled from it by
        ' the same rules.
        sumje = Math.Round((CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value) - CDbl(SHISHOU_MONEY.Text), 2)
        Select Case yinghangka.CheckState
            Case CheckState.Checked

                If YINGSHOU_MONEY.Value <> 0 Then

                    If CDbl(ZhaoLing.Text.Trim()) < 0 Then
                        DoubleInput3.Enabled = True
                        If sumje <= 0 Then
                            DoubleInput3.Value = Math.Abs(sumje)
                        Else
                            DoubleInput3.Value = 0
                        End If

                        DoubleInput3.Focus()
                        zhifufangshi()
                    Else
                        MsgBox("   对不起,已经没有需要再支付金额,请确认后再重试！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "输入错误")
                        yinghangka.Checked = False
                        DoubleInput3.Enabled = False
                    End If
                Else
                    yinghangka.Checked = False
                    DoubleInput3.Enabled = False
                    MsgBox("   对不起,请输入收款金额！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "输入错误")
                    YINGSHOU_MONEY.Focus()
                End If


            Case CheckState.Unchecked
                DoubleInput3.Enabled = False
                DoubleInput3.Value = 0
                SHISHOU_CASH.Focus()

                zhifufangshi()
            Case CheckState.Indeterminate

        End Select
    End Sub

    Private Sub DoubleInput2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoubleInput2.ValueChanged
        If daijingjuan.Checked Then
            ' DoubleInput2 counts toward the change only while the voucher box is checked; the
            ' Else branch leaves it out of the sum.
            ZhaoLing.Text = Math.Round((CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value) - CDbl(SHISHOU_MONEY.Text), 2)
        Else
            ZhaoLing.Text = Math.Round((CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value) - CDbl(SHISHOU_MONEY.Text), 2)
        End If
    End Sub

    Private Sub DoubleInput3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoubleInput3.ValueChanged
        If yinghangka.Checked Then
            ' Mirrors DoubleInput2_ValueChanged: DoubleInput3 counts only while the bank-card box
            ' is checked.
            ZhaoLing.Text = Math.Round((CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value) - CDbl(SHISHOU_MONEY.Text), 2)
        Else
            ZhaoLing.Text = Math.Round((CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value) - CDbl(SHISHOU_MONEY.Text), 2)
        End If
    End Sub

    Private Sub jifen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles jifen.CheckedChanged
        '使用了积分
        sumje = Math.Round((CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value) - CDbl(SHISHOU_MONEY.Text), 2)
        Select Case jifen.CheckState
            Case CheckState.Checked

                If YINGSHOU_MONEY.Value <> 0 Then

                    If CDbl(ZhaoLing.Text.Trim()) < 0 Then
                        ' Points needed = shortfall / ratio, truncated by Fix. With shortfall
                        ' 25.05 and ratio 0.1, 250.5 becomes 250 points, worth 25.00, so 0.05
                        ' stays owed.
                        If SysInfo.Item("BONUSTOMONEY_RATIO").ToString <> "" AndAlso SysInfo.Item("BONUSTOMONEY_RATIO") <> 0 Then
                            yinfu_jifen.Text = Fix(Math.Round(CDbl(Math.Abs(sumje) / SysInfo.Item("BONUSTOMONEY_RATIO")), 2))
                        End If
                        ' Points tender proceeds only when the points needed do not exceed the
                        ' member's BONUS balance.
                        If Val(yinfu_jifen.Text.Trim) <= CurrMember.Item("BONUS") Then
                            DoubleInput5.Enabled = True
                            ' Label14 caps the prefill: when its value is below the shortfall,
                            ' DoubleInput5 takes Label14's value instead.
                            If Val(Label14.Text.Trim) >= Math.Abs(sumje) Then
                                If sumje <= 0 Then
                                    DoubleInput5.Value = Math.Abs(sumje)
                                Else
                                    DoubleInput5.Value = 0
                                End If
                            Else
                                DoubleInput5.Value = Val(Label14.Text.Trim)
                            End If
                            ' The receivable was already checked as nonzero above, so with a
                            ' usable ratio this overwrites the prefill with the truncated points.
                            ' Each assignment to DoubleInput5 also raises
                            ' DoubleInput5_ValueChanged.
                            If Me.YINGSHOU_MONEY.Value <> 0 Then

                                If SysInfo.Item("BONUSTOMONEY_RATIO").ToString <> "" AndAlso SysInfo.Item("BONUSTOMONEY_RATIO") <> 0 Then
                                    DoubleInput5.Value = Fix(Math.Round(CDbl(Math.Abs(sumje) / SysInfo.Item("BONUSTOMONEY_RATIO")), 2))
                                    ' Money paid by points = points × ratio: 250 × 0.1 = 25.00.
                                    zhifu_jine.Text = Math.Round(CDbl(DoubleInput5.Value * SysInfo.Item("BONUSTOMONEY_RATIO")), 2)
                                    yinfu_jifen.Text = Fix(Math.Round(CDbl(Math.Abs(sumje) / SysInfo.Item("BONUSTOMONEY_RATIO")), 2))
                                Else
                                    DoubleInput5.Value = 0
                                    zhifu_jine.Text = 0
                                End If
                            End If

                            DoubleInput5.Focus()

                            zhifufangshi()
                            ' The points and money labels and fields are shown only on success and
                            ' hidden again by both rejection branches.
                            Label84.Visible = True
                            yinfu_jifen.Visible = True
                            Label86.Visible = True
                            zhifu_jine.Visible = True
                        Else
                            MsgBox("   对不起,输入积分已超过剩余积分，请重新输入！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "积分支付错误")
                            ' On insufficient balance the input is set to the member's whole
                            ' balance and the handler stops without changing visibility or the
                            ' checkbox.
                            DoubleInput5.Value = CurrMember.Item("BONUS")
                            Exit Sub
                        End If
                    Else
                        MsgBox("   对不起,已经没有需要再支付金额,请确认后再重试！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "输入错误")
                        jifen.Checked = False
                        DoubleInput5.Enabled = False
                        Label84.Visible = False
                        yinfu_jifen.Visible = False
                        Label86.Visible = False
                        zhifu_jine.Visible = False
                        SHISHOU_CASH.Focus()
                    End If
                Else
                    MsgBox("   对不起,请输入收款金额！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "已经支付")
                    jifen.Checked = False
                    DoubleInput5.Enabled = False
                    Label84.Visible = False
                    yinfu_jifen.Visible = False
                    Label86.Visible = False
                    zhifu_jine.Visible = False
                    YINGSHOU_MONEY.Focus()
                End If


            ' Unchecking zeroes both the points and their money value so neither stays in later
            ' sums.
            Case CheckState.Unchecked
                DoubleInput5.Value = 0
                zhifu_jine.Text = 0
                DoubleInput5.Enabled = False
                DoubleInput5.Value = 0
                SHISHOU_CASH.Focus()
                zhifufangshi()
            Case CheckState.Indeterminate

        End Select
    End Sub

    Private Sub DoubleInput5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoubleInput5.ValueChanged
        ' This local sumje hides the shared field and already includes the current zhifu_jine,
        ' which is why the test below subtracts it before adding the new points' value.
        Dim sumje As Double
        sumje = Math.Round((CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value) - CDbl(SHISHOU_MONEY.Text), 2)
        If jifen.Checked Then
            ' A change of zero or less with these points means they do not exceed what is owed, so
            ' they are converted and the change is recomputed. A blank or zero ratio zeroes them.
            If SysInfo.Item("BONUSTOMONEY_RATIO").ToString = "" OrElse SysInfo.Item("BONUSTOMONEY_RATIO") = 0 OrElse Math.Round(sumje - Val(zhifu_jine.Text.Trim) + DoubleInput5.Value * SysInfo.Item("BONUSTOMONEY_RATIO"), 2) <= 0 Then
                If SysInfo.Item("BONUSTOMONEY_RATIO").ToString <> "" AndAlso SysInfo.Item("BONUSTOMONEY_RATIO") <> 0 Then
                    ' Example: sumje -25 with zhifu_jine 0, ratio 0.1 and 200 points gives -25 - 0
                    ' + 20 = -5, so zhifu_jine becomes 20 and the change -5.
                    zhifu_jine.Text = Math.Round(CDbl(DoubleInput5.Value * SysInfo.Item("BONUSTOMONEY_RATIO")), 2)
                    ZhaoLing.Text = Math.Round((CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value) - CDbl(SHISHOU_MONEY.Text), 2)
                Else
                    DoubleInput5.Value = 0
                    zhifu_jine.Text = 0

                End If
            ElseIf DoubleInput5.Value <> 0 Then

                ' Reached when the points would overpay. With 300 points in that example, -25 + 30
                ' = 5 > 0. Money and points revert to the yinfu_jifen amount, and the reassignment
                ' re-enters this handler.
                MsgBox("   对不起,输入积分兑换金额已超过支付金额,请确认！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "积分支付错误")
                zhifu_jine.Text = Math.Round(CDbl(Val(yinfu_jifen.Text.Trim) * SysInfo.Item("BONUSTOMONEY_RATIO")), 2)
                ZhaoLing.Text = Math.Round((CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + DoubleInput4.Value + Val(zhifu_jine.Text.Trim) + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value) - CDbl(SHISHOU_MONEY.Text), 2)
                DoubleInput5.Value = Val(yinfu_jifen.Text.Trim)
                SHISHOU_CASH.Focus()
            Else
                SHISHOU_CASH.Focus()
            End If
        Else

            ' With points unchecked, zhifu_jine is left out of the change.
            ZhaoLing.Text = Math.Round((CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value) - CDbl(SHISHOU_MONEY.Text), 2)
        End If
    End Sub

End Class
