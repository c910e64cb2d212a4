' Handles member selection on three tabs of the consumption form: product purchase, service, and
' returns or exchanges. Each handler checks the member's expiry date and state, then enables or
' disables that tab's controls. It also provides function-key shortcuts, looks up products and
' member service rows, prices the chosen product with the current discount, and adds it to the
' purchase list after checks. The handlers share CurrMember, myMemberType and myChargeCount, and
' CurrProdact links the lookup and add steps. A member must be selected before the purchase
' buttons are enabled, and before GetServer can run, since GetServer reads CurrMember.
Imports CallaFen.CallaFen
Imports System.Convert
Partial Public Class Consume1
    Inherits System.Windows.Forms.Form

    '选择产品购买

    Private Sub Consume_Search4_SelectMember(ByVal Member As System.Data.DataRow, ByVal MemberType As String, ByVal ChargeCount As System.Collections.Hashtable) Handles Consume_Search4.SelectMember
        ' All three member-selection handlers overwrite the same shared fields, so whichever tab
        ' picked a member last decides which member the rest of the form uses.
        CurrMember = Member
        Consume_MemberInfo4.MemberInfoTile.Text = "会员基本信息" & "[" & MemberType & "]"
        myMemberType = MemberType
        myChargeCount = ChargeCount

        ' The member is valid only if VALIDITY_DATE is strictly later than the current moment, so
        ' an expiry equal to now counts as expired. A value CDate cannot convert throws here. Both
        ' failure branches disable the same five buttons and clear zhufuquere.
        If CDate(CurrMember("VALIDITY_DATE")) > Now Then
            If CurrMember("MEMBER_STATE") = "Y" Then
                Consume_MemberInfo4.LoadMemberInfo(Member, ChargeCount)
                '判单是否是固定折扣
                If sz.Rows(0)("Discount_commission").ToString = "Y" Then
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
                Me.zhufuquere = True
                ButtonX10.Enabled = True
                ButtonX11.Enabled = True
                ' The product entry and list are cleared. ButtonX12 and ButtonX8 stay disabled
                ' until goumaishoping adds an item.
                ProductClear()
                ProductListClear()
                ButtonX12.Enabled = False
                ButtonX8.Enabled = False

                MEMBER_NO.Text = ""
                MEMBER_NAME.Text = ""
                MEMBER_ID1.Text = ""

                ' ToString turns a DBNull referral into an empty string, so the referral display
                ' is shown only when a referral id is actually stored.
                If CurrMember("Referral_Member_ID").ToString <> "" Then
                    zhuanjieshaoxianshi()
                End If
            Else
                MsgBox("    会员[" & CurrMember("Member_NO") & "]已挂失，不能使用！   ", vbInformation, "会员消费")
                ButtonX9.Enabled = False
                Me.zhufuquere = False
                ButtonX10.Enabled = False
                ButtonX11.Enabled = False
                ButtonX12.Enabled = False
                ButtonX8.Enabled = False
            End If

        Else
            MsgBox("    会员[" & CurrMember("Member_NO") & "]已过有效期，不能使用！   ", vbInformation, "会员消费")
            ButtonX9.Enabled = False
            Me.zhufuquere = False
            ButtonX10.Enabled = False
            ButtonX11.Enabled = False
            ButtonX12.Enabled = False
            ButtonX8.Enabled = False

        End If
        ' An exact match on "本店会员" gives a green title; any other member type gives red, whatever
        ' the validity check decided.
        If MemberType = "本店会员" Then
            Consume_MemberInfo4.MemberInfoTile.ForeColor = Color.Green
        Else
            Consume_MemberInfo4.MemberInfoTile.ForeColor = Color.Red
        End If

    End Sub
    Private Sub Consume_Search3_SelectMember(ByVal Member As System.Data.DataRow, ByVal MemberType As String, ByVal ChargeCount As System.Collections.Hashtable) Handles Consume_Search3.SelectMember
        '服务
        CurrMember = Member
        Consume_MemberInfo3.MemberInfoTile.Text = "会员基本信息" & "[" & MemberType & "]"
        myMemberType = MemberType
        myChargeCount = ChargeCount
        ' The first block handles the service side and shows the warning messages. The block below
        ' repeats the same tests without messages to set the product-side buttons.
        If CDate(CurrMember("VALIDITY_DATE")) > Now Then
            If CurrMember("MEMBER_STATE") = "Y" Then
                Consume_MemberInfo3.LoadMemberInfo(Member, ChargeCount)
                ButtonX6.Enabled = True
                KOUCHU_DEALTIME.Text = 0
                GET_BONUS2.Text = 0
                COMMENT2.Text = ""
                myform1.DataGridViewX1.Rows.Clear()
                taocancongfuMX1()
            Else
                MsgBox("    会员[" & CurrMember("Member_NO") & "]已挂失，不能使用！   ", vbInformation, "会员消费")
                ButtonX6.Enabled = False
            End If
        Else
            MsgBox("    会员[" & CurrMember("Member_NO") & "]已过有效期，不能使用！   ", vbInformation, "会员消费")
            ButtonX6.Enabled = False
        End If
        '产品
        CurrMember = Member
        ' In the valid case ButtonX6 is enabled again and the service entry and list are cleared.
        ' ButtonX5 and ButtonX1 end up disabled in every branch.
        If CDate(CurrMember("VALIDITY_DATE")) > Now Then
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

    Private Sub Consume_Search5_SelectMember(ByVal Member As System.Data.DataRow, ByVal MemberType As String, ByVal ChargeCount As System.Collections.Hashtable) Handles Consume_Search5.SelectMember
        CurrMember = Member
        Consume_MemberInfo5.MemberInfoTile.Text = "会员基本信息" & "[" & MemberType & "]"
        myMemberType = MemberType
        myChargeCount = ChargeCount

        If CDate(CurrMember("VALIDITY_DATE")) > Now Then
            If CurrMember("MEMBER_STATE") = "Y" Then
                Consume_MemberInfo5.LoadMemberInfo(Member, ChargeCount)
                ' The grade discount goes into TextBoxX17, which LoadReturnChoice later multiplies
                ' by the return item's sale price.
                TextBoxX17.Text = GetZekou(Member("MEMBER_GRADE_ID"))
                ButtonX9.Enabled = True
                Me.zhufuquere = True
                ' The three return-entry controls are disabled whatever the outcome. The four
                ' exchange buttons are enabled only when the "TUIHUANHUO" permission check passes;
                ' otherwise they keep their previous state.
                Returned_Enter.Enabled = False
                Delete_Enter.Enabled = False
                Choose_returned.Enabled = False
                If gongnenquanxian("TUIHUANHUO") Then
                    ButtonX23.Enabled = True
                    ButtonX22.Enabled = True
                    ButtonX21.Enabled = True
                    ButtonX16.Enabled = True
                End If

                jisu_huanhuo.Text = "0 件"
                tuihuanClear()
                tuihuanjingeClear()
                tuihuoclear()
            Else
                MsgBox("    会员[" & CurrMember("Member_NO") & "]已挂失，不能使用！   ", vbInformation, "会员消费")
                Returned_Enter.Enabled = False
                Delete_Enter.Enabled = False
                Choose_returned.Enabled = False
                ButtonX23.Enabled = False
                ButtonX22.Enabled = False
                ButtonX21.Enabled = False
                ButtonX16.Enabled = False
            End If
        Else
            MsgBox("    会员[" & CurrMember("Member_NO") & "]已过有效期，不能使用！   ", vbInformation, "会员消费")
            Returned_Enter.Enabled = False
            Delete_Enter.Enabled = False
            Choose_returned.Enabled = False
            ButtonX23.Enabled = False
            ButtonX22.Enabled = False
            ButtonX21.Enabled = False
            ButtonX16.Enabled = False
        End If
        If MemberType = "本店会员" Then
            Consume_MemberInfo5.MemberInfoTile.ForeColor = Color.Green
        Else
            Consume_MemberInfo5.MemberInfoTile.ForeColor = Color.Red
        End If
    End Sub
#Region "快捷键"
    ''' <summary>
    ''' After the tab switch or drawer opening the key goes on to the base processing, which
    ''' returns whether it was handled there; otherwise it still goes on to normal handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F7, F8 and F9 select the first, second and third tab. F10 calls MK.OpenMoneyBox. Other
        ' keys pass through unchanged.
        Select Case (keyData)
            Case Keys.F7
                TabControl1.SelectedTab = TabItem1
            Case Keys.F8
                TabControl1.SelectedTab = TabItem2
            Case Keys.F9
                TabControl1.SelectedTab = TabItem3
            Case Keys.F10
                MK.OpenMoneyBox()

        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    '搭作按键刷卡 
    Private Sub ButtonX9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX9.Click
        saoma1()

    End Sub
    ''' <summary>
    ''' An empty code and an unknown code reset the entry the same way: the name is blanked, both
    ''' prices become 0 and the count becomes 1. CurrProdact is set only when a product is found.
    ''' </summary>
    Public Sub saoma1()
        If Trim(PRODUCT_NO.Text) = "" Then
            MsgBox("   没有找到商品，请确认商品编号是否正确！   ", vbInformation, "会员消费")
            PRODUCT_NAME.Text = ""
            ORIGINAL_PRICE.Text = 0
            DEAR_PRICE.Text = 0
            BUY_COUNT.Value = 1
            Exit Sub
        End If
        Dim row As DataRow = GetProduct(PRODUCT_NO.Text)
        If row Is Nothing Then
            MsgBox("   没有找到商品，请确认商品编号是否正确！  ", vbInformation, "会员消费")
            PRODUCT_NAME.Text = ""
            ORIGINAL_PRICE.Text = 0
            DEAR_PRICE.Text = 0
            BUY_COUNT.Value = 1
        Else
            LoadProductInfo(row)
            CurrProdact = row
        End If

    End Sub

    Function GetProduct(ByVal ProudctNo As System.String) As System.Data.DataRow
        ' The input may be a product number or a barcode. Only rows of type '商品' match. Single
        ' quotes are stripped before concatenation, so "A'1" is searched as "A1". When several
        ' rows match, the first is returned.
        Dim Tab = New CallaFen.CallaFen(MK.OleConn, "View_PRODUCT_INFO").Find("", "(PRODUCT_NO='" & ProudctNo.Replace("'", "") & "' or Bar_Code='" & ProudctNo.Replace("'", "") & "' ) and PRODUCT_Type='商品'", "")
        If Tab.Rows.Count > 0 Then
            Return Tab.Rows(0)
        Else
            Return Nothing
        End If
    End Function
    '方法二：对照会员产品表和产品表，查找某产品是否存在
    Function GetServer(ByVal ProudctNo As System.String) As System.Data.DataRow
        ' The returned row comes from the member's charge-count view, so only products this member
        ' holds service counts for are found. Member_ID is concatenated without quotes, as a
        ' number.
        Dim Tab As New CallaFen.CallaFen(MK.OleConn, "View_CHARGE_COUNT")
        Dim dt As DataTable
        Dim dt1 As DataTable
        dt = Tab.Find("", "PRODUCT_NO='" & Replace(ProudctNo, "'", "") & "'" & "and Member_ID=" & CurrMember("Member_ID") & "", "")
        Dim Tab1 As New CallaFen.CallaFen(MK.OleConn, "View_Product_Info")
        ' This second query only sets splb to the product's group name when the product is a '服务'.
        ' If no such row exists, splb keeps its earlier value and the charge-count row is still
        ' returned.
        dt1 = Tab1.Find("", "PRODUCT_NO='" & Replace(ProudctNo, "'", "") & "'" & "and PRODUCT_Type='服务'", "")
        If dt.Rows.Count > 0 Then
            Dim row As DataRow = dt.Rows(0)
            If dt1.Rows.Count > 0 Then
                splb = dt1.Rows(0)("GROUP_NAME").ToString
            End If

            Return row
        Else
            Return Nothing
        End If
    End Function

    '加载产品信息
    Public Sub LoadProductInfo(ByVal Prouduct As DataRow)
        PRODUCT_NAME.Text = Prouduct("PRODUCT_NAME").ToString
        ORIGINAL_PRICE.Text = Prouduct("SALE_PRICE")
        ' The final price is sale price times discount, converted implicitly from the text. For
        ' example 100 × 0.8 gives 80, and under a fixed discount of 1 it stays 100. Discount text
        ' that is not a number throws here.
        DEAR_PRICE.Text = ORIGINAL_PRICE.Text * ZheKou1.Text
        MyProductNO = Prouduct("PRODUCT_NO").ToString

    End Sub
    '加载退换货信息
    Public Sub LoadReturnChoice(ByVal Prouduct As DataRow)
        TextBoxX19.Text = Prouduct("PRODUCT_NAME").ToString
        TextBoxX18.Text = Prouduct("SALE_PRICE")
        ' This is the same price calculation for the return side, using the grade discount from
        ' TextBoxX17.
        TextBoxX16.Text = TextBoxX18.Text * TextBoxX17.Text
        MyProductNO1 = Prouduct("PRODUCT_NO").ToString

    End Sub
#End Region

    Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX10.Click
        ' The picker is modal, and the chosen product comes back through the SelectProduct handler
        ' below.
        myForm.ShowDialog()
    End Sub

    Private Sub myForm_SelectProduct(ByVal Product As System.Data.DataRow) Handles myForm.SelectProduct
        LoadProductInfo(Product)
        ' PRODUCT_NO is overwritten with the product number even if the product was found by
        ' barcode. CurrProdact is set so goumaishoping can add it.
        PRODUCT_NO.Text = Product("PRODUCT_NO")
        CurrProdact = Product

    End Sub

    Private Sub ButtonX11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX11.Click
        goumaishoping()

    End Sub
    Public Sub goumaishoping()
        ' Checks run in order: product chosen, discount filled, final price filled, then stock.
        ' For example, STOCK_NUM 3 with BUY_COUNT 5 shows the stock message, clears the entry and
        ' adds nothing. A count equal to stock passes.
        If CurrProdact Is Nothing Then
            MsgBox("   请选中商品后，再加入购买列表！ ", vbInformation, "会员消费")
            PRODUCT_NO.Focus()
            Exit Sub
        End If
        If ZheKou1.Text.Trim = "" Then
            MsgBox("   商品的折扣不能为空！ ", vbInformation, "会员消费")
            ZheKou1.Focus()
            Exit Sub

        End If
        If DEAR_PRICE.Text.Trim = "" Then
            MsgBox("   最终价不能为空！ ", vbInformation, "会员消费")
            ZheKou1.Focus()
            Exit Sub
        End If
        If CurrProdact("STOCK_NUM") < BUY_COUNT.Value Then
            MsgBox("   商品的库存不够！ ", vbInformation, "会员消费")
            ProductClear()
            Exit Sub
        End If
        AddProductDX(CurrProdact)
        Me.PRODUCT_NO.Focus()
        ' When no member id is entered, the name and number fields are blanked too, so no partial
        ' member details stay on screen.
        If MEMBER_ID1.Text.Trim = "" Then
            MEMBER_NAME.Text = ""
            MEMBER_NO.Text = ""
            MEMBER_ID1.Text = ""
        End If
        ' Once an item is in the list, the two buttons disabled during member selection are
        ' enabled. Redemption is allowed when Redeem_open is "Y" or empty, and a DBNull value
        ' reads as empty here.
        ButtonX12.Enabled = True
        ButtonX8.Enabled = True
        If SysInfo("Redeem_open").ToString = "Y" Or SysInfo("Redeem_open").ToString = "" Then
            ButtonX17.Enabled = True
        Else
            ButtonX17.Enabled = False
        End If
    End Sub
End Class
