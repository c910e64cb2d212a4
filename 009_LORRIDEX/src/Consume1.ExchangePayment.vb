' Finishes a member's return-and-exchange once the payment dialog raises its completion event. The
' handler checks the member's password and the cash entered, then builds a summary for the user to
' confirm. Only after a Yes does it write the new balance, points and owed amount with SaveTotal.
' It then runs the deal, item, exchange, return-mark and top-up saves in a fixed order, opens the
' cash drawer, prints, sends an SMS and closes the dialog. All member figures are read from the
' CurrMember row, and the points change is read from TextBoxX11.
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports System.Threading
Partial Public Class Consume1
    Inherits System.Windows.Forms.Form

    '会员退换货完成
    Private Sub tuihuanzhifu_tuihuanzhifu(ByVal tuihuosum As Double, ByVal huanhuosum As Double, ByVal chajia_money As Double, ByVal SHISHOU_MONEY_1 As Double, ByVal KOUCHU_CARD_BALANCE3 As Double, ByVal CheckBoxX3 As Boolean, ByVal SHISHOU_CASH_1 As Double, ByVal ZhaoLing_1 As Double, ByVal ConsumePWD_1 As String, ByVal CheckPrint_1 As Boolean) Handles tuihuanzhifu.tuihuanzhifu
        ' The incoming amounts go into form-level fields before the password check, so they are
        ' set even when the handler exits early.
        tuihuosumxianjing = tuihuosum
        ZhaoLing_th = ZhaoLing_1
        kouchu1 = KOUCHU_CARD_BALANCE3
        CheckBoxX_3 = CheckBoxX3
        ' A wrong password leaves before any message is built or anything is saved.
        If CurrMember("MEMBER_PASSWORD") <> ConsumePWD_1 Then
            MsgBox("    密码错误，请重新输入！   ", MsgBoxStyle.Information, "会员退货")
            Exit Sub
        End If
        ' With printing on, a shortfall and a zero amount due, this only shows a notice and then
        ' falls through to the next check.
        If CheckPrint_1 = True And ZhaoLing_1 < 0 And SHISHOU_MONEY_1 = 0 Then
            MsgBox("   卡内金额不足！   ", MsgBoxStyle.Information, "会员消费")
        End If
        ' A negative change amount means the cash taken is less than the amount due, and the user
        ' can stop here without saving.
        If ZhaoLing_1 < 0 Then
            If MsgBox("   [实收现金]小于[应收金额]！是否继续？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "会员退货") = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        Dim msg As String = ""
        Dim msg1 As String = ""
        ' A negative difference between the returned and exchanged goods is the case where the
        ' member pays. Any other value, including zero, takes the refund branch, which uses refund
        ' labels.
        If chajia_money < 0 Then
            msg = msg & "服务单号：" & Service_No1.Text & vbCrLf
            msg = msg & "=============================" & vbCrLf
            msg = msg & "退货总金额：" & tuihuosum & "元 " & vbCrLf
            msg = msg & "换货总金额：" & huanhuosum & "元 " & vbCrLf
            msg = msg & "退换金额差价：" & chajia_money & "元 " & vbCrLf
            msg = msg & "应收金额：" & SHISHOU_MONEY_1 & "元 " & vbCrLf
            If CheckBoxX3 Then
                ' The card deduction appears only when CheckBoxX3 is ticked. Otherwise the line
                ' states that no card money is taken.
                msg = msg & "扣除卡内金额：" & KOUCHU_CARD_BALANCE3 & "元  " & vbCrLf
            Else
                msg = msg & "扣除卡内金额：该笔不扣卡内金额  " & vbCrLf
            End If
            msg = msg & "实收金额：" & SHISHOU_CASH_1 & "元  " & vbCrLf
            msg = msg & "找零金额：" & ZhaoLing_1 & "元  " & vbCrLf
            msg = msg & "增加积分：" & TextBoxX11.Text & vbCrLf
            If CheckBoxX3 Then
                ' The subtraction binds tighter than the string join, so the preview shows the
                ' rounded balance minus the deduction; a balance of 100.456 with 20 deducted shows
                ' 80.46.
                msg = msg & "卡内余额：" & Math.Round(CurrMember("BALANCE"), 2) - KOUCHU_CARD_BALANCE3 & "元  " & vbCrLf
            Else
                msg = msg & "卡内余额：" & Math.Round(CurrMember("BALANCE"), 2) & "元  " & vbCrLf
            End If
            ' msg1 keeps the summary before the confirmation question is added; later it becomes
            ' the SMS body. tuihuomsg1 wraps the same summary with the returned-item list from
            ' ListViewEx3 and the exchanged-item list from Replacementshop.ListViewEx1.
            msg1 = msg
            tuihuomsg1 = "[退货商品]" & vbCrLf & CreatePrnList1(ListViewEx3) & vbCrLf & "-----------------------------" & vbCrLf & "[换货商品]"
            tuihuomsg1 = tuihuomsg1 & vbCrLf & CreatePrnList1(Replacementshop.ListViewEx1) & msg
        Else
            msg = msg & "服务单号：" & Service_No1.Text & vbCrLf
            msg = msg & "=============================" & vbCrLf
            msg = msg & "退货总金额：" & tuihuosum & "元 " & vbCrLf
            msg = msg & "换货总金额：" & huanhuosum & "元 " & vbCrLf
            msg = msg & "退换金额差价：" & chajia_money & "元 " & vbCrLf
            ' Same layout as the paying branch, but the amounts are labelled as money going back
            ' to the member and as a card top-up.
            msg = msg & "应退金额：" & SHISHOU_MONEY_1 & "元 " & vbCrLf
            If CheckBoxX3 Then
                msg = msg & "充值卡内金额：" & KOUCHU_CARD_BALANCE3 & "元  " & vbCrLf
            Else
                msg = msg & "充值卡内金额：0 元" & vbCrLf
            End If
            msg = msg & "实退金额：" & SHISHOU_CASH_1 & "元  " & vbCrLf
            msg = msg & "找回金额：" & ZhaoLing_1 & "元  " & vbCrLf
            msg = msg & "扣减积分：" & TextBoxX11.Text & vbCrLf
            ' In the refund case the preview shows the balance with the card amount added when
            ' it goes onto the card, as SaveTotal saves it.
            msg = msg & "卡内余额：" & Math.Round(CurrMember("BALANCE") + If(CheckBoxX3, KOUCHU_CARD_BALANCE3, 0), 2) & "元  " & vbCrLf
            msg1 = msg
            tuihuomsg1 = "[退货商品]" & vbCrLf & CreatePrnList1(ListViewEx3) & vbCrLf & "-----------------------------" & vbCrLf & "[换货商品]"
            tuihuomsg1 = tuihuomsg1 & vbCrLf & CreatePrnList1(Replacementshop.ListViewEx1) & msg
        End If
        ' The confirmation line goes only on the dialog text, not on msg1 or tuihuomsg1.
        msg = msg & "请确认以上换货信息，确定要换货请点[是]，放弃支付请点[否]" & vbCrLf
        ' Nothing is written unless the user answers Yes. Choosing No leaves the payment dialog
        ' open.
        If MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Information, "会员换货") = MsgBoxResult.Yes Then
            ' TextBoxX11 holds the points change and is converted implicitly for the subtraction.
            ' If the member's points would stay at zero or above, they are reduced by it.
            ' Otherwise the else branch saves the points as 0.
            If CurrMember("BONUS") - TextBoxX11.Text >= 0 Then '判断会员积分是否为负数
                If chajia_money < 0 Then
                    ' In the paying case, a change amount of zero or less means the cash fell
                    ' short, and the shortfall is added to the amount owed. For example, with
                    ' Owe_Money 50 and change of -30, SaveTotal gets 80.
                    If ZhaoLing_1 <= 0 Then
                        ' An empty Owe_Money is treated as nothing owed yet, so the shortfall
                        ' alone becomes the owed amount.
                        If CurrMember("Owe_Money").ToString <> "" Then
                            ' With the card used, the deduction is taken from the balance even
                            ' when that leaves the balance below zero; both card branches pass the
                            ' same figures.
                            If CheckBoxX3 = True And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 >= 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money") + Math.Abs(ZhaoLing_1))
                            ElseIf CheckBoxX3 = True And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 < 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money") + Math.Abs(ZhaoLing_1))
                            ElseIf CheckBoxX3 = False Then
                                SaveTotal(CurrMember("BALANCE"), CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money") + Math.Abs(ZhaoLing_1))
                            End If
                        Else
                            If CheckBoxX3 = True And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 >= 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), Math.Abs(ZhaoLing_1))
                            ElseIf CheckBoxX3 = True And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 < 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), Math.Abs(ZhaoLing_1))
                            ElseIf CheckBoxX3 = False Then
                                SaveTotal(CurrMember("BALANCE"), CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), Math.Abs(ZhaoLing_1))
                            End If
                        End If
                    Else
                        ' Positive change means the cash covered the amount due, so the owed
                        ' amount is carried over unchanged, or saved as 0 when it is empty.
                        If CurrMember("Owe_Money").ToString <> "" Then
                            If CheckBoxX3 = True And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 >= 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                            ElseIf CheckBoxX3 = True And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 < 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                            ElseIf CheckBoxX3 = False Then
                                SaveTotal(CurrMember("BALANCE"), CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                            End If
                        Else
                            If CheckBoxX3 = True And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 >= 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), 0)
                            ElseIf CheckBoxX3 = True And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 < 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), 0)
                            ElseIf CheckBoxX3 = False Then
                                SaveTotal(CurrMember("BALANCE"), CurrMember("BONUS") - TextBoxX11.Text, CurrMember("LEAVING_DEAL_TIMES"), 0)
                            End If
                        End If
                    End If
                Else
                    ' In the refund case the card amount is added to the balance when CheckBoxX3
                    ' is ticked. The owed amount never changes here.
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
            Else  '会员积分为负数
                ' This mirrors the branches above, but the points are always saved as 0.
                If chajia_money < 0 Then
                    If ZhaoLing_1 <= 0 Then
                        If CurrMember("Owe_Money").ToString <> "" Then
                            If CheckBoxX3 = True And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 >= 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, 0, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money") + Math.Abs(ZhaoLing_1))
                            ElseIf CheckBoxX3 = True And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 < 0 Then
                                SaveTotal(KOUCHU_CARD_BALANCE3, 0, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money") + Math.Abs(ZhaoLing_1))
                            ElseIf CheckBoxX3 = False Then
                                SaveTotal(CurrMember("BALANCE"), 0, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money") + Math.Abs(ZhaoLing_1))
                            End If
                        Else
                            If CheckBoxX3 = True And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 >= 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, 0, CurrMember("LEAVING_DEAL_TIMES"), Math.Abs(ZhaoLing_1))
                            ElseIf CheckBoxX3 = True And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 < 0 Then
                                SaveTotal(KOUCHU_CARD_BALANCE3, 0, CurrMember("LEAVING_DEAL_TIMES"), Math.Abs(ZhaoLing_1))
                            ElseIf CheckBoxX3 = False Then
                                SaveTotal(CurrMember("BALANCE"), 0, CurrMember("LEAVING_DEAL_TIMES"), Math.Abs(ZhaoLing_1))
                            End If
                        End If
                    Else
                        If CurrMember("Owe_Money").ToString <> "" Then
                            If CheckBoxX3 = True And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 >= 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, 0, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                            ElseIf CheckBoxX3 = True And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 < 0 Then
                                SaveTotal(KOUCHU_CARD_BALANCE3, 0, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                            ElseIf CheckBoxX3 = False Then
                                SaveTotal(CurrMember("BALANCE"), 0, CurrMember("LEAVING_DEAL_TIMES"), CurrMember("Owe_Money"))
                            End If
                        Else
                            If CheckBoxX3 = True And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 >= 0 Then
                                SaveTotal(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3, 0, CurrMember("LEAVING_DEAL_TIMES"), 0)
                            ElseIf CheckBoxX3 = True And CurrMember("BALANCE") - KOUCHU_CARD_BALANCE3 < 0 Then
                                SaveTotal(KOUCHU_CARD_BALANCE3, 0, CurrMember("LEAVING_DEAL_TIMES"), 0)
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
            ' These saves run only after SaveTotal and in this order: first the deal and items for
            ' the return, then for the exchange, then the return mark and the card top-up. No
            ' transaction is visible here around the sequence.
            SaveDeal1()
            SaveProductItems1()
            savedea_huanhuo()
            SaveProductItems2()
            biaojituihuo()
            Savechongzhi(KOUCHU_CARD_BALANCE3)
            ' This tests the Openthebox system setting before the drawer is opened through MK.
            If (SysInfo("Openthebox") = "Y" Or SysInfo("Openthebox") = "N") And Not SysInfo("Openthebox").ToString = "" Then '收银完毕自动开钱箱
                MK.OpenMoneyBox()
            End If

            ' Printing runs only when the dialog's print option was ticked.
            If CheckPrint_1 = True Then
                Try
                    ' Any exception from printing is reported as a missing receipt printer, and
                    ' the handler goes on with the SMS and closing steps.
                    Me.PrintDocument2.Print()
                Catch ex As Exception
                    MsgBox("  没有安装票据打印机！    ", MsgBoxStyle.Information, "新建会员")
                End Try
            End If

            ' Messages go out only when the IS_SEND_DEAL_SMS setting is Y.
            If loadSysInfo("IS_SEND_DEAL_SMS") = "Y" Then
                ' Only an 11-character mobile number gets a message: the Cmsm one, or bayouduanxing's
                ' when SMS_Platform is 2. Cmsm sends on a separate thread so the form is not
                ' blocked, and send failures are not reported back here.
                If CurrMember("MOBILE_NO").ToString <> "" And CurrMember("MOBILE_NO").ToString.Length = 11 And loadSysInfo("SMS_Platform").ToString <> "2" Then
                    ' The member's name is put before msg1 and the configured sender name after
                    ' it, so the text is the summary without the confirmation question.
                    msg1 = CurrMember("MEMBER_NAME").ToString & "：您好！您的" & msg1 & loadSysInfo("SMS_SEND_NAME").ToString
                    Dim duanxing As New Cmsm(loadSysInfo("SMS_ACCOUT").ToString, loadSysInfo("SMS_PASSWORD").ToString, CurrMember("MOBILE_NO").ToString, msg1, "退货提示短信", caozuoyuan1)
                    Dim thread3 As New System.Threading.Thread(AddressOf duanxing.Send)
                    thread3.Start()
                ElseIf loadSysInfo("SMS_Platform").ToString = "2" And CurrMember("MOBILE_NO").ToString.Length = 11 Then
                    ' This path runs on the form's own thread, recording the message and then
                    ' sending it through bayouduanxing with the stored account details.
                    Dim bydxs As New bayouduanxing
                    bydxs.duanxinglr(CurrMember("MOBILE_NO").ToString, msg1, "退货提示短信", caozuoyuan1)
                    bydxs.bayoudx(loadSysInfo("SMS_ACCOUT").ToString, loadSysInfo("SMS_PASSWORD").ToString, msg1, CurrMember("MOBILE_NO").ToString, "N")
                End If
            End If
            ' The success message names the member number. The dialog is then closed and
            ' Consume_Search5 is reloaded for the next member.
            MsgBox("会员[" & CurrMember("MEMBER_NO") & "]换货成功！" & vbCrLf & "点击[确定],操作下一位会员！", MsgBoxStyle.Information, "会员换货")
            Me.tuihuanzhifu.Close()
            Consume_Search5.Rselect()
        End If
    End Sub
End Class
