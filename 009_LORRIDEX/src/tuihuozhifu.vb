''' <summary>
''' Collects how a refund is paid out and hands the result to the handler of event l. The caller
''' first calls tuihuoform with the balance and refund amount. The checkbox and cash control then
''' recompute the card deduction and the change from that amount, and confirming raises l with the
''' values converted from text to numbers.
''' </summary>
Public Class tuihuozhifu
    ''' <summary>
    ''' 第一步：定义委托
    ''' </summary>
    Public Delegate Sub tuihuozhifuEventHandler(ByVal KOUCHU_CARD_BALANCE1 As Double, ByVal CheckBoxX1 As Boolean, ByVal SHITUI_MONEY As Double, ByVal SHITUIXIANJIN_CASH As Double, ByVal TUIHUOZhaoLing As Double, ByVal XIAOFEIConsumePWD As String, ByVal CheckPrint1 As Boolean)

    ''' <summary>
    ''' 第二步：定义事件
    ''' </summary>
    Public Event l As tuihuozhifuEventHandler

    ''' <summary>
    ''' Refund amount as a number, set by tuihuoform and read whenever the checkbox toggles.
    ''' </summary>
    Private shishou_1 As Double
    ''' <summary>
    ''' 确定退货
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' An empty cash box becomes 0 so its text converts to a Double when l is raised.
        If SHITUIXIANJIN_CASH.Text = "" Then
            SHITUIXIANJIN_CASH.Text = 0
        End If
        RaiseEvent l(KOUCHU_CARD_BALANCE1.Text, CheckBoxX1.Checked, SHITUI_MONEY.Text, SHITUIXIANJIN_CASH.Text, TUIHUOZhaoLing.Text, XIAOFEIConsumePWD.Text, CheckPrint1.Checked)
    End Sub

    ''' <summary>
    ''' Call before showing the form; otherwise shishou_1 stays 0 and toggling the checkbox yields
    ''' zeros.
    ''' </summary>
    Public Sub tuihuoform(ByVal kaleiyue1 As String, ByVal SHITUIjinge As String)
        shishou_1 = Val(SHITUIjinge)
        kaleiyue.Text = kaleiyue1
        SHITUI_MONEY.Text = SHITUIjinge
    End Sub

   
    Private Sub SHISHOU_CASH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SHITUIXIANJIN_CASH.ValueChanged
        If CheckBoxX1.Checked Then
            ' With the checkbox on, all cash entered counts as change.
            TUIHUOZhaoLing.Text = SHITUIXIANJIN_CASH.Value
        Else
            ' Example: cash 50 against a refund of 35.5 gives 14.5.
            TUIHUOZhaoLing.Text = System.Math.Round(SHITUIXIANJIN_CASH.Value - (SHITUI_MONEY.Text), 2)
        End If
    End Sub

    ''' <summary>
    ''' Closes without raising l.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub

    Private Sub tuihuozhifu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SHITUIXIANJIN_CASH.Focus()

    End Sub

    Private Sub CheckBoxX1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxX1.CheckedChanged
        ' Checked sends the whole amount (e.g. 35.5) to the card and zeroes cash and change;
        ' unchecked zeroes the card part and starts change at -35.5. Resetting Value also fires
        ' the cash handler, whose result the next line overwrites.
        Select Case CheckBoxX1.CheckState
            Case CheckState.Checked
                Label17.Text = "该选项已 [开启]"
                KOUCHU_CARD_BALANCE1.Text = System.Math.Round(shishou_1, 2)
                SHITUIXIANJIN_CASH.Value = 0
                TUIHUOZhaoLing.Text = 0
            Case CheckState.Unchecked
                Label17.Text = "该选项已 [关闭]"
                KOUCHU_CARD_BALANCE1.Text = 0
                SHITUIXIANJIN_CASH.Value = 0
                TUIHUOZhaoLing.Text = System.Math.Round(-shishou_1, 2)
            Case CheckState.Indeterminate
                Label17.Text = "未知"
        End Select
    End Sub


End Class
