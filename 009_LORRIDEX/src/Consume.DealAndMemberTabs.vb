' Records settlements and handles member selection and product lookup for the consume control's
' tabs. SaveDeal builds a DEAL_HISTORY row from whichever tab is selected, chosen by its caption
' text. SaveTotal writes the member's balance, bonus, remaining times and owed money. Both write
' through CallaFen and also call MK.AddSQL or MK.UpdateSQL, passing the member's Branch_Office
' when myMemberType is "跨店会员". Three SelectMember handlers fill CurrMember, myMemberType and
' myChargeCount, which SaveDeal, SaveTotal and GetServer later read, so a member must be selected
' first. Product entry flows saoma1 → GetProduct → LoadProductInfo, which prices an item with the
' discount held in ZheKou1.
Imports CallaFen.CallaFen
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports System.Management
Imports MySql.Data.MySqlClient
Partial Public Class Consume
    Inherits System.Windows.Forms.UserControl

#Region "添加交易记录信息函数"
    ''' <summary>
    ''' Which columns are written depends only on the selected tab's caption. The three If blocks
    ''' are independent, so a caption matching none of them stores just the common fields, and
    ''' renaming a tab changes what gets saved.
    ''' </summary>
    Sub SaveDeal()
        Dim myDb As New CallaFen.CallaFen(MK.OleConn, "DEAL_HISTORY")
        Dim insValue As New Hashtable
        ' CurrFormNo is overwritten on each call, so after SaveDeal it holds the id of the deal
        ' just recorded.
        CurrFormNo = MK.CreateFormNo
        insValue.Add("DEAL_HISTORY_ID", CurrFormNo)
        insValue.Add("MEMBER_NO", CurrMember("MEMBER_ID"))
        insValue.Add("OPERATOR_ID", Me.Tag("ADMIN_ID"))
        ' Both dates are stored as strings formatted by the current culture.
        insValue.Add("DEAL_DATETIME", Now.ToString)
        insValue.Add("DEAL_DATE", Now.ToShortDateString)
        insValue.Add("PAY_TYPE", Me.TabControl1.SelectedTab.Text)
        If TabControl1.SelectedTab.Text = "手工结算" Then
            ' Manual settlement takes every amount straight from the on-screen controls, mostly as
            ' their text.
            insValue.Add("YINGSHOU_MONEY", YINGSHOU_MONEY.Value)
            insValue.Add("SHISHOU_MONEY", SHISHOU_MONEY.Text)
            insValue.Add("YOUHUI_MONEY", YOUHUI_MONEY.Text)
            insValue.Add("SHISHOU_CASH", SHISHOU_CASH.Text)
            insValue.Add("KOUCHU_CARD_BALANCE", KOUCHU_CARD_BALANCE.Text)
            insValue.Add("Payment", Me.Label81.Text)
            insValue.Add("Vouchers", Me.DoubleInput2.Value)
            insValue.Add("Bank_Card", Me.DoubleInput3.Value)
            insValue.Add("BONUS", Me.DoubleInput5.Value)
            insValue.Add("Redeemable_For_Cash", zhifu_jine.Text.Trim)
            insValue.Add("Check_1", Me.DoubleInput4.Value)
            insValue.Add("Deposit", Me.DoubleInput1.Value)
            insValue.Add("Free_Single", Me.DoubleInput11.Value)
            insValue.Add("Other", Me.DoubleInput12.Value)
            insValue.Add("GET_BONUS", GET_BONUS.Text)
            ' A negative change means the member paid less than was due, and the shortfall is kept
            ' as Owe_Money. For example, ZhaoLing "-20" stores Owe_Money -20 and Change1 -20,
            ' while "15" stores Owe_Money 0 and Change1 15. The text is converted to a number
            ' implicitly for the comparison.
            If ZhaoLing.Text < 0 Then
                insValue.Add("Owe_Money", ZhaoLing.Text)
            Else
                insValue.Add("Owe_Money", 0)
            End If

            ' The guide is only recorded when the combo has items; in that case SelectedItem must
            ' be set and its Tag must be indexable by "GUIDE_ID".
            If SHOPPING_GUIDE_ID.Items.Count > 0 Then insValue.Add("SHOPPING_GUIDE_ID", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_ID"))
            insValue.Add("COMMENT", COMMENT.Text)
            insValue.Add("Change1", ZhaoLing.Text)
            insValue.Add("Service_No", Service_No.Text)
        End If
        If TabControl1.SelectedTab.Text = "订单结算" Then
            ' Order settlement reads the payment breakdown from huiyuan_zhifu by position. Index 8
            ' feeds Redeemable_For_Cash and 4–7 feed the later columns, so any change to that
            ' array's layout must be mirrored here.
            insValue.Add("YINGSHOU_MONEY", YINGSHOU_MONEY1.Text)
            insValue.Add("SHISHOU_MONEY", SHISHOU_MONEY1.Text)
            insValue.Add("YOUHUI_MONEY", YOUHUI_MONEY1.Text)
            insValue.Add("SHISHOU_CASH", SHISHOU_CASH1)
            insValue.Add("KOUCHU_CARD_BALANCE", KOUCHU_CARD_BALANCE1)
            insValue.Add("Payment", huiyuan_zhifu(0))
            insValue.Add("Vouchers", huiyuan_zhifu(1))
            insValue.Add("Bank_Card", huiyuan_zhifu(2))
            insValue.Add("BONUS", huiyuan_zhifu(3))
            insValue.Add("Redeemable_For_Cash", huiyuan_zhifu(8))
            insValue.Add("Check_1", huiyuan_zhifu(4))
            insValue.Add("Deposit", huiyuan_zhifu(5))
            insValue.Add("Free_Single", huiyuan_zhifu(6))
            insValue.Add("Other", huiyuan_zhifu(7))
            insValue.Add("GET_BONUS", GET_BONUS1.Text)
            ' Uses the same owed-money rule as the manual tab, with OrderZhaoLing as the change
            ' amount.
            If OrderZhaoLing < 0 Then
                insValue.Add("Owe_Money", OrderZhaoLing)
            Else
                insValue.Add("Owe_Money", 0)
            End If
            If SHOPPING_GUIDE_ID1.Items.Count > 0 Then insValue.Add("SHOPPING_GUIDE_ID", SHOPPING_GUIDE_ID1.SelectedItem.tag("GUIDE_ID"))
            insValue.Add("COMMENT", COMMENT1.Text)
            insValue.Add("Change1", OrderZhaoLing)
            ' Only order settlement writes TOTAL_COMMISSION.
            insValue.Add("TOTAL_COMMISSION", yingcang_total.Text)
            insValue.Add("Service_No", Service_No1.Text)
        End If

        ' Settling by count writes no money columns, only the deducted times, bonus, guide,
        ' comment, service number and item amount.
        If TabControl1.SelectedTab.Text = "按次结算" Then
            insValue.Add("KOUCHU_DEALTIME", KOUCHU_DEALTIME.Text)
            insValue.Add("GET_BONUS", GET_BONUS2.Text)
            If SHOPPING_GUIDE_ID2.Items.Count > 0 Then insValue.Add("SHOPPING_GUIDE_ID", SHOPPING_GUIDE_ID2.SelectedItem.tag("GUIDE_ID"))
            insValue.Add("COMMENT", COMMENT2.Text)
            insValue.Add("Service_No", Service_No2.Text)

            ' Val reads the leading number from the text, and a blank box stores 0; for example
            ' "3" gives 3.
            If xiaoshuozong.Text.Trim <> "" Then
                insValue.Add("Item_Amount", Val(xiaoshuozong.Text.Trim))
            Else
                insValue.Add("Item_Amount", 0)
            End If
        End If

        ' The CallaFen insert runs before Branch_Office1 is added, so only the hashtable passed to
        ' MK.AddSQL carries that column for "跨店会员" members.
        myDb.Add(insValue)
        If myMemberType = "跨店会员" Then
            insValue.Add("Branch_Office1", CurrMember("Branch_Office"))
        End If

        ' The third argument to AddSQL is the member's branch office for "跨店会员" members and empty
        ' otherwise.
        If Me.myMemberType = "跨店会员" Then
            MK.AddSQL("DEAL_HISTORY", insValue, CurrMember("Branch_Office"))
        Else
            MK.AddSQL("DEAL_HISTORY", insValue, "")
        End If


    End Sub
#End Region

#Region "更新会员余额、累计消费、累计赠送"
    ''' <summary>
    ''' Negative BALANCE, BONUS or LEAVING_DEAL_TIMES leave that column unchanged, but Owe_Money is
    ''' always written. For example, SaveTotal(-1, 50, -1, 0) updates only BONUS to 50 and Owe_Money
    ''' to 0. CurrMember must already hold the member.
    ''' </summary>
    Sub SaveTotal(ByVal BALANCE As Double, ByVal BONUS As Integer, ByVal LEAVING_DEAL_TIMES As Integer, ByVal OweMoney As Double)
        Dim MyDb As New CallaFen.CallaFen(MK.OleConn, "member")
        Dim upValue As New Hashtable
        If BALANCE >= 0 Then upValue.Add("BALANCE", BALANCE)
        If BONUS >= 0 Then upValue.Add("BONUS", BONUS)
        If LEAVING_DEAL_TIMES >= 0 Then upValue.Add("LEAVING_DEAL_TIMES", LEAVING_DEAL_TIMES)

        upValue.Add("Owe_Money", OweMoney)

        ' For "跨店会员" members only MK.UpdateSQL runs, with the branch office and True. Otherwise
        ' the CallaFen table is updated and MK.UpdateSQL is called with "" and False. MEMBER_ID is
        ' concatenated unquoted, so it must be numeric.
        If Me.myMemberType = "跨店会员" Then
            MK.UpdateSQL("member", upValue, "MEMBER_ID=" & CurrMember("MEMBER_ID"), CurrMember("Branch_Office"), True)
        Else
            MyDb.Update(upValue, "MEMBER_ID=" & CurrMember("MEMBER_ID"))
            MK.UpdateSQL("member", upValue, "MEMBER_ID=" & CurrMember("MEMBER_ID"), "", False)
        End If

        MyDb = Nothing
        upValue = Nothing
    End Sub
#End Region

#Region "显示流程””按次结算““的会员信息"

    ''' <summary>
    ''' Records the chosen member as shared state before any check, so CurrMember changes even when
    ''' the member is then rejected. The title colour is set whatever the outcome.
    ''' </summary>
    Private Sub Consume_Search4_SelectMember(ByVal Member As System.Data.DataRow, ByVal MemberType As String, ByVal ChargeCount As System.Collections.Hashtable) Handles Consume_Search4.SelectMember
        CurrMember = Member
        Me.Consume_MemberInfo4.MemberInfoTile.Text = "会员基本信息[" + MemberType + "]"
        myMemberType = MemberType
        myChargeCount = ChargeCount
        ' A member passes only if VALIDITY_DATE is later than now and MEMBER_STATE is "Y".
        ' Otherwise a message is shown and the order buttons plus the zhufuquere flag are turned
        ' off together.
        If CurrMember("VALIDITY_DATE") > Now Then '判断是否过有效期
            If CurrMember("MEMBER_STATE") = "Y" Then
                Consume_MemberInfo4.LoadMemberInfo(Member, ChargeCount)
                ' When the first row of sz has Discount_commission "Y", the discount is fixed at 1
                ' and the price, discount and bonus fields are locked; otherwise the discount
                ' comes from GetZekou for the member's grade.
                If sz.Rows(0)("Discount_commission").ToString = "Y" Then
                    ' With a discount of 1, LoadProductInfo makes DEAR_PRICE equal to
                    ' ORIGINAL_PRICE.
                    ZheKou1.Text = 1


                    gudingzhekou.ReadOnly = True
                    ZheKou1.ReadOnly = True
                    DEAR_PRICE.ReadOnly = True
                    GET_BONUS1.ReadOnly = True

                    Label91.Visible = True
                    Label88.Text = "该笔金额按固定折扣结算"
                Else
                    ZheKou1.Text = GetZekou(Member("MEMBER_GRADE_ID"))
                End If

                ButtonX9.Enabled = True
                zhufuquere = True
                ButtonX10.Enabled = True
                ButtonX11.Enabled = True

                ' Clears the product entry and the item list so nothing from a previous member
                ' carries into this order.
                ProductClear()
                ProductListClear()
                ButtonX12.Enabled = False
                ButtonX8.Enabled = False
                MEMBER_NO.Text = ""
                MEMBER_NAME.Text = ""
                MEMBER_ID1.Text = ""
                ' The referral display runs only when the member has a Referral_Member_ID.
                If CurrMember("Referral_Member_ID").ToString <> "" Then
                    zhuanjieshaoxianshi()
                End If
            Else
                MsgBox("    会员[" & CurrMember("Member_NO") & "]已挂失，不能使用！   ", MsgBoxStyle.Information, "会员消费")
                ButtonX9.Enabled = False
                zhufuquere = False
                ButtonX10.Enabled = False
                ButtonX11.Enabled = False
                ButtonX12.Enabled = False
                ButtonX8.Enabled = False
            End If
        Else
            MsgBox("    会员[" & CurrMember("Member_NO") & "]已过有效期，不能使用！   ", MsgBoxStyle.Information, "会员消费")
            ButtonX9.Enabled = False
            zhufuquere = False
            ButtonX10.Enabled = False
            ButtonX11.Enabled = False
            ButtonX12.Enabled = False
            ButtonX8.Enabled = False
        End If
        If MemberType = "本店会员" Then
            Consume_MemberInfo4.MemberInfoTile.ForeColor = Color.Green
        Else
            Consume_MemberInfo4.MemberInfoTile.ForeColor = Color.Red
        End If


    End Sub
#End Region

#Region "显示流程““手工消费””的会员信息"

    ''' <summary>
    ''' Runs the validity checks twice. The first pass loads member info, resets the
    ''' count-settlement inputs, clears myform1's grid and calls taocancongfuMX1. The second pass
    ''' sets the button states, so it decides ButtonX6's final state.
    ''' </summary>
    Private Sub Consume_Search3_SelectMember(ByVal Member As System.Data.DataRow, ByVal MemberType As String, ByVal ChargeCount As System.Collections.Hashtable) Handles Consume_Search3.SelectMember
        CurrMember = Member
        Me.Consume_MemberInfo3.MemberInfoTile.Text = "会员基本信息[" + MemberType + "]"
        myMemberType = MemberType
        myChargeCount = ChargeCount
        If CurrMember("VALIDITY_DATE") > Now Then
            If CurrMember("MEMBER_STATE") = "Y" Then
                Consume_MemberInfo3.LoadMemberInfo(Member, ChargeCount)
                ButtonX6.Enabled = True
                KOUCHU_DEALTIME.Text = 0
                GET_BONUS2.Text = 0
                COMMENT2.Text = ""

                myform1.DataGridViewX1.Rows.Clear()

                taocancongfuMX1()
            Else
                MsgBox("    会员[" & CurrMember("Member_NO") & "]已挂失，不能使用！   ", MsgBoxStyle.Information, "会员消费")
                ButtonX6.Enabled = False
            End If
        Else
            MsgBox("    会员[" & CurrMember("Member_NO") & "]已过有效期，不能使用！   ", MsgBoxStyle.Information, "会员消费")
            Me.ButtonX6.Enabled = False
        End If

        ' ButtonX5 and ButtonX1 are left disabled here in every branch.
        CurrMember = Member
        If CurrMember("VALIDITY_DATE") > Now Then
            If CurrMember("MEMBER_STATE") = "Y" Then
                ButtonX13.Enabled = True
                ButtonX7.Enabled = True
                ButtonX6.Enabled = True
                ServerClear()
                ServerListClear()
                ButtonX5.Enabled = False
                ButtonX1.Enabled = False
            Else
                ButtonX13.Enabled = False
                ButtonX7.Enabled = False
                ButtonX6.Enabled = False
                ButtonX5.Enabled = False
                ButtonX1.Enabled = False
            End If
        Else
            ButtonX13.Enabled = False
            ButtonX7.Enabled = False
            ButtonX6.Enabled = False
            ButtonX5.Enabled = False
            ButtonX1.Enabled = False
        End If

        If MemberType = "本店会员" Then
            Consume_MemberInfo3.MemberInfoTile.ForeColor = Color.Green
        Else
            Consume_MemberInfo3.MemberInfoTile.ForeColor = Color.Red
        End If

    End Sub
#End Region

#Region "显示流程””退货““的会员信息"

    ''' <summary>
    ''' The return flow shares ButtonX9 and zhufuquere with the order handler. Its own return
    ''' buttons start disabled after every selection, and TextBoxX17 gets the grade discount.
    ''' </summary>
    Private Sub Consume_Search5_SelectMember(ByVal Member As System.Data.DataRow, ByVal MemberType As String, ByVal ChargeCount As System.Collections.Hashtable) Handles Consume_Search5.SelectMember
        CurrMember = Member
        Me.Consume_MemberInfo5.MemberInfoTile.Text = "会员基本信息[" + MemberType + "]"
        myMemberType = MemberType
        myChargeCount = ChargeCount
        If CurrMember("VALIDITY_DATE") > Now Then
            If CurrMember("MEMBER_STATE") = "Y" Then
                Consume_MemberInfo5.LoadMemberInfo(Member, ChargeCount)
                TextBoxX17.Text = GetZekou(Member("MEMBER_GRADE_ID"))
                ButtonX9.Enabled = True
                zhufuquere = True
                Returned_Enter.Enabled = False
                Delete_Enter.Enabled = False
                Choose_returned.Enabled = False

                ' The four record and lock buttons are enabled only when
                ' MK.gongnenquanxian("TUIHUANHUO") is True; otherwise this branch leaves them as
                ' they were.
                If MK.gongnenquanxian("TUIHUANHUO") = True Then
                    ButtonX23.Enabled = True '显示-解锁 +加锁
                    ButtonX22.Enabled = True '隐藏-解锁 +加锁
                    ButtonX21.Enabled = True '显示退换记录
                    ButtonX16.Enabled = True  '隐藏退换记录
                End If

                ' Resets the exchange counter and clears the return and exchange inputs for the
                ' new member.
                jisu_huanhuo.Text = "0 件"
                tuihuanClear()
                tuihuanjingeClear()
                tuihuoclear()

            Else
                MsgBox("    会员[" & CurrMember("Member_NO") & "]已挂失，不能使用！   ", MsgBoxStyle.Information, "会员消费")
                Returned_Enter.Enabled = False
                Delete_Enter.Enabled = False
                Choose_returned.Enabled = False

                ButtonX23.Enabled = False '显示-解锁 +加锁
                ButtonX22.Enabled = False '隐藏-解锁 +加锁
                ButtonX21.Enabled = False '显示退换记录
                ButtonX16.Enabled = False '隐藏退换记录

            End If
        Else
            MsgBox("    会员[" & CurrMember("Member_NO") & "]已过有效期，不能使用！   ", MsgBoxStyle.Information, "会员消费")
            Returned_Enter.Enabled = False
            Delete_Enter.Enabled = False
            Choose_returned.Enabled = False

            ButtonX23.Enabled = False '显示-解锁 +加锁
            ButtonX22.Enabled = False '隐藏-解锁 +加锁
            ButtonX21.Enabled = False '显示退换记录
            ButtonX16.Enabled = False '隐藏退换记录
        End If
        If MemberType = "本店会员" Then
            Consume_MemberInfo5.MemberInfoTile.ForeColor = Color.Green
        Else
            Consume_MemberInfo5.MemberInfoTile.ForeColor = Color.Red
        End If
    End Sub
#End Region
#Region "快捷键摘要信息窗体"

    ''' <summary>
    ''' The keys are passed on to the base processing and are not marked as handled here, so they
    ''' still reach the focused control.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F7, F8 and F9 select the first, second and third tab, and F10 opens the money box; other
        ' keys pass through unchanged.
        Select Case keyData
            Case Keys.F7

                Me.TabControl1.SelectedTab = TabItem1

            Case Keys.F8

                Me.TabControl1.SelectedTab = TabItem2

            Case Keys.F9

                Me.TabControl1.SelectedTab = TabItem3

            Case Keys.F10

                MK.OpenMoneyBox()
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region

    Private Sub ButtonX9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX9.Click
        saoma1()
    End Sub

    ''' <summary>
    ''' A blank code and an unknown code both show the same message and reset the name, prices and
    ''' quantity. On failure CurrProdact keeps its previous row; it is replaced only after
    ''' LoadProductInfo succeeds.
    ''' </summary>
    Sub saoma1()
        If Trim(PRODUCT_NO.Text) = "" Then
            MsgBox("   没有找到商品，请确认商品编号是否正确！   ", MsgBoxStyle.Information, "会员消费")
            PRODUCT_NAME.Text = ""
            ORIGINAL_PRICE.Text = 0
            DEAR_PRICE.Text = 0
            BUY_COUNT.Value = 1
            Exit Sub
        End If
        Dim Prouduct As DataRow = GetProduct(PRODUCT_NO.Text)

        If Prouduct Is Nothing Then
            MsgBox("   没有找到商品，请确认商品编号是否正确！  ", MsgBoxStyle.Information, "会员消费")
            PRODUCT_NAME.Text = ""
            ORIGINAL_PRICE.Text = 0
            DEAR_PRICE.Text = 0
            BUY_COUNT.Value = 1
        Else
            LoadProductInfo(Prouduct)
            CurrProdact = Prouduct

        End If
    End Sub

    ''' <summary>
    ''' Matches on either PRODUCT_NO or Bar_Code, restricted to PRODUCT_Type '商品'. Single quotes are
    ''' stripped before concatenation, so "A'1" is searched as "A1". The first matching row is
    ''' returned, or Nothing when none match.
    ''' </summary>
    Function GetProduct(ByVal ProudctNo As String) As DataRow
        Dim MyDb As New CallaFen.CallaFen(MK.OleConn, "View_PRODUCT_INFO")
        Dim Dt As DataTable
        Dt = MyDb.Find("", "(PRODUCT_NO='" & ProudctNo.Replace("'", "") & "' or Bar_Code='" & ProudctNo.Replace("'", "") & "' ) and PRODUCT_Type='商品'", "")
        If Dt.Rows.Count > 0 Then
            Return Dt.Rows(0)
        Else
            Return Nothing
        End If

    End Function
    ''' <summary>
    ''' Looks up the current member's charge-count row for this product and, as a side effect, sets
    ''' splb to the GROUP_NAME of a matching '服务' product. When no charge row exists the result is
    ''' Nothing and splb is untouched. When a charge row exists but no service product matches, splb
    ''' keeps its earlier value.
    ''' </summary>
    Function GetServer(ByVal ProudctNo As String) As DataRow
        Dim MyDb As New CallaFen.CallaFen(MK.OleConn, "View_CHARGE_COUNT")
        Dim MyDb1 As New CallaFen.CallaFen(MK.OleConn, "View_Product_Info")
        Dim Dt As DataTable
        Dim Dt1 As DataTable
        Dt = MyDb.Find("", "PRODUCT_NO='" & Replace(ProudctNo, "'", "") & "'" & "and Member_ID=" & CurrMember("Member_ID") & "", "")
        Dt1 = MyDb1.Find("", "PRODUCT_NO='" & Replace(ProudctNo, "'", "") & "'and PRODUCT_Type='服务'", "")
        If Dt.Rows.Count > 0 Then
            GetServer = Dt.Rows(0)
            If Dt1.Rows.Count > 0 Then
                splb = Dt1.Rows(0)("GROUP_NAME").ToString
            End If
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' The discounted price is the sale price times ZheKou1, with the text converted implicitly;
    ''' SALE_PRICE 120 and ZheKou1 "0.8" give DEAR_PRICE 96. ZheKou1 therefore has to be set by a
    ''' member selection before a product is loaded.
    ''' </summary>
    Sub LoadProductInfo(ByVal Prouduct As DataRow)
        PRODUCT_NAME.Text = Prouduct("PRODUCT_NAME").ToString
        ORIGINAL_PRICE.Text = Prouduct("SALE_PRICE")
        DEAR_PRICE.Text = ORIGINAL_PRICE.Text * ZheKou1.Text
        MyProductNO = Prouduct("PRODUCT_NO").ToString

    End Sub

End Class
