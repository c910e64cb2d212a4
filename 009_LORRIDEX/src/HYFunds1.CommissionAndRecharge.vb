' Records a member recharge from this form and the staff commission earned on it: staff rows are
' collected in DataGridViewX1, a confirmation summary is built, and on confirmation the recharge
' and commission records are saved. Staff rows are added by ID through tianjia or by staff number
' through ButtonX16_Click. The button first runs chongfu, which reports a duplicate through the
' shared field yungongCF. Both paths fill the same seven columns, with column 6 holding GUIDE_ID.
' After the save routines, ButtonX4_Click calls dvId, which for each staff row calls
' yuangongticheng (helped by fenjieduan) to fill the shared fields zongjia, tichebilie and
' tichejine, writes one record, then zeroes them.
Partial Public Class HYFunds1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The grid row is added before the lookup result is checked, and the earlier row count
    ''' xuyaotiancha is used as the index of the added row; only the first matching record fills it.
    ''' </summary>
    Public Sub tianjia(ByVal ygID As Integer)
        Dim xuyaotiancha As Integer = DataGridViewX1.Rows.Count
        Dim dtx As New DataTable
        dtx = mytg.Find("", "GUIDE_ID=" & ygID, "")
        DataGridViewX1.Rows.Add()
        Dim drx As DataGridViewRow = DataGridViewX1.Rows(xuyaotiancha)
        If dtx.Rows.Count > 0 Then
            drx.Cells(0).Value = dtx.Rows(0).Item("GUIDE_NO").ToString
            drx.Cells(1).Value = dtx.Rows(0).Item("GUIDE_NAME").ToString
            drx.Cells(2).Value = dtx.Rows(0).Item("DUTIES_FIELD").ToString
            ' Commission_type codes: 0 shows Amount as a ratio, 1 shows Amount as a fixed sum, 2
            ' and 3 show descriptive text instead of a number, and any other value, including an
            ' empty one, falls to the last branch with 0.
            If dtx.Rows(0).Item("Commission_type").ToString = "0" Then
                drx.Cells(3).Value = "按比例"
                drx.Cells(4).Value = dtx.Rows(0).Item("Amount").ToString
            ElseIf dtx.Rows(0).Item("Commission_type").ToString = "1" Then
                drx.Cells(3).Value = "按金额"
                drx.Cells(4).Value = dtx.Rows(0).Item("Amount").ToString
            ElseIf dtx.Rows(0).Item("Commission_type").ToString = "2" Then
                drx.Cells(3).Value = "分阶段提成"
                drx.Cells(4).Value = "以收款金额为标准"
            ElseIf dtx.Rows(0).Item("Commission_type").ToString = "3" Then
                drx.Cells(3).Value = "固定提成+超出部分按阶段提成"
                ' For type 3 the Amount check only changes the text shown in column 4; the actual
                ' computation happens in yuangongticheng.
                If Not dtx.Rows(0).Item("Amount").ToString = "" Then
                    drx.Cells(4).Value = "以收款金额为标准"
                Else
                    drx.Cells(4).Value = "未设置提成标准"
                End If
            Else
                drx.Cells(3).Value = "未设置提成"
                drx.Cells(4).Value = 0
            End If
            ' Column 5 starts empty and is saved later as COMMENT; column 6 keeps GUIDE_ID, which
            ' dvId passes to yuangongticheng.
            drx.Cells(5).Value = ""
            drx.Cells(6).Value = dtx.Rows(0).Item("GUIDE_ID").ToString
        End If
    End Sub

    Private Sub ButtonX14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX14.Click
        ' Only the first selected row is removed, even when several rows are selected.
        If DataGridViewX1.SelectedRows.Count > 0 Then
            DataGridViewX1.Rows.Remove(Me.DataGridViewX1.SelectedRows(0))
        Else
            zhuangtailan.Text = "未选择提成员工，请选择后再重试！"
            zhuangtailan.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ButtonX16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX16.Click
        Dim xuyaotiancha As Integer = DataGridViewX1.Rows.Count
        Dim dtx As New DataTable
        ' Single quotes are doubled so the typed staff number stays inside the quoted filter
        ' literal, e.g. O'B becomes GUIDE_NO='O''B'.
        dtx = mytg.Find("", "GUIDE_NO='" & yuangong.Text.Trim.Replace("'", "''") & "'", "")
        If dtx.Rows.Count > 0 Then
            ' chongfu gives its answer through the field yungongCF rather than a return value, so
            ' it must run before yungongCF is read.
            chongfu(yuangong.Text.Trim)
            If yungongCF = False Then
                DataGridViewX1.Rows.Add()
                Dim drx As DataGridViewRow = DataGridViewX1.Rows(xuyaotiancha)
                drx.Cells(0).Value = dtx.Rows(0).Item("GUIDE_NO").ToString
                drx.Cells(1).Value = dtx.Rows(0).Item("GUIDE_NAME").ToString
                drx.Cells(2).Value = dtx.Rows(0).Item("DUTIES_FIELD").ToString
                If dtx.Rows(0).Item("Commission_type").ToString = "0" Then
                    drx.Cells(3).Value = "按比例"
                    drx.Cells(4).Value = dtx.Rows(0).Item("Amount").ToString
                ElseIf dtx.Rows(0).Item("Commission_type").ToString = "1" Then
                    drx.Cells(3).Value = "按金额"
                    drx.Cells(4).Value = dtx.Rows(0).Item("Amount").ToString
                ElseIf dtx.Rows(0).Item("Commission_type").ToString = "2" Then
                    drx.Cells(3).Value = "分阶段提成"
                    drx.Cells(4).Value = "以收款金额为标准"
                ElseIf dtx.Rows(0).Item("Commission_type").ToString = "3" Then
                    drx.Cells(3).Value = "固定提成+超出部分按阶段提成"
                    If Not dtx.Rows(0).Item("Amount").ToString = "" Then
                        drx.Cells(4).Value = "以收款金额为标准"
                    Else
                        drx.Cells(4).Value = "未设置提成标准"
                    End If
                Else
                    drx.Cells(3).Value = "未设置提成"
                    drx.Cells(4).Value = 0
                End If
                drx.Cells(5).Value = ""
                drx.Cells(6).Value = dtx.Rows(0).Item("GUIDE_ID").ToString
            Else
                zhuangtailan.Text = "员工已经存在，请重新选择！"
                zhuangtailan.ForeColor = Color.Red
            End If
        Else
            zhuangtailan.Text = "没有该员工信息，请重新输入！"
            zhuangtailan.ForeColor = Color.Red
            yuangong.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Resets yungongCF, then compares guideNo and its full-width form from StrConv against column
    ''' 0 of every row; any single match leaves the flag True, because nothing in the loop sets it
    ''' back to False.
    ''' </summary>
    Public Sub chongfu(ByVal guideNo As String)
        yungongCF = False
        If DataGridViewX1.Rows.Count > 0 Then
            For i As Integer = 0 To DataGridViewX1.Rows.Count - 1
                If guideNo = DataGridViewX1.Item(0, i).Value Or StrConv(guideNo, VbStrConv.Wide) = DataGridViewX1.Item(0, i).Value Then
                    yungongCF = True
                End If
            Next
        End If
    End Sub

    Private Sub yuangong_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles yuangong.KeyPress
        ' Pressing Enter in the staff-number box runs the same add path as ButtonX16.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            ButtonX16_Click(sender, New System.EventArgs())
        End If
    End Sub
    ''' <summary>
    ''' Writes one Deduct_a_percentage record per staff row through CallaFen; the hashtable keys are
    ''' the column names to store.
    ''' </summary>
    Public Sub dvId()
        Dim mydv As New CallaFen.CallaFen(CALNELIA.OleConn, "Deduct_a_percentage")
        For i As Integer = 0 To DataGridViewX1.Rows.Count - 1
            ' Column 6 holds GUIDE_ID, so this call fills zongjia, tichebilie and tichejine for
            ' this staff member before the record is built from them.
            yuangongticheng(DataGridViewX1.Item(6, i).Value)
            Dim uphash As New Hashtable
            '===持有者
            uphash.Add("Staff_ID", DataGridViewX1.Item(6, i).Value)
            '(项目开单流水号)
            uphash.Add("CHARGE_HISTORY_NO", FormNo)
            '(员工名称)
            uphash.Add("Staff_name", DataGridViewX1.Item(1, i).Value)
            '(员工编号)
            uphash.Add("GUIDE_NO", DataGridViewX1.Item(0, i).Value)
            '(提取日期) 
            uphash.Add("Staff_DATETIME", RegDate.ToString)
            '(输入金额
            uphash.Add("Input_Amount", zongjia)
            '(提成比列
            uphash.Add("Staff_Ratio", tichebilie)
            '(提成方式)
            uphash.Add("Way_Commission", DataGridViewX1.Item(3, i).Value)

            '(结算金额)
            uphash.Add("Staff_Settlement", tichejine)
            '(备注)
            uphash.Add("COMMENT", DataGridViewX1.Item(5, i).Value)
            '(操作员)
            uphash.Add("OPERATOR_ID", caozuoyuan1)
            ' One record is added per grid row, so N staff rows produce N commission records for
            ' the same CHARGE_HISTORY_NO.
            mydv.Add(uphash)
            uphash = Nothing
            ' yuangongticheng adds to zongjia instead of replacing it, so without these resets the
            ' next staff member's base would also include this one's.
            zongjia = 0
            tichebilie = 0
            tichejine = 0
        Next
        mydv = Nothing
    End Sub
    ''' <summary>
    ''' The base zongjia comes from the first row of the mycz settings: cash recharged when
    ''' Recharge_amount is Y, arrears from Owe_Money (setting 1) or qiankuanshe (setting 2), bonus
    ''' money when Points_commission is Y, and single-item plus package payments when
    ''' Project_commission is Y. Val turns non-numeric text into 0. Example: BALANCE 200 with
    ''' project amounts 100 and 50 gives zongjia 350.
    ''' </summary>
    Public Sub yuangongticheng(ByVal yuangongID As Integer)
        Dim czxsdt As DataTable = mycz.Find("", "", "")
        If czxsdt.Rows.Count > 0 Then
            If czxsdt.Rows(0).Item("Recharge_amount") = "Y" Then
                zongjia = zongjia + Val(BALANCE.Text.Trim)
            End If
            If czxsdt.Rows(0).Item("Arrears_to_select") = "1" Then
                zongjia = zongjia + Val(Owe_Money.Text.Trim)
            ElseIf czxsdt.Rows(0).Item("Arrears_to_select") = "2" Then
                zongjia = zongjia + qiankuanshe
            End If
            If czxsdt.Rows(0).Item("Points_commission") = "Y" Then
                zongjia = zongjia + BONUS_Money1.Value
            End If
            If czxsdt.Rows(0).Item("Project_commission") = "Y" Then
                zongjia = zongjia + Val(DEAL_TIMES_Money.Text.Trim) + Val(shishoutaocan.Text.Trim)
            End If
        End If
        ' Every commission record for this staff ID is processed in turn, so when there are
        ' several, the last one determines tichebilie and tichejine.
        Dim dtd As DataTable = mytgt.Find("", "GUIDE_ID=" & yuangongID, "")
        If dtd.Rows.Count > 0 Then
            For ii As Integer = 0 To dtd.Rows.Count - 1
                ' Type 0 treats Amount as a percentage of the base, e.g. Amount 5 and zongjia 350
                ' give 17.5; type 1 pays Amount itself regardless of the base.
                If dtd.Rows(ii).Item("Commission_type").ToString = "0" Then
                    tichebilie = dtd.Rows(ii).Item("Amount")
                    tichejine = zongjia * (tichebilie / 100)
                ElseIf dtd.Rows(ii).Item("Commission_type").ToString = "1" Then
                    tichebilie = dtd.Rows(ii).Item("Amount")
                    tichejine = tichebilie
                ElseIf dtd.Rows(ii).Item("Commission_type").ToString = "2" Then
                    ' Type 2 looks up one tier rate for the whole base and applies it to all of
                    ' it; if no tier matches, tichebilie keeps its previous value, which is 0
                    ' after dvId's reset.
                    fenjieduan(zongjia)
                    tichejine = (tichebilie / 100) * zongjia
                ElseIf dtd.Rows(ii).Item("Commission_type").ToString = "3" Then
                    ' Type 3 pays Amount percent on the part up to A_fixed_amount and the tier
                    ' rate on the excess. Example: fixed 1000, Amount 3, zongjia 1500 and a 5
                    ' percent tier for 500 give 30 + 25 = 55. With zongjia 800 the whole base is
                    ' paid at 3 percent, giving 24. If either field is empty, nothing is assigned.
                    If Not dtd.Rows(ii).Item("Amount").ToString = "" And Not dtd.Rows(ii).Item("A_fixed_amount").ToString = "" Then
                        If dtd.Rows(ii).Item("A_fixed_amount") < zongjia Then
                            fenjieduan(zongjia - dtd.Rows(ii).Item("A_fixed_amount"))
                            tichejine = dtd.Rows(ii).Item("A_fixed_amount") * (dtd.Rows(ii).Item("Amount") / 100) + (tichebilie / 100) * (zongjia - dtd.Rows(ii).Item("A_fixed_amount"))
                        Else
                            tichejine = zongjia * (dtd.Rows(ii).Item("Amount") / 100)
                        End If
                    End If
                Else
                    tichebilie = 0
                    tichejine = 0
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Scans every tier row and takes Commission_Percentage from each row where Starting_Vlue &lt;
    ''' guding &lt;= Maximum, so the lower bound is exclusive and a later matching row overrides an
    ''' earlier one. Example: with tiers 0–1000 at 3 and 1000–5000 at 5, 1000 gives 3 and 1000.01
    ''' gives 5.
    ''' </summary>
    Public Sub fenjieduan(ByVal guding As Double)
        Dim dangqian As New DataTable
        dangqian = mysc.Find("", "", "")
        If dangqian.Rows.Count > 0 Then
            For iii As Integer = 0 To dangqian.Rows.Count - 1
                If dangqian.Rows(iii).Item("Starting_Vlue") < guding And guding <= dangqian.Rows(iii).Item("Maximum") Then
                    tichebilie = dangqian.Rows(iii).Item("Commission_Percentage")
                End If
            Next
        End If
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        If CurrMember Is Nothing Then
            MsgBox("  请选择会员！  ", MsgBoxStyle.Information, "会员充值")
            Exit Sub
        End If
        ' These text boxes must hold numeric text, because CDbl here and CLng below raise an
        ' exception when the text cannot be converted.
        If CDbl(Me.SHISHOU_MONEY.Text) = 0 AndAlso CDbl(Me.Owe_Money.Text) = 0 AndAlso Me.qiankuan_1.Value = 0 AndAlso CDbl(Me.zengsongjinge.Text) = 0 AndAlso CDbl(Me.LEAVING_DEAL_TIMES.Text) = 0 AndAlso CDbl(Me.taocaancishu.Text) = 0 Then
            MsgBox("没有填写任何充值信息，请输入充值信息后，再点击[充值]按钮！", MsgBoxStyle.Information, "会员充值")
            Exit Sub
        End If
        ' A cross-store member cannot pay off arrears in this form.
        If myMemberType = "跨店会员" And qiankuan_1.Value <> 0 Then
            MsgBox("对不起，跨店会员不能跨店支付欠款！", MsgBoxStyle.Information, "会员充值")
            Exit Sub
        End If
        Dim meg As String = ""

        meg &= "您的卡号:" & Me.CurrMember("MEMBER_NO") & "" & vbCrLf
        meg &= "您的姓名:" & Me.CurrMember("MEMBER_NAME") & "" & vbCrLf
        meg &= "您本次充值信息" & vbCrLf

        ' The deposit-detail heading appears when any of the five item grids has rows, even if the
        ' sections below it stay empty.
        If Me.DataGridViewX4.Rows.Count > 0 Or Me.DataGridViewX2.Rows.Count > 0 Or Me.DataGridViewX3.Rows.Count > 0 Or Me.DataGridViewX5.Rows.Count > 0 Or Me.DataGridViewX6.Rows.Count > 0 Then
            meg &= "======存入消费次数明细=======" & vbCrLf
        End If
        ' CLng rounds before comparing, so a count such as 0.4 counts as zero and the single-item
        ' section is left out.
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
        If CLng(Me.BALANCE.Text) <> 0 Then
            meg &= "充卡内现金：" & Me.BALANCE.Text & "元 " + vbCrLf
        End If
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
        ' Because + binds tighter than &, each stored member value is summed with this recharge's
        ' entry before being joined, e.g. a stored BALANCE of 100 plus 50 entered shows 150.
        Dim balanceLine As String = vbCrLf & "卡内余额：" & "现金" & CurrMember("BALANCE") + CLng(Me.BALANCE.Text) & "次数：" & CurrMember("BONUS") + CLng(Me.BONUS.Text) & vbCrLf & "积分" & CurrMember("LEAVING_DEAL_TIMES") + CLng(Me.LEAVING_DEAL_TIMES.Text)
        ' The SMS text is captured before the confirmation prompt is appended, so the prompt line
        ' never reaches the member.
        msmmsg = meg
        meg &= "请确认以上充值信息，确定要充值请点[是]，放弃充值请点[否]" & vbCrLf
        Select Case MsgBox(meg, MsgBoxStyle.YesNo + MsgBoxStyle.Information, "会员充值")
            Case MsgBoxResult.Yes

                ' Save order: SaveDeal and SaveTotal always run; the single-item, arrears, package
                ' and gift saves run only when their grid or field has data, and detail saves run
                ' only inside their parent's condition. Commission comes last and reads the same
                ' text boxes.
                SaveDeal()
                If Me.DataGridViewX4.Rows.Count > 0 Then
                    SaveLEAVINGDEAL()
                End If
                SaveTotal()

                If qiankuan_1.Value <> 0 Then
                    SaveTotalqiankuan()
                    qiankuan()
                End If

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

                ' The cash drawer opens when Openthebox is Y or N; any other value, or an empty
                ' one, skips it.
                If (SysInfo("Openthebox") = "Y" Or SysInfo("Openthebox") = "N") And SysInfo("Openthebox").ToString <> "" Then

                    MK.OpenMoneyBox()

                End If
                If CheckPrint.Checked = True Then
                    ' Any exception from printing is reported with the same printer message, and
                    ' the recharge is not rolled back.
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
                        msmmsg = CurrMember("MEMBER_NAME").ToString & "：您好！" + msmmsg + MK.loadSysInfo()("SMS_SEND_NAME").ToString
                        ' Platform 1 or an empty setting sends through Cmsm on a new thread, so
                        ' the form does not wait for the send; only this route appends balanceLine
                        ' to the message.
                        If MK.loadSysInfo()("SMS_Platform").ToString = "1" Or MK.loadSysInfo()("SMS_Platform").ToString = "" Then
                            Dim uid As String = MK.loadSysInfo()("SMS_ACCOUT").ToString
                            Dim pid As String = MK.loadSysInfo()("SMS_PASSWORD").ToString
                            Dim Mobile_No As String = CurrMember("MOBILE_NO").ToString
                            Dim Content As String = msmmsg & balanceLine
                            Dim KIND As String = "充值提示短信"
                            Dim m As New LORRIDEX.Cmsm(uid, pid, Mobile_No, Content, KIND, caozuoyuan1)
                            Dim y As New System.Threading.Thread(AddressOf m.Send)
                            y.Start()
                        ElseIf MK.loadSysInfo()("SMS_Platform").ToString = "2" Then
                            '八悠短信平台
                            Dim Bayoumodel As New bayouduanxing
                            Bayoumodel.duanxinglr(CurrMember("MOBILE_NO").ToString, msmmsg, "充值提示短信", caozuoyuan1)
                            Bayoumodel.bayoudx(MK.loadSysInfo()("SMS_ACCOUT").ToString, MK.loadSysInfo()("SMS_PASSWORD").ToString, msmmsg, CurrMember("MOBILE_NO").ToString, "N")
                        End If
                    End If
                End If
        End Select
        ' This runs whichever button was pressed, leaving msmmsg as the summary plus the new
        ' balances.
        msmmsg &= balanceLine

    End Sub

    ''' <summary>
    ''' Wraps each DataGridViewX4 row for the summary at about 15 characters: the first test sums
    ''' column 0, column 1 and the label-with-price built from columns 1 and 3 (so column 1 is
    ''' counted twice). A shorter label goes next to column 0, a label of up to 15 characters gets
    ''' its own line, and a longer one is split. Example: a 20-character label gives 15 characters,
    ''' then 5. Columns 4, 5 and 6 follow as amount, amount and count.
    ''' </summary>
    Public Function DANXIANG_DEAL() As String
        Dim dv As DataGridViewRow
        Dim i As Integer = Me.DataGridViewX4.Rows.Count
        Dim lines As String = ""

        For Each dv In DataGridViewX4.Rows
            If Len(dv.Cells(0).Value) + Len(dv.Cells(1).Value) + Len(dv.Cells(1).Value & "(单价：" & dv.Cells(3).Value & "元)") <= 15 Then
                lines &= dv.Cells(0).Value & "  " & dv.Cells(1).Value & "(单价：" & dv.Cells(3).Value & "元)" & vbCrLf & "  " & dv.Cells(4).Value & "元  " & dv.Cells(5).Value & "元  " & dv.Cells(6).Value & "次" & vbCrLf
            ElseIf Len(dv.Cells(1).Value & "(单价：" & dv.Cells(3).Value & "元)") <= 15 Then
                lines &= dv.Cells(0).Value & vbCrLf & dv.Cells(1).Value & "(单价：" & dv.Cells(3).Value & "元)" & vbCrLf & dv.Cells(4).Value & "元  " & dv.Cells(5).Value & "元  " & dv.Cells(6).Value & "次" & vbCrLf
            Else
                lines &= dv.Cells(0).Value & vbCrLf & Mid(dv.Cells(1).Value & "(单价：" & dv.Cells(3).Value & "元)", 1, 15) & vbCrLf & Mid(dv.Cells(1).Value & "(单价：" & dv.Cells(3).Value & "元)", 16, Len(dv.Cells(1).Value & "(单价：" & dv.Cells(3).Value & "元)") - 15) & vbCrLf & dv.Cells(4).Value & "元  " & dv.Cells(5).Value & "元  " & dv.Cells(6).Value & "次" & vbCrLf
            End If
        Next
        DANXIANG_DEAL = lines
    End Function
    ''' <summary>
    ''' Same wrapping for DataGridViewX2 packages without a price suffix: column 1 joins column 0
    ''' when their combined length is at most 15, sits on its own line up to 15, and is split at
    ''' character 15 otherwise. Columns 4, 2 and 5 are then listed as paid amount, credited amount
    ''' and count.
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
                lines &= di.Cells(0).Value & vbCrLf & Mid(di.Cells(1).Value, 1, 15) & vbCrLf & Mid(di.Cells(1).Value, 16, Len(di.Cells(1).Value) - 15) & vbCrLf & "     " & di.Cells(4).Value & "元  " & di.Cells(2).Value & "元  " & di.Cells(5).Value & "次" & vbCrLf
            End If
        Next
        TAOCAN_DEAL = lines
    End Function
End Class
