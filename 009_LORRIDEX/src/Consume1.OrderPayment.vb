' Handles the member payment dialog's payment event: it checks the password, warns about short
' payment, builds a summary of the payment split, and asks the operator to confirm. On
' confirmation it saves member totals, the deal and its items, may open the cash drawer, logs any
' points exchange, prints, and may send an SMS. The handler first copies the payment values into
' form fields. AddRecord1 reads its points amount from huiyuan_zhifu, so it only works after the
' handler has stored the current list there.
Imports System.Drawing.Printing

Partial Public Class Consume1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index 0 of zhifuleixing holds the payment-method text, and indexes 1 to 8 hold amounts per
    ''' payment type. Index 9 is a flag that, with cash above zero, raises the card-balance warning.
    ''' A negative ZhaoLing means the customer paid less than was due.
    ''' </summary>
    Private Sub myZhiFu_ZhiFu(ByVal SHISHOU_MONEY As Double, ByVal SHISHOU_CASH As Double, ByVal KOUCHU_CARD_BALANCE As Double, ByVal ZhaoLing As Double, ByVal ConsumePWD As String, ByVal CheckPrint As Boolean, zhifuleixing As ArrayList) Handles myZhiFu.ZhiFu
        Dim ConsumeDet As String
        Dim ConsumeMsg As String
        SHISHOU_CASH1 = SHISHOU_CASH
        KOUCHU_CARD_BALANCE1 = KOUCHU_CARD_BALANCE
        ' CInt rounds half to even, so a change of 2.5 is stored as 2 and 3.5 as 4.
        OrderZhaoLing = CInt(ZhaoLing)
        huiyuan_zhifu.Clear()
        ' The field now refers to the caller's list, which AddRecord1 later reads for index 3.
        huiyuan_zhifu = zhifuleixing

        ' This check runs after the fields above are set, so a wrong password still leaves them
        ' holding this attempt's values.
        If CurrMember.Item("MEMBER_PASSWORD") <> ConsumePWD Then
            MsgBox("    密码错误，请重新输入！   ", MsgBoxStyle.Information, "会员消费")
            Exit Sub
        End If
        ' This is only a warning; the payment goes on.
        If SHISHOU_CASH > 0 And zhifuleixing(9) = True Then
            MsgBox("   卡内金额不足！   ", MsgBoxStyle.Information, "会员消费")
        End If
        ' Underpayment needs explicit consent, because the shortfall is later saved as member
        ' debt.
        If ZhaoLing < 0 Then
            If zhifuleixing(9) = True Then
                If MsgBox("   [实收金额]+[扣除卡内金额]小于[应收金额]！是否继续？", vbYesNo + vbInformation, "会员消费") = vbNo Then
                    Exit Sub
                End If
            Else
                If MsgBox("   [实收金额]小于[应收金额]！是否继续？", vbYesNo + vbInformation, "会员消费") = vbNo Then
                    Exit Sub
                End If
            End If
        End If
        ConsumeDet = ""
        ConsumeMsg = ""
        ConsumeDet &= "服务单号：" & Service_No1.Text & vbCrLf
        ConsumeDet &= "-----------------------------" & vbCrLf
        ConsumeDet &= "应收金额：" & SHISHOU_MONEY & "元 " & vbCrLf
        ConsumeDet &= "扣除卡内金额：" & KOUCHU_CARD_BALANCE & "元  " & vbCrLf

        If zhifuleixing(1) > 0 Then ConsumeDet &= "代金券：" & zhifuleixing(1) & "元  " & vbCrLf
        If zhifuleixing(2) > 0 Then ConsumeDet &= "银行卡：" & zhifuleixing(2) & "元  " & vbCrLf
        If zhifuleixing(3) > 0 Then ConsumeDet &= "积分支付：" & zhifuleixing(3) & "分  " & vbCrLf
        If zhifuleixing(8) > 0 Then ConsumeDet &= "积分兑换现金：" & zhifuleixing(8) & "元  " & vbCrLf
        If zhifuleixing(4) > 0 Then ConsumeDet &= "支票支付：" & zhifuleixing(4) & "元  " & vbCrLf
        If zhifuleixing(5) > 0 Then ConsumeDet &= "订金支付：" & zhifuleixing(5) & "元  " & vbCrLf
        If zhifuleixing(6) > 0 Then ConsumeDet &= "免单：" & zhifuleixing(6) & "元  " & vbCrLf
        If zhifuleixing(7) > 0 Then ConsumeDet &= "其它支付：" & zhifuleixing(7) & "元  " & vbCrLf

        ConsumeDet &= "实收现金：" & SHISHOU_CASH & "元  " & vbCrLf
        ConsumeDet &= "应付：" & Me.YINGSHOU_MONEY1.Text & "元  实收：" & Me.SHISHOU_MONEY1.Text & "元" & vbCrLf
        ConsumeDet &= "找零：" & ZhaoLing & "元  优惠：" & Me.YOUHUI_MONEY1.Text & "元" & vbCrLf
        ConsumeDet &= "获得积分：" & Me.GET_BONUS1.Text & vbCrLf
        If ZhaoLing < 0 Then
            ConsumeDet &= "欠款：" & Math.Abs(ZhaoLing) & "元" & vbCrLf
        Else
            ConsumeDet &= "欠款：0 元" & vbCrLf
        End If
        ' Each term is rounded before subtracting, so a balance of 100.456 less 20.004 shows as
        ' 100.46 - 20.00 = 80.46.
        ConsumeDet &= "卡内余额：" & Math.Round(CurrMember.Item("BALANCE"), 2) - Math.Round(KOUCHU_CARD_BALANCE, 2) & "元  " & vbCrLf
        If zhifuleixing.Count > 0 Then
            ' Long method text wraps after 10 characters, so a 14-character text shows 10 on this
            ' line and 4 on the next.
            If Len(zhifuleixing(0)) < 10 Then
                ConsumeDet &= "支付方式：" & zhifuleixing(0) & vbCrLf
            Else
                ConsumeDet &= "支付方式：" & Mid(zhifuleixing(0), 1, 10) & vbCrLf & Mid(zhifuleixing(0), 11, Len(zhifuleixing(0)) - 10) & vbCrLf
            End If
        End If

        ' ConsumeMsg and ZhiFuMsg both take the summary before the confirmation prompt is
        ' appended.
        ConsumeMsg = ConsumeDet
        ZhiFuMsg = CreatePrnList() & ConsumeDet
        ConsumeDet &= "请确认以上消费信息，确定要支付清点[是]，放弃支付请点[否]" & vbCrLf
        If MsgBox(ConsumeDet, vbYesNo + vbInformation, "会员消费") = vbYes Then

            ' The new debt is the existing Owe_Money plus the shortfall, e.g. 30 owed with
            ' ZhaoLing -12.5 gives 42.5. With change due, existing debt is kept, or 0 if none.
            ' Balance drops by the card deduction, and points gain the earned bonus less the
            ' points spent.
            If ZhaoLing <= 0 Then
                If CurrMember.Item("Owe_Money").ToString <> "" Then
                    SaveTotal(CurrMember.Item("BALANCE") - KOUCHU_CARD_BALANCE, CurrMember.Item("BONUS") + GET_BONUS1.Text - zhifuleixing(3), CurrMember.Item("LEAVING_DEAL_TIMES"), CurrMember.Item("Owe_Money") + Math.Abs(ZhaoLing))
                Else
                    SaveTotal(CurrMember.Item("BALANCE") - KOUCHU_CARD_BALANCE, CurrMember.Item("BONUS") + GET_BONUS1.Text - zhifuleixing(3), CurrMember.Item("LEAVING_DEAL_TIMES"), Math.Abs(ZhaoLing))
                End If
            Else
                If CurrMember.Item("Owe_Money").ToString <> "" Then
                    SaveTotal(CurrMember.Item("BALANCE") - KOUCHU_CARD_BALANCE, CurrMember.Item("BONUS") + GET_BONUS1.Text - zhifuleixing(3), CurrMember.Item("LEAVING_DEAL_TIMES"), CurrMember.Item("Owe_Money"))
                Else
                    SaveTotal(CurrMember.Item("BALANCE") - KOUCHU_CARD_BALANCE, CurrMember.Item("BONUS") + GET_BONUS1.Text - zhifuleixing(3), CurrMember.Item("LEAVING_DEAL_TIMES"), 0)
                End If
            End If

            ' The deal is saved after the member totals, and product items after any points
            ' referral, which runs only when Redeem_open is "Y" and a member ID is entered.
            SaveDeal()
            '---------添加消费信息----------------
            If SysInfo("Redeem_open").ToString = "Y" And (Me.MEMBER_ID1.Text.Trim <> "") Then
                PointsReferral()
            End If
            SaveProductItems()

            If (SysInfo("Openthebox") = "Y" Or SysInfo("Openthebox") = "N") And (SysInfo("Openthebox").ToString <> "") Then OpenMoneyBox()
            ' A failure here is reported, and the finished sale goes on. A row is written only
            ' when points were paid.
            Try
                If zhifuleixing(3) > 0 Then AddRecord1()
            Catch ex As Exception
                MsgBox("  积分兑换记录保存失败：" & ex.Message, MsgBoxStyle.Information, "会员消费")
            End Try
            If CheckPrint = True Then
                Try
                    ' A print failure is reported as a missing receipt printer, but the sale is
                    ' already saved.
                    PrintDocument1.Print()
                Catch ex As Exception
                    MsgBox("  没有安装票据打印机！    ", MsgBoxStyle.Information, "新建会员")
                End Try
            End If

            Dim smsSummary As String = ""
            Dim ConsumeMsg1 As String = ""
            ' Same figures as the on-screen summary, but fields are separated by semicolons
            ' instead of line breaks.
            smsSummary &= "服务单号：" & Service_No1.Text & vbCrLf
            smsSummary &= "应收金额：" & SHISHOU_MONEY & "元;"
            smsSummary &= "扣卡金额：" & KOUCHU_CARD_BALANCE & "元;"
            If zhifuleixing(1) > 0 Then smsSummary &= "代金券：" & zhifuleixing(1) & "元;"
            If zhifuleixing(2) > 0 Then smsSummary &= "银行卡：" & zhifuleixing(2) & "元;"
            If zhifuleixing(3) > 0 Then smsSummary &= "积分支付：" & zhifuleixing(3) & "分;"
            If zhifuleixing(8) > 0 Then smsSummary &= "积分兑现金：" & zhifuleixing(8) & "元;"
            If zhifuleixing(4) > 0 Then smsSummary &= "支票支付：" & zhifuleixing(4) & "元;"
            If zhifuleixing(5) > 0 Then smsSummary &= "订金支付：" & zhifuleixing(5) & "元;"
            If zhifuleixing(6) > 0 Then smsSummary &= "免单：" & zhifuleixing(6) & "元;"
            If zhifuleixing(7) > 0 Then smsSummary &= "其它支付：" & zhifuleixing(7) & "元;"
            smsSummary &= "实收现金：" & SHISHOU_CASH & "元;"
            smsSummary &= "应付：" & Me.YINGSHOU_MONEY1.Text & "元;实收：" & Me.SHISHOU_MONEY1.Text & "元;"
            smsSummary &= "找零：" & ZhaoLing & "元;优惠：" & Me.YOUHUI_MONEY1.Text & "元;"
            smsSummary &= "获得积分：" & Me.GET_BONUS1.Text & ";"
            If ZhaoLing < 0 Then
                smsSummary &= "欠款：" & Math.Abs(ZhaoLing) & "元;"
            Else
                smsSummary &= "欠款：0 元;"
            End If
            smsSummary &= "卡内余额：" & Math.Round(CurrMember.Item("BALANCE"), 2) - Math.Round(KOUCHU_CARD_BALANCE, 2) & "元;"
            ConsumeMsg1 = smsSummary

            Dim isSendDealSMS As Boolean
            isSendDealSMS = False
            ' isSendDealSMS ends up True only when deal SMS is on and the mobile number is empty
            ' or not 11 characters long. The final message then says no SMS was sent.
            If loadSysInfo()("IS_SEND_DEAL_SMS") = "Y" Then
                isSendDealSMS = False
                If CurrMember.Item("MOBILE_NO").ToString <> "" And Len(CurrMember.Item("MOBILE_NO").ToString) = 11 Then


                    ' The SMS text is the pre-prompt summary wrapped with the member's name and
                    ' the configured sender name.
                    ConsumeMsg = CurrMember.Item("MEMBER_NAME").ToString & "：您好！欢迎您的惠顾，您的" & ConsumeMsg & loadSysInfo()("SMS_SEND_NAME").ToString
                    ' Platform "1" or an unset platform sends through Cmsm on a separate thread,
                    ' so the form does not wait. Platform "2" calls bayouduanxing on this thread.
                    ' Any other value sends nothing.
                    If loadSysInfo()("SMS_Platform").ToString = "1" Or loadSysInfo()("SMS_Platform").ToString = "" Then
                        Dim cms As Cmsm = New Cmsm(loadSysInfo()("SMS_ACCOUT").ToString, loadSysInfo()("SMS_PASSWORD").ToString, CurrMember.Item("MOBILE_NO").ToString, ConsumeMsg, "消费提示短信", caozuoyuan1)
                        Dim t As New System.Threading.Thread(AddressOf cms.Send)
                        t.Start()
                    ElseIf loadSysInfo()("SMS_Platform").ToString = "2" Then
                        Dim dx As New bayouduanxing
                        dx.duanxinglr(CurrMember.Item("MOBILE_NO").ToString, ConsumeMsg, "消费提示短信", caozuoyuan1)
                        dx.bayoudx(loadSysInfo()("SMS_ACCOUT").ToString, loadSysInfo()("SMS_PASSWORD").ToString, ConsumeMsg, CurrMember.Item("MOBILE_NO").ToString, "N")
                    End If
                Else
                    isSendDealSMS = True
                End If
            End If

            If isSendDealSMS = False Then
                MsgBox("会员[" & CurrMember.Item("MEMBER_NO") & "]支付成功！" & vbCrLf & "点击[确定],操作下一位会员！", MsgBoxStyle.Information, "会员消费")
            Else

                MsgBox("会员[" & CurrMember.Item("MEMBER_NO") & "]支付成功；手机号码错误，将不会发送消费短信到顾客手机上！" & vbCrLf & "点击[确定],操作下一位会员！", MsgBoxStyle.Information, "会员消费")
            End If
            ' Closes the payment dialog and reloads the search list so the next member can be
            ' served.
            myZhiFu.Close()
            Consume_Search4.Rselect()
        End If

    End Sub

    ''' <summary>
    ''' Writes one BONUS_EXCHANGE_HISTORY row through CallaFen and then passes the same fields to
    ''' AddSQL. The money value is points times BONUSTOMONEY_RATIO, rounded to 2 places; for
    ''' example, 150 points at a ratio of 0.01 give 1.5. It reads huiyuan_zhifu(3), so it must run
    ''' after the payment handler has stored the current list.
    ''' </summary>
    Public Sub AddRecord1()
        Dim exchangeHistory As CallaFen.CallaFen
        exchangeHistory = New CallaFen.CallaFen(MK.OleConn, "BONUS_EXCHANGE_HISTORY")
        Dim htRecord As New Hashtable
        htRecord.Add("MEMBER_NO", CurrMember("MEMBER_ID"))
        htRecord.Add("OPERATOR_ID", caozuoyuan1)
        htRecord.Add("EXCHANGE_DATETIME", Now.ToString)
        htRecord.Add("BONUS_NUM", huiyuan_zhifu(3))
        htRecord.Add("MONEY_NUM", Math.Round(CDbl(huiyuan_zhifu(3) * SysInfo("BONUSTOMONEY_RATIO")), 2))
        ' Only for 跨店会员 members is the branch column added and the member's Branch_Office passed
        ' to AddSQL; other members pass an empty branch.
        If myMemberType = "跨店会员" Then htRecord.Add("Branch_Office1", CurrMember.Item("Branch_Office"))
        exchangeHistory.Add(htRecord)
        If myMemberType = "跨店会员" Then
            AddSQL("BONUS_EXCHANGE_HISTORY", htRecord, CurrMember.Item("Branch_Office"))
        Else
            AddSQL("BONUS_EXCHANGE_HISTORY", htRecord, "")
        End If
        htRecord = Nothing

        exchangeHistory = Nothing
    End Sub

End Class
