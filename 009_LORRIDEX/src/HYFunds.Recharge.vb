' Handles the recharge button for the selected member. It checks the entries, builds a
' confirmation text from the entry grids and total boxes, and on [是] runs a fixed sequence of save
' routines. It then optionally opens the cash drawer, prints, and sends a text message.
' DANXIANG_DEAL and TAOCAN_DEAL turn grid rows into narrow, receipt-style lines for that text. The
' shared field msmmsg takes the text before the confirmation question is added, so the message
' body leaves that question out.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.threading
Partial Public Class HYFunds
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Three checks end the handler before anything is saved: no member selected, every amount box
    ''' zero, or a cross-store member paying debt.
    ''' </summary>
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        If CurrMember Is Nothing Then
            MsgBox("  请选择会员！  ", MsgBoxStyle.Information, "会员充值")
            Exit Sub
        End If
        ' Each of these text boxes must hold numeric text; CDbl raises an exception on empty or
        ' non-numeric text.
        If CDbl(Me.SHISHOU_MONEY.Text) = 0 AndAlso CDbl(Me.Owe_Money.Text) = 0 AndAlso Me.qiankuan_1.Value = 0 AndAlso CDbl(Me.zengsongjinge.Text) = 0 AndAlso CDbl(Me.LEAVING_DEAL_TIMES.Text) = 0 AndAlso CDbl(Me.taocaancishu.Text) = 0 Then
            MsgBox("没有填写任何充值信息，请输入充值信息后，再点击[充值]按钮！", MsgBoxStyle.Information, "会员充值")
            Exit Sub
        End If
        If myMemberType = "跨店会员" And qiankuan_1.Value <> 0 Then
            MsgBox("对不起，跨店会员不能跨店支付欠款！", MsgBoxStyle.Information, "会员充值")
            Exit Sub
        End If
        Dim meg As String = ""

        meg &= "您的卡号:" & Me.CurrMember("MEMBER_NO") & "" & vbCrLf
        meg &= "您的姓名:" & Me.CurrMember("MEMBER_NAME") & "" & vbCrLf
        meg &= "您本次充值信息" & vbCrLf

        ' The detail header appears when any of five grids has rows, even if every count box below
        ' is zero.
        If Me.DataGridViewX4.Rows.Count > 0 Or Me.DataGridViewX2.Rows.Count > 0 Or Me.DataGridViewX3.Rows.Count > 0 Or Me.DataGridViewX5.Rows.Count > 0 Or Me.DataGridViewX6.Rows.Count > 0 Then
            meg &= "======存入消费次数明细=======" & vbCrLf
        End If
        ' The section header, column caption and rows are each gated on the same nonzero count, so
        ' the whole single-item block appears or disappears together.
        If CLng(Me.LEAVING_DEAL_TIMES.Text) <> 0 Then
            meg &= "[充单项部分]" & vbCrLf
        End If
        If CLng(Me.LEAVING_DEAL_TIMES.Text) <> 0 Then
            meg &= "名称     实收    欠款    次数" & vbCrLf
        End If
        If CLng(Me.LEAVING_DEAL_TIMES.Text) <> 0 Then
            meg &= DANXIANG_DEAL()
        End If
        If CLng(Me.taocaancishu.Text) <> 0 Then
            meg &= "[充套餐部分]" & vbCrLf
        End If
        If CLng(Me.taocaancishu.Text) <> 0 Then
            meg &= "名称    实收   充金额   次数" & vbCrLf
        End If
        If CLng(Me.taocaancishu.Text) <> 0 Then
            meg &= TAOCAN_DEAL()
        End If
        ' Package service items are listed whenever DataGridViewX3 has rows, independently of the
        ' package count box.
        If Me.DataGridViewX3.Rows.Count > 0 Then
            meg &= "套餐内服务项目--------------" & vbCrLf
        End If
        If Me.DataGridViewX3.Rows.Count > 0 Then
            meg &= TAOCANIEN_DEAL()
        End If
        If Me.DataGridViewX6.Rows.Count > 0 Then
            meg &= "[赠送套餐部分]" & vbCrLf
        End If
        If Me.DataGridViewX6.Rows.Count > 0 Then
            meg &= "名称      赠送金额     赠送次数" & vbCrLf
        End If
        If Me.DataGridViewX6.Rows.Count > 0 Then
            meg &= ZONGSONG_DEAL()
        End If
        If Me.DataGridViewX5.Rows.Count > 0 Then
            meg &= "赠送套餐内服务项目--------------" & vbCrLf
        End If
        If Me.DataGridViewX5.Rows.Count > 0 Then
            meg &= ZENGSONGLEN_DEAL()
        End If


        meg &= "实收合计金额：" & Me.SHISHOU_MONEY.Text & "元 " + vbCrLf
        ' CLng rounds to the nearest even integer on a .5 fraction, so "12.5" tests as 12 and
        ' "13.5" as 14.
        If CLng(Me.BALANCE.Text) <> 0 Then
            meg &= "充卡内现金：" & Me.BALANCE.Text & "元 " + vbCrLf
        End If
        ' A database null turns into an empty string through ToString, so this outer test skips
        ' members with no recorded debt.
        If CurrMember("Owe_Money").ToString <> "" Then
            If CurrMember("Owe_Money") <> 0 Or CurrMember("Owe_Money").ToString <> "" Then
                meg &= "欠款金额：" & CurrMember("Owe_Money") & "元" + vbCrLf
            End If
        End If
        If CLng(qiankuan_1.Value) <> 0 Then
            meg &= "支付欠款金额：" & qiankuan_1.Value & "元" & vbCrLf
        End If

        If CLng(Me.DEAL_TIMES_Money.Text) <> 0 Then
            meg &= "充单项金额：" & Me.DEAL_TIMES_Money.Text & "元 " + vbCrLf
        End If

        If CLng(Me.LEAVING_DEAL_TIMES.Text) <> 0 Then
            meg &= "充单项次数：" & Me.LEAVING_DEAL_TIMES.Text & "次 " + vbCrLf
        End If
        If CLng(Me.shishoutaocan.Text) <> 0 Then
            meg &= "充套餐实收金额：" & Me.shishoutaocan.Text & "元 " + vbCrLf
        End If

        If CLng(Me.taochanzong.Text) <> 0 Then
            meg &= "充套餐金额：" & Me.taochanzong.Text & "元 " + vbCrLf
        End If
        If CLng(Me.taocaancishu.Text) <> 0 Then
            meg &= "充套餐次数：" & Me.taocaancishu.Text & "次 " + vbCrLf
        End If
        If CLng(Me.Owe_Money.Text) <> 0 Then
            meg &= "充次数欠款总金额：" & Me.Owe_Money.Text & "元 " + vbCrLf
        End If

        If CLng(Me.zengsongjinge.Text) <> 0 Then
            meg &= "赠送金额：" & Me.zengsongjinge.Text & "元 " + vbCrLf
        End If

        If CLng(Me.BONUS_Money.Text) <> 0 Then
            meg &= "充积分金额：" & Me.BONUS_Money.Text & "元 " + vbCrLf
        End If
        If CLng(Me.BONUS.Text) <> 0 Then
            meg &= "充积分次数：" & Me.BONUS.Text & "次 " + vbCrLf
        End If
        If CurrMember("Owe_Money").ToString <> "" Then
            meg &= "原欠款金额：" & CurrMember("Owe_Money") & "元 " & vbCrLf
        End If
        ' Addition binds tighter than &, so each pair is summed before joining. A stored balance
        ' of 100 plus an entered 50 shows as 150.
        Dim balanceLine As String = vbCrLf & "卡内余额：" & "现金" & CurrMember("BALANCE") + CLng(Me.BALANCE.Text) & "次数：" & CurrMember("BONUS") + CLng(Me.BONUS.Text) & vbCrLf & "积分" & CurrMember("LEAVING_DEAL_TIMES") + CLng(Me.LEAVING_DEAL_TIMES.Text)
        ' Copied before the question is appended, so the text message reuses the summary without
        ' the prompt.
        msmmsg = meg
        meg &= "请确认以上充值信息，确定要充值请点[是]，放弃充值请点[否]" & vbCrLf
        Select Case MsgBox(meg, MsgBoxStyle.YesNo + MsgBoxStyle.Information, "会员充值")
            Case MsgBoxResult.Yes

                ' Saves run only after confirmation and in this order. The single-item rows save
                ' only when DataGridViewX4 has rows.
                SaveDeal()
                If Me.DataGridViewX4.Rows.Count > 0 Then
                    SaveLEAVINGDEAL()
                End If
                SaveTotal()


                ' Debt-payment records are written only when a payment amount was entered.
                If qiankuan_1.Value <> 0 Then
                    SaveTotalqiankuan()
                    qiankuan()
                End If


                ' Package detail saves are nested, so DataGridViewX3 rows are saved only when
                ' DataGridViewX2 also has rows. The gift grids X6 and X5 follow the same rule.
                If Me.DataGridViewX2.Rows.Count > 0 Then
                    SaveTAOCAN()
                    Me.SaveTAOCANcongzi()
                    If Me.DataGridViewX3.Rows.Count > 0 Then
                        SaveTAOCANmingxi()
                        Me.SaveTAODANMINXI()
                    End If
                End If
                If Me.DataGridViewX6.Rows.Count > 0 Then
                    Me.SaveZENGSONG()
                    Me.SaveZENGSONGcong()
                    If Me.DataGridViewX5.Rows.Count > 0 Then
                        SaveZENGSONGmingxi()
                        Me.SaveZENGSONGMING()
                    End If
                End If
                If Me.DataGridViewX1.Rows.Count > 0 Then
                    dvId()

                End If

                ' The drawer opens when the Openthebox setting is either Y or N; any other value,
                ' including empty, skips it.
                If (SysInfo("Openthebox") = "Y" Or SysInfo("Openthebox") = "N") And SysInfo("Openthebox").ToString <> "" Then

                    MK.OpenMoneyBox()

                End If
                ' A print failure is caught after all saves have run, so it shows a message but
                ' leaves the recharge recorded.
                If CheckPrint.Checked = True Then
                    Try
                        PrintDocument1.Print() '打印
                    Catch ex As Exception
                        MsgBox("  没有安装票据打印机！    ", MsgBoxStyle.Information, "会员充值")
                    End Try

                End If

                myform1.IntegerInput1.Value = 0
                MsgBox("会员[" & CurrMember("MEMBER_NAME") & "]充值成功！" + vbCrLf + "点击[确定]，可以继续给其他会员充值！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "会员充值")
                Consume_Search1.Rselect()
                '短信通知
                If MK.loadSysInfo()("IS_SEND_CHARGE_SMS") = "Y" Then
                    If CurrMember("MOBILE_NO").ToString <> "" And Len(CurrMember("MOBILE_NO").ToString) = 11 Then
                        ' The member name is placed before the summary and the configured
                        ' signature after it.
                        msmmsg = CurrMember("MEMBER_NAME").ToString & "：您好！" + msmmsg + MK.loadSysInfo()("SMS_SEND_NAME").ToString
                        ' Platform "1" or an empty setting sends on a new thread, so the form does
                        ' not wait. That path adds balanceLine; the "2" path sends msmmsg without
                        ' it.
                        If MK.loadSysInfo()("SMS_Platform").ToString = "1" Or MK.loadSysInfo()("SMS_Platform").ToString = "" Then
                            Dim uid As String = MK.loadSysInfo()("SMS_ACCOUT").ToString
                            Dim pid As String = MK.loadSysInfo()("SMS_PASSWORD").ToString
                            Dim Mobile_No As String = CurrMember("MOBILE_NO").ToString
                            Dim Content As String = msmmsg & balanceLine
                            Dim KIND As String = "充值提示短信"
                            Dim m As New LORRIDEX.Cmsm(uid, pid, Mobile_No, Content, KIND, Me.Tag("ADMIN_ID"))
                            Dim y As New System.Threading.Thread(AddressOf m.Send)
                            y.Start()
                        ElseIf MK.loadSysInfo()("SMS_Platform").ToString = "2" Then
                            '八悠短信平台
                            Dim Bayoumodel As New bayouduanxing
                            Bayoumodel.duanxinglr(CurrMember("MOBILE_NO").ToString, msmmsg, "充值提示短信", Me.Tag("ADMIN_ID"))
                            Bayoumodel.bayoudx(MK.loadSysInfo()("SMS_ACCOUT").ToString, MK.loadSysInfo()("SMS_PASSWORD").ToString, msmmsg, CurrMember("MOBILE_NO").ToString, "N")
                        End If
                    End If
                End If
        End Select
        ' This runs whether the user chose [是] or [否], leaving msmmsg as summary plus balance
        ' line.
        msmmsg &= balanceLine

    End Sub

    ''' <summary>
    ''' Each DataGridViewX4 row becomes lines under the caller's caption. Cells 4, 5 and 6 fill the
    ''' paid, owed and count columns; cell 3 is shown as a unit price.
    ''' </summary>
    Public Function DANXIANG_DEAL() As String
        Dim dv As DataGridViewRow
        Dim i As Integer = Me.DataGridViewX4.Rows.Count
        Dim lines As String = ""

        For Each dv In DataGridViewX4.Rows
            ' Three layouts are chosen by length. For example, name "AB", item "CDE" and price 10
            ' give lengths 2 + 3 + 11 = 16. That is over 15, so the second branch puts the name on
            ' its own line.
            If Len(dv.Cells(0).Value) + Len(dv.Cells(1).Value) + Len(dv.Cells(1).Value & "(单价：" & dv.Cells(3).Value & "元)") <= 15 Then
                lines &= dv.Cells(0).Value & "  " & dv.Cells(1).Value & "(单价：" & dv.Cells(3).Value & "元)" & vbCrLf & "  " & dv.Cells(4).Value & "元  " & dv.Cells(5).Value & "元  " & dv.Cells(6).Value & "次" & vbCrLf
            ElseIf Len(dv.Cells(1).Value & "(单价：" & dv.Cells(3).Value & "元)") <= 15 Then
                lines &= dv.Cells(0).Value & vbCrLf & dv.Cells(1).Value & "(单价：" & dv.Cells(3).Value & "元)" & vbCrLf & dv.Cells(4).Value & "元  " & dv.Cells(5).Value & "元  " & dv.Cells(6).Value & "次" & vbCrLf
            Else
                ' When item-plus-price exceeds 15 characters, Mid splits it into characters 1–15
                ' and the remainder. A 20-character text becomes 15 and 5.
                lines &= dv.Cells(0).Value & vbCrLf & Mid(dv.Cells(1).Value & "(单价：" & dv.Cells(3).Value & "元)", 1, 15) & vbCrLf & Mid(dv.Cells(1).Value & "(单价：" & dv.Cells(3).Value & "元)", 16, Len(dv.Cells(1).Value & "(单价：" & dv.Cells(3).Value & "元)") - 15) & vbCrLf & dv.Cells(4).Value & "元  " & dv.Cells(5).Value & "元  " & dv.Cells(6).Value & "次" & vbCrLf
            End If
        Next
        ' Assigning to the function name sets the return value; an empty grid returns an empty
        ' string.
        DANXIANG_DEAL = lines
    End Function
    ''' <summary>
    ''' Formats DataGridViewX2 rows. Cells 4, 2 and 5 fill the paid, amount and count columns; cells
    ''' 0 and 1 are joined without a separator when they fit on one line.
    ''' </summary>
    Public Function TAOCAN_DEAL() As String
        Dim di As DataGridViewRow
        Dim lines As String = ""
        Dim i As Integer = Me.DataGridViewX2.Rows.Count
        For Each di In Me.DataGridViewX2.Rows
            If Len(di.Cells(0).Value) + Len(di.Cells(1).Value) <= 15 Then
                lines &= di.Cells(0).Value & di.Cells(1).Value & vbCrLf & "     " & di.Cells(4).Value & "元  " & di.Cells(2).Value & "元  " & di.Cells(5).Value & "次" & vbCrLf
            ElseIf Len(di.Cells(1).Value.ToString) <= 15 Then
                lines &= di.Cells(0).Value & vbCrLf & di.Cells(1).Value & vbCrLf & "     " & di.Cells(4).Value & "元  " & di.Cells(2).Value & "元  " & di.Cells(5).Value & "次" & vbCrLf
            Else
                ' The package name over 15 characters is split the same way as the single-item
                ' text, at character 15.
                lines &= di.Cells(0).Value & vbCrLf & Mid(di.Cells(1).Value, 1, 15) & vbCrLf & Mid(di.Cells(1).Value, 16, Len(di.Cells(1).Value) - 15) & vbCrLf & "     " & di.Cells(4).Value & "元  " & di.Cells(2).Value & "元  " & di.Cells(5).Value & "次" & vbCrLf
            End If
        Next
        TAOCAN_DEAL = lines
    End Function

End Class
