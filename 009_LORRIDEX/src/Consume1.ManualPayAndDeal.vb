' Settles a member's manual-tab purchase and records it. The confirm button handler checks the
' password, shows a summary for confirmation, then calls SaveTotal to update the member row and
' SaveDeal to insert the deal row. After that it runs the optional referral points, commission,
' cash drawer, receipt printing and SMS steps. Both save methods read shared form state:
' CurrMember, the payment controls, the selected tab and myMemberType.
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing

Partial Public Class Consume1
    Inherits System.Windows.Forms.Form

#Region " 会员消费确定按钮"
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' The typed password must match the stored member password exactly, or nothing is saved.
        If CurrMember.Item("MEMBER_PASSWORD") <> ConsumePWD.Text Then
            MsgBox("    密码错误，请重新输入！   ", MsgBoxStyle.Information, "会员消费")
            Exit Sub
        End If
        If SHISHOU_CASH.Value > 0 And huiyuanka.Checked = True Then
            MsgBox("   卡内金额不足！   ", MsgBoxStyle.Information, "会员消费")
        End If
        ' Opens the shared connection only when it is closed, because SaveTotal and SaveDeal both
        ' use MK.OleConn.
        If MK.OleConn.State = ConnectionState.Closed Then MK.OleConn.Open()
        SysInfo = loadSysInfo() '获取系统信息
        ' ZhaoLing holds the change due, and a negative value means underpayment. For example, 100
        ' due with 80 paid gives -20, which the member then owes.
        If ZhaoLing.Text < 0 Then
            If huiyuanka.Checked = True Then
                If MsgBox("   [实收金额]+[扣除卡内金额]小于[应收金额]！是否继续？  ", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "会员消费") = MsgBoxResult.No Then
                    ZhaoLing.Focus()
                    Exit Sub
                End If
            Else
                If MsgBox("   [实收金额]小于[应收金额]！是否继续？  ", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "会员消费") = MsgBoxResult.No Then
                    ZhaoLing.Focus()
                    Exit Sub
                End If
            End If

        End If

        Dim myMsg As String = ""
        Dim myMsg1 As String = ""
        ' The summary is built in two copies. myMsg gets the confirmation prompt appended, and
        ' myMsg1 is reused as the SMS body.
        myMsg &= "服务单号：" & Service_No.Text & vbCrLf
        myMsg &= "消费信息：" & vbCrLf
        myMsg &= "应收金额：" & SHISHOU_MONEY.Text & "元" & vbCrLf
        myMsg &= "扣除卡内金额：" & KOUCHU_CARD_BALANCE.Text & " 元" & vbCrLf
        ' Each optional payment line is added only when its amount is positive, so unused methods
        ' stay out of the summary and the SMS.
        If (DoubleInput2.Value > 0) Then myMsg &= "代金券：" & DoubleInput2.Value & "元  " & vbCrLf                   '代金券
        If (DoubleInput3.Value > 0) Then myMsg &= "银行卡：" & DoubleInput3.Value & "元  " & vbCrLf                    '银行卡
        If (DoubleInput5.Value > 0) Then myMsg &= "支付积分：" & DoubleInput5.Value & "分  " & vbCrLf
        If zhifu_jine.Text.Trim > 0 Then myMsg &= "积分兑换现金：" & zhifu_jine.Text.Trim & "元  " & vbCrLf            '支付积分已经兑换的现金
        If (DoubleInput4.Value > 0) Then myMsg &= "支票支付：" & DoubleInput4.Value & "元  " & vbCrLf                   '支票
        If (DoubleInput1.Value > 0) Then myMsg &= "订金支付：" & DoubleInput1.Value & "元  " & vbCrLf                   '订金
        If (DoubleInput11.Value > 0) Then myMsg &= "免单：" & DoubleInput11.Value & "元  " & vbCrLf                   '免单
        If (DoubleInput12.Value > 0) Then myMsg &= "其它支付：" & DoubleInput12.Value & "元  " & vbCrLf                   '其它
        myMsg &= "实收现金：" & SHISHOU_CASH.Value & "元" & vbCrLf
        myMsg &= "找零：" & ZhaoLing.Text & "元" & vbCrLf
        If ZhaoLing.Text < 0 Then
            myMsg &= "欠款：" & Math.Abs(Val(ZhaoLing.Text)) & "元" & vbCrLf
        Else
            myMsg &= "欠款：" & "0" & " 元" & vbCrLf
        End If
        ' The remaining balance is the stored balance minus the card deduction, each rounded to
        ' two decimals. For example, 150.456 and 30 give 150.46 - 30 = 120.46.
        myMsg &= "卡内余额：" & Math.Round(CurrMember.Item("BALANCE"), 2) - Math.Round(CDec(KOUCHU_CARD_BALANCE.Text), 2) & "元" & vbCrLf

        ' Copied before the prompt line is added, so the SMS text carries no yes/no instruction.
        myMsg1 = myMsg
        myMsg &= "请确认以上消费信息，确定要支付清点[是]，放弃支付请点[否]" & vbCrLf
        If MsgBox(myMsg, MsgBoxStyle.YesNo + MsgBoxStyle.Information, "会员消费") = MsgBoxResult.Yes Then
            ' The member update writes the new balance (old balance minus card deduction) and the
            ' new points (old points plus earned points minus spent points). BONUS is an Integer
            ' parameter, so a fractional result is rounded on the call.
            If ZhaoLing.Text < 0 Then '如果欠款
                ' An empty Owe_Money (a null field reads as "") means no prior debt. Otherwise the
                ' new shortfall is added to it, so 50 owed plus change of -20 stores 70.
                If CurrMember.Item("Owe_Money").ToString <> "" Then
                    SaveTotal(CurrMember.Item("BALANCE") - KOUCHU_CARD_BALANCE.Text, (CurrMember.Item("BONUS") + GET_BONUS.Text - DoubleInput5.Value), 0, CurrMember.Item("Owe_Money") + Math.Abs(Val(ZhaoLing.Text.Trim)))
                Else
                    SaveTotal(CurrMember.Item("BALANCE") - KOUCHU_CARD_BALANCE.Text, (CurrMember.Item("BONUS") + GET_BONUS.Text - DoubleInput5.Value), 0, Math.Abs(Val(ZhaoLing.Text.Trim)))
                End If

            Else
                ' With no shortfall, the stored debt is written back unchanged, or 0 when none was
                ' recorded.
                If CurrMember.Item("Owe_Money").ToString <> "" Then
                    SaveTotal(CurrMember.Item("BALANCE") - KOUCHU_CARD_BALANCE.Text, (CurrMember.Item("BONUS") + GET_BONUS.Text - DoubleInput5.Value), 0, CurrMember.Item("Owe_Money"))
                Else
                    SaveTotal(CurrMember.Item("BALANCE") - KOUCHU_CARD_BALANCE.Text, (CurrMember.Item("BONUS") + GET_BONUS.Text - DoubleInput5.Value), 0, 0)
                End If
            End If

            ' Runs after SaveTotal and uses the shared connection opened above. It also sets
            ' CurrFormNo.
            SaveDeal()

            ' Referral points are awarded only when redemption is enabled in system info and a
            ' second member ID has been entered.
            If SysInfo.Item("Redeem_open").ToString = "Y" And Me.MEMBER_ID2.Text.Trim <> "" Then
                PointsReferralshougong()
            End If

            If sz.Rows(0).Item("Multi_commission") = "Y" Then
                '加个判断是看是否勾了相应设置
                YGSGTC()
            End If

            ' The drawer opens when Openthebox is either "Y" or "N"; an empty value skips it.
            If (SysInfo.Item("Openthebox") = "Y" Or SysInfo.Item("Openthebox") = "N") And SysInfo.Item("Openthebox").ToString <> "" Then
                MK.OpenMoneyBox()
            End If

            '打印票据
            If CheckPrint.Checked = True Then
                ' A printing failure is reported as a missing printer. The saved records stay in
                ' place, since both saves already ran.
                Try
                    PrintDocument1.Print()
                Catch ex As Exception
                    MsgBox("  没有安装票据打印机！    ", MsgBoxStyle.Information, "打印错误")
                End Try
            End If
            Dim strmobile As Boolean '手机号码是否有效
            strmobile = False
            If loadSysInfo()("IS_SEND_DEAL_SMS") = "Y" Then
                '发送会员消费短信
                strmobile = False
                ' Only a non-empty, 11-character mobile number gets an SMS. Any other number sets
                ' strmobile, which switches the success message to the wrong-number variant.
                If CurrMember.Item("MOBILE_NO").ToString <> "" And Len(CurrMember.Item("MOBILE_NO").ToString) = 11 Then
                    myMsg1 = CurrMember.Item("MEMBER_NAME").ToString & "：您好！您的" & myMsg1 & loadSysInfo()("SMS_SEND_NAME").ToString
                    '执行发送操作
                    If loadSysInfo()("SMS_Platform").ToString = "1" Or loadSysInfo()("SMS_Platform").ToString = "" Then
                        '缺省默认第一个平台
                        Dim msm As Cmsm = New Cmsm(loadSysInfo()("SMS_ACCOUT").ToString, loadSysInfo()("SMS_PASSWORD").ToString, CurrMember.Item("MOBILE_NO").ToString, myMsg1, "消费提示短信", caozuoyuan1)
                        Dim th As System.Threading.Thread = New System.Threading.Thread(AddressOf msm.Send)
                        th.Start()
                    ElseIf loadSysInfo()("SMS_Platform").ToString = "2" Then
                        Dim mondy As bayouduanxing = New bayouduanxing()
                        mondy.duanxinglr(CurrMember.Item("MOBILE_NO").ToString, myMsg1, "消费提示短信", caozuoyuan1)
                        mondy.bayoudx(loadSysInfo()("SMS_ACCOUT").ToString, loadSysInfo()("SMS_PASSWORD").ToString, myMsg1, CurrMember.Item("MOBILE_NO").ToString, "N")
                    End If
                Else
                    strmobile = True '无效号码
                End If
            End If

            If strmobile = False Then
                MsgBox("会员[" & CurrMember.Item("MEMBER_NO") & "]支付成功！" & vbCrLf & "点击[确定],操作下一位会员！", MsgBoxStyle.Information, "会员消费")
            Else
                MsgBox("会员[" & CurrMember.Item("MEMBER_NO") & "]支付成功；手机号码错误，将不会发送消费短信到顾客手机上！" & vbCrLf & "点击[确定],操作下一位会员！", MsgBoxStyle.Information, "会员消费")
            End If
            Consume_Search1.Rselect()
        End If

    End Sub
#End Region

#Region "保存记录到DEAL_HISTORY 表"
    ''' <summary>
    ''' Builds one DEAL_HISTORY row keyed by a new form number. The fields come from whichever tab
    ''' is selected, matched by its caption text. If the caption matches none of the three, only the
    ''' common fields are saved.
    ''' </summary>
    Public Sub SaveDeal()
        Dim myDB As CallaFen.CallaFen
        myDB = New CallaFen.CallaFen(MK.OleConn, "DEAL_HISTORY")
        Dim myHs As Hashtable
        myHs = New Hashtable
        ' CurrFormNo is shared state, so the new number stays available to later steps after this
        ' deal.
        CurrFormNo = MK.CreateFormNo()
        myHs.Add("DEAL_HISTORY_ID", CurrFormNo)
        myHs.Add("MEMBER_NO", CurrMember.Item("MEMBER_ID"))  '会员卡号
        myHs.Add("OPERATOR_ID", caozuoyuan1)

        myHs.Add("DEAL_DATETIME", Now.ToString)
        myHs.Add("DEAL_DATE", Now.ToShortDateString)
        ' The tab caption is stored as the pay type, and the blocks below compare against the same
        ' captions, so renaming a tab changes both.
        myHs.Add("PAY_TYPE", TabControl1.SelectedTab.Text)
        '-------------------------------手工结算-----------------
        If TabControl1.SelectedTab.Text = "手工结算" Then
            myHs.Add("YINGSHOU_MONEY", YINGSHOU_MONEY.Value)
            myHs.Add("SHISHOU_MONEY", SHISHOU_MONEY.Text)
            myHs.Add("YOUHUI_MONEY", YOUHUI_MONEY.Text)
            myHs.Add("SHISHOU_CASH", SHISHOU_CASH.Text)
            myHs.Add("KOUCHU_CARD_BALANCE", KOUCHU_CARD_BALANCE.Text)
            myHs.Add("Payment", Label81.Text)
            myHs.Add("Vouchers", DoubleInput2.Value)
            myHs.Add("Bank_Card", DoubleInput3.Value)
            myHs.Add("BONUS", DoubleInput5.Value)
            myHs.Add("Redeemable_For_Cash", zhifu_jine.Text.Trim)      '兑换现金
            myHs.Add("Check_1", DoubleInput4.Value)
            myHs.Add("Deposit", DoubleInput1.Value)
            myHs.Add("Free_Single", DoubleInput11.Value)        '免单
            myHs.Add("Other", DoubleInput12.Value)
            myHs.Add("GET_BONUS", GET_BONUS.Text)
            ' Unlike the member table, the deal row stores the shortfall as the raw negative
            ' change, such as -20, not its absolute value.
            If ZhaoLing.Text < 0 Then
                myHs.Add("Owe_Money", ZhaoLing.Text)
            Else
                myHs.Add("Owe_Money", 0)
            End If

            ' The guide is added only when the combo has items. It reads GUIDE_ID from the
            ' selected item's tag, so a populated combo needs a selection.
            If SHOPPING_GUIDE_ID.Items.Count > 0 Then myHs.Add("SHOPPING_GUIDE_ID", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_ID"))
            myHs.Add("COMMENT", COMMENT.Text)
            myHs.Add("Change1", ZhaoLing.Text)   '接待显示找零金额
            myHs.Add("Service_No", Service_No.Text)
        End If
        '----------------------------------订单消费----------------------------  
        If TabControl1.SelectedTab.Text = "订单结算" Then
            myHs.Add("YINGSHOU_MONEY", YINGSHOU_MONEY1.Text)
            myHs.Add("SHISHOU_MONEY", SHISHOU_MONEY1.Text)
            myHs.Add("YOUHUI_MONEY", YOUHUI_MONEY1.Text)
            myHs.Add("SHISHOU_CASH", SHISHOU_CASH1)
            myHs.Add("KOUCHU_CARD_BALANCE", KOUCHU_CARD_BALANCE1)


            ' The order tab takes its payment breakdown from huiyuan_zhifu by position: 0 payment,
            ' 1 vouchers, 2 bank card, 3 points, 4 cheque, 5 deposit, 6 free, 7 other, 8
            ' points-as-cash.
            myHs.Add("Payment", huiyuan_zhifu.Item(0))
            myHs.Add("Vouchers", huiyuan_zhifu.Item(1))
            myHs.Add("Bank_Card", huiyuan_zhifu.Item(2))
            myHs.Add("BONUS", huiyuan_zhifu.Item(3))
            myHs.Add("Redeemable_For_Cash", huiyuan_zhifu.Item(8))   '支付积分已经兑换掉的现金
            myHs.Add("Check_1", huiyuan_zhifu.Item(4))
            myHs.Add("Deposit", huiyuan_zhifu.Item(5))
            myHs.Add("Free_Single", huiyuan_zhifu.Item(6))
            myHs.Add("Other", huiyuan_zhifu.Item(7))
            myHs.Add("GET_BONUS", GET_BONUS1.Text)
            If OrderZhaoLing < 0 Then
                myHs.Add("Owe_Money", OrderZhaoLing)
            Else
                myHs.Add("Owe_Money", 0)
            End If


            If SHOPPING_GUIDE_ID1.Items.Count > 0 Then myHs.Add("SHOPPING_GUIDE_ID", SHOPPING_GUIDE_ID1.SelectedItem.tag("GUIDE_ID"))
            myHs.Add("COMMENT", COMMENT1.Text)
            myHs.Add("Change1", OrderZhaoLing)
            myHs.Add("TOTAL_COMMISSION", yingcang_total.Text)
            myHs.Add("Service_No", Service_No1.Text)
        End If
        '--------------------------------按次结算保存记录---------------------------------------
        If TabControl1.SelectedTab.Text = "按次结算" Then  '按次消费
            myHs.Add("KOUCHU_DEALTIME", KOUCHU_DEALTIME.Text)
            myHs.Add("GET_BONUS", GET_BONUS2.Text)
            If SHOPPING_GUIDE_ID2.Items.Count > 0 Then myHs.Add("SHOPPING_GUIDE_ID", SHOPPING_GUIDE_ID2.SelectedItem.tag("GUIDE_ID"))
            myHs.Add("COMMENT", COMMENT2.Text)
            myHs.Add("Service_No", Service_No2.Text)
            ' An empty item amount is saved as 0; otherwise Val parses its leading numeric part.
            If xiaoshuozong.Text.Trim <> "" Then
                myHs.Add("Item_Amount", Val(xiaoshuozong.Text.Trim))
            Else
                myHs.Add("Item_Amount", 0)
            End If
        End If


        ' The local insert happens before the branch key is added below, so only the MK.AddSQL
        ' copy carries Branch_Office1.
        myDB.Add(myHs)

        If Me.myMemberType = "跨店会员" Then
            myHs.Add("Branch_Office1", CurrMember.Item("Branch_Office"))
        End If
        ' Cross-store members pass their branch office to MK.AddSQL. All other members pass an
        ' empty branch.
        If Me.myMemberType = "跨店会员" Then '跨店会员
            MK.AddSQL("DEAL_HISTORY", myHs, CurrMember.Item("Branch_Office"))
        Else
            MK.AddSQL("DEAL_HISTORY", myHs, "")
        End If

    End Sub

#End Region

#Region "保存数据到Member"
    ''' <summary>
    ''' A negative BALANCE, BONUS or LEAVING_DEAL_TIMES leaves that column out of the update, while
    ''' Owe_Money is always written. The row is matched on CurrMember's MEMBER_ID.
    ''' </summary>
    Public Sub SaveTotal(ByVal BALANCE As Double, ByVal BONUS As Integer, ByVal LEAVING_DEAL_TIMES As Integer, ByVal OweMoney As Double)
        Dim myDB As CallaFen.CallaFen
        myDB = New CallaFen.CallaFen(MK.OleConn, "member")
        Dim myHs As Hashtable
        myHs = New Hashtable
        If BALANCE >= 0 Then myHs.Add("BALANCE", BALANCE)      '卡内余额
        If BONUS >= 0 Then myHs.Add("BONUS", BONUS)        '积分 
        If LEAVING_DEAL_TIMES >= 0 Then myHs.Add("LEAVING_DEAL_TIMES", LEAVING_DEAL_TIMES)  '剩余消费次数
        myHs.Add("Owe_Money", OweMoney) '总欠款
        ' Cross-store members are updated only through MK.UpdateSQL with their branch and True.
        ' Local members get a direct CallaFen update plus an MK.UpdateSQL call with an empty
        ' branch and False.
        If Me.myMemberType = "跨店会员" Then
            MK.UpdateSQL("member", myHs, "MEMBER_ID=" & CurrMember.Item("MEMBER_ID"), CurrMember.Item("Branch_Office"), True)
        Else
            myDB.Update(myHs, "MEMBER_ID=" & CurrMember.Item("MEMBER_ID"))
            MK.UpdateSQL("member", myHs, "MEMBER_ID=" & CurrMember.Item("MEMBER_ID"), "", False)
        End If
        myDB = Nothing
        myHs = Nothing
    End Sub
#End Region

End Class
