''' <summary>
''' Collects how a bill is paid across the member card, cash and up to seven other methods, shows
''' the resulting change, and hands the split back to the caller. ShowZhiFu stores the amount due,
''' card balance and point total in fields, puts them on screen and opens the form modally; Load
''' then clears every optional method and selects the member card. Each method's checkbox enables
''' its amount box and, when money is still owed, pre-fills it with the shortfall. Each amount box
''' recomputes ZhaoLing as everything tendered minus the amount due. ButtonX1 raises ZhiFu with the
''' totals and an ArrayList of per-method amounts, while ButtonX2 closes without raising it.
''' </summary>
Public Class ZhiFuForm

    ''' <summary>
    ''' Raised only by ButtonX1_Click. The four money arguments come from on-screen texts converted
    ''' to Double, and zhifuleixing holds the method list and per-method amounts in the fixed order
    ''' built there.
    ''' </summary>
    Public Event ZhiFu(ByVal SHISHOU_MONEY As Double, ByVal SHISHOU_CASH As Double, ByVal KOUCHU_CARD_BALANCE As Double, _
                    ByVal ZhaoLing As Double, ByVal ConsumePWD As String, ByVal CheckPrint As Boolean, ByVal zhifuleixing As ArrayList)
    ''' <summary>
    ''' shmy and kcbn keep the amount due and the full card balance passed to ShowZhiFu, so
    ''' huiyuanka_CheckedChanged and ButtonX3_Click can restore the card deduction after it has been
    ''' set to 0.
    ''' </summary>
    Dim shmy As Double = 0 '实际应收金额
    Dim kcbn As Double = 0 '扣除卡内余额金额
    ''' <summary>
    ''' Member's point total; jifen_CheckedChanged offers points as money only when this is above 0.
    ''' </summary>
    Dim jifen_1 As Double = 0 '会员积分
    ''' <summary>
    ''' Read once per form instance, when the form is constructed. Only its BONUSTOMONEY_RATIO
    ''' column is used, as money per point.
    ''' </summary>
    Dim SysInfo As DataRow = MK.loadSysInfo() '加载系统设置
    ''' <summary>
    ''' Scratch balance recomputed at the start of each option handler: tendered total minus amount
    ''' due, so a negative value is the sum still owed and a positive value is change.
    ''' </summary>
    Dim sumje As Double = 0 '已收金额
    ''' <summary>
    ''' Built by zhifufangshi and shown, with its trailing separator removed, through Label10.
    ''' </summary>
    Dim sumxs As String '支付方式
    ''' <summary>
    ''' Stores its arguments before calling ShowDialog, so that Load, which runs inside ShowDialog,
    ''' finds the amounts already on screen.
    ''' </summary>
    Public Sub ShowZhiFu(ByVal SHISHOU_MONEY1 As Double, ByVal KOUCHU_CARD_BALANCE1 As Double, ByVal JIFEN_BONUS As Double)

        shmy = SHISHOU_MONEY1
        kcbn = KOUCHU_CARD_BALANCE1
        jifen_1 = JIFEN_BONUS
        Me.SHISHOU_MONEY.Text = SHISHOU_MONEY1
        Me.Label14.Text = JIFEN_BONUS
        ' Caps the card deduction at the amount due. Due 100 with balance 150 gives 100, and
        ' balance 60 gives 60. Equal values take the else branch and give the same result.
        If (KOUCHU_CARD_BALANCE1 - SHISHOU_MONEY1 > 0) Then
            '如果卡余额大于实际应收金额，将扣除卡内金额设定为应收金额
            Me.KOUCHU_CARD_BALANCE.Text = SHISHOU_MONEY1
        Else
            Me.KOUCHU_CARD_BALANCE.Text = KOUCHU_CARD_BALANCE1
        End If
        ' Clears cash and password so that values from an earlier display of this instance do not
        ' carry into ZhaoLing or the raised event.
        Me.SHISHOU_CASH.Value = 0
        Me.ConsumePWD.Text = ""
        ' Blocks until the form closes; the caller learns the result through the ZhiFu event, not
        ' a return value.
        Me.ShowDialog()

    End Sub

    ''' <summary>
    ''' Confirms payment. This handler does not close the form after raising ZhiFu, so closing it is
    ''' left to whoever handles the event.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        Dim Alist As New ArrayList
        '含多种支付方式处理数据
        If Me.SHISHOU_CASH.Text = "" Then
            ' An empty cash box is written as 0, so the Text argument passed to RaiseEvent
            ' converts to Double.
            Me.SHISHOU_CASH.Text = 0
        End If
        ' Order is fixed and read by position: method names, then DoubleInput2, 3, 5, 4, 7, 6, 8,
        ' then the money value of points, then the member-card flag. Note that 5 comes before 4,
        ' and any change here must be matched by the event's handler.
        Alist.Add(Me.Label10.Text)
        Alist.Add(Me.DoubleInput2.Value)
        Alist.Add(Me.DoubleInput3.Value)
        Alist.Add(Me.DoubleInput5.Value)
        Alist.Add(Me.DoubleInput4.Value)
        Alist.Add(Me.DoubleInput7.Value)
        Alist.Add(Me.DoubleInput6.Value)
        Alist.Add(Me.DoubleInput8.Value)
        Alist.Add(Val(Me.jifendunhuan.Text))
        Alist.Add(Me.huiyuanka.Checked)
        ' SHISHOU_MONEY, KOUCHU_CARD_BALANCE and ZhaoLing are passed as text and rely on implicit
        ' conversion to Double.
        RaiseEvent ZhiFu(Me.SHISHOU_MONEY.Text, Me.SHISHOU_CASH.Text, Me.KOUCHU_CARD_BALANCE.Text, Me.ZhaoLing.Text, Me.ConsumePWD.Text, Me.CheckPrint.Checked, Alist)

    End Sub

    ''' <summary>
    ''' Change is everything tendered minus the amount due, rounded to 2 places. Due 100, card 60
    ''' and cash 50 give 10; cash 20 gives -20, meaning 20 is still owed. The same sum is repeated
    ''' in every amount and option handler, so a new method must be added to every copy.
    ''' </summary>
    Private Sub SHISHOU_CASH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SHISHOU_CASH.ValueChanged

        Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)

    End Sub

    ''' <summary>
    ''' Closes without raising ZhiFu, so the caller receives no payment.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click

        Me.Close()

    End Sub

    Private Sub ZhiFuForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SHISHOU_CASH.Focus()
        '初始化各文本框只读，将选项设置为无
        kaiqi()
        ' Amount boxes are disabled and zeroed before the options are unchecked, so any option
        ' handler that fires while unchecking finds zero amounts.
        delClear()
        xuanzong()
        ' Selecting the member card runs huiyuanka_CheckedChanged when the box actually changes,
        ' and that handler sets the card deduction and ZhaoLing.
        huiyuanka.Checked = True
        ' Called directly so Label10 is rebuilt even when the line above raised no event.
        zhifufangshi()

    End Sub

    ''' <summary>
    ''' Checking enables the voucher amount box and pre-fills it with the shortfall. Unchecking
    ''' disables and zeroes the box. Both cases refresh the method list. The yinghangka, zhipiao,
    ''' dingjing, miandan and qita handlers follow the same shape.
    ''' </summary>
    Private Sub daijingjuan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles daijingjuan.CheckedChanged
        sumje = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
        '根据不同的选中的选项，来设置不同的内容
        Select Case daijingjuan.CheckState
            Case CheckState.Checked
                DoubleInput2.Enabled = True
                ' Pre-fills only what is still owed. Due 100 and card 60 give a sumje of -40, so
                ' the box gets 40 and ZhaoLing becomes 0. If change is already due, the box starts
                ' at 0.
                If sumje <= 0 Then
                    DoubleInput2.Value = Math.Abs(sumje)
                Else
                    DoubleInput2.Value = 0
                End If
                DoubleInput2.Focus()
                zhifufangshi()
            Case CheckState.Unchecked
                DoubleInput2.Enabled = False
                DoubleInput2.Value = 0
                SHISHOU_CASH.Focus()
                zhifufangshi()
            Case CheckState.Indeterminate
        End Select
    End Sub

    ''' <summary>
    ''' Same pattern as daijingjuan_CheckedChanged, driving DoubleInput3.
    ''' </summary>
    Private Sub yinghangka_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles yinghangka.CheckedChanged
        sumje = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
        '根据不同的选中的选项，来设置不同的内容
        Select Case yinghangka.CheckState
            Case CheckState.Checked
                DoubleInput3.Enabled = True
                If sumje <= 0 Then
                    DoubleInput3.Value = Math.Abs(sumje)
                Else
                    DoubleInput3.Value = 0
                End If
                DoubleInput3.Focus()
                zhifufangshi()
            Case CheckState.Unchecked
                DoubleInput3.Enabled = False
                DoubleInput3.Value = 0
                SHISHOU_CASH.Focus()
                zhifufangshi()
            Case CheckState.Indeterminate
        End Select
    End Sub

    ''' <summary>
    ''' Adds DoubleInput2 to the change only while daijingjuan is checked; otherwise that term is
    ''' left out of the sum. The other amount handlers do the same with their own box and checkbox.
    ''' </summary>
    Private Sub DoubleInput2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoubleInput2.ValueChanged
        If daijingjuan.Checked Then
            Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
        Else
            Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
        End If
    End Sub

    ''' <summary>
    ''' Same as DoubleInput2_ValueChanged, gated by yinghangka.
    ''' </summary>
    Private Sub DoubleInput3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoubleInput3.ValueChanged
        If yinghangka.Checked Then
            Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
        Else
            Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
        End If
    End Sub

    ''' <summary>
    ''' Lets the member pay with points. Label14 holds the point total, Label11 the points needed to
    ''' cover the shortfall, and DoubleInput5 the points actually used. jifendunhuan holds their
    ''' money value (points × BONUSTOMONEY_RATIO), which the change sum includes.
    ''' </summary>
    Private Sub jifen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles jifen.CheckedChanged
        '计算数据，得到实际支付还需的金额
        sumje = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
        '根据不同的选中的选项，来设置不同的内容
        Select Case jifen.CheckState
            Case CheckState.Checked
                Label17.Visible = True
                Label16.Visible = False
                Label11.Visible = True
                jifendunhuan.Visible = True
                Label18.Visible = True
                jifendunhuan.Text = 0
                DoubleInput5.Enabled = True
                ' jifendunhuan starts at the full value of the member's points. The branch below
                ' narrows it when an amount is still owed and clears it otherwise.
                If jifen_1 > 0 And SysInfo("BONUSTOMONEY_RATIO") <> 0 Then '可以使用积分的情况
                    jifendunhuan.Text = Math.Round(jifen_1 * SysInfo("BONUSTOMONEY_RATIO"), 2)
                Else
                    jifendunhuan.Text = 0
                End If
                '判断积分换算的金额是否大于0（避免超额支付）
                If Val(jifendunhuan.Text.Trim) >= 0 Then
                    If sumje <= 0 Then
                        If jifen_1 > 0 And SysInfo("BONUSTOMONEY_RATIO") <> 0 Then
                            ' Worked example with a ratio of 0.01: a sumje of -40 needs 4000
                            ' points. With 5000 points the money value is the full 40. With 3000
                            ' points it is 3000 × 0.01 = 30, and the rest stays owed.
                            If Math.Round(Math.Abs(sumje) / SysInfo("BONUSTOMONEY_RATIO"), 2) <= Val(Label14.Text.Trim) Then
                                jifendunhuan.Text = Math.Abs(sumje)
                            Else '积分计算的金额不够支付，则积分金额等于积分数额×积分兑换比率
                                jifendunhuan.Text = Math.Round(Val(Label14.Text.Trim) * SysInfo("BONUSTOMONEY_RATIO"), 2)
                            End If

                        Else
                            jifendunhuan.Text = 0
                        End If
                        If SysInfo("BONUSTOMONEY_RATIO") <> 0 Then
                            If Math.Round(Math.Abs(sumje) / SysInfo("BONUSTOMONEY_RATIO"), 2) <= Val(Label14.Text.Trim) Then
                                ' Label11 is set before DoubleInput5 because
                                ' DoubleInput5_ValueChanged compares the new point value against
                                ' Label11. In the example, with 5000 points on hand DoubleInput5
                                ' gets 4000. With 3000 on hand it gets 3000, while Label11 still
                                ' shows 4000.
                                Label11.Text = Fix(Math.Round(Math.Abs(sumje) / SysInfo("BONUSTOMONEY_RATIO"), 2))
                                DoubleInput5.Value = Fix(Math.Round(Math.Abs(sumje) / SysInfo("BONUSTOMONEY_RATIO"), 2))
                            Else '积分不够支付计算的金额时候取会员积分
                                Label11.Text = Fix(Math.Round(Math.Abs(sumje) / SysInfo("BONUSTOMONEY_RATIO"), 2))
                                DoubleInput5.Value = Val(Label14.Text.Trim)
                            End If
                        Else
                            ' A zero ratio cannot turn points into money, so everything is reset
                            ' and the box is unchecked, which runs the Unchecked branch of this
                            ' handler.
                            MsgBox("   对不起,积分兑换设置为0,不能进行积分支付,请在基本设置中更改兑换比率！", MsgBoxStyle.Information, "积分支付错误")
                            DoubleInput5.Value = 0
                            jifendunhuan.Text = 0
                            DoubleInput5.Enabled = False
                            jifen.Checked = False
                            Label16.Visible = True
                        End If
                    Else
                        ' Nothing is owed, so points contribute no money.
                        jifendunhuan.Text = 0
                        Label16.Visible = False
                    End If
                Else
                    DoubleInput5.Value = 0
                    jifendunhuan.Text = 0
                End If
                DoubleInput5.Focus()
                zhifufangshi()
            Case CheckState.Unchecked
                ' Unchecking hides the point controls and zeroes both the points and their money
                ' value, so ZhaoLing no longer counts them.
                Label17.Visible = False
                Label16.Visible = True
                Label11.Visible = False
                Label18.Visible = False
                jifendunhuan.Visible = False
                jifendunhuan.Text = 0
                DoubleInput5.Enabled = False
                DoubleInput5.Value = 0
                Label11.Text = 0
                SHISHOU_CASH.Focus()
                zhifufangshi()
            Case CheckState.Indeterminate
        End Select
    End Sub

    ''' <summary>
    ''' Keeps the points used within both the member's total (Label14) and the points needed
    ''' (Label11), then converts them to money and recomputes ZhaoLing.
    ''' </summary>
    Private Sub DoubleInput5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoubleInput5.ValueChanged
        If jifen.Checked Then
            If DoubleInput5.Value <= Val(Label14.Text.Trim) Then '不大于会员积分
                If DoubleInput5.Value <= Val(Label11.Text.Trim) Then '兑换金额不大于实际支付金额
                    If jifen_1 > 0 And SysInfo("BONUSTOMONEY_RATIO") <> 0 And SysInfo("BONUSTOMONEY_RATIO").ToString <> "" Then
                        ' For example, a ratio of 0.01 and 2500 points gives 25.00.
                        Dim hhhh As Double = Math.Round(DoubleInput5.Value * SysInfo("BONUSTOMONEY_RATIO"), 2)
                        jifendunhuan.Text = hhhh
                    End If
                Else
                    Try
                        ' When the entry exceeds the points needed, jifendunhuan is first set from
                        ' the too-high value and the entry is then pulled back to Label11. Exit
                        ' Sub skips the ZhaoLing update below in this call.
                        MsgBox("   对不起,输入积分兑换金额已超过支付金额,请确认！", MsgBoxStyle.Information, "积分支付错误")
                        Dim dddd As Double = Math.Round(DoubleInput5.Value * SysInfo("BONUSTOMONEY_RATIO"), 2) '计算积分兑换金额
                        jifendunhuan.Text = dddd
                        DoubleInput5.Value = Val(Label11.Text.Trim)
                        SHISHOU_CASH.Focus()
                        DoubleInput5.Focus()
                        Exit Sub
                    Catch ex As Exception
                        DoubleInput5.Value = 0 '消除计算的误差
                        jifendunhuan.Text = 0
                        SHISHOU_CASH.Focus()
                    End Try
                End If
            Else
                ' When the entry exceeds the member's total, it is clamped to all points held. For
                ' example, 6000 entered with 5000 held and a ratio of 0.01 gives 5000 points and
                ' 50.00.
                If SysInfo("BONUSTOMONEY_RATIO") <> 0 And SysInfo("BONUSTOMONEY_RATIO").ToString <> "" Then
                    DoubleInput5.Value = Val(Label14.Text.Trim)
                    jifendunhuan.Text = Math.Round(Math.Abs(Val(Label14.Text.Trim)) * SysInfo("BONUSTOMONEY_RATIO"), 2)
                    DoubleInput5.Focus()
                Else
                    DoubleInput5.Value = 0
                    jifendunhuan.Text = 0 '消除计算的误差
                    SHISHOU_CASH.Focus()
                End If
            End If
            If DoubleInput5.Value.ToString <> "" Then
                Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
            Else
                DoubleInput5.Value = 0
                Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
            End If
        Else
            ' With points off, jifendunhuan is left out of the sum even if it still holds a value.
            If DoubleInput5.Value.ToString <> "" Then
                Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
            Else
                DoubleInput5.Value = 0
                Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as daijingjuan_CheckedChanged, driving DoubleInput4.
    ''' </summary>
    Private Sub zhipiao_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles zhipiao.CheckedChanged
        sumje = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
        '根据不同的选中的选项，来设置不同的内容
        Select Case zhipiao.CheckState
            Case CheckState.Checked
                DoubleInput4.Enabled = True
                If sumje <= 0 Then
                    DoubleInput4.Value = Math.Abs(sumje)
                Else
                    DoubleInput4.Value = 0
                End If
                DoubleInput4.Focus()
                zhifufangshi()
            Case CheckState.Unchecked
                DoubleInput4.Enabled = False
                DoubleInput4.Value = 0
                SHISHOU_CASH.Focus()
                zhifufangshi()
            Case CheckState.Indeterminate
        End Select
    End Sub

    ''' <summary>
    ''' Adds DoubleInput4 only while zhipiao is checked.
    ''' </summary>
    Private Sub DoubleInput4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoubleInput4.ValueChanged
        If zhipiao.Checked Then
            Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
        Else
            Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as daijingjuan_CheckedChanged, driving DoubleInput7.
    ''' </summary>
    Private Sub dingjing_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dingjing.CheckedChanged
        sumje = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
        '根据不同的选中的选项，来设置不同的内容
        Select Case dingjing.CheckState
            Case CheckState.Checked
                DoubleInput7.Enabled = True
                If sumje <= 0 Then
                    DoubleInput7.Value = Math.Abs(sumje)
                Else
                    DoubleInput7.Value = 0
                End If
                DoubleInput7.Focus()
                zhifufangshi()
            Case CheckState.Unchecked
                DoubleInput7.Enabled = False
                DoubleInput7.Value = 0
                SHISHOU_CASH.Focus()
                zhifufangshi()
            Case CheckState.Indeterminate
        End Select
    End Sub

    ''' <summary>
    ''' Adds DoubleInput7 only while dingjing is checked.
    ''' </summary>
    Private Sub DoubleInput7_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoubleInput7.ValueChanged
        If dingjing.Checked Then
            Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
        Else
            Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as daijingjuan_CheckedChanged, driving DoubleInput6.
    ''' </summary>
    Private Sub miandan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles miandan.CheckedChanged
        sumje = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
        '根据不同的选中的选项，来设置不同的内容
        Select Case miandan.CheckState
            Case CheckState.Checked
                DoubleInput6.Enabled = True
                If sumje <= 0 Then
                    DoubleInput6.Value = Math.Abs(sumje)
                Else
                    DoubleInput6.Value = 0
                End If
                DoubleInput6.Focus()
                zhifufangshi()
            Case CheckState.Unchecked
                DoubleInput6.Enabled = False
                DoubleInput6.Value = 0
                SHISHOU_CASH.Focus()
                zhifufangshi()
            Case CheckState.Indeterminate
        End Select
    End Sub

    ''' <summary>
    ''' Adds DoubleInput6 only while miandan is checked.
    ''' </summary>
    Private Sub DoubleInput6_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoubleInput6.ValueChanged
        If miandan.Checked Then
            Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
        Else
            Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as daijingjuan_CheckedChanged, driving DoubleInput8.
    ''' </summary>
    Private Sub qita_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles qita.CheckedChanged
        sumje = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
        '根据不同的选中的选项，来设置不同的内容
        Select Case qita.CheckState
            Case CheckState.Checked
                DoubleInput8.Enabled = True
                If sumje <= 0 Then
                    DoubleInput8.Value = Math.Abs(sumje)
                Else
                    DoubleInput8.Value = 0
                End If
                DoubleInput8.Focus()
                zhifufangshi()
            Case CheckState.Unchecked
                DoubleInput8.Enabled = False
                DoubleInput8.Value = 0
                SHISHOU_CASH.Focus()
                zhifufangshi()
            Case CheckState.Indeterminate
        End Select
    End Sub

    ''' <summary>
    ''' Adds DoubleInput8 only while qita is checked.
    ''' </summary>
    Private Sub DoubleInput8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoubleInput8.ValueChanged
        If qita.Checked Then
            Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
        Else
            Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value - Me.SHISHOU_MONEY.Text, 2)
        End If
    End Sub

    ''' <summary>
    ''' Turns the member-card deduction on or off. When the balance exceeds the amount due, the card
    ''' alone covers the bill, so every other method is cleared. Otherwise the whole balance is
    ''' deducted and the other methods stay as they are.
    ''' </summary>
    Private Sub huiyuanka_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles huiyuanka.CheckedChanged

        Select Case huiyuanka.CheckState
            Case CheckState.Checked
                ' Called before the options are cleared. Any option cleared below rebuilds Label10
                ' again through its own handler.
                zhifufangshi()
                ' Uses the stored fields rather than the screen. Due 100 with a balance of 150
                ' deducts 100 and clears the rest; a balance of 60 deducts 60.
                If kcbn - shmy > 0 Then
                    Me.KOUCHU_CARD_BALANCE.Text = shmy
                    '初始化各文本框只读，将选项设置为无
                    kaiqi()
                    delClear()
                    xuanzong()
                    SHISHOU_CASH.Focus()
                Else
                    Me.KOUCHU_CARD_BALANCE.Text = kcbn
                    SHISHOU_CASH.Focus()
                End If
                '设置找零金额
                Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
            Case CheckState.Unchecked
                zhifufangshi()
                '将会员卡扣款金额设置为0，同时设置找零金额
                Me.KOUCHU_CARD_BALANCE.Text = 0
                ' With the card off, the full amount due must come from other methods. For
                ' example, due 100 with nothing else tendered shows -100.
                Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
                SHISHOU_CASH.Focus()
            Case CheckState.Indeterminate

        End Select

    End Sub

    ''' <summary>
    ''' Zeroes every optional amount, including the money value of points. Enabled state is handled
    ''' separately by kaiqi.
    ''' </summary>
    Sub delClear()
        '将各值清除
        DoubleInput2.Value = 0
        DoubleInput3.Value = 0
        DoubleInput4.Value = 0
        DoubleInput5.Value = 0
        jifendunhuan.Text = 0
        DoubleInput6.Value = 0
        DoubleInput7.Value = 0
        DoubleInput8.Value = 0
    End Sub
    ''' <summary>
    ''' Disables every optional amount box and hides the point controls, showing Label16 in their
    ''' place. Values are not touched.
    ''' </summary>
    Sub kaiqi()
        DoubleInput2.Enabled = False
        DoubleInput3.Enabled = False
        DoubleInput4.Enabled = False
        DoubleInput5.Enabled = False
        jifendunhuan.Visible = False
        Label16.Visible = True
        Label17.Visible = False
        Label11.Visible = False
        Label18.Visible = False
        DoubleInput6.Enabled = False
        DoubleInput7.Enabled = False
        DoubleInput8.Enabled = False
    End Sub
    ''' <summary>
    ''' Unchecking an option that was checked raises its CheckedChanged handler, which zeroes and
    ''' disables its box again.
    ''' </summary>
    Sub xuanzong()
        '将支付选项全部置为否
        daijingjuan.Checked = False
        yinghangka.Checked = False
        jifen.Checked = False
        zhipiao.Checked = False
        dingjing.Checked = False
        miandan.Checked = False
        qita.Checked = False
    End Sub
    ''' <summary>
    ''' Builds the list of checked methods in a fixed order and shows it in Label10. ButtonX1_Click
    ''' sends Label10 as the first item of the payment list.
    ''' </summary>
    Sub zhifufangshi()
        sumxs = ""
        If huiyuanka.Checked Then
            sumxs = sumxs & "会员卡、"
        End If
        If daijingjuan.Checked Then
            sumxs = sumxs & "代金券、"
        End If
        If yinghangka.Checked Then
            sumxs = sumxs & "银行卡、"
        End If
        If jifen.Checked Then
            sumxs = sumxs & "积分、"
        End If
        If zhipiao.Checked Then
            sumxs = sumxs & "支票、"
        End If
        If dingjing.Checked Then
            sumxs = sumxs & "订金、"
        End If
        If miandan.Checked Then
            sumxs = sumxs & "免单、"
        End If
        If qita.Checked Then
            sumxs = sumxs & "其它、"
        End If
        If Len(sumxs) > 0 Then
            ' Drops the trailing separator. Member card plus bank card give a string of 8
            ' characters, and keeping 7 leaves the two names joined by one separator.
            Label10.Text = Mid(sumxs, 1, Len(sumxs.Trim) - 1)
        Else
            ' Placeholder shown when no method is checked.
            Label10.Text = "无选择"
        End If
    End Sub

    ''' <summary>
    ''' Reset button that restores the state Load sets up. Because huiyuanka is set checked just
    ''' before, only the Checked branch can match here. It repeats the work of
    ''' huiyuanka_CheckedChanged, so the card deduction and ZhaoLing are recomputed even when the
    ''' box was already checked and raised no event.
    ''' </summary>
    Private Sub ButtonX3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        delClear()
        kaiqi()
        xuanzong()
        huiyuanka.Checked = True
        Select Case huiyuanka.CheckState
            Case CheckState.Checked
                zhifufangshi()
                If kcbn - shmy > 0 Then
                    Me.KOUCHU_CARD_BALANCE.Text = shmy
                    '初始化各文本框只读，将选项设置为无
                    kaiqi()
                    delClear()
                    xuanzong()
                    SHISHOU_CASH.Focus()
                Else
                    Me.KOUCHU_CARD_BALANCE.Text = kcbn
                    SHISHOU_CASH.Focus()
                End If
                '设置找零金额
                Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
            Case CheckState.Unchecked
                zhifufangshi()
                '将会员卡扣款金额设置为0，同时设置找零金额
                Me.KOUCHU_CARD_BALANCE.Text = 0
                Me.ZhaoLing.Text = Math.Round(CDbl(KOUCHU_CARD_BALANCE.Text) + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(jifendunhuan.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput7.Value + Me.DoubleInput6.Value + Me.DoubleInput8.Value - Me.SHISHOU_MONEY.Text, 2)
                SHISHOU_CASH.Focus()
            Case CheckState.Indeterminate
        End Select
    End Sub
End Class
