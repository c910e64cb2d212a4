' Partial form code that handles the tender step of a checkout and lets the user pick staff for
' rows of DataGridViewX1. Each tender checkbox enables its amount input, pre-fills it with the
' amount still owed and refreshes Label81 with the chosen modes. Each amount input's ValueChanged
' handler recomputes ZhaoLing.Text as KOUCHU_CARD_BALANCE plus every tender amount minus
' SHISHOU_MONEY, rounded to two places, so a negative value is still owed. The member-card path
' deducts from CurrMember("BALANCE"). When that balance covers the bill, it zeroes, disables and
' unchecks the other tenders through delClear, kaiqi and xuanzong. A click on grid column 10
' stores the cell in anliu and anliubb, and the myyuangong dialog's events then write the chosen
' staff into that row.
Partial Public Class Consume1
    Inherits System.Windows.Forms.Form


#Region "支付方式"

    '实收现金
    Private Sub DoubleInput4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoubleInput4.ValueChanged
        ' DoubleInput4 counts toward the total only while zhipiao is checked. Example:
        ' SHISHOU_MONEY 100, card deduction 30, SHISHOU_CASH 50 and all else 0 gives ZhaoLing -20,
        ' meaning 20 is still owed.
        If zhipiao.Checked Then
            ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - CDbl(SHISHOU_MONEY.Text), 2)
        Else
            ' Same sum as above without DoubleInput4, so an amount left in it has no effect while
            ' zhipiao is unchecked.
            ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - CDbl(SHISHOU_MONEY.Text), 2)
        End If
    End Sub

    '订金
    Private Sub dingjing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dingjing.CheckedChanged
        ' sumje is taken before the state test and includes DoubleInput1's current value. It is
        ' the same signed balance shown in ZhaoLing: negative means a shortfall, positive means
        ' change.
        sumje = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - CDbl(SHISHOU_MONEY.Text), 2)
        Select Case dingjing.CheckState
            Case CheckState.Checked
                ' Without an amount in YINGSHOU_MONEY the box is refused and turned back off.
                If YINGSHOU_MONEY.Value <> 0 Then
                    ' This tests the displayed ZhaoLing text, not sumje. The deposit is offered
                    ' only while the screen still shows money owed.
                    If CDbl(ZhaoLing.Text.Trim) < 0 Then
                        DoubleInput1.Enabled = True
                        If sumje <= 0 Then
                            ' Pre-fills the deposit with the whole shortfall. For example, sumje
                            ' -20 puts 20 here, and the recomputation in DoubleInput1_ValueChanged
                            ' then brings ZhaoLing to 0.
                            DoubleInput1.Value = Math.Abs(sumje)
                        Else
                            ' A positive sumje means the bill is already overpaid, so the deposit
                            ' starts at zero.
                            DoubleInput1.Value = 0
                        End If
                        DoubleInput1.Focus()
                        zhifufangshi()
                    Else
                        ' Setting Checked to False re-enters this handler in the Unchecked branch,
                        ' which zeroes DoubleInput1 and refreshes Label81.
                        MsgBox("   对不起,已经没有需要再支付金额,请确认后再重试！", MsgBoxStyle.Information, "输入错误") : dingjing.Checked = False
                        DoubleInput1.Enabled = False

                    End If
                Else
                    ' This also re-enters through the Unchecked branch before the message is
                    ' shown.
                    dingjing.Checked = False
                    DoubleInput1.Enabled = False
                    MsgBox("   对不起,请输入收款金额！", MsgBoxStyle.Information, "输入错误") : YINGSHOU_MONEY.Focus()
                End If
            Case CheckState.Unchecked
                DoubleInput1.Enabled = False
                ' Zeroing the amount removes this tender from ZhaoLing through its ValueChanged
                ' handler, and focus returns to the cash input.
                DoubleInput1.Value = 0 : SHISHOU_CASH.Focus() : zhifufangshi()
            ' The indeterminate state is ignored.
            Case CheckState.Indeterminate
        End Select
    End Sub
    ''' <summary>
    ''' Recomputes the balance whenever the deposit amount changes. DoubleInput1 is left out of the
    ''' sum while dingjing is unchecked.
    ''' </summary>
    Private Sub DoubleInput1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoubleInput1.ValueChanged
        If dingjing.Checked Then
            ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - CDbl(SHISHOU_MONEY.Text), 2)
        Else
            ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput11.Value + DoubleInput12.Value - CDbl(SHISHOU_MONEY.Text), 2)
        End If
    End Sub


    '免单
    Private Sub miandan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miandan.CheckedChanged
        ' Same flow as the dingjing handler, applied to miandan and DoubleInput11: refuse without
        ' YINGSHOU_MONEY, refuse when nothing is owed, otherwise pre-fill the shortfall.
        sumje = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - CDbl(SHISHOU_MONEY.Text), 2)
        Select Case miandan.CheckState
            Case CheckState.Checked
                If YINGSHOU_MONEY.Value <> 0 Then
                    ' Decides on the displayed ZhaoLing rather than on sumje, as the deposit
                    ' handler does.
                    If CDbl(ZhaoLing.Text.Trim) < 0 Then
                        DoubleInput11.Enabled = True
                        If sumje <= 0 Then
                            ' For example, sumje -35.5 pre-fills 35.5, which clears the balance to
                            ' 0.
                            DoubleInput11.Value = Math.Abs(sumje)
                        Else
                            DoubleInput11.Value = 0
                        End If
                        DoubleInput11.Focus()
                        zhifufangshi()
                    Else
                        ' Unchecking re-enters this handler, which zeroes DoubleInput11 and
                        ' refreshes the label.
                        MsgBox("   对不起,已经没有需要再支付金额,请确认后再重试！", MsgBoxStyle.Information, "输入错误") : miandan.Checked = False
                        DoubleInput11.Enabled = False
                    End If
                Else
                    miandan.Checked = False
                    DoubleInput11.Enabled = False
                    MsgBox("   对不起,请输入收款金额！", MsgBoxStyle.Information, "输入错误") : YINGSHOU_MONEY.Focus()
                End If
            Case CheckState.Unchecked
                DoubleInput11.Enabled = False
                ' The zero amount takes this tender out of ZhaoLing, and the cash input gets focus
                ' back.
                DoubleInput11.Value = 0 : SHISHOU_CASH.Focus() : zhifufangshi()

            Case CheckState.Indeterminate

        End Select
    End Sub
    ''' <summary>
    ''' DoubleInput11 is excluded from the sum while miandan is unchecked.
    ''' </summary>
    Private Sub DoubleInput11_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoubleInput11.ValueChanged
        If miandan.Checked Then
            ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - CDbl(SHISHOU_MONEY.Text), 2)
        Else
            ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput12.Value - CDbl(SHISHOU_MONEY.Text), 2)
        End If
    End Sub


    '其它
    Private Sub qita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qita.CheckedChanged
        ' Same flow again for qita with DoubleInput12.
        sumje = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - CDbl(SHISHOU_MONEY.Text), 2)
        Select Case qita.CheckState
            Case CheckState.Checked
                If YINGSHOU_MONEY.Value <> 0 Then
                    If CDbl(ZhaoLing.Text.Trim) < 0 Then
                        DoubleInput12.Enabled = True
                        If sumje <= 0 Then
                            ' The amount still owed becomes the pre-filled value of this tender.
                            DoubleInput12.Value = Math.Abs(sumje)
                        Else
                            DoubleInput12.Value = 0
                        End If
                        DoubleInput12.Focus()
                        zhifufangshi()
                    Else
                        MsgBox("   对不起,已经没有需要再支付金额,请确认后再重试！", MsgBoxStyle.Information, "输入错误") : qita.Checked = False
                        DoubleInput12.Enabled = False
                    End If
                Else
                    qita.Checked = False : DoubleInput12.Enabled = False
                    MsgBox("   对不起,请输入收款金额！", MsgBoxStyle.Information, "输入错误") : YINGSHOU_MONEY.Focus()
                End If
            Case CheckState.Unchecked
                ' Disabling and zeroing the amount removes it from the balance before Label81 is
                ' rebuilt.
                DoubleInput12.Enabled = False : DoubleInput12.Value = 0 : SHISHOU_CASH.Focus() : zhifufangshi()
            Case CheckState.Indeterminate
        End Select
    End Sub
    ''' <summary>
    ''' DoubleInput12 is excluded from the sum while qita is unchecked.
    ''' </summary>
    Private Sub DoubleInput12_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoubleInput12.ValueChanged
        If qita.Checked Then
            ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - CDbl(SHISHOU_MONEY.Text), 2)
        Else
            ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value - CDbl(SHISHOU_MONEY.Text), 2)
        End If
    End Sub

    '会员卡
    Private Sub huiyuanka_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles huiyuanka.CheckedChanged
        Select Case huiyuanka.CheckState
            Case CheckState.Checked
                ' Label81 is refreshed first, so it updates even when no member is loaded.
                zhifufangshi()
                ' With no member loaded, KOUCHU_CARD_BALANCE keeps its value and ZhaoLing is not
                ' recomputed.
                If CurrMember Is Nothing = True Then Exit Sub
                ' Non-numeric ZheKou text is reset to 1.
                If Not IsNumeric(ZheKou.Text.Trim) Then ZheKou.Text = 1
                ' The late-bound subtraction converts SHISHOU_MONEY's text to a number. Example:
                ' balance 500 and bill 120 deducts 120 from the card and clears, disables and
                ' unchecks every other tender, leaving ZhaoLing at 0.
                If CurrMember("BALANCE") - SHISHOU_MONEY.Text >= 0 Then
                    KOUCHU_CARD_BALANCE.Text = SHISHOU_MONEY.Text : SHISHOU_CASH.Value = 0 : kaiqi() : delClear() : xuanzong() : SHISHOU_CASH.Focus()
                Else
                    ' Partial cover: balance 80 and bill 120 deducts 80, so ZhaoLing shows -40 for
                    ' the other tenders to cover.
                    KOUCHU_CARD_BALANCE.Text = CurrMember("BALANCE") : SHISHOU_CASH.Value = 0 : SHISHOU_CASH.Focus()
                End If
                ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - CDbl(SHISHOU_MONEY.Text), 2)
            Case CheckState.Unchecked
                ' Unchecking drops the card deduction to 0 and recomputes, so the whole bill shows
                ' as owed again, less any other tenders.
                zhifufangshi() : KOUCHU_CARD_BALANCE.Text = 0 : ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - CDbl(SHISHOU_MONEY.Text), 2) : SHISHOU_CASH.Focus()
            Case CheckState.Indeterminate

        End Select
    End Sub

    '删除开
    Sub delClear()
        ' Zeroes the seven tender inputs plus DoubleInput5 and the two text fields. DoubleInput5
        ' is not part of the ZhaoLing sum.
        DoubleInput2.Value = 0 : DoubleInput3.Value = 0 : DoubleInput4.Value = 0 : DoubleInput5.Value = 0 : DoubleInput1.Value = 0 : DoubleInput11.Value = 0 : DoubleInput12.Value = 0 : yinfu_jifen.Text = 0 : zhifu_jine.Text = 0
    End Sub
    Sub kaiqi()
        ' Disables the same eight inputs that delClear zeroes; the dingjing, miandan and qita
        ' handlers enable theirs again when checked.
        DoubleInput2.Enabled = False : DoubleInput3.Enabled = False : DoubleInput4.Enabled = False : DoubleInput5.Enabled = False : DoubleInput1.Enabled = False : DoubleInput11.Enabled = False : DoubleInput12.Enabled = False
    End Sub
    '选钟
    Sub xuanzong()
        ' Unchecks every tender box except huiyuanka. For dingjing, miandan and qita this runs
        ' their Unchecked branches, which zero the amounts and refresh Label81.
        daijingjuan.Checked = False : yinghangka.Checked = False : jifen.Checked = False : zhipiao.Checked = False : dingjing.Checked = False : miandan.Checked = False : qita.Checked = False
    End Sub
    '支付方式
    Sub zhifufangshi()
        ' Builds the list of checked modes in a fixed order, each followed by "、".
        sumxs = ""
        If huiyuanka.Checked = True Then
            sumxs = sumxs + "会员卡、"
        End If
        If daijingjuan.Checked = True Then
            sumxs = sumxs + "代金券、"
        End If
        If yinghangka.Checked = True Then
            sumxs = sumxs + "银行卡、"
        End If
        If jifen.Checked = True Then
            sumxs = sumxs + "积分、"
        End If

        If zhipiao.Checked = True Then
            sumxs = sumxs + "支票、"
        End If

        If dingjing.Checked = True Then
            sumxs = sumxs + "订金、"
        End If
        If miandan.Checked = True Then
            sumxs = sumxs + "免单、"
        End If
        If qita.Checked = True Then
            sumxs = sumxs + "其它、"
        End If

        If Len(sumxs) > 0 Then
            ' Drops the final "、" by keeping Len minus one characters. For example, "会员卡、代金券、" (8
            ' characters) becomes "会员卡、代金券".
            Label81.Text = Mid(sumxs, 1, Len(sumxs.Trim) - 1)
        Else
            Label81.Text = "无选择"
        End If
    End Sub
    '新会员点击事件
    Private Sub ButtonX26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX26.Click
        ' Starts from a clean state: all tender amounts zeroed, inputs disabled and boxes
        ' unchecked.
        delClear() : kaiqi() : xuanzong()
        Label84.Visible = False : yinfu_jifen.Visible = False : Label86.Visible = False : zhifu_jine.Visible = False
        ' If huiyuanka was unchecked, this also raises huiyuanka_CheckedChanged before the block
        ' below runs.
        huiyuanka.Checked = True
        ' The state was just set to Checked, so the first branch is the one taken here.
        Select Case huiyuanka.CheckState
            Case CheckState.Checked
                zhifufangshi()
                ' Without an amount in YINGSHOU_MONEY, no card deduction is made.
                If YINGSHOU_MONEY.Value <> 0 Then
                    If CurrMember Is Nothing Then Exit Sub
                    ' Same coverage test as in huiyuanka_CheckedChanged: a full cover clears the
                    ' other tenders again.
                    If CurrMember("BALANCE") - SHISHOU_MONEY.Text >= 0 Then
                        KOUCHU_CARD_BALANCE.Text = SHISHOU_MONEY.Text : SHISHOU_CASH.Value = 0 : kaiqi() : delClear() : xuanzong()
                        SHISHOU_CASH.Focus()
                    Else
                        ' Partial cover deducts the whole balance. SHISHOU_CASH is not zeroed on
                        ' this path.
                        KOUCHU_CARD_BALANCE.Text = CurrMember("BALANCE")
                        SHISHOU_CASH.Focus()
                    End If
                    ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - CDbl(SHISHOU_MONEY.Text), 2)
                Else
                    YINGSHOU_MONEY.Value = 0
                End If
            Case CheckState.Unchecked
                zhifufangshi() : KOUCHU_CARD_BALANCE.Text = 0 : ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - CDbl(SHISHOU_MONEY.Text), 2) : SHISHOU_CASH.Focus()
            Case CheckState.Indeterminate
        End Select

    End Sub
#End Region
#Region "收银小票"

    Private Sub Consume_MemberInfo3_zongcisu(ByVal zongcisu1 As Integer) Handles Consume_MemberInfo3.zongcisu
        ' Keeps the latest count raised by Consume_MemberInfo3 in a form field.
        zongcisu_1 = zongcisu1
    End Sub
#End Region
#Region "选择理疗师"
    Private Sub DataGridViewX1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX1.CellContentClick
        ' The clicked column and row are kept in fields because the dialog returns its choice
        ' through a separate event.
        anliu = e.ColumnIndex
        anliubb = e.RowIndex
        Dim ABS As Integer = Val(anliubb)
        ' Only column 10 of a data row opens the picker; row -1 is the header. TextBoxX1 is preset
        ' before the modal dialog opens.
        If (anliu = 10 And anliubb <> -1) Then '选择理疗师

            myyuangong.TextBoxX1.Text = "按服务"
            myyuangong.ShowDialog()
        End If

    End Sub
    Private Sub myyuangong_SelectServer(ByVal Product As System.Data.DataRow) Handles myyuangong.SelectServer
        ' The stored click is re-tested, so a selection writes to the grid only after a column-10
        ' data-row click.
        If (anliu = 10 And anliubb <> -1) Then '选择理疗师
            Dim jjj As Integer = 0, ggg As Integer
            ggg = DataGridViewX1.Rows.Count
            Dim ABS As Integer = Val(anliubb)
            ' The name goes into column 9 and the ID into column 13 of the remembered row.
            DataGridViewX1.Item(9, ABS).Value = Product("GUIDE_NAME")
            DataGridViewX1.Item(13, ABS).Value = Product("GUIDE_ID")

        End If
    End Sub
    Private Sub myyuangong_SelectServerduo(ByVal guideNames As String, ByVal guideIds As String) Handles myyuangong.SelectServerduo
        ' Multi-select variant: the names and IDs come as strings and are stored unchanged in
        ' columns 9 and 13.
        If (anliu = 10 And anliubb <> -1) Then '选择理疗师
            Dim jjj As Integer = 0, ggg As Integer
            ggg = DataGridViewX1.Rows.Count
            Dim ABS As Integer = Val(anliubb)
            DataGridViewX1.Item(9, ABS).Value = guideNames
            DataGridViewX1.Item(13, ABS).Value = guideIds

        End If
    End Sub
#End Region
#Region "选择提成"
    Private Sub ButtonX27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX27.Click
        ' The trimmed text is converted to a number for this test, and the dialog opens only for a
        ' positive amount. That amount seeds its IntegerInput1, with Val giving 0 for non-numeric
        ' text.
        If Trim(SHISHOU_MONEY.Text) > 0 Then
            ticheng.IntegerInput1.Value = Val(SHISHOU_MONEY.Text.Trim)
            ' The dialog is modal, so this handler continues only after it closes; nothing is read
            ' back from it here.
            ticheng.ShowDialog()
        Else
            ' Shown when the trimmed SHISHOU_MONEY text is not positive.
            MsgBox("    请输入收款金额！   ", MsgBoxStyle.Information, "未输金额")
        End If
    End Sub

#End Region
End Class
