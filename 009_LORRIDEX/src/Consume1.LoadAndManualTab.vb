' Runs the member-consumption form: the load handler opens the shared connection, reads the single
' system-settings row into SysInfo, fills the staff drop-downs, picks the payment tab, and sets
' which bonus, discount and grid fields are editable from SysInfo and the permission table sz.
' Choosing a member in the search control checks expiry and card state, loads the grade discount,
' clears inputs and keeps the member in CurrMember. XiaoFeiJs then derives the payable amount,
' card deduction, cash due, change and points from the receivable amount. It runs whenever the
' receivable changes, while cash edits refresh only the change. SysInfo must be loaded before any
' of this.
Imports CallaFen
''' <summary>
''' 会员消费
''' </summary>
''' <remarks></remarks>
Partial Class Consume1
    Inherits System.Windows.Forms.Form

    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE Or AW_BLEND)
        Me.UpdateStyles()

        ' The connection is opened only when Closed; any other state is left as it is.
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If

        ' SysInfo must be filled before the PAY_TYPE checks below and before XiaoFeiJs, which both
        ' read it.
        SysInfo = loadSysInfo()
        jieduanxuanxian()
        '绑定导购员下拉列表
        Load_Shopping_GUIDE(Me.SHOPPING_GUIDE_ID)
        Load_Shopping_GUIDE(Me.SHOPPING_GUIDE_ID1)
        Load_Shopping_GUIDE(Me.SHOPPING_GUIDE_ID2)
        '绑定洗车员
        Load_Shopping_GUIDE(Me.ComboBoxEx2)
        ' PAY_TYPE 1, 2 and 3 each pick a tab; any other value keeps the designer's default tab.
        If SysInfo.Item("PAY_TYPE") = 1 Then
            TabControl1.SelectedTab = TabItem1
        End If
        If SysInfo.Item("PAY_TYPE") = 2 Then
            TabControl1.SelectedTab = TabItem2
        End If
        If SysInfo.Item("PAY_TYPE") = 3 Then
            TabControl1.SelectedTab = TabItem3
        End If

        '折扣权限验证

        If SysInfo("CAN_MODIFI_BONUS").ToString = "Y" Then
            GET_BONUS.ReadOnly = False
            GET_BONUS1.ReadOnly = False
            TextBoxX3.ReadOnly = False
        Else
            GET_BONUS.ReadOnly = True
            GET_BONUS1.ReadOnly = True
            TextBoxX3.ReadOnly = True
        End If

        If SysInfo("CAN_MODIFI_DISCOUNT").ToString = "Y" Then '可以修改折扣
            ZheKou.ReadOnly = False
            ZheKou1.ReadOnly = False
            TextBoxX17.ReadOnly = False
        Else
            ZheKou.ReadOnly = True
            ZheKou1.ReadOnly = True
            TextBoxX17.ReadOnly = True
        End If

        ' The discount flag also governs the preferential-price fields, so one setting locks or
        ' unlocks both groups.
        If SysInfo("CAN_MODIFI_DISCOUNT").ToString = "Y" Then '可以修改优惠
            DEAR_PRICE.ReadOnly = False
            TextBoxX16.ReadOnly = False
        Else
            DEAR_PRICE.ReadOnly = True
            TextBoxX16.ReadOnly = True
        End If
        '权限的验证
        If sz.Rows.Count > 0 Then


            ' Only the first permission row is read; if sz is empty, the grid columns and
            ' ButtonX14 keep their designer state.
            If sz.Rows(0)("Service_employees").ToString = "Y" Then
                Me.DataGridViewX1.Columns(9).Visible = True
                Me.DataGridViewX1.Columns(10).Visible = True
                Me.ButtonX14.Enabled = False
            Else
                Me.DataGridViewX1.Columns(9).Visible = False
                Me.DataGridViewX1.Columns(10).Visible = False
                ' In this branch ButtonX14 is only ever enabled, never disabled, so without
                ' Service_commission it keeps its earlier state.
                If sz.Rows(0)("Service_commission").ToString = "Y" Then
                    Me.ButtonX14.Enabled = True
                End If

            End If

        End If
        If sz.Rows.Count > 0 Then


            ' Showing commission columns 7 and 8 narrows columns 1, 2 and 5 to make room; hiding
            ' them widens those columns again.
            If sz.Rows(0)("Multi_commission").ToString = "Y" Then
                Me.DataGridViewX2.Columns(7).Visible = True
                Me.DataGridViewX2.Columns(8).Visible = True
                Me.DataGridViewX2.Columns(1).Width = 100
                Me.DataGridViewX2.Columns(2).Width = 100
                Me.DataGridViewX2.Columns(5).Width = 52
            Else
                Me.DataGridViewX2.Columns(7).Visible = False
                Me.DataGridViewX2.Columns(8).Visible = False
                Me.DataGridViewX2.Columns(1).Width = 160
                Me.DataGridViewX2.Columns(2).Width = 160
                Me.DataGridViewX2.Columns(5).Width = 65

            End If

        End If
        '默认设置中的打印，限制设置不弹出
        Dim PrintDocument As New System.Drawing.Printing.PrinterSettings
        PrintDocument.Collate = True
        ' CShort raises an exception if PRINT_REPORT_NUM is not numeric or is outside the Short
        ' range.
        PrintDocument.Copies = CShort(SysInfo.Item("PRINT_REPORT_NUM"))
        Me.PrintDocument1.PrinterSettings = PrintDocument

    End Sub
#Region "操作员"
    Public Sub caozuoyuan(ByVal czy As String)
        caozuoyuan1 = czy
    End Sub
#End Region
    ''' <summary>
    ''' Takes the first row of the Sys_Info result; if the table has no rows, indexing Rows(0)
    ''' raises an exception.
    ''' </summary>
    Public Function loadSysInfo() As System.Data.DataRow
        Dim oMember As New CallaFen.CallaFen(MK.OleConn, "Sys_Info")
        Dim MemberInfo As System.Data.DataTable
        MemberInfo = oMember.Find("", "", "")
        loadSysInfo = MemberInfo.Rows(0)
        oMember = Nothing
        MemberInfo = Nothing
    End Function

    ''' <summary>
    ''' Returns a price multiplier, 1.0 when the grade is not found, so an unknown grade pays full
    ''' price; e.g. 0.8 turns 100 into 80 in XiaoFeiJs.
    ''' </summary>
    Public Function GetZekou(ByVal MEMBER_GRADE_ID As Integer) As Double
        GetZekou = 1.0#
        Dim oMemberGrade As New CallaFen.CallaFen(MK.OleConn, "MEMBER_GRADE")
        Dim MemberGradeInfo As New System.Data.DataTable
        MemberGradeInfo = oMemberGrade.Find("", "MEMBER_GRADE_ID=" & MEMBER_GRADE_ID, "")
        If MemberGradeInfo.Rows.Count > 0 Then
            GetZekou = MemberGradeInfo.Rows(0).Item("DISCOUNT_PERCENT")
        End If
        oMemberGrade = Nothing
        MemberGradeInfo = Nothing
    End Function
#Region "会员选择后触发"
    Private Sub Consume_Search1_SelectMember(ByVal Member As System.Data.DataRow, ByVal MemberType As String, ByVal ChargeCount As System.Collections.Hashtable) Handles Consume_Search1.SelectMember
        CurrMember = Member
        ' CurrMember is set before these checks, so a rejected card still stays the current
        ' member; only ButtonX2 is disabled for it.
        If CDate(CurrMember("VALIDITY_DATE")) > Now Then
            If CurrMember("MEMBER_STATE") = "Y" Then
                Me.Consume_MemberInfo1.LoadMemberInfo(Member, ChargeCount)
                Me.Label6.Text = "提示：持卡会员每消费" & SysInfo.Item("BONUS_RATIO") & "元，获得1个积分。"
                Me.ZheKou.Text = GetZekou(Member("MEMBER_GRADE_ID"))
                ' Zeroing the receivable raises YINGSHOU_MONEY_ValueChanged when the value
                ' differs, recalculating with the newly loaded discount.
                Me.YINGSHOU_MONEY.Value() = 0

                Me.ButtonX2.Enabled = True
                Me.ButtonX24.Enabled = True
                Me.COMMENT.Text = ""
                Me.ConsumePWD.Text = ""
                Me.Service_No.Text = ""

                Me.MEMBER_NAME1.Text = ""
                Me.MEMBER_NO1.Text = ""
                Me.MEMBER_ID2.Text = ""
                '在这里清空
                Call kaiqi()
                Call delClear()
                Call xuanzong()
                ' ButtonX27 is only enabled here, never disabled, when Multi_commission is not Y.
                If sz.Rows(0)("Multi_commission") = "Y" Then
                    Me.ButtonX27.Enabled = True
                End If
                Me.huiyuanka.Checked = True

                If CurrMember("Referral_Member_ID").ToString = "" Then
                Else
                    Call zhuanjieshaoxianshi()
                End If


            Else
                MsgBox("    会员[" & CurrMember("Member_NO") & "]已挂失，不能使用！   ", MsgBoxStyle.Information, "会员消费")

                Me.ButtonX2.Enabled = False
            End If
        Else
            MsgBox("    会员[" & CurrMember("Member_NO") & "]已过有效期，不能使用！   ", MsgBoxStyle.Information, "会员消费")

            Me.ButtonX2.Enabled = False
        End If


        ' The title colour and the stored type and charge counts are set even when the card was
        ' rejected above.
        If MemberType = "本店会员" Then
            Me.Consume_MemberInfo1.MemberInfoTile.ForeColor = Color.Green
        Else
            Me.Consume_MemberInfo1.MemberInfoTile.ForeColor = Color.Red
        End If
        Me.Consume_MemberInfo1.MemberInfoTile.Text = "会员基本信息[" & MemberType & "]"
        myMemberType = MemberType
        myChargeCount = ChargeCount
    End Sub
#End Region
    ''' <summary>
    ''' Example: receivable 100, discount 0.8, card ticked, balance 50 and no other tender gives
    ''' payable 80, saving 20, card deduction 50 and cash 30; setting the cash then raises
    ''' SHISHOU_CASH_ValueChanged, which brings the change to 0.
    ''' </summary>
    Public Sub XiaoFeiJs()
        ''显示应收积分
        Dim STR As String = ""
        If CurrMember Is Nothing Then
            Exit Sub
        End If

        ' A blank or non-numeric discount is reset to 1, meaning no discount.
        If Not IsNumeric(Me.ZheKou.Text.Trim) Then Me.ZheKou.Text = 1

        Me.SHISHOU_MONEY.Text = Math.Round(Me.YINGSHOU_MONEY.Value * Me.ZheKou.Text, 2)
        Me.YOUHUI_MONEY.Text = Math.Round(Me.YINGSHOU_MONEY.Value - Me.SHISHOU_MONEY.Text, 2)
        If Me.huiyuanka.Checked = True Then
            ' The card deduction is capped at the balance, so the card never pays more than it
            ' holds.
            If CurrMember.Item("BALANCE") - Me.SHISHOU_MONEY.Text >= 0 Then
                Me.KOUCHU_CARD_BALANCE.Text = Me.SHISHOU_MONEY.Text
            Else
                Me.KOUCHU_CARD_BALANCE.Text = CurrMember.Item("BALANCE")
            End If
        Else
            Me.KOUCHU_CARD_BALANCE.Text = 0
        End If
        ' STR sums every tender except cash, so that cash can be derived as whatever amount is
        ' still owed.
        STR = Me.KOUCHU_CARD_BALANCE.Text + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(Me.zhifu_jine.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput1.Value + Me.DoubleInput11.Value + Me.DoubleInput12.Value

        ' The change here uses the cash value from before the update below; the cash handler
        ' recomputes it once the new cash is set.
        Me.ZhaoLing.Text = Math.Round(Me.KOUCHU_CARD_BALANCE.Text + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(Me.zhifu_jine.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput1.Value + Me.DoubleInput11.Value + Me.DoubleInput12.Value - Me.SHISHOU_MONEY.Text, 2)
        If STR <> 0 Then
            ' When the other tenders cover the payable amount or more, the cash is set to 0 rather
            ' than a negative value.
            If CDbl(STR) < CDbl(Me.SHISHOU_MONEY.Text) Then
                Me.SHISHOU_CASH.Value = Math.Round(Me.SHISHOU_MONEY.Text - STR, 2)

            Else
                Me.SHISHOU_CASH.Value = 0
            End If
        Else
            Me.SHISHOU_CASH.Value = (Me.SHISHOU_MONEY.Text) - Me.KOUCHU_CARD_BALANCE.Text
        End If
        ' An empty or zero ratio gives 0 points and avoids dividing by zero; CInt rounds half to
        ' even, so 85 at ratio 10 gives 8 points.
        If SysInfo.Item("BONUS_RATIO").ToString <> "" AndAlso SysInfo.Item("BONUS_RATIO") <> 0 Then
            Me.GET_BONUS.Text = CInt(Me.SHISHOU_MONEY.Text / SysInfo.Item("BONUS_RATIO"))
        Else
            Me.GET_BONUS.Text = 0
        End If
    End Sub
#Region "应收金额变化后触发"
    Private Sub YINGSHOU_MONEY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YINGSHOU_MONEY.ValueChanged
        ' Any exception in this chain is reported as an amount over the limit, and the receivable
        ' is reset to 0, which raises this handler again.
        Try
            Call delClear()
            Call kaiqi()
            Call xuanzong()
            Call XiaoFeiJs()
            Call zhifufangshi()
        Catch ex As Exception
            MsgBox("    对不起，您输入的金额超出限制，请重新输入！   ", MsgBoxStyle.Information, "输入错误")
            YINGSHOU_MONEY.Value = 0
        End Try

    End Sub
#End Region

    Private Sub SHISHOU_CASH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SHISHOU_CASH.ValueChanged

        ' Only the change is recomputed here; editing the cash leaves the card deduction and
        ' points unchanged.
        Me.ZhaoLing.Text = Math.Round(Me.KOUCHU_CARD_BALANCE.Text + Me.SHISHOU_CASH.Value + Me.DoubleInput2.Value + Me.DoubleInput3.Value + Val(Me.zhifu_jine.Text.Trim) + Me.DoubleInput4.Value + Me.DoubleInput1.Value + Me.DoubleInput11.Value + Me.DoubleInput12.Value - Me.SHISHOU_MONEY.Text, 2)


    End Sub
End Class
