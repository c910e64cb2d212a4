Imports ADODB
Imports System.Management
Imports System.Web.Services
Imports System.Data.OleDb
Imports System.IO.Ports
Imports LORRIDEX.ToolBLL.ZiFuChuanBLL
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar.SuperGrid.Style
Imports LORRIDEX.ToolDAO.DESEncrypt
Imports System.Threading
Imports LORRIDEX.ToolBLL.ChuanKouTongXin
Imports WxPayAPI
Imports WxPayAPI.WxPayData
Imports LORRIDEX.Module1

Partial Public Class Consume
    Inherits UserControl

    Private Sub tuihuanzhifu_tuihuanzhifu(ByVal tuihuosum As Double, ByVal huanhuosum As Double, ByVal chajia_money As Double, ByVal SHISHOU_MONEY_1 As Double, ByVal KOUCHU_CARD_BALANCE3 As Double, ByVal CheckBoxX3 As Boolean, ByVal SHISHOU_CASH_1 As Double, ByVal ZhaoLing_1 As Double, ByVal ConsumePWD_1 As String, ByVal CheckPrint_1 As Boolean) Handles tuihuanzhifu.tuihuanzhifu  '接收交易信息

        tuihuosumxianjing = tuihuosum
        ZhaoLing_th = ZhaoLing_1
        kouchu1 = KOUCHU_CARD_BALANCE3
        CheckBoxX_3 = CheckBoxX3
        '验证密码
        If CurrMember("MEMBER_PASSWORD") <> ConsumePWD_1 Then
            MsgBox("    密码错误，请重新输入！   ", MsgBoxStyle.Information, "会员退货")
            Return
        End If

        If CheckPrint_1 = True And ZhaoLing_1 < 0 And SHISHOU_MONEY_1 = 0 Then
            MsgBox("   卡内金额不足！   ", MsgBoxStyle.Information, "会员消费")
            Return
        End If

        If ZhaoLing_1 < 0 Then
            If MsgBox("   [实收现金]小于[应收金额]！是否继续？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "会员退货") = MsgBoxResult.No Then
                Return
            End If
        End If

        Dim Msg_1, Msg_2 As String
        Msg_1 = ""
        Msg_2 = ""
        '打印小票
        If chajia_money < 0 Then
            Msg_1 = Msg_1 & "服务单号：" & Service_No1.Text & vbCrLf
            Msg_1 = Msg_1 & "=============================" & vbCrLf
            Msg_1 = Msg_1 & "退货总金额：" & tuihuosum & "元 " & vbCrLf
            Msg_1 = Msg_1 & "换货总金额：" & huanhuosum & "元 " & vbCrLf
            Msg_1 = Msg_1 & "退换金额差价：" & chajia_money & "元 " & vbCrLf
            Msg_1 = Msg_1 & "应收金额：" & SHISHOU_MONEY_1 & "元 " & vbCrLf
            If CheckBoxX3 Then
                Msg_1 = Msg_1 & "扣除卡内金额：" & KOUCHU_CARD_BALANCE3 & "元  " & vbCrLf
            Else
                Msg_1 = Msg_1 & "扣除卡内金额：该笔不扣卡内金额  " & vbCrLf
            End If
            Msg_1 = Msg_1 & "实收金额：" & SHISHOU_CASH_1 & "元  " & vbCrLf
            Msg_1 = Msg_1 & "找零金额：" & ZhaoLing_1 & "元  " & vbCrLf
            Msg_1 = Msg_1 & "增加积分：" & Me.TextBoxX11.Text & vbCrLf
            If CheckBoxX3 Then
                Msg_1 = Msg_1 & "卡内余额：" & Math.Round(CurrMember("BALANCE"), 2) - KOUCHU_CARD_BALANCE3 & "元  " & vbCrLf
            Else
                Msg_1 = Msg_1 & "卡内余额：" & Math.Round(CurrMember("BALANCE"), 2) & "元  " & vbCrLf
            End If
            Msg_2 = Msg_1

            tuihuomsg1 = "[退货商品]" & vbCrLf
            tuihuomsg1 = tuihuomsg1 & CreatePrnList1(ListViewEx3) & vbCrLf
            tuihuomsg1 = tuihuomsg1 & "-----------------------------" & vbCrLf
            tuihuomsg1 = tuihuomsg1 & "[换货商品]"
            tuihuomsg1 = tuihuomsg1 & vbCrLf & CreatePrnList1(Replacementshop.ListViewEx1) & Msg_1
        Else
            Msg_1 = Msg_1 & "服务单号：" & Service_No1.Text & vbCrLf
            Msg_1 = Msg_1 & "=============================" & vbCrLf
            Msg_1 = Msg_1 & "退货总金额：" & tuihuosum & "元 " & vbCrLf
            Msg_1 = Msg_1 & "换货总金额：" & huanhuosum & "元 " & vbCrLf
            Msg_1 = Msg_1 & "退换金额差价：" & chajia_money & "元 " & vbCrLf
            Msg_1 = Msg_1 & "应退金额：" & SHISHOU_MONEY_1 & "元 " & vbCrLf
            If CheckBoxX3 Then
                Msg_1 = Msg_1 & "充值卡内金额：" & KOUCHU_CARD_BALANCE3 & "元  " & vbCrLf
            Else
                Msg_1 = Msg_1 & "充值卡内金额：0 元" & vbCrLf
            End If
            Msg_1 = Msg_1 & "实退金额：" & SHISHOU_CASH_1 & "元  " & vbCrLf
            Msg_1 = Msg_1 & "找回金额：" & ZhaoLing_1 & "元  " & vbCrLf
            Msg_1 = Msg_1 & "扣减积分：" & Me.TextBoxX11.Text & vbCrLf
            Msg_1 = Msg_1 & "卡内余额：" & Math.Round(CurrMember("BALANCE") + If(CheckBoxX3, KOUCHU_CARD_BALANCE3, 0), 2) & "元  " & vbCrLf
            Msg_2 = Msg_1

            tuihuomsg1 = "[退货商品]" & vbCrLf
            tuihuomsg1 = tuihuomsg1 & CreatePrnList1(ListViewEx3) & vbCrLf
            tuihuomsg1 = tuihuomsg1 & "-----------------------------" & vbCrLf
            tuihuomsg1 = tuihuomsg1 & "[换货商品]"
            tuihuomsg1 = tuihuomsg1 & vbCrLf & CreatePrnList1(Replacementshop.ListViewEx1) & Msg_1
        End If

        Msg_1 = Msg_1 & "请确认以上换货信息，确定要换货请点[是]，放弃支付请点[否]" & vbCrLf
        If MsgBox(Msg_1, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "会员换货") = MsgBoxResult.Yes Then
            '保存交易记录
            If CurrMember("BONUS") - TextBoxX11.Text >= 0 Then
                If chajia_money < 0 Then
                    If ZhaoLing_1 <= 0 Then
                        If CurrMember("Owe_Money").ToString <> "" Then
                            If CheckBoxX3 And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 >= 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money") + Math.Abs(ZhaoLing_1))
                            ElseIf CheckBoxX3 And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 < 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money") + Math.Abs(ZhaoLing_1))
                            ElseIf CheckBoxX3 = False Then
                                SaveTotal(CurrMember("BALANCE"), CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money") + Math.Abs(ZhaoLing_1))
                            End If
                        Else
                            If CheckBoxX3 And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 >= 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), Math.Abs(ZhaoLing_1))
                            ElseIf CheckBoxX3 And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 < 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), Math.Abs(ZhaoLing_1))
                            ElseIf CheckBoxX3 = False Then
                                SaveTotal(CurrMember("BALANCE"), CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), Math.Abs(ZhaoLing_1))
                            End If
                        End If
                    Else
                        If CurrMember("Owe_Money").ToString <> "" Then
                            If CheckBoxX3 And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 >= 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                            ElseIf CheckBoxX3 And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 < 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                            ElseIf CheckBoxX3 = False Then
                                SaveTotal(CurrMember("BALANCE"), CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                            End If
                        Else
                            If CheckBoxX3 And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 >= 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), 0)
                            ElseIf CheckBoxX3 And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 < 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), 0)
                            ElseIf CheckBoxX3 = False Then
                                SaveTotal(CurrMember("BALANCE"), CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), 0)
                            End If
                        End If
                    End If
                Else
                    If CurrMember("Owe_Money").ToString <> "" Then
                        If CheckBoxX3 = True Then
                            SaveTotal(CurrMember("BALANCE") + KOUCHU_CARD_BALANCE3, CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                        Else
                            SaveTotal(CurrMember("BALANCE"), CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                        End If
                    Else
                        If CheckBoxX3 = True Then
                            SaveTotal(CurrMember("BALANCE") + KOUCHU_CARD_BALANCE3, CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), 0)
                        Else
                            SaveTotal(CurrMember("BALANCE"), CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), 0)
                        End If
                    End If
                End If
            Else
                If chajia_money < 0 Then
                    If ZhaoLing_1 <= 0 Then
                        If CurrMember("Owe_Money").ToString <> "" Then
                            If CheckBoxX3 And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 >= 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, 0, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money") + Math.Abs(ZhaoLing_1))
                            ElseIf CheckBoxX3 And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 < 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, 0, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money") + Math.Abs(ZhaoLing_1))
                            ElseIf CheckBoxX3 = False Then
                                SaveTotal(CurrMember("BALANCE"), 0, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money") + Math.Abs(ZhaoLing_1))
                            End If
                        Else
                            If CheckBoxX3 And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 >= 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, 0, CurrMember("LEAVING_DEAL_TIMES"), Math.Abs(ZhaoLing_1))
                            ElseIf CheckBoxX3 And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 < 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, 0, CurrMember("LEAVING_DEAL_TIMES"), Math.Abs(ZhaoLing_1))
                            ElseIf CheckBoxX3 = False Then
                                SaveTotal(CurrMember("BALANCE"), 0, CurrMember("LEAVING_DEAL_TIMES"), Math.Abs(ZhaoLing_1))
                            End If
                        End If
                    Else
                        If CurrMember("Owe_Money").ToString <> "" Then
                            If CheckBoxX3 And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 >= 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, 0, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                            ElseIf CheckBoxX3 And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 < 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, 0, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                            ElseIf CheckBoxX3 = False Then
                                SaveTotal(CurrMember("BALANCE"), 0, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                            End If
                        Else
                            If CheckBoxX3 And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 >= 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, 0, CurrMember("LEAVING_DEAL_TIMES"), 0)
                            ElseIf CheckBoxX3 And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 < 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, 0, CurrMember("LEAVING_DEAL_TIMES"), 0)
                            ElseIf CheckBoxX3 = False Then
                                SaveTotal(CurrMember("BALANCE"), 0, CurrMember("LEAVING_DEAL_TIMES"), 0)
                            End If
                        End If
                    End If
                Else
                    If CurrMember("Owe_Money").ToString <> "" Then
                        If CheckBoxX3 = True Then
                            SaveTotal(CurrMember("BALANCE") + KOUCHU_CARD_BALANCE3, 0, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                        Else
                            SaveTotal(CurrMember("BALANCE"), 0, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                        End If
                    Else
                        If CheckBoxX3 = True Then
                            SaveTotal(CurrMember("BALANCE") + KOUCHU_CARD_BALANCE3, 0, CurrMember("LEAVING_DEAL_TIMES"), 0)
                        Else
                            SaveTotal(CurrMember("BALANCE"), 0, CurrMember("LEAVING_DEAL_TIMES"), 0)
                        End If
                    End If
                End If
            End If
            SaveDeal1()
            SaveProductItems1()
            savedea_huanhuo()
            SaveProductItems2()
            biaojituihuo()
            Savechongzhi(KOUCHU_CARD_BALANCE3)

            If (SysInfo("Openthebox") = "Y" Or SysInfo("Openthebox") = "N") And SysInfo("Openthebox").ToString <> "" Then
                MK.OpenMoneyBox()
            End If

            If CheckPrint_1 = True Then
                Try
                    Me.PrintDocument2.Print()
                Catch ex As Exception
                    MsgBox("  没有安装票据打印机！    ", MsgBoxStyle.Information, "新建会员")
                End Try
                '***********************打印小票结束**************************

            End If

            If loadSysInfo("IS_SEND_DEAL_SMS") = "Y" Then
                If CurrMember("MOBILE_NO").ToString() <> "" And CurrMember("MOBILE_NO").ToString().Length = 11 Then
                    Msg_2 = CurrMember("MEMBER_NAME").ToString() & "：您好！您的" & Msg_2 & loadSysInfo("SMS_SEND_NAME").ToString()

                    If loadSysInfo("SMS_Platform").ToString() = "1" Or loadSysInfo("SMS_Platform").ToString() = "" Then

                        Dim sms As Cmsm = New Cmsm(loadSysInfo("SMS_ACCOUT").ToString(), loadSysInfo("SMS_PASSWORD").ToString(), CurrMember("MOBILE_NO").ToString(), Msg_2, "退货提示短信", Tag("ADMIN_ID"))
                        Dim smsThread As Thread = New Thread(AddressOf sms.Send)
                        smsThread.Start()

                    ElseIf loadSysInfo("SMS_Platform").ToString() = "2" Then
                        Dim bayoudu = New bayouduanxing()
                        '群发添加未发
                        bayoudu.duanxinglr(CurrMember("MOBILE_NO").ToString(), Msg_2, "退货提示短信", Tag("ADMIN_ID"))
                        '群发修改已发送

                        bayoudu.bayoudx(loadSysInfo("SMS_ACCOUT").ToString(), loadSysInfo("SMS_PASSWORD").ToString(), Msg_2, CurrMember("MOBILE_NO").ToString(), "N")

                    End If
                End If
            End If

            MsgBox("会员[" & CurrMember("MEMBER_NO") & "]换货成功！" & vbCrLf & "点击[确定],操作下一位会员！", MsgBoxStyle.Information, "会员换货")
            Me.tuihuanzhifu.Close()
            Consume_Search5.Rselect()

        End If
    End Sub

End Class
