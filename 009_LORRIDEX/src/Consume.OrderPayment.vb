Imports CallaFen
Imports System.Data.SqlClient
Partial Public Class Consume
    Inherits System.Windows.Forms.UserControl


    Private Sub myZhiFu_ZhiFu(ByVal SHISHOU_MONEY As Double, ByVal SHISHOU_CASH As Double, ByVal KOUCHU_CARD_BALANCE As Double, ByVal ZhaoLing As Double, ByVal ConsumePWD As String, ByVal CheckPrint As Boolean, ByVal zhifuleixing As System.Collections.ArrayList) Handles myZhiFu.ZhiFu

        SHISHOU_CASH1 = SHISHOU_CASH
        KOUCHU_CARD_BALANCE1 = KOUCHU_CARD_BALANCE
        OrderZhaoLing = CInt(ZhaoLing)
        huiyuan_zhifu.Clear()
        huiyuan_zhifu = zhifuleixing

        '检查消费密码
        If CurrMember("MEMBER_PASSWORD") <> ConsumePWD Then

            MsgBox("    密码错误，请重新输入！   ", MsgBoxStyle.Information, "会员消费")
            Exit Sub
        End If

        '2009-7-10
        If SHISHOU_CASH > 0 And zhifuleixing(9) = True Then
            MsgBox("   卡内金额不足！   ", MsgBoxStyle.Information, "会员消费")
        End If
        '卡内金额不足发出
        If ZhaoLing < 0 Then
            If zhifuleixing(9) = True Then
                If MsgBox("   [实收金额]+[扣除卡内金额]小于[应收金额]！是否继续？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "会员消费") = MsgBoxResult.No Then
                    Exit Sub
                End If
            Else
                If MsgBox("   [实收金额]小于[应收金额]！是否继续？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "会员消费") = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
        End If
        Dim smsString1 As String, smsString2 As String
        smsString1 = ""
        smsString2 = ""
        smsString1 = smsString1 & "服务单号：" & Service_No1.Text & vbNewLine
        smsString1 = smsString1 & "-----------------------------" & vbNewLine
        smsString1 = smsString1 & "应收金额：" & SHISHOU_MONEY & "元 " & vbNewLine
        smsString1 = smsString1 & "扣除卡内金额：" & KOUCHU_CARD_BALANCE & "元  " & vbNewLine
        If zhifuleixing(1) > 0 Then
            smsString1 = smsString1 & "代金券：" & zhifuleixing(1) & "元  " & vbNewLine
        End If
        If zhifuleixing(2) > 0 Then
            smsString1 = smsString1 & "银行卡：" & zhifuleixing(2) & "元  " & vbNewLine
        End If
        If zhifuleixing(3) > 0 Then
            smsString1 = smsString1 & "积分支付：" & zhifuleixing(3) & "分  " & vbNewLine
        End If
        If zhifuleixing(8) > 0 Then
            smsString1 = smsString1 & "积分兑换现金：" & zhifuleixing(8) & "元  " & vbNewLine
        End If
        If zhifuleixing(4) > 0 Then
            smsString1 = smsString1 & "支票支付：" & zhifuleixing(4) & "元  " & vbNewLine
        End If
        If zhifuleixing(5) > 0 Then
            smsString1 = smsString1 & "订金支付：" & zhifuleixing(5) & "元  " & vbNewLine
        End If
        If zhifuleixing(6) > 0 Then
            smsString1 = smsString1 & "免单：" & zhifuleixing(6) & "元  " & vbNewLine
        End If
        If zhifuleixing(7) > 0 Then
            smsString1 = smsString1 & "其它支付：" & zhifuleixing(7) & "元  " & vbNewLine
        End If
        smsString1 = smsString1 & "实收现金：" & SHISHOU_CASH & "元  " & vbNewLine

        smsString1 = smsString1 & "应付：" & _
                 YINGSHOU_MONEY1.Text & "元  实收：" & SHISHOU_MONEY1.Text & "元" & vbNewLine
        smsString1 = smsString1 & "找零：" & ZhaoLing & "元  优惠：" & YOUHUI_MONEY1.Text & "元" & vbNewLine

        smsString1 = smsString1 & "获得积分：" & GET_BONUS1.Text & vbNewLine

        If ZhaoLing < 0 Then
            smsString1 = smsString1 & "欠款：" + CStr(Math.Abs(ZhaoLing)) & "元" & vbNewLine
        Else
            smsString1 = smsString1 & "欠款：0 元" & vbNewLine
        End If
        smsString1 = smsString1 & "卡内余额：" & Math.Round(CurrMember("BALANCE"), 2) - Math.Round(KOUCHU_CARD_BALANCE, 2) & "元  " & vbNewLine
        If zhifuleixing.Count > 0 Then
            If Len(zhifuleixing(0)) < 10 Then
                smsString1 = smsString1 & "支付方式：" & zhifuleixing(0) & vbNewLine
            Else
                smsString1 = smsString1 & "支付方式：" & Mid(zhifuleixing(0), 1, 10) & vbNewLine & Mid(zhifuleixing(0), 11, Len(zhifuleixing(0)) - 10) & vbNewLine
            End If

        End If

        smsString2 = smsString1
        ZhiFuMsg = CreatePrnList() & smsString1
        smsString1 = smsString1 & "请确认以上消费信息，确定要支付清点[是]，放弃支付请点[否]" & vbNewLine
        If MsgBox(smsString1, MsgBoxStyle.YesNo + MsgBoxStyle.Information, "会员消费") = MsgBoxResult.Yes Then
            '保存上级资料
            If ZhaoLing <= 0 Then
                If CurrMember("Owe_Money").ToString <> "" Then
                    SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE, _
                      CurrMember("BONUS") + GET_BONUS1.Text - zhifuleixing(3), _
                      CurrMember("LEAVING_DEAL_TIMES"), _
                      CurrMember("Owe_Money") + Math.Abs(ZhaoLing))
                Else
                    SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE, _
                      CurrMember("BONUS") + GET_BONUS1.Text - zhifuleixing(3), _
                      CurrMember("LEAVING_DEAL_TIMES"), Math.Abs(ZhaoLing))
                End If
            Else
                If CurrMember("Owe_Money").ToString <> "" Then
                    SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE, _
                   CurrMember("BONUS") + GET_BONUS1.Text - zhifuleixing(3), _
                   CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                Else
                    SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE, _
                  CurrMember("BONUS") + GET_BONUS1.Text - zhifuleixing(3), _
                  CurrMember("LEAVING_DEAL_TIMES"), 0)
                End If
            End If
            SaveDeal()
            '2009-12-11 加入
            '推荐积分奖励
            If SysInfo("Redeem_open").ToString = "Y" And Not (MEMBER_ID1.Text.Trim = "") Then
                PointsReferral()
            End If
            '保存项目
            SaveProductItems()

            If ((SysInfo("Openthebox") = "Y") Or (SysInfo("Openthebox") = "N")) And (SysInfo("Openthebox").ToString <> "") Then
                MK.OpenMoneyBox()
            End If

            '新增记录

            Try
                If zhifuleixing(3) > 0 Then
                    AddRecord1()
                End If

            Catch ex As Exception
                MsgBox("  积分兑换记录保存失败：" & ex.Message, MsgBoxStyle.Information, "会员消费")
            End Try

            If CheckPrint Then
                Try
                    PrintDocument1.Print()
                Catch ex As Exception
                    MsgBox("  没有安装票据打印机！    ", MsgBoxStyle.Information, "新建会员")
                End Try
            End If

            '向会员发送消息
            Dim is_Send As Boolean
            Dim MoneySMS As String
            MoneySMS = ""
            smsString1 = ""
            smsString1 = smsString1 & "服务单号：" & Service_No1.Text & vbNewLine
            smsString1 = smsString1 & "应收金额：" & SHISHOU_MONEY & "元;"
            smsString1 = smsString1 & "扣卡金额：" & KOUCHU_CARD_BALANCE & "元;"
            If zhifuleixing(1) > 0 Then
                smsString1 = smsString1 & "代金券：" & zhifuleixing(1) & "元;"
            End If
            If zhifuleixing(2) > 0 Then
                smsString1 = smsString1 & "银行卡：" & zhifuleixing(2) & "元;"
            End If
            If zhifuleixing(3) > 0 Then
                smsString1 = smsString1 & "积分支付：" & zhifuleixing(3) & "分;"
            End If
            If zhifuleixing(8) > 0 Then
                smsString1 = smsString1 & "积分兑现金：" & zhifuleixing(8) & "元;"
            End If
            If zhifuleixing(4) > 0 Then
                smsString1 = smsString1 & "支票支付：" & zhifuleixing(4) & "元;"
            End If
            If zhifuleixing(5) > 0 Then
                smsString1 = smsString1 & "订金支付：" & zhifuleixing(5) & "元;"
            End If
            If zhifuleixing(6) > 0 Then
                smsString1 = smsString1 & "免单：" & zhifuleixing(6) & "元;"
            End If
            If zhifuleixing(7) > 0 Then
                smsString1 = smsString1 & "其它支付：" & zhifuleixing(7) & "元;"
            End If

            smsString1 = smsString1 & "实收现金：" & SHISHOU_CASH & "元;"
            smsString1 = smsString1 & "应付：" & _
                       YINGSHOU_MONEY1.Text & "元;实收：" & SHISHOU_MONEY1.Text & "元;"
            smsString1 = smsString1 & "找零：" & ZhaoLing & "元;优惠：" & YOUHUI_MONEY1.Text & "元;"
            smsString1 = smsString1 & "获得积分：" & GET_BONUS1.Text & ";"
            If ZhaoLing < 0 Then
                smsString1 = smsString1 & "欠款：" + CStr(Math.Abs(ZhaoLing)) & "元;"
            Else
                smsString1 = smsString1 & "欠款：0 元;"
            End If
            smsString1 = smsString1 & "卡内余额：" & Math.Round(CurrMember("BALANCE"), 2) - Math.Round(KOUCHU_CARD_BALANCE, 2) & "元;"
            smsString2 = smsString1
            '判断发送短信是否设置,发送短信
            is_Send = False
            If loadSysInfo()("IS_SEND_DEAL_SMS") = "Y" Then
                is_Send = False
                If CurrMember("MOBILE_NO").ToString <> "" And Len(CurrMember("MOBILE_NO").ToString) = 11 Then

                    MoneySMS = CurrMember("MEMBER_NAME").ToString & "：您好！您的" & smsString2 & loadSysInfo()("SMS_SEND_NAME").ToString
                    If loadSysInfo()("SMS_Platform").ToString() = "1" Or loadSysInfo()("SMS_Platform").ToString() = "" Then
                        Dim MoneyMKCms As New Cmsm(loadSysInfo()("SMS_ACCOUT").ToString, loadSysInfo()("SMS_PASSWORD").ToString, _
                                                          CurrMember("MOBILE_NO").ToString, MoneySMS, "消费提示短信", _
                                                          Me.Tag("ADMIN_ID"))
                        Dim MoneyThdCms As New System.Threading.Thread(AddressOf MoneyMKCms.Send)
                        MoneyThdCms.Start()
                    ElseIf loadSysInfo()("SMS_Platform").ToString() = "2" Then
                        Dim bayou As New bayouduanxing
                        bayou.duanxinglr(CurrMember("MOBILE_NO").ToString, MoneySMS, "消费提示短信", Me.Tag("ADMIN_ID"))
                        bayou.bayoudx(loadSysInfo()("SMS_ACCOUT").ToString, loadSysInfo()("SMS_PASSWORD").ToString, MoneySMS, CurrMember("MOBILE_NO").ToString, "N")
                    End If
                Else
                    is_Send = True
                End If
            End If

            If is_Send = False Then
                MsgBox("会员[" & CurrMember("MEMBER_NO") & "]支付成功！" & vbNewLine & "点击[确定],操作下一位会员！", MsgBoxStyle.Information, "会员消费")
            Else
                MsgBox("会员[" & CurrMember("MEMBER_NO") & "]支付成功；手机号码错误，将不会发送消费短信到顾客手机上！" & vbNewLine & "点击[确定],操作下一位会员！", MsgBoxStyle.Information, "会员消费")
            End If
            myZhiFu.Close()
            Consume_Search4.Rselect()
        End If

    End Sub

    '新增记录(兑现金)
    Public Sub AddRecord1()
        Dim Table1 As New CallaFen.CallaFen(MK.OleConn, "BONUS_EXCHANGE_HISTORY")
        Dim HashTable1 As New Hashtable
        HashTable1.Add("MEMBER_NO", CurrMember("MEMBER_ID"))
        HashTable1.Add("OPERATOR_ID", Me.Tag("ADMIN_ID"))
        HashTable1.Add("EXCHANGE_DATETIME", Now.ToString)
        HashTable1.Add("BONUS_NUM", huiyuan_zhifu(3))
        HashTable1.Add("MONEY_NUM", Math.Round(CDbl(huiyuan_zhifu(3) * SysInfo("BONUSTOMONEY_RATIO")), 2))
        If myMemberType = "跨店会员" Then
            HashTable1.Add("Branch_Office1", CurrMember("Branch_Office"))
        End If
        Table1.Add(HashTable1)


        If myMemberType = "跨店会员" Then
            AddSQL("BONUS_EXCHANGE_HISTORY", HashTable1, CurrMember("Branch_Office"))
        Else
            AddSQL("BONUS_EXCHANGE_HISTORY", HashTable1, "")
        End If
        HashTable1 = Nothing
        Table1 = Nothing
    End Sub


End Class
