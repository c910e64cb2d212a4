Imports CallaFen.CallaFen
Imports System.Management
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar.Controls
Partial Public Class Consume
    Inherits System.Windows.Forms.UserControl

    Public Function GetZekou(ByVal MEMBER_GRADE_ID As Integer) As Double
        Dim dbMemberGrade As New CallaFen.CallaFen(MK.OleConn, "MEMBER_GRADE")
        Dim tbMemberGrade As New DataTable
        tbMemberGrade = dbMemberGrade.Find("", "MEMBER_GRADE_ID=" & MEMBER_GRADE_ID, "")
        GetZekou = 1
        If tbMemberGrade.Rows.Count > 0 Then
            GetZekou = tbMemberGrade.Rows(0).Item("DISCOUNT_PERCENT")
        End If
        dbMemberGrade = Nothing
        tbMemberGrade = Nothing
    End Function

    Private Sub Consume_Search1_SelectMember(ByVal Member As System.Data.DataRow, ByVal MemberType As String, ByVal ChargeCount As System.Collections.Hashtable) Handles Consume_Search1.SelectMember
        '根据会员号返回相关会员信息
        CurrMember = Member
        If CurrMember.Item("VALIDITY_DATE") > Now() Then
            If CurrMember.Item("MEMBER_STATE") = "Y" Then   '添加挂失会员功能
                Consume_MemberInfo1.LoadMemberInfo(Member, ChargeCount)
                Label6.Text = "提示：持卡会员每消费" & SysInfo.Item("BONUS_RATIO") & "元，获得1个积分。"
                ZheKou.Text = GetZekou(Member.Item("MEMBER_GRADE_ID"))
                YINGSHOU_MONEY.Value = 0
                Me.ButtonX2.Enabled = True
                Me.ButtonX24.Enabled = True
                COMMENT.Text = ""
                ConsumePWD.Text = ""
                Service_No.Text = ""
                Me.MEMBER_NAME1.Text = ""
                Me.MEMBER_NO1.Text = ""
                Me.MEMBER_ID2.Text = ""
                '新加内容
                kaiqi()                     '根据添加会员生效币种
                delClear()                  '删除累计添加金额为0的币种
                xuanzong()                  '绑定币种
                If sz.Rows(0).Item("Multi_commission") = "Y" Then
                    Me.ButtonX27.Enabled = True
                End If
                Me.huiyuanka.Checked = True
                If CurrMember("Referral_Member_ID").ToString <> "" Then
                    zhuanjieshaoxianshi() '显示转介绍会员姓名用的sub
                End If
            Else
                MsgBox("    会员[" & CurrMember.Item("Member_NO") & "]已挂失，不能使用！   ", MsgBoxStyle.Information, "会员消费")
                Me.ButtonX2.Enabled = False
            End If

        Else
            MsgBox("    会员[" & CurrMember.Item("Member_NO") & "]已过有效期，不能使用！   ", MsgBoxStyle.Information, "会员消费")
            Me.ButtonX2.Enabled = False
        End If
        If MemberType = "本店会员" Then
            Consume_MemberInfo1.MemberInfoTile.ForeColor = Color.Green
        Else
            Consume_MemberInfo1.MemberInfoTile.ForeColor = Color.Red
        End If
        Consume_MemberInfo1.MemberInfoTile.Text = "会员基本信息[" & MemberType & "]"
        myMemberType = MemberType
        myChargeCount = ChargeCount

    End Sub

    Public Sub XiaoFeiJs()
        Dim zhaolingTmp As String = ""
        If CurrMember Is Nothing Then
            Exit Sub
        End If

        If Not (IsNumeric(ZheKou.Text.Trim)) Then
            ZheKou.Text = 1
        End If

        '2009-03-26  修改 增加 round(,2)方法
        SHISHOU_MONEY.Text = Math.Round(YINGSHOU_MONEY.Value * ZheKou.Text, 2)
        YOUHUI_MONEY.Text = Math.Round(YINGSHOU_MONEY.Value - SHISHOU_MONEY.Text, 2)
        If huiyuanka.Checked = True Then
            If CurrMember.Item("BALANCE") - SHISHOU_MONEY.Text >= 0 Then
                KOUCHU_CARD_BALANCE.Text = SHISHOU_MONEY.Text
            Else
                KOUCHU_CARD_BALANCE.Text = CurrMember.Item("BALANCE")
            End If
        Else
            KOUCHU_CARD_BALANCE.Text = 0
        End If
        '新添2010-05-11 

        zhaolingTmp = KOUCHU_CARD_BALANCE.Text + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value


        '原来代码 2010-05-11 添加代码
        ZhaoLing.Text = Math.Round(KOUCHU_CARD_BALANCE.Text + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - SHISHOU_MONEY.Text, 2)
        If zhaolingTmp <> 0 Then
            If CDbl(zhaolingTmp) < CDbl(SHISHOU_MONEY.Text) Then
                SHISHOU_CASH.Value = Math.Round(SHISHOU_MONEY.Text - zhaolingTmp, 2)
            Else : SHISHOU_CASH.Value = 0
            End If
        Else
            SHISHOU_CASH.Value = SHISHOU_MONEY.Text - KOUCHU_CARD_BALANCE.Text
        End If
        '添加以上代码2010-05-11

        If SysInfo.Item("BONUS_RATIO").ToString <> "" AndAlso SysInfo.Item("BONUS_RATIO") <> 0 Then
            '2009-03-26 修改  取整（）方法
            GET_BONUS.Text = CInt(SHISHOU_MONEY.Text / SysInfo.Item("BONUS_RATIO"))
        Else
            GET_BONUS.Text = 0
        End If
    End Sub


    Private Sub YINGSHOU_MONEY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YINGSHOU_MONEY.ValueChanged
        Try
            delClear() '删除累计添加金额为0的币种（累计添加金额即"MemberInfo1.DoubleInput12"）
            kaiqi()  '根据添加会员生效币种
            xuanzong() '绑定币种
            XiaoFeiJs()
            zhifufangshi()
        Catch ex As Exception
            MsgBox("    对不起，您输入的金额超出限制，请重新输入！   ", MsgBoxStyle.Information, "输入错误")
            YINGSHOU_MONEY.Value = 0
        End Try

    End Sub

    Private Sub SHISHOU_CASH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SHISHOU_CASH.ValueChanged
        '显示找零,添加现金支付，积分兑换现金到找零中
        '2009-04-15 修改
        ZhaoLing.Text = Math.Round(KOUCHU_CARD_BALANCE.Text + SHISHOU_CASH.Value + DoubleInput2.Value + DoubleInput3.Value + Val(zhifu_jine.Text.Trim) + DoubleInput4.Value + DoubleInput1.Value + DoubleInput11.Value + DoubleInput12.Value - SHISHOU_MONEY.Text, 2)

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        '进行消费记录
        If CurrMember("MEMBER_PASSWORD") <> ConsumePWD.Text Then
            MsgBox("    密码错误，请重新输入！   ", MsgBoxStyle.Information, "会员消费")
            Exit Sub
        End If
        If SHISHOU_CASH.Value > 0 And huiyuanka.Checked = True Then
            MsgBox("   卡内金额不足！   ", MsgBoxStyle.Information, "会员消费")
        End If
        If MK.OleConn.State = ConnectionState.Closed Then MK.OleConn.Open()
        SysInfo = loadSysInfo()
        If CDbl(ZhaoLing.Text) < 0 Then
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
        Dim msg As String = ""
        Dim you_money As String = "" '优惠金额
        msg = msg & "服务单号：" & Service_No.Text & vbCrLf
        msg = msg & "消费信息：" & vbCrLf
        msg = msg & "应收金额：" & SHISHOU_MONEY.Text & "元" & vbCrLf
        msg = msg & "扣除卡内金额：" & Me.KOUCHU_CARD_BALANCE.Text & " 元" & vbCrLf
        If DoubleInput2.Value > 0 Then
            msg = msg & "代金券：" & DoubleInput2.Value & "元  " & vbCrLf
        End If
        If DoubleInput3.Value > 0 Then
            msg = msg & "银行卡：" & DoubleInput3.Value & "元  " & vbCrLf
        End If
        If DoubleInput5.Value > 0 Then
            msg = msg & "支付积分：" & DoubleInput5.Value & "分  " & vbCrLf
        End If
        If Val(zhifu_jine.Text.Trim) > 0 Then
            msg = msg & "积分兑换现金：" & zhifu_jine.Text.Trim & "元  " & vbCrLf
        End If
        If DoubleInput4.Value > 0 Then
            msg = msg & "支票支付：" & DoubleInput4.Value & "元  " & vbCrLf
        End If
        If DoubleInput1.Value > 0 Then
            msg = msg & "订金支付：" & DoubleInput1.Value & "元  " & vbCrLf
        End If

        If DoubleInput11.Value > 0 Then
            msg = msg & "免单：" & DoubleInput11.Value & "元  " & vbCrLf
        End If

        '添加其他支出输出显示功能

        If DoubleInput12.Value > 0 Then
            msg = msg & "其它支付：" & DoubleInput12.Value & "元  " & vbCrLf
        End If

        '----------------------------------------------------

        msg = msg & "实收现金：" & SHISHOU_CASH.Value & "元" & vbCrLf
        msg = msg & "找零：" & ZhaoLing.Text & "元" & vbCrLf '(实收金额(现金)-应收金额)

        If Val(ZhaoLing.Text) < 0 Then
            msg = msg & "欠款：" & Math.Abs(Val(ZhaoLing.Text)) & "元" & vbCrLf

        Else
            msg = msg & "欠款：0 元" & vbCrLf
        End If
        msg = msg & "卡内余额：" & Math.Round(CurrMember("BALANCE") - KOUCHU_CARD_BALANCE.Text, 2) & "元" & vbCrLf
        you_money = msg
        msg = msg & "请确认以上消费信息，确定要支付清点[是]，放弃支付请点[否]" & vbCrLf

        If MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Information, "会员消费") = MsgBoxResult.Yes Then


            If CDbl(ZhaoLing.Text) < 0 Then
                If CurrMember("Owe_Money").ToString <> "" Then
                    '2009.3.30加,修改消费目录和会员表
                    SaveTotal(CurrMember.Item("BALANCE") - KOUCHU_CARD_BALANCE.Text, CurrMember.Item("BONUS") + GET_BONUS.Text - DoubleInput5.Value, 0, CurrMember.Item("Owe_Money") + Math.Abs(Val(ZhaoLing.Text.Trim)))
                Else
                    '2009.3.30加,修改消费目录和会员表
                    SaveTotal(CurrMember.Item("BALANCE") - KOUCHU_CARD_BALANCE.Text, CurrMember.Item("BONUS") + GET_BONUS.Text - DoubleInput5.Value, 0, Math.Abs(Val(ZhaoLing.Text.Trim)))
                End If
            Else
                If CurrMember("Owe_Money").ToString <> "" Then
                    SaveTotal(CurrMember.Item("BALANCE") - KOUCHU_CARD_BALANCE.Text, CurrMember.Item("BONUS") + GET_BONUS.Text - DoubleInput5.Value, 0, CurrMember("Owe_Money"))
                Else
                    SaveTotal(CurrMember.Item("BALANCE") - KOUCHU_CARD_BALANCE.Text, CurrMember.Item("BONUS") + GET_BONUS.Text - DoubleInput5.Value, 0, 0)
                End If
            End If

            SaveDeal()
            If SysInfo("Redeem_open").ToString = "Y" And MEMBER_ID2.Text.Trim <> "" Then
                PointsReferralshougong()            '添加转介绍积分奖励，手工，2009-04-26
            End If
            '---------------------------添加支付提成
            If sz.Rows(0).Item("Multi_commission") = "Y" Then
                YGSGTC()                             '添加支付提成，2009-07-02
            End If
            '--------------------------增加打开钱箱功能begin---------------------------------------
            If (SysInfo("Openthebox") = "Y" Or SysInfo("Openthebox") = "N") And SysInfo("Openthebox").ToString <> "" Then
                MK.OpenMoneyBox()   '打开钱箱
            End If
            '--------------------------增加打开钱箱功能end---------------------------------------

            If CheckPrint.Checked Then
                Try
                    PrintDocument1.Print()
                Catch ex As Exception
                    MsgBox("  没有安装票据打印机！    ", MsgBoxStyle.Information, "打印错误")
                End Try
            End If
            Dim errnotip As Boolean = False
            '-------------会员消费 发送短信 begin
            If loadSysInfo.Item("IS_SEND_DEAL_SMS") = "Y" Then
                errnotip = False
                '判断手机号码是否为11位
                If CurrMember.Item("MOBILE_NO").ToString <> "" And Len(CurrMember.Item("MOBILE_NO").ToString) = 11 Then
                    you_money = CurrMember.Item("MEMBER_NAME").ToString & "：您好！您的" & you_money & loadSysInfo.Item("SMS_SEND_NAME").ToString '消费短信内容
                    If loadSysInfo.Item("SMS_Platform").ToString = "1" Or loadSysInfo.Item("SMS_Platform").ToString = "" Then

                        Dim msm As New Cmsm(loadSysInfo.Item("SMS_ACCOUT").ToString, loadSysInfo.Item("SMS_PASSWORD").ToString, CurrMember.Item("MOBILE_NO").ToString, you_money, "消费提示短信", Tag("ADMIN_ID"))
                        Dim t_msm As New System.Threading.Thread(AddressOf msm.Send)
                        t_msm.Start()
                    ElseIf loadSysInfo.Item("SMS_Platform").ToString = "2" Then '2012-04-05
                        Dim bayou As New bayouduanxing
                        '入队列
                        bayou.duanxinglr(CurrMember.Item("MOBILE_NO").ToString, you_money, "消费提示短信", Tag("ADMIN_ID"))
                        '发短信
                        bayou.bayoudx(loadSysInfo.Item("SMS_ACCOUT").ToString, loadSysInfo.Item("SMS_PASSWORD").ToString, you_money, CurrMember.Item("MOBILE_NO").ToString, "N")
                    End If
                Else
                    errnotip = True
                End If
            End If
            If Not errnotip Then
                MsgBox("会员[" & CurrMember.Item("MEMBER_NO") & "]支付成功！" & vbCrLf & "点击[确定],操作下一位会员！", MsgBoxStyle.Information, "会员消费")
            Else
                MsgBox("会员[" & CurrMember.Item("MEMBER_NO") & "]支付成功；手机号码错误，将不会发送消费短信到顾客手机上！" & vbCrLf & "点击[确定],操作下一位会员！", MsgBoxStyle.Information, "会员消费")
            End If
            '---------------------------------------------------------
            '-------------会员消费 发送短信 end
            Consume_Search1.Rselect()
        End If
    End Sub

End Class
