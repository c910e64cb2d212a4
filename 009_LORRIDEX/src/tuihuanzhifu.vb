''' <summary>
''' A dialog that settles payment for a return-and-exchange. The caller passes the returned and
''' exchanged sums, the signed price difference and the card balance to tuihuanform, which fills the
''' labels and works out how much of the card balance to deduct and the change. Whether the checkbox
''' caption equals its fixed deduct-card-balance text selects one of two calculation modes. The cash
''' input and checkbox handlers recompute the change from the fields tuihuanform stored. ButtonX1
''' reports the figures to the caller through the tuihuanzhifu event, and ButtonX2 closes the form.
''' </summary>
Public Class tuihuanzhifu
    Event tuihuanzhifu(ByVal tuihuosum As Double, ByVal huanhuosum As Double, ByVal chajia_money As Double, ByVal SHISHOU_MONEY_1 As Double, ByVal KOUCHU_CARD_BALANCE3 As Double, ByVal CheckBoxX3 As Boolean, ByVal SHISHOU_CASH_1 As Double, ByVal ZhaoLing_1 As Double, ByVal ConsumePWD_1 As String, ByVal CheckPrint_1 As Boolean)
    ''' <summary>
    ''' Card balance given to tuihuanform, read again when the checkbox is toggled.
    ''' </summary>
    Private kouchu As Double = 0.0
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' An empty cash box becomes 0 so its text can convert to the event's Double parameter.
        If Me.SHISHOU_CASH_1.Text = "" Then
            Me.SHISHOU_CASH_1.Text = 0
        End If

        ' Each label text converts implicitly to Double for the event, and the form stays open
        ' after raising it.
        RaiseEvent tuihuanzhifu(Me.Label7.Text, Me.Label3.Text, Me.Label12.Text, Me.yingshou_MONEY_1.Text, Me.KOUCHU_CARD_BALANCE.Text, Me.CheckBoxX1.Checked, Me.SHISHOU_CASH_1.Text, Me.ZhaoLing_1.Text, Me.ConsumePWD_1.Text, Me.CheckPrint_1.Checked)
    End Sub
    Private tuihuo1 As Double = 0.0
    ''' <summary>
    ''' Absolute value of the price difference, which is the amount due.
    ''' </summary>
    Private tuihuan1 As Double = 0.0
    ''' <summary>
    ''' Signed price difference, used for the change when the deduction is switched off in the
    ''' uncaptioned mode.
    ''' </summary>
    Private tuihuan2 As Double = 0.0
    Sub tuihuanform(ByVal tuihuosum As String, ByVal huanhuosum As String, ByVal TuiHuan_SHISHOU As String, ByVal KOUCHU_CARD_BALANCE2 As Double)
        kouchu = KOUCHU_CARD_BALANCE2
        tuihuan1 = Math.Abs(Val(TuiHuan_SHISHOU))
        tuihuan2 = TuiHuan_SHISHOU
        Me.Label14.Text = KOUCHU_CARD_BALANCE2
        Me.Label7.Text = tuihuosum
        Me.Label3.Text = huanhuosum
        Me.Label12.Text = TuiHuan_SHISHOU
        Me.yingshou_MONEY_1.Text = Math.Abs(Val(TuiHuan_SHISHOU))

        ' Deduct the amount due if the balance exceeds it, otherwise the whole balance: balance
        ' 100 and due 30 give 30, balance 20 and due 30 give 20.
        If Me.CheckBoxX1.Text.Trim() = "是否扣除卡内金额" Then
            If KOUCHU_CARD_BALANCE2 - Math.Abs(Val(TuiHuan_SHISHOU)) > 0 Then
                Me.KOUCHU_CARD_BALANCE.Text = Math.Abs(Val(TuiHuan_SHISHOU))
            Else
                Me.KOUCHU_CARD_BALANCE.Text = KOUCHU_CARD_BALANCE2
            End If
        Else
            Me.KOUCHU_CARD_BALANCE.Text = 0
        End If
        If Me.CheckBoxX1.Text.Trim() = "是否扣除卡内金额" Then
            If Me.CheckBoxX1.Checked = True Then
                ' Deduction minus due is zero or negative, for example 20 - 30 = -10, the amount
                ' still short.
                Me.ZhaoLing_1.Text = Me.KOUCHU_CARD_BALANCE.Text - Math.Abs(Val(TuiHuan_SHISHOU))
            Else
                ' This runs before the cash box is reset below, so it uses whatever cash value the
                ' box still held.
                Me.ZhaoLing_1.Text = Math.Round((Me.SHISHOU_CASH_1.Value - Math.Abs(Val(TuiHuan_SHISHOU))), 2)
            End If
        Else
            If Me.CheckBoxX1.Checked = False Then
                Me.ZhaoLing_1.Text = Me.KOUCHU_CARD_BALANCE.Text - Math.Abs(Val(TuiHuan_SHISHOU))
            Else
                Me.ZhaoLing_1.Text = 0
            End If
        End If
        Me.SHISHOU_CASH_1.Value = 0
        Me.ConsumePWD_1.Text = ""
    End Sub
    Private Sub SHISHOU_CASH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SHISHOU_CASH_1.ValueChanged
        If Me.CheckBoxX1.Text.Trim() = "是否扣除卡内金额" Then
            If Me.CheckBoxX1.Checked = True Then
                ' Change is card deduction plus cash minus due: deduction 20, cash 15 and due 30
                ' give 5.
                Me.ZhaoLing_1.Text = Math.Round((Me.KOUCHU_CARD_BALANCE.Text + Me.SHISHOU_CASH_1.Value - Me.yingshou_MONEY_1.Text), 2)
            Else
                Me.ZhaoLing_1.Text = Math.Round((Me.SHISHOU_CASH_1.Value - Me.yingshou_MONEY_1.Text), 2)
            End If
        Else
            If Me.CheckBoxX1.Checked = True Then
                Me.ZhaoLing_1.Text = Math.Round(Me.SHISHOU_CASH_1.Value, 2)
            Else
                Me.ZhaoLing_1.Text = Math.Round((Me.SHISHOU_CASH_1.Value - Me.yingshou_MONEY_1.Text), 2)
            End If
        End If
      
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click

        Me.Close()
    End Sub
    Private Sub tuihuanzhifu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SHISHOU_CASH_1.Focus()
    End Sub

    ''' <summary>
    ''' Set to 0 when the checkbox is checked and 1 when it is unchecked.
    ''' </summary>
    Private check As Integer

    Private Sub CheckBoxX1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxX1.CheckedChanged
        Dim kouchu1 As Double
        If Me.CheckBoxX1.Text.Trim() = "是否扣除卡内金额" Then
            ' Same deduction rule as tuihuanform, rebuilt from the stored balance and amount due
            ' because the KOUCHU_CARD_BALANCE text is not read here.
            If kouchu - tuihuan1 > 0 Then
                kouchu1 = tuihuan1
            Else
                kouchu1 = kouchu
            End If
            Select Case Me.CheckBoxX1.CheckState
                Case CheckState.Checked
                    Me.Label17.Text = "该选项已 [开启]"
                    check = 0
                    Me.ZhaoLing_1.Text = Math.Round((kouchu1 + Me.SHISHOU_CASH_1.Value - tuihuan1), 2)
                Case CheckState.Unchecked
                    Me.Label17.Text = "该选项已 [关闭]"
                    check = 1
                    Me.ZhaoLing_1.Text = Math.Round((Me.SHISHOU_CASH_1.Value - tuihuan1), 2)
                Case CheckState.Indeterminate
                    Me.Label17.Text = "未知"
            End Select
        Else
            Select Case Me.CheckBoxX1.CheckState
                Case CheckState.Checked
                    Me.Label17.Text = "该选项已 [开启]"
                    ' With the deduction on, the card covers the whole amount due, so cash and
                    ' change drop to 0.
                    Me.KOUCHU_CARD_BALANCE.Text = tuihuan1
                    Me.SHISHOU_CASH_1.Value = 0
                    Me.ZhaoLing_1.Text = 0
                    check = 0
                Case CheckState.Unchecked
                    Me.Label17.Text = "该选项已 [关闭]"
                    Me.KOUCHU_CARD_BALANCE.Text = 0
                    ' Negated signed difference: a difference of -30 shows change of 30, and a
                    ' difference of 30 shows -30.
                    Me.ZhaoLing_1.Text = -tuihuan2
                    check = 1
                Case CheckState.Indeterminate
                    Me.Label17.Text = "未知"
                    Me.KOUCHU_CARD_BALANCE.Text = 0
            End Select
        End If
    End Sub
End Class
