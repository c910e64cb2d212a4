' Runs the referral-member, top-up, receipt and split-tender parts of a checkout form. A modal
' dialog returns a referral member through an event, which fills the fields of the active tab; the
' clear buttons empty them and can also drop the stored referral. The tender checkboxes (voucher,
' bank card, points, cheque) share one formula: card deduction plus every tender minus
' SHISHOU_MONEY, where a negative result is the amount still owed. Each checkbox pre-fills its
' input with that shortfall, and each input's ValueChanged rewrites ZhaoLing from the same sum.
Partial Public Class Consume1
    Inherits System.Windows.Forms.Form

    Private Sub ButtonX17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX17.Click
        ' The dialog is modal; the chosen member comes back through the jifenhuiyuan event handled
        ' below, not through a return value.
        jizhanhuiyuan.ShowDialog()
    End Sub
    Private Sub jizhanhuiyuan_jifenhuiyuan(ByVal memberno As String, ByVal membername As String, ByVal memberID As Integer) Handles jizhanhuiyuan.jifenhuiyuan
        ' Only the two named tabs are filled; on any other selected tab the returned member is
        ' dropped.
        If TabControl1.SelectedTab.Text = "手工结算" Then
            MEMBER_NO1.Text = memberno
            MEMBER_NAME1.Text = membername
            MEMBER_ID2.Text = CStr(memberID)
        ElseIf TabControl1.SelectedTab.Text = "订单结算" Then
            MEMBER_NO.Text = memberno
            MEMBER_NAME.Text = membername
            MEMBER_ID1.Text = CStr(memberID)
        End If
    End Sub
    Private Sub ButtonX18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX18.Click
        ' Order-tab clear. An empty name is taken as "no referral" and nothing is touched.
        If MEMBER_NAME.Text.Trim = "" Then
            MsgBox("    该会员没有转介绍会员,单击确认后退出！   ", MsgBoxStyle.Information, "删除提醒")
            Exit Sub
        Else
            ' The fields are cleared before the prompt, so answering No still leaves them blank
            ' for this sale.
            MEMBER_NAME.Text = ""
            MEMBER_NO.Text = ""
            MEMBER_ID1.Text = ""
            ' The prompt appears only when the current member already has a stored referral ID;
            ' otherwise clearing the fields is all that happens.
            If CurrMember("Referral_Member_ID").ToString <> "" Then
                If MsgBox("   是否删除转介绍会员记录，如果选择[是]则以后不再为该会员" & vbCrLf & _
                "  转介绍积分；如果选择[否]则只针对当前转介绍不积分！", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "删除转介绍会员提示") = MsgBoxResult.No Then
                    Exit Sub
                Else
                    ' Only a Yes answer reaches Savezuanjieshao, so No leaves the stored referral
                    ' as it was.
                    Savezuanjieshao("")
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes one top-up row for the current member: both CHARGE_NUM and SHISHOU_MONEY take the
    ''' amount, and all bonus and times fields are zero.
    ''' </summary>
    Public Sub Savechongzhi(ByVal xiangkaleichong As Double)
        Dim oDb As New CallaFen.CallaFen(OleConn, "CHARGE_HISTORY")
        Dim hs As Hashtable
        hs = New Hashtable
        ' The MEMBER_NO column gets the member's ID, not the card number.
        hs.Add("MEMBER_NO", CurrMember("MEMBER_ID"))
        hs.Add("CHARGE_HISTORY_NO", CurrFormNo)
        hs.Add("OPERATOR_ID", caozuoyuan1)
        hs.Add("CHARGE_DATETIME", RegDate.ToString)
        hs.Add("CHARGE_NUM", xiangkaleichong)
        hs.Add("BONUS", 0)
        hs.Add("BONUS_Money", 0)
        hs.Add("LEAVING_DEAL_TIMES", 0)
        hs.Add("DEAL_TIMES_Money", 0)
        hs.Add("SHISHOU_MONEY", xiangkaleichong)
        ' The guide column is added only when the combo has items, so the row may have no guide.
        If ComboBoxEx2.Items.Count > 0 Then
            hs.Add("SHOPPING_GUIDE_ID", ComboBoxEx2.SelectedItem.tag("GUIDE_ID"))
        End If
        hs.Add("COMMENT", TextBoxX14.Text)
        ' Branch_Office1 is filled only for the member type whose text is compared here; other
        ' members get no branch column.
        If myMemberType = "跨店会员" Then hs.Add("Branch_Office1", CurrMember("Branch_Office"))
        ' Hashtable.Add throws on a repeated key, so each column is added only once and the ID is
        ' added after the insert.
        oDb.Add(hs)
        ' The new row's ID is read back after the insert, so the table passed to AddSQL carries
        ' the generated key as well as the inserted columns.
        hs.Add("CHARGE_HISTORY_ID", getLastId("CHARGE_HISTORY", "CHARGE_HISTORY_ID"))
        If myMemberType = "跨店会员" Then
            ' For that member type the member's own branch office goes to AddSQL; all others pass
            ' an empty branch.
            AddSQL("CHARGE_HISTORY", hs, CStr(CurrMember("Branch_Office")))
        Else
            AddSQL("CHARGE_HISTORY", hs, "")
        End If
        oDb = Nothing
        hs = Nothing
    End Sub
    ''' <summary>
    ''' Manual-tab clear. It does the same as ButtonX18 but works on the manual-tab fields
    ''' MEMBER_NAME1, MEMBER_NO1 and MEMBER_ID2.
    ''' </summary>
    Private Sub ButtonX25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX25.Click
        ' Unlike ButtonX18, the name is not trimmed, so a name of only spaces counts as present.
        If MEMBER_NAME1.Text <> "" Then
            MEMBER_NAME1.Text = ""
            MEMBER_NO1.Text = ""
            MEMBER_ID2.Text = ""
            If CurrMember("Referral_Member_ID").ToString <> "" Then
                If MsgBox("   是否删除转介绍会员记录，如果选择[是]则以后不再为该会员" & vbCrLf & _
                "  转介绍积分；如果选择[否]则只针对当前转介绍不积分！", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "删除转介绍会员提示") = MsgBoxResult.No Then
                    Exit Sub
                Else
                    Savezuanjieshao("")
                End If
            End If
        Else
            MsgBox("    该会员没有转介绍会员,单击确认后退出！   ", MsgBoxStyle.Information, "删除提醒")
            Exit Sub
        End If
    End Sub
    Private Sub ButtonX24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX24.Click
        ' Same dialog as ButtonX17; the jifenhuiyuan handler picks the target fields from the
        ' selected tab.
        jizhanhuiyuan.ShowDialog()
    End Sub
    Private Sub PrintDocument3_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument3.PrintPage
        ' The item lines come from PrnServerList only on the per-visit tab; on other tabs the item
        ' header prints with no rows under it.
        Dim mxlist As String = ""
        If TabControl1.SelectedTab.Text = "按次结算" Then mxlist = PrnServerList
        Dim str As String = ""
        str = str & "         欢迎光临" & vbCrLf
        str = str & "   以下是您的消费信息！ " & vbCrLf
        str = str & "=============================" & vbCrLf
        str = str & "卡号：" & CurrMember("MEMBER_NO") & vbCrLf
        str = str & "姓名：" & CurrMember("MEMBER_NAME") & vbCrLf
        str = str & "-----------------------------" & vbCrLf
        str = str & "品名/条码  消费次数  剩余次数" & vbCrLf
        str = str & mxlist
        ' msgs is appended as built elsewhere, with a line break added after it.
        str = str & msgs & vbCrLf
        str = str & Now.ToString & vbCrLf
        ' The guide name is read only on the per-visit tab, from the selected item of
        ' SHOPPING_GUIDE_ID2.
        If TabControl1.SelectedTab.Text = "按次结算" Then str = str & "美容顾问：" & SHOPPING_GUIDE_ID2.SelectedItem.tag("GUIDE_NAME") & vbCrLf
        str = str & "操作员：" & caozuoyuan1 & vbCrLf
        str = str & "服务热线：" & SysInfo("REPORT_TEL") & vbCrLf
        str = str & "地址：" & SysInfo("REPORT_ADDRESS") & vbCrLf
        ' Three blank lines come before the closing rule.
        str = str & vbCrLf
        str = str & vbCrLf
        str = str & vbCrLf
        str = str & "-----------------------------" & vbCrLf
        ' The shop title from SysInfo is drawn first and the body text after it, in two
        ' PrintString calls with different numeric arguments.
        PrintString(CStr(SysInfo("REPORT_TITLE")), 11, 10, 10, e)
        PrintString(str, 9, 10, 40, e)
    End Sub
    Private Sub daijingjuan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles daijingjuan.CheckedChanged
        ' sumje is the net balance. For example, with SHISHOU_MONEY 100, cash 60 and no other
        ' tenders it is -40, meaning 40 is still owed.
        sumje = Math.Round(KOUCHU_CARD_BALANCE.Text + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - SHISHOU_MONEY.Text, 2)
        Select Case daijingjuan.CheckState
            Case CheckState.Checked
                If YINGSHOU_MONEY.Value <> 0 Then
                    ' ZhaoLing holds the same net balance as text, so a negative value means money
                    ' is still owed.
                    If ZhaoLing.Text.Trim < 0 Then
                        DoubleInput2.Enabled = True
                        If sumje <= 0 Then
                            ' The voucher input takes the full shortfall; in the example it
                            ' becomes 40, and its ValueChanged then sets ZhaoLing to 0.
                            DoubleInput2.Value = Math.Abs(sumje)
                        Else
                            DoubleInput2.Value = 0
                        End If
                        DoubleInput2.Focus()
                        zhifufangshi()
                    Else
                        MsgBox("   对不起,已经没有需要再支付金额,请确认后再重试！", MsgBoxStyle.Information, "输入错误")
                        ' Setting Checked to False here raises CheckedChanged again with
                        ' Unchecked, so that branch also runs and zeroes the input and calls
                        ' zhifufangshi.
                        daijingjuan.Checked = False
                        DoubleInput2.Enabled = False
                    End If
                Else
                    daijingjuan.Checked = False
                    DoubleInput2.Enabled = False
                    MsgBox("   对不起,请输入收款金额！", MsgBoxStyle.Information, "输入错误")
                    YINGSHOU_MONEY.Focus()
                End If
            ' Unchecking removes the voucher amount and returns the cursor to cash entry.
            Case CheckState.Unchecked
                DoubleInput2.Enabled = False
                DoubleInput2.Value = 0
                SHISHOU_CASH.Focus()
                zhifufangshi()
            Case CheckState.Indeterminate
        End Select
    End Sub

    Private Sub yinghangka_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles yinghangka.CheckedChanged
        ' Same flow as the voucher box, applied to the bank-card input DoubleInput3.
        sumje = Math.Round(KOUCHU_CARD_BALANCE.Text + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - SHISHOU_MONEY.Text, 2)
        Select Case yinghangka.CheckState
            Case CheckState.Checked
                If YINGSHOU_MONEY.Value <> 0 Then
                    If ZhaoLing.Text.Trim < 0 Then
                        DoubleInput3.Enabled = True
                        If sumje <= 0 Then
                            DoubleInput3.Value = Math.Abs(sumje)
                        Else
                            DoubleInput3.Value = 0
                        End If
                        DoubleInput3.Focus()
                        zhifufangshi()
                    Else
                        MsgBox("   对不起,已经没有需要再支付金额,请确认后再重试！", MsgBoxStyle.Information, "输入错误")
                        yinghangka.Checked = False
                        DoubleInput3.Enabled = False
                    End If
                Else
                    yinghangka.Checked = False
                    DoubleInput3.Enabled = False
                    MsgBox("   对不起,请输入收款金额！", MsgBoxStyle.Information, "输入错误")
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
        ' When the box is unchecked the voucher amount is left out of the sum, so a stale value in
        ' a disabled input cannot affect the change.
        If daijingjuan.Checked Then
            ZhaoLing.Text = Math.Round(KOUCHU_CARD_BALANCE.Text + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - SHISHOU_MONEY.Text, 2)
        Else
            ZhaoLing.Text = Math.Round(KOUCHU_CARD_BALANCE.Text + SHISHOU_CASH.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - SHISHOU_MONEY.Text, 2)
        End If
    End Sub
    Private Sub DoubleInput3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoubleInput3.ValueChanged
        ' Mirrors DoubleInput2_ValueChanged: the bank-card amount counts only while yinghangka is
        ' checked.
        If yinghangka.Checked Then
            ZhaoLing.Text = Math.Round(KOUCHU_CARD_BALANCE.Text + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - SHISHOU_MONEY.Text, 2)
        Else
            ZhaoLing.Text = Math.Round(KOUCHU_CARD_BALANCE.Text + SHISHOU_CASH.Value + DoubleInput2.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - SHISHOU_MONEY.Text, 2)
        End If
    End Sub
    Private Sub jifen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles jifen.CheckedChanged
        ' Points tender. DoubleInput5 holds points, not money; zhifu_jine holds their money value
        ' and is what enters the balance.
        sumje = Math.Round(KOUCHU_CARD_BALANCE.Text + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - SHISHOU_MONEY.Text, 2)
        Select Case jifen.CheckState
            Case CheckState.Checked
                If YINGSHOU_MONEY.Value <> 0 Then
                    If ZhaoLing.Text.Trim < 0 Then
                        ' The points recorded earlier may not exceed the member's BONUS. When they
                        ' do, the points input is reset to the full balance.
                        If Val(yinfu_jifen.Text.Trim) <= CurrMember("BONUS") Then
                            DoubleInput5.Enabled = True
                            ' Before any ratio is applied, Label14's value caps the first pre-fill
                            ' at the shortfall or at that value, whichever is smaller.
                            If Val(Label14.Text.Trim) >= Math.Abs(sumje) Then
                                If sumje <= 0 Then
                                    DoubleInput5.Value = Math.Abs(sumje)
                                Else
                                    DoubleInput5.Value = 0
                                End If
                            Else
                                DoubleInput5.Value = Val(Label14.Text.Trim)
                            End If
                            If YINGSHOU_MONEY.Value <> 0 Then
                                ' A ratio of zero or blank turns points into no money. The blank
                                ' check runs first and AndAlso skips the numeric one.
                                If Convert.ToString(SysInfo("BONUSTOMONEY_RATIO")) <> "" AndAlso SysInfo("BONUSTOMONEY_RATIO") <> 0 Then
                                    ' Points needed = shortfall / ratio, rounded to 2 places and
                                    ' then truncated by Fix, capped at the member's BONUS. With
                                    ' ratio 0.1, a shortfall of 25.5 gives 255 points. Setting
                                    ' DoubleInput5.Value raises
                                    ' DoubleInput5_ValueChanged, which rewrites zhifu_jine and
                                    ' ZhaoLing before the next two lines run.
                                    DoubleInput5.Value = Math.Min(Fix(Math.Round(CDbl(Math.Abs(sumje) / SysInfo("BONUSTOMONEY_RATIO")), 2)), CDbl(CurrMember("BONUS")))
                                    ' With the example, 255 points at ratio 0.1 give zhifu_jine
                                    ' 25.5.
                                    zhifu_jine.Text = Math.Round(CDbl(DoubleInput5.Value * SysInfo("BONUSTOMONEY_RATIO")), 2)
                                    ' yinfu_jifen keeps the accepted points so
                                    ' DoubleInput5_ValueChanged can go back to them when a later
                                    ' entry is rejected.
                                    yinfu_jifen.Text = DoubleInput5.Value
                                Else
                                    DoubleInput5.Value = 0
                                    zhifu_jine.Text = 0
                                End If
                            End If
                            DoubleInput5.Focus()
                            zhifufangshi()
                            ' The points and money labels stay visible only while the points
                            ' tender is active.
                            Label84.Visible = True
                            yinfu_jifen.Visible = True
                            Label86.Visible = True
                            zhifu_jine.Visible = True
                        Else
                            MsgBox("   对不起,输入积分已超过剩余积分，请重新输入！", MsgBoxStyle.Information, "积分支付错误")
                            DoubleInput5.Value = CurrMember("BONUS")
                            Exit Sub
                        End If
                    Else
                        MsgBox("   对不起,已经没有需要再支付金额,请确认后再重试！", MsgBoxStyle.Information, "输入错误")
                        jifen.Checked = False
                        DoubleInput5.Enabled = False
                        Label84.Visible = False
                        yinfu_jifen.Visible = False
                        Label86.Visible = False
                        zhifu_jine.Visible = False
                        SHISHOU_CASH.Focus()
                    End If
                Else
                    MsgBox("   对不起,请输入收款金额！", MsgBoxStyle.Information, "已经支付")
                    jifen.Checked = False
                    DoubleInput5.Enabled = False
                    Label84.Visible = False
                    yinfu_jifen.Visible = False
                    Label86.Visible = False
                    zhifu_jine.Visible = False
                    YINGSHOU_MONEY.Focus()
                End If
            Case CheckState.Unchecked
                ' Clearing zhifu_jine removes the points money from every later balance sum.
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
        Dim sumji1 As Double
        ' sumji1 still includes the old points money from zhifu_jine, which the test below takes
        ' out before adding the new value.
        sumji1 = Math.Round(KOUCHU_CARD_BALANCE.Text + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - SHISHOU_MONEY.Text, 2)
        If jifen.Checked Then
            ' The change these points would give decides; a blank or zero ratio zeroes them.
            If Convert.ToString(SysInfo("BONUSTOMONEY_RATIO")) = "" OrElse SysInfo("BONUSTOMONEY_RATIO") = 0 OrElse Math.Round(sumji1 - Val(zhifu_jine.Text.Trim) + DoubleInput5.Value * SysInfo("BONUSTOMONEY_RATIO"), 2) <= 0 Then
                ' A new points value is accepted only when it would not push the balance above
                ' zero. For example, with ratio 0.1, SHISHOU_MONEY 100, cash 60 and 25.5 of points
                ' money, sumji1 is -14.5. Entering 400 points gives -14.5 - 25.5 + 40 = 0 and is
                ' accepted; entering 500 gives 10 and is rejected.
                If Convert.ToString(SysInfo("BONUSTOMONEY_RATIO")) <> "" AndAlso SysInfo("BONUSTOMONEY_RATIO") <> 0 Then
                    zhifu_jine.Text = Math.Round(CDbl(DoubleInput5.Value * SysInfo("BONUSTOMONEY_RATIO")), 2)
                    ZhaoLing.Text = Math.Round(KOUCHU_CARD_BALANCE.Text + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - SHISHOU_MONEY.Text, 2)
                Else
                    DoubleInput5.Value = 0
                    zhifu_jine.Text = 0
                End If
            Else
                ' A rejected nonzero entry sets the money back from the points recorded in
                ' yinfu_jifen and restores those points in the input.
                If DoubleInput5.Value <> 0 Then
                    MsgBox("   对不起,输入积分兑换金额已超过支付金额,请确认！", MsgBoxStyle.Information, "积分支付错误")
                    zhifu_jine.Text = Math.Round(CDbl(Val(yinfu_jifen.Text.Trim) * SysInfo("BONUSTOMONEY_RATIO")), 2)
                    ZhaoLing.Text = Math.Round(KOUCHU_CARD_BALANCE.Text + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + DoubleInput4.Value + Val(zhifu_jine.Text.Trim) + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - SHISHOU_MONEY.Text, 2)
                    DoubleInput5.Value = Val(yinfu_jifen.Text.Trim)
                    SHISHOU_CASH.Focus()
                Else
                    SHISHOU_CASH.Focus()
                End If
            End If
        Else
            ' With the points box unchecked, zhifu_jine is left out entirely, so points money
            ' never counts unless the tender is active.
            ZhaoLing.Text = Math.Round(KOUCHU_CARD_BALANCE.Text + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - SHISHOU_MONEY.Text, 2)
        End If
    End Sub

    Private Sub zhipiao_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles zhipiao.CheckedChanged
        ' Same flow as the voucher box, applied to the cheque input DoubleInput4.
        sumje = Math.Round(KOUCHU_CARD_BALANCE.Text + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - SHISHOU_MONEY.Text, 2)
        Select Case zhipiao.CheckState
            Case CheckState.Checked
                If YINGSHOU_MONEY.Value <> 0 Then
                    If ZhaoLing.Text.Trim < 0 Then
                        DoubleInput4.Enabled = True
                        If sumje <= 0 Then
                            DoubleInput4.Value = Math.Abs(sumje)
                        Else
                            DoubleInput4.Value = 0
                        End If
                        DoubleInput4.Focus()
                        zhifufangshi()
                    Else
                        MsgBox("   对不起,已经没有需要再支付金额,请确认后再重试！", MsgBoxStyle.Information, "输入错误")
                        ' As with the other boxes, unchecking here re-enters this handler through
                        ' the Unchecked branch.
                        zhipiao.Checked = False
                        DoubleInput4.Enabled = False
                    End If
                Else
                    zhipiao.Checked = False
                    DoubleInput4.Enabled = False
                    MsgBox("   对不起,请输入收款金额！", MsgBoxStyle.Information, "输入错误")
                    YINGSHOU_MONEY.Focus()
                End If
            Case CheckState.Unchecked
                DoubleInput4.Enabled = False
                DoubleInput4.Value = 0
                SHISHOU_CASH.Focus()
                zhifufangshi()
            Case CheckState.Indeterminate
        End Select
    End Sub

End Class
