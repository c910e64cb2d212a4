' Handles payment entry on the consumption control, where each payment-method checkbox drives one
' amount input and everything feeds one running balance. Every recalculation sets ZhaoLing to the
' rounded sum of KOUCHU_CARD_BALANCE, SHISHOU_CASH, DoubleInput1–4, DoubleInput11, DoubleInput12
' and zhifu_jine, minus SHISHOU_MONEY, so a negative ZhaoLing means money is still owed. Checking
' a method prefills its input with that shortfall, and that input's ValueChanged handler
' recomputes ZhaoLing. The huiyuanka checkbox charges the member card from CurrMember("BALANCE");
' when the card covers everything, kaiqi, delClear and xuanzong disable, zero and uncheck the
' other methods. zhifufangshi rebuilds the Label81 summary after each change, and the grid and
' button handlers hand row indexes and amounts to the myyuangong and ticheng dialogs.
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms
Partial Public Class Consume
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Enables DoubleInput4 for the zhipiao method and prefills it with the outstanding amount, but
    ''' only when an amount to collect exists and ZhaoLing is still negative.
    ''' </summary>
    Private Sub zhipiao_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zhipiao.CheckedChanged


        ' sumje is taken before the state check, so it already includes DoubleInput4's current
        ' value; CDbl requires KOUCHU_CARD_BALANCE and SHISHOU_MONEY to hold numeric text.
        sumje = Math.Round(CDbl(Me.KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(Me.zhifu_jine.Text.Trim()) + Me.DoubleInput4.Value + Me.DoubleInput1.Value + Me.DoubleInput11.Value + Me.DoubleInput12.Value - CDbl(Me.SHISHOU_MONEY.Text), 2)

        Select Case zhipiao.CheckState
            Case CheckState.Checked
                If Me.YINGSHOU_MONEY.Value <> 0 Then
                    ' A ZhaoLing of zero or more means the tendered amounts already cover
                    ' SHISHOU_MONEY, so there is nothing left to put on this method.
                    If CDbl(Me.ZhaoLing.Text.Trim) < 0.0 Then

                        Me.DoubleInput4.Enabled = True
                        If sumje <= 0 Then
                            ' Example: SHISHOU_MONEY 100, card 30, cash 50, all else 0 gives sumje
                            ' −20, so DoubleInput4 becomes 20, and its ValueChanged handler then
                            ' brings ZhaoLing to 0.
                            Me.DoubleInput4.Value() = System.Math.Abs(sumje)
                        Else
                            Me.DoubleInput4.Value() = 0
                        End If
                        Me.DoubleInput4.Focus()
                        zhifufangshi()
                    Else
                        MsgBox("   对不起,已经没有需要再支付金额,请确认后再重试！", MsgBoxStyle.Information, "输入错误")
                        ' Unchecking here raises this handler again with the Unchecked state,
                        ' which zeroes DoubleInput4 and refreshes Label81 before the message
                        ' returns control.
                        zhipiao.Checked = False
                        Me.DoubleInput4.Enabled = False

                    End If
                Else
                    ' The nested Unchecked pass focuses SHISHOU_CASH first; the focus call after
                    ' the message box moves focus back to YINGSHOU_MONEY.
                    zhipiao.Checked = False
                    Me.DoubleInput4.Enabled = False
                    MsgBox("   对不起,请输入收款金额！", MsgBoxStyle.Information, "输入错误")
                    Me.YINGSHOU_MONEY.Focus()
                End If

            ' Zeroing the input fires DoubleInput4_ValueChanged while zhipiao is unchecked, so
            ' ZhaoLing drops this method's share.
            Case CheckState.Unchecked
                Me.DoubleInput4.Enabled = False
                DoubleInput4.Value = 0
                Me.SHISHOU_CASH.Focus()
                zhifufangshi()
            ' Indeterminate state leaves the amounts untouched.
            Case CheckState.Indeterminate


        End Select


    End Sub
    ''' <summary>
    ''' The checkbox state decides whether DoubleInput4 counts toward ZhaoLing, so a value left in a
    ''' disabled input cannot change the balance.
    ''' </summary>
    Private Sub DoubleInput4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoubleInput4.ValueChanged

        If zhipiao.Checked = True Then
            Me.ZhaoLing.Text = Math.Round(CDbl(Me.KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(Me.zhifu_jine.Text.Trim()) + Me.DoubleInput4.Value + Me.DoubleInput1.Value + Me.DoubleInput11.Value + Me.DoubleInput12.Value - CDbl(Me.SHISHOU_MONEY.Text), 2)
        Else
            Me.ZhaoLing.Text = Math.Round(CDbl(Me.KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(Me.zhifu_jine.Text.Trim()) + Me.DoubleInput1.Value + Me.DoubleInput11.Value + Me.DoubleInput12.Value - CDbl(Me.SHISHOU_MONEY.Text), 2)
        End If


    End Sub

    ''' <summary>
    ''' Same flow as zhipiao_CheckedChanged, applied to dingjing and its amount input DoubleInput1.
    ''' </summary>
    Private Sub dingjing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dingjing.CheckedChanged
        sumje = Math.Round(CDbl(Me.KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(Me.zhifu_jine.Text.Trim()) + Me.DoubleInput4.Value + Me.DoubleInput1.Value + Me.DoubleInput11.Value + Me.DoubleInput12.Value - CDbl(Me.SHISHOU_MONEY.Text), 2)

        Select Case dingjing.CheckState
            Case CheckState.Checked
                If Me.YINGSHOU_MONEY.Value <> 0 Then
                    If CDbl(Me.ZhaoLing.Text.Trim) < 0.0 Then
                        Me.DoubleInput1.Enabled = True
                        If sumje <= 0 Then
                            Me.DoubleInput1.Value() = System.Math.Abs(sumje)
                        Else
                            Me.DoubleInput1.Value() = 0
                        End If
                        Me.DoubleInput1.Focus()
                        zhifufangshi()

                    Else
                        MsgBox("   对不起,已经没有需要再支付金额,请确认后再重试！", MsgBoxStyle.Information, "输入错误")
                        dingjing.Checked = False
                        Me.DoubleInput1.Enabled = False

                    End If
                Else
                    dingjing.Checked = False
                    Me.DoubleInput1.Enabled = False
                    MsgBox("   对不起,请输入收款金额！", MsgBoxStyle.Information, "输入错误")
                    Me.YINGSHOU_MONEY.Focus()
                End If

            Case CheckState.Unchecked
                Me.DoubleInput1.Enabled = False
                DoubleInput1.Value = 0
                Me.SHISHOU_CASH.Focus()
                zhifufangshi()
            Case CheckState.Indeterminate


        End Select

    End Sub

    ''' <summary>
    ''' Recomputes ZhaoLing, counting DoubleInput1 only while dingjing is checked; every other input
    ''' is always included.
    ''' </summary>
    Private Sub DoubleInput1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoubleInput1.ValueChanged
        If dingjing.Checked = True Then

            Me.ZhaoLing.Text = Math.Round(CDbl(Me.KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(Me.zhifu_jine.Text.Trim()) + Me.DoubleInput4.Value + Me.DoubleInput1.Value + Me.DoubleInput11.Value + Me.DoubleInput12.Value - CDbl(Me.SHISHOU_MONEY.Text), 2)
        Else
            Me.ZhaoLing.Text = Math.Round(CDbl(Me.KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(Me.zhifu_jine.Text.Trim()) + Me.DoubleInput4.Value + Me.DoubleInput11.Value + Me.DoubleInput12.Value - CDbl(Me.SHISHOU_MONEY.Text), 2)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as zhipiao_CheckedChanged, applied to miandan and DoubleInput11.
    ''' </summary>
    Private Sub miandan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miandan.CheckedChanged
        sumje = Math.Round(CDbl(Me.KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(Me.zhifu_jine.Text.Trim()) + Me.DoubleInput4.Value + Me.DoubleInput1.Value + Me.DoubleInput11.Value + Me.DoubleInput12.Value - CDbl(Me.SHISHOU_MONEY.Text), 2)

        Select Case miandan.CheckState
            Case CheckState.Checked
                If Me.YINGSHOU_MONEY.Value <> 0 Then
                    If CDbl(Me.ZhaoLing.Text.Trim) < 0.0 Then
                        Me.DoubleInput11.Enabled = True
                        If sumje <= 0 Then
                            Me.DoubleInput11.Value() = System.Math.Abs(sumje)
                        Else
                            Me.DoubleInput11.Value() = 0
                        End If
                        Me.DoubleInput11.Focus()
                        zhifufangshi()

                    Else
                        MsgBox("   对不起,已经没有需要再支付金额,请确认后再重试！", MsgBoxStyle.Information, "输入错误")

                        Me.miandan.Checked = False
                        Me.DoubleInput11.Enabled = False

                    End If
                Else

                    miandan.Checked = False
                    Me.DoubleInput11.Enabled = False
                    MsgBox("   对不起,请输入收款金额！", MsgBoxStyle.Information, "输入错误")
                    Me.YINGSHOU_MONEY.Focus()
                End If

            Case CheckState.Unchecked
                Me.DoubleInput11.Enabled = False
                DoubleInput11.Value = 0
                Me.SHISHOU_CASH.Focus()
                zhifufangshi()
            Case CheckState.Indeterminate


        End Select
    End Sub

    ''' <summary>
    ''' Counts DoubleInput11 only while miandan is checked; KOUCHU_CARD_BALANCE's text is converted
    ''' implicitly here rather than through CDbl.
    ''' </summary>
    Private Sub DoubleInput11_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoubleInput11.ValueChanged
        If miandan.Checked = True Then
            Me.ZhaoLing.Text = Math.Round(Me.KOUCHU_CARD_BALANCE.Text + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(Me.zhifu_jine.Text.Trim()) + Me.DoubleInput4.Value + Me.DoubleInput1.Value + Me.DoubleInput11.Value + Me.DoubleInput12.Value - CDbl(Me.SHISHOU_MONEY.Text), 2)
        Else
            Me.ZhaoLing.Text = Math.Round(Me.KOUCHU_CARD_BALANCE.Text + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(Me.zhifu_jine.Text.Trim()) + Me.DoubleInput4.Value + Me.DoubleInput1.Value + Me.DoubleInput12.Value - CDbl(Me.SHISHOU_MONEY.Text), 2)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as zhipiao_CheckedChanged, applied to qita and DoubleInput12.
    ''' </summary>
    Private Sub qita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qita.CheckedChanged
        sumje = Math.Round(CDbl(Me.KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(Me.zhifu_jine.Text.Trim()) + Me.DoubleInput4.Value + Me.DoubleInput1.Value + Me.DoubleInput11.Value + Me.DoubleInput12.Value - CDbl(Me.SHISHOU_MONEY.Text), 2)

        Select Case qita.CheckState
            Case CheckState.Checked
                If Me.YINGSHOU_MONEY.Value <> 0 Then
                    If CDbl(Me.ZhaoLing.Text.Trim) < 0.0 Then
                        Me.DoubleInput12.Enabled = True
                        If sumje <= 0 Then
                            Me.DoubleInput12.Value() = System.Math.Abs(sumje)
                        Else
                            Me.DoubleInput12.Value() = 0
                        End If
                        Me.DoubleInput12.Focus()
                        zhifufangshi()

                    Else
                        MsgBox("   对不起,已经没有需要再支付金额,请确认后再重试！", MsgBoxStyle.Information, "输入错误")

                        Me.qita.Checked = False
                        Me.DoubleInput12.Enabled = False

                    End If
                Else

                    qita.Checked = False
                    Me.DoubleInput12.Enabled = False
                    MsgBox("   对不起,请输入收款金额！", MsgBoxStyle.Information, "输入错误")
                    Me.YINGSHOU_MONEY.Focus()
                End If

            Case CheckState.Unchecked
                Me.DoubleInput12.Enabled = False
                DoubleInput12.Value = 0
                Me.SHISHOU_CASH.Focus()
                zhifufangshi()
            Case CheckState.Indeterminate


        End Select
    End Sub

    ''' <summary>
    ''' Counts DoubleInput12 toward ZhaoLing only while qita is checked.
    ''' </summary>
    Private Sub DoubleInput12_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoubleInput12.ValueChanged

        If qita.Checked = True Then
            Me.ZhaoLing.Text = Math.Round(CDbl(Me.KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(Me.zhifu_jine.Text.Trim()) + Me.DoubleInput4.Value + Me.DoubleInput1.Value + Me.DoubleInput11.Value + Me.DoubleInput12.Value - CDbl(Me.SHISHOU_MONEY.Text), 2)
        Else
            Me.ZhaoLing.Text = Math.Round(CDbl(Me.KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(Me.zhifu_jine.Text.Trim()) + Me.DoubleInput4.Value + Me.DoubleInput1.Value + Me.DoubleInput11.Value - CDbl(Me.SHISHOU_MONEY.Text), 2)
        End If
    End Sub



    ''' <summary>
    ''' Charges the member card. When the balance covers SHISHOU_MONEY, the card takes the whole
    ''' amount and every other method is reset; otherwise the card is drained and the rest stays
    ''' owed.
    ''' </summary>
    Private Sub huiyuanka_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles huiyuanka.CheckedChanged
        Select Case huiyuanka.CheckState
            Case CheckState.Checked
                zhifufangshi()
                ' Without a loaded member, only the Label81 summary changes.
                If CurrMember Is Nothing Then Exit Sub
                ' A non-numeric ZheKou is replaced by 1 before the amounts are worked out.
                If Not IsNumeric(Me.ZheKou.Text.Trim) Then
                    Me.ZheKou.Text = 1
                End If
                ' Example: BALANCE 80 against SHISHOU_MONEY 100 gives −20, so the Else branch
                ' charges 80 and ZhaoLing ends at −20 if no other input holds a value.
                If (CurrMember("BALANCE") - Me.SHISHOU_MONEY.Text) >= 0 Then
                    Me.KOUCHU_CARD_BALANCE.Text = Me.SHISHOU_MONEY.Text
                    Me.SHISHOU_CASH.Value = 0
                    ' kaiqi, delClear and xuanzong run in this order; xuanzong's unchecking
                    ' re-enters the other methods' handlers, each of which zeroes its own input.
                    kaiqi()
                    delClear()
                    xuanzong()
                    Me.SHISHOU_CASH.Focus()
                Else
                    ' Only cash is zeroed here, so amounts already entered for other checked
                    ' methods still count toward ZhaoLing.
                    Me.KOUCHU_CARD_BALANCE.Text = CurrMember("BALANCE")
                    Me.SHISHOU_CASH.Value = 0
                    Me.SHISHOU_CASH.Focus()
                End If
                Me.ZhaoLing.Text = Math.Round(CDbl(Me.KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(Me.zhifu_jine.Text.Trim()) + Me.DoubleInput4.Value + Me.DoubleInput1.Value + Me.DoubleInput11.Value + Me.DoubleInput12.Value - CDbl(Me.SHISHOU_MONEY.Text), 2)

            Case CheckState.Unchecked
                zhifufangshi()
                ' Removing the card share makes ZhaoLing fall back to the remaining tenders minus
                ' SHISHOU_MONEY.
                Me.KOUCHU_CARD_BALANCE.Text = 0
                Me.ZhaoLing.Text = Math.Round(CDbl(Me.KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(Me.zhifu_jine.Text.Trim()) + Me.DoubleInput4.Value + Me.DoubleInput1.Value + Me.DoubleInput11.Value + Me.DoubleInput12.Value - CDbl(Me.SHISHOU_MONEY.Text), 2)
                Me.SHISHOU_CASH.Focus()
            Case CheckState.Indeterminate


        End Select


    End Sub
    ''' <summary>
    ''' Zeroes every amount input plus yinfu_jifen and zhifu_jine; each value change raises that
    ''' input's ValueChanged handler, which recomputes ZhaoLing.
    ''' </summary>
    Public Sub delClear()


        Me.DoubleInput2.Value = 0
        Me.DoubleInput3.Value = 0
        Me.DoubleInput4.Value = 0
        Me.DoubleInput5.Value = 0
        Me.DoubleInput1.Value = 0
        Me.DoubleInput11.Value = 0
        Me.DoubleInput12.Value = 0
        Me.yinfu_jifen.Text = 0
        Me.zhifu_jine.Text = 0
    End Sub


    ''' <summary>
    ''' Disables every amount input so no further tender can be typed until a checkbox re-enables
    ''' its own field.
    ''' </summary>
    Public Sub kaiqi()


        Me.DoubleInput2.Enabled = False
        Me.DoubleInput3.Enabled = False
        Me.DoubleInput4.Enabled = False
        Me.DoubleInput5.Enabled = False
        Me.DoubleInput1.Enabled = False
        Me.DoubleInput11.Enabled = False
        Me.DoubleInput12.Enabled = False
    End Sub
    ''' <summary>
    ''' Unchecks every method except huiyuanka; each change raises that checkbox's CheckedChanged
    ''' handler, so the calls cascade.
    ''' </summary>
    Public Sub xuanzong()
        daijingjuan.Checked = False
        yinghangka.Checked = False
        jifen.Checked = False
        zhipiao.Checked = False
        dingjing.Checked = False
        miandan.Checked = False
        qita.Checked = False
    End Sub
    ''' <summary>
    ''' Rebuilds Label81 from the checked methods in a fixed order, joined by the "、" separator.
    ''' </summary>
    Public Sub zhifufangshi()
        sumxs = ""
        If huiyuanka.Checked = True Then
            sumxs = sumxs & "会员卡、"

        End If
        If daijingjuan.Checked = True Then
            sumxs = sumxs & "代金券、"

        End If
        If yinghangka.Checked = True Then
            sumxs = sumxs & "银行卡、"

        End If
        If jifen.Checked = True Then
            sumxs = sumxs & "积分、"

        End If
        If zhipiao.Checked = True Then
            sumxs = sumxs & "支票、"

        End If
        If dingjing.Checked = True Then
            sumxs = sumxs & "订金、"

        End If
        If miandan.Checked = True Then
            sumxs = sumxs & "免单、"

        End If
        If qita.Checked = True Then
            sumxs = sumxs & "其它、"

        End If
        If Len(sumxs) > 0 Then
            ' Mid drops the trailing separator; with huiyuanka and zhipiao checked, the two names
            ' appear joined by a single "、".
            Me.Label81.Text = Mid(sumxs, 1, Len(sumxs.Trim()) - 1)
        Else
            Me.Label81.Text = "无选择"
        End If
    End Sub
    ''' <summary>
    ''' Resets all tenders, hides the four points-related controls and switches to member-card
    ''' payment.
    ''' </summary>
    Private Sub ButtonX26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX26.Click
        delClear()
        kaiqi()
        xuanzong()

        Label84.Visible = False
        yinfu_jifen.Visible = False
        Label86.Visible = False
        zhifu_jine.Visible = False

        ' Setting Checked fires huiyuanka_CheckedChanged only if the state changes, so the Select
        ' below repeats the card logic and it still runs when huiyuanka was already checked.
        huiyuanka.Checked = True
        Select Case huiyuanka.CheckState
            Case CheckState.Checked
                zhifufangshi()
                If Me.YINGSHOU_MONEY.Value <> 0 Then
                    If CurrMember Is Nothing Then Exit Sub
                    If (CurrMember("BALANCE") - Me.SHISHOU_MONEY.Text) >= 0 Then
                        Me.KOUCHU_CARD_BALANCE.Text = Me.SHISHOU_MONEY.Text
                        Me.SHISHOU_CASH.Value = 0

                        kaiqi()
                        delClear()
                        xuanzong()
                        Me.SHISHOU_CASH.Focus()
                    Else
                        Me.KOUCHU_CARD_BALANCE.Text = CurrMember("BALANCE")

                        Me.SHISHOU_CASH.Focus()
                    End If
                    Me.ZhaoLing.Text = Math.Round(CDbl(Me.KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(Me.zhifu_jine.Text.Trim()) + Me.DoubleInput4.Value + Me.DoubleInput1.Value + Me.DoubleInput11.Value + Me.DoubleInput12.Value - CDbl(Me.SHISHOU_MONEY.Text), 2)

                Else
                    ' With no amount to collect, the card logic is skipped and YINGSHOU_MONEY is
                    ' held at 0.
                    Me.YINGSHOU_MONEY.Value = 0
                End If

            Case CheckState.Unchecked
                zhifufangshi()
                Me.KOUCHU_CARD_BALANCE.Text = 0
                Me.ZhaoLing.Text = Math.Round(CDbl(Me.KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(Me.zhifu_jine.Text.Trim()) + Me.DoubleInput4.Value + Me.DoubleInput1.Value + Me.DoubleInput11.Value + Me.DoubleInput12.Value - CDbl(Me.SHISHOU_MONEY.Text), 2)
                Me.SHISHOU_CASH.Focus()

            Case CheckState.Indeterminate
        End Select

    End Sub
    ''' <summary>
    ''' Stores the count passed by Consume_MemberInfo3 in the shared field zongcisu_1.
    ''' </summary>
    Private Sub Consume_MemberInfo3_zongcisu(ByVal zongcisu1 As Integer) Handles Consume_MemberInfo3.zongcisu
        zongcisu_1 = zongcisu1
    End Sub
    ''' <summary>
    ''' Records the clicked column and row in anliu and anliubb so that the myyuangong selection
    ''' events know which row to fill.
    ''' </summary>
    Private Sub DataGridViewX1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX1.CellContentClick
        anliu = e.ColumnIndex
        anliubb = e.RowIndex

        Dim anliuc As Integer = Val(anliubb)
        ' Only column 10 opens the picker; row −1 is the header row, so header clicks are ignored.
        If anliu = 10 And anliubb <> -1 Then
            myyuangong.TextBoxX1.Text = "按服务"
            myyuangong.ShowDialog()

        End If
    End Sub
    ''' <summary>
    ''' Writes the chosen single row's GUIDE_NAME to column 9 and GUIDE_ID to column 13 of the row
    ''' recorded at click time.
    ''' </summary>
    Private Sub myyuangong_SelectServer(ByVal Product As System.Data.DataRow) Handles myyuangong.SelectServer
        If anliu = 10 And anliubb <> -1 Then
            Dim myrowshu As Integer
            Dim myrowshuj As Integer = 0
            Dim myrowshut As Integer = Me.DataGridViewX1.Rows.Count
            myrowshu = Val(anliubb)
            Me.DataGridViewX1.Item(9, myrowshu).Value = Product("GUIDE_NAME")
            Me.DataGridViewX1.Item(13, myrowshu).Value = Product("GUIDE_ID")


        End If

    End Sub
    ''' <summary>
    ''' Multi-select variant: the names and ids arrive as prepared strings and go into the same
    ''' columns 9 and 13.
    ''' </summary>
    Private Sub myyuangong_SelectServerduo(ByVal guideNames As String, ByVal guideIds As String) Handles myyuangong.SelectServerduo
        If anliu = 10 And anliubb <> -1 Then
            Dim myrowshu As Integer
            Dim myrowshuj As Integer = 0
            Dim myrowshut As Integer = Me.DataGridViewX1.Rows.Count
            myrowshu = Val(anliubb)
            Me.DataGridViewX1.Item(9, myrowshu).Value = guideNames
            Me.DataGridViewX1.Item(13, myrowshu).Value = guideIds


        End If


    End Sub

    ''' <summary>
    ''' Opens the ticheng dialog only for a positive SHISHOU_MONEY, which is compared as a number.
    ''' </summary>
    Private Sub ButtonX27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX27.Click

        If Me.SHISHOU_MONEY.Text.Trim() > 0.0 Then
            ' Val takes the leading numeric part of the text before it is assigned to the integer
            ' input.
            ticheng.IntegerInput1.Value = Val(SHISHOU_MONEY.Text.Trim())

            ticheng.ShowDialog()
        Else
            MsgBox("    请输入收款金额！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "未输金额")
        End If

    End Sub

End Class
