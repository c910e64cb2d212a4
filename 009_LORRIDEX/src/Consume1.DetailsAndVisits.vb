Imports DevComponents.DotNetBar.Controls
Partial Public Class Consume1
    Inherits System.Windows.Forms.Form

#Region "保存商品明细、库存、转介绍积分"
    '按（有折扣无佣金多提）（无折扣佣金多提不能）标准：提成给订单的美容顾问
    Sub SaveProductItem(ByVal R As DataGridViewRow)
        SaveProductDetail(R, False, Val(R.Cells(9).Value & ""))
    End Sub
    '按（佣金多提）标准：提成给该商品所选员工
    Sub SaveProductItemDX(ByVal R As DataGridViewRow)
        SaveProductDetail(R, True, Val(R.Cells(9).Value & ""))
    End Sub
    '提成按实际支付金额的比例（Commission_classification=2），佣金多提
    Sub SaveProductTDHY(ByVal R As DataGridViewRow)
        SaveProductDetail(R, True, R.Cells(6).Value * Val(R.Tag("Deduct_a_percentage").ToString) / 100)
    End Sub
    '提成按实际支付金额的比例（Commission_classification=2），佣金不能多提
    Sub SaveProductDYG(ByVal R As DataGridViewRow)
        SaveProductDetail(R, False, R.Cells(6).Value * Val(R.Tag("Deduct_a_percentage").ToString) / 100)
    End Sub
    '成交明细（订单结算）：写 DEAL_DETAIL，减库存
    Sub SaveProductDetail(ByVal R As DataGridViewRow, ByVal duoti As Boolean, ByVal yongjin As Double)
        Dim h As New Hashtable
        h.Add("DEAL_HISTORY_ID", CurrFormNo)
        If duoti And R.Cells(12).Value & "" <> "" Then
            h.Add("SHOPPING_GUIDE_ID", CInt(Val(R.Cells(12).Value)))
            h.Add("SHOPPING_GUIDE_NAME", R.Cells(7).Value.ToString)
        ElseIf SHOPPING_GUIDE_ID1.Items.Count > 0 Then
            h.Add("SHOPPING_GUIDE_ID", SHOPPING_GUIDE_ID1.SelectedItem.tag("GUIDE_ID"))
            h.Add("SHOPPING_GUIDE_NAME", SHOPPING_GUIDE_ID1.SelectedItem.tag("GUIDE_NAME"))
        End If
        h.Add("PRODUCT_INFO_ID", R.Cells(0).Value.ToString)
        h.Add("PRODUCT_NAME", R.Cells(1).Value.ToString)
        h.Add("PRODUCT_GROUP_NAME", R.Cells(2).Value.ToString)
        h.Add("ORIGINAL_PRICE", CDbl(R.Cells(3).Value))
        h.Add("DEAR_PRICE", CDbl(R.Cells(4).Value))
        h.Add("BUY_COUNT", CInt(R.Cells(5).Value))
        h.Add("TOTAL_PRICE", CDbl(R.Cells(6).Value))
        h.Add("OPERATOR_ID", caozuoyuan1)
        h.Add("DEAL_DATE", Now.ToShortDateString)
        h.Add("MEMBER_NO", CurrMember("MEMBER_ID"))
        h.Add("COMMISSION_MONEY", Math.Round(yongjin, 2))
        h.Add("Deduct_a_percentage", Val(R.Tag("Deduct_a_percentage").ToString))
        If Val(R.Tag("Deduct_a_percentage").ToString) = 0 Then
            h.Add("PROPORTIONAL", "商品未设提成")
        ElseIf R.Tag("Way_ID").ToString = "1" Then
            h.Add("PROPORTIONAL", "按金额")
        Else
            h.Add("PROPORTIONAL", "按比例")
        End If
        h.Add("Purchase_PRICE", Val(R.Cells(10).Value & ""))
        h.Add("PRODUCT_Type", "商品")
        h.Add("Service_No", Service_No1.Text)
        If myMemberType = "跨店会员" Then
            h.Add("Branch_Office1", CurrMember("Branch_Office"))
        End If
        mydb.Add(h)
        UpdateSTOCKNUM(R.Tag, -CInt(R.Cells(5).Value), R.Cells(11).Value.ToString)
        If myMemberType = "跨店会员" Then
            AddSQL("DEAL_DETAIL", h, CurrMember("Branch_Office"))
        Else
            AddSQL("DEAL_DETAIL", h, "")
        End If
    End Sub
    '换货：换出商品的成交明细（与 savedea_huanhuo 同一单号），减库存
    Public Sub SaveProductItemT(ByVal lv As ListViewItem)
        Dim h As New Hashtable
        h.Add("DEAL_HISTORY_ID", CurrFormNo)
        If ComboBoxEx2.Items.Count > 0 Then
            h.Add("SHOPPING_GUIDE_ID", ComboBoxEx2.SelectedItem.tag("GUIDE_ID"))
            h.Add("SHOPPING_GUIDE_NAME", ComboBoxEx2.SelectedItem.tag("GUIDE_NAME"))
        End If
        h.Add("PRODUCT_INFO_ID", lv.SubItems(0).Text)
        h.Add("PRODUCT_NAME", lv.SubItems(1).Text)
        h.Add("PRODUCT_GROUP_NAME", lv.SubItems(2).Text)
        h.Add("ORIGINAL_PRICE", CDbl(lv.SubItems(3).Text))
        h.Add("DEAR_PRICE", CDbl(lv.SubItems(4).Text))
        h.Add("BUY_COUNT", CInt(lv.SubItems(5).Text))
        h.Add("TOTAL_PRICE", CDbl(lv.SubItems(6).Text))
        h.Add("OPERATOR_ID", caozuoyuan1)
        h.Add("DEAL_DATE", Now.ToShortDateString)
        h.Add("MEMBER_NO", CurrMember("MEMBER_ID"))
        h.Add("COMMISSION_MONEY", Val(lv.SubItems(7).Text))
        h.Add("Purchase_PRICE", Val(lv.SubItems(8).Text))
        h.Add("PRODUCT_Type", "商品")
        h.Add("Service_No", TextBoxX9.Text)
        h.Add("Classification", "换货")
        If myMemberType = "跨店会员" Then
            h.Add("Branch_Office1", CurrMember("Branch_Office"))
        End If
        mygg.Add(h)
        UpdateSTOCKNUM(lv.Tag, -CInt(lv.SubItems(5).Text), lv.SubItems(9).Text)
        If myMemberType = "跨店会员" Then
            AddSQL("DEAL_DETAIL", h, CurrMember("Branch_Office"))
        Else
            AddSQL("DEAL_DETAIL", h, "")
        End If
    End Sub
    '库存加减：退货为正，销售、换出为负
    Public Sub UpdateSTOCKNUM(ByVal Product As Object, ByVal Num As String, ByVal ProductInfoID As String)
        AddToField("PRODUCT_INFO", "STOCK_NUM", "PRODUCT_INFO_ID", CInt(ProductInfoID), CInt(Num))
    End Sub
    '本地表某列加上 Delta（参数化），新值送入同步队列
    Function AddToField(ByVal Table As String, ByVal Field As String, ByVal KeyField As String, ByVal Key As Integer, ByVal Delta As Double) As Double
        Dim upValue As New Hashtable
        upValue.Add(Field, Val(AccessHandle.GetObject("select " & Field & " from " & Table & " where " & KeyField & "=?", New Object() {Key}) & "") + Delta)
        AccessHandle.ExeTSql("update " & Table & " set " & Field & "=? where " & KeyField & "=?", New Object() {upValue(Field), Key})
        UpdateSQL(Table, upValue, KeyField & "=" & Key, "", False)
        Return upValue(Field)
    End Function
    '转介绍会员积分（按 Redeem_Money 元得 1 分）
    Function ReferralPoints(ByVal jine As Double) As Integer
        If Val(SysInfo("Redeem_Money").ToString) <> 0 Then Return CInt(jine / SysInfo("Redeem_Money"))
        Return 0
    End Function
    '订单结算：推荐积分奖励
    Sub PointsReferral()
        SaveReferral(YINGSHOU_MONEY1.Text, SHISHOU_MONEY1.Text, ZheKou1.Text, GET_BONUS1.Text, MEMBER_ID1.Text, MEMBER_NO.Text, MEMBER_NAME.Text, SHOPPING_GUIDE_ID1, COMMENT1.Text)
    End Sub
    '手工结算：推荐积分奖励
    Sub PointsReferralshougong()
        SaveReferral(YINGSHOU_MONEY.Value, SHISHOU_MONEY.Text, ZheKou.Text, GET_BONUS.Text, MEMBER_ID2.Text, MEMBER_NO1.Text, MEMBER_NAME1.Text, SHOPPING_GUIDE_ID, COMMENT.Text)
    End Sub
    Sub SaveReferral(ByVal yingshou As Double, ByVal shishou As Double, ByVal zhekou As String, ByVal jifen As String, ByVal tjID As String, ByVal tjNO As String, ByVal tjName As String, ByVal guide As ComboBoxEx, ByVal beizhu As String)
        Dim h As New Hashtable
        h.Add("Order_No", CurrFormNo)
        h.Add("Summary_time", Now.ToString)
        h.Add("MEMBER_NAME", CurrMember("MEMBER_NAME").ToString)
        h.Add("MEMBER_NO", CurrMember("MEMBER_NO").ToString)
        h.Add("Product_Accounts", yingshou)
        h.Add("The_amount_paid", shishou)
        h.Add("Discount_rate", Val(zhekou))
        h.Add("Total_score_obtained", Val(jifen))
        h.Add("Referral_Member_ID", tjNO)
        h.Add("Referral_Member_Name", tjName)
        h.Add("Referral_Points", ReferralPoints(shishou))
        If guide.Items.Count > 0 Then h.Add("Referral_Name", guide.SelectedItem.tag("GUIDE_NAME").ToString)
        h.Add("COMMENT", beizhu)
        h.Add("OPERATOR_ID", caozuoyuan1)
        Dim Summary As New CallaFen.CallaFen(MK.OleConn, "Points_Referral_Summary")
        Summary.Add(h)
        AddSQL("Points_Referral_Summary", h, "")
        AddToField("MEMBER", "BONUS", "MEMBER_ID", CInt(tjID), h("Referral_Points"))
        Savezuanjieshao(tjID)
    End Sub
    '订单结算：每个商品的推荐积分明细
    Sub PointsReferral1(ByVal R As DataGridViewRow)
        Dim h As New Hashtable
        h.Add("Order_No", CurrFormNo)
        h.Add("Points_time", Now.ToString)
        h.Add("MEMBER_NO", CurrMember("MEMBER_NO").ToString)
        h.Add("MEMBER_NAME", CurrMember("MEMBER_NAME").ToString)
        h.Add("Product_Number", R.Cells(0).Value.ToString)
        h.Add("Product_Name", R.Cells(1).Value.ToString)
        h.Add("Category", R.Cells(2).Value.ToString)
        h.Add("Quantity", CInt(R.Cells(5).Value))
        h.Add("Sales_price", CDbl(R.Cells(3).Value))
        h.Add("Purchase_price", CDbl(R.Cells(4).Value))
        h.Add("Total_price", CDbl(R.Cells(6).Value))
        If Val(SysInfo("BONUS_RATIO").ToString) <> 0 Then h.Add("Earn_points", CInt(R.Cells(6).Value / SysInfo("BONUS_RATIO"))) Else h.Add("Earn_points", 0)
        h.Add("Referral_MEMBER_NO", MEMBER_NO.Text)
        h.Add("Referral_MEMBER_Name", MEMBER_NAME.Text)
        h.Add("Referral_Integral", ReferralPoints(R.Cells(6).Value))
        h.Add("Referral_NO", R.Cells(12).Value & "")
        h.Add("Referral_Name", R.Cells(7).Value & "")
        h.Add("COMMENT", COMMENT1.Text)
        h.Add("OPERATOR_ID", caozuoyuan1)
        Dim Points As New CallaFen.CallaFen(MK.OleConn, "Referral_Points")
        Points.Add(h)
        AddSQL("Referral_Points", h, "")
    End Sub
    '改变（删除）该会员的转介绍会员
    Sub Savezuanjieshao(ByVal tjID As String)
        Dim upValue As New Hashtable
        upValue.Add("Referral_Member_ID", CInt(Val(tjID)))
        AccessHandle.ExeTSql("update MEMBER set Referral_Member_ID=? where MEMBER_ID=?", New Object() {IIf(tjID = "", DBNull.Value, tjID), CurrMember("MEMBER_ID")})
        UpdateSQL("member", upValue, "MEMBER_ID=" & CurrMember("MEMBER_ID"), "", False)
        CurrMember("Referral_Member_ID") = IIf(tjID = "", DBNull.Value, tjID)
    End Sub
#End Region

#Region "按次结算"
    '载入该会员的充值次数（套餐重复明细）
    Sub taocancongfuMX1()
        Dim db As New CallaFen.CallaFen(MK.OleConn, "CHARGE_COUNT")
        Dim newDt As DataTable = db.Find("", "Member_ID=" & CInt(CurrMember("MEMBER_ID")), "")
        bctcmx1 = Nothing
        If newDt.Rows.Count > 0 Then
            ReDim bctcmx1(newDt.Rows.Count - 1, 9)
            For m1 = 0 To newDt.Rows.Count - 1
                bctcmx1(m1, 0) = newDt.Rows(m1).Item("PRODUCT_GROUP_ID").ToString
                bctcmx1(m1, 1) = newDt.Rows(m1).Item("Member_ID").ToString
                bctcmx1(m1, 2) = newDt.Rows(m1).Item("Product_Info_ID").ToString
                bctcmx1(m1, 3) = newDt.Rows(m1).Item("PRODUCT_NO").ToString '服务编号
                bctcmx1(m1, 4) = newDt.Rows(m1).Item("LEAVING_DEAL_TIMES").ToString '服务次数
                bctcmx1(m1, 5) = newDt.Rows(m1).Item("Charge_package").ToString
                bctcmx1(m1, 6) = newDt.Rows(m1).Item("Recharge_classification").ToString '服务分类
                bctcmx1(m1, 7) = newDt.Rows(m1).Item("Branch_Office1").ToString
                bctcmx1(m1, 8) = newDt.Rows(m1).Item("PRODUCT_GROUP_ID").ToString
                bctcmx1(m1, 9) = newDt.Rows(m1).Item("Package_HISTORY_NO").ToString '消费序列号
            Next
        End If
    End Sub
    '剩余次数；分类为空表示单项（按单项）
    Function taocancongfuMX1(ByVal huiyuanID As String, ByVal fuwufeilei As String, ByVal feileiNO As String) As Integer
        TAOCANMX11 = False
        If bctcmx1 Is Nothing Then Return 0
        For a As Integer = 0 To UBound(bctcmx1, 1)
            If bctcmx1(a, 3) = feileiNO And bctcmx1(a, 1) = huiyuanID And (bctcmx1(a, 6) = fuwufeilei Or (fuwufeilei = "" And (bctcmx1(a, 6) = "按单项" Or bctcmx1(a, 6) = ""))) Then
                TAOCANMX11 = True
                Return Val(bctcmx1(a, 4))
            End If
        Next
        Return 0
    End Function
    Sub ServerClear()
        PRODUCT_NO1.Text = ""
        PRODUCT_NAME1.Text = ""
        kouchucishu.Text = 0
        Xiaofeijifen.Text = 0
        xiaoshou.Text = 0
        BUY_COUNT1.Value = 1
        currServer = Nothing
    End Sub
    '选中的服务（View_CHARGE_COUNT 行）
    Sub LoadServerInfo(ByVal Server As DataRow, ByVal fenlei As String)
        currServer = Server
        congdanxiang = fenlei
        danxiangcishu = Val(Server("LEAVING_DEAL_TIMES").ToString)
        PRODUCT_NO1.Text = Server("PRODUCT_NO").ToString
        PRODUCT_NAME1.Text = Server("PRODUCT_NAME").ToString
        kouchucishu.Text = Val(Server("SALE_PRICE").ToString)
        Xiaofeijifen.Text = Val(Server("STOCK_NUM").ToString)
        xiaoshou.Text = Val(Server("Purchase_PRICE").ToString) * BUY_COUNT1.Value
    End Sub
    Sub saoma2()
        Dim Server As DataRow = Nothing
        If PRODUCT_NO1.Text.Trim <> "" Then Server = GetServer(PRODUCT_NO1.Text.Trim)
        If Server Is Nothing Then
            MsgBox("   没有找到服务，请确认服务编号是否正确！  ", MsgBoxStyle.Information, "会员消费")
            ServerClear()
        ElseIf Server("Recharge_classification").ToString = "按单项" Or Server("Recharge_classification").ToString = "" Then
            LoadServerInfo(Server, "单项")
        Else
            LoadServerInfo(Server, Server("Recharge_classification").ToString)
        End If
    End Sub
    Private Sub ButtonX13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX13.Click
        saoma2()
    End Sub
    Private Sub PRODUCT_NO1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRODUCT_NO1.KeyDown
        If e.KeyCode = Keys.Enter Then saoma2()
    End Sub
    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        myselectserver.huiyuanID(CurrMember("MEMBER_ID"))
        myselectserver.ShowDialog()
    End Sub
    Private Sub myselectserver_xiaofei(ByVal Product As DataRow, ByVal dxcs As Integer) Handles myselectserver.xiaofei
        PRODUCT_NO1.Text = Product("PRODUCT_NO").ToString
        saoma2()
    End Sub
    Private Sub myselectserver_xiaofei1(ByVal Product1 As DataRow, ByVal Product3 As String, ByVal fenlei As String) Handles myselectserver.xiaofei1
        chongzhilei = Product3
        If Product3 = "已被充值" Then
            LoadServerInfo(Product1, fenlei)
        Else
            MsgBox("   该套餐服务未充值，不能按次消费！  ", MsgBoxStyle.Information, "会员消费")
        End If
    End Sub
    Private Sub myselectserver_taocan(ByVal Product2 As DataRow) Handles myselectserver.taocan
        curtaocan = Product2
    End Sub
    Private Sub BUY_COUNT1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BUY_COUNT1.ValueChanged
        If Not currServer Is Nothing Then xiaoshou.Text = Val(currServer("Purchase_PRICE").ToString) * BUY_COUNT1.Value
    End Sub
    '加入到购买列表
    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        If currServer Is Nothing Then
            MsgBox("   请选中服务后，再加入购买列表！ ", MsgBoxStyle.Information, "会员消费")
            PRODUCT_NO1.Focus()
            Exit Sub
        End If
        If taocangoumaicisu(currServer("PRODUCT_NO").ToString) + kouchucishu.Text * BUY_COUNT1.Value > danxiangcishu Then
            MsgBox("   该服务的剩余次数不够！ ", MsgBoxStyle.Information, "会员消费")
            Exit Sub
        End If
        Dim Row As DataGridViewRow = DataGridViewX1.Rows(DataGridViewX1.Rows.Add())
        Row.Cells(0).Value = currServer("PRODUCT_GROUP_ID").ToString
        Row.Cells(1).Value = congdanxiang
        Row.Cells(2).Value = currServer("PRODUCT_NO").ToString
        Row.Cells(3).Value = currServer("PRODUCT_NAME").ToString
        Row.Cells(4).Value = GetFeileValue("View_PRODUCT_INFO", "GROUP_NAME", "PRODUCT_INFO_ID=" & CInt(currServer("PRODUCT_INFO_ID")))
        Row.Cells(5).Value = kouchucishu.Text
        Row.Cells(6).Value = BUY_COUNT1.Value
        Row.Cells(7).Value = Xiaofeijifen.Text
        Row.Cells(8).Value = kouchucishu.Text * BUY_COUNT1.Value
        Row.Cells(11).Value = Xiaofeijifen.Text * BUY_COUNT1.Value
        Row.Cells(12).Value = xiaoshou.Text
        Row.Cells(14).Value = "已被充值"
        Row.Tag = currServer
        KOUCHU_DEALTIME.Text = KOUCHU_DEALTIME.Text + Row.Cells(8).Value
        GET_BONUS2.Text = GET_BONUS2.Text + Row.Cells(11).Value
        xiaoshuozong.Text = Val(xiaoshuozong.Text) + Val(Row.Cells(12).Value)
        ticheng.DataGridViewX1.Rows.Clear()
        ButtonX5.Enabled = True
        ButtonX1.Enabled = True
        ServerClear()
    End Sub
    '删除选中服务
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If DataGridViewX1.SelectedRows.Count > 0 Then
            Dim Row As DataGridViewRow = DataGridViewX1.SelectedRows(0)
            KOUCHU_DEALTIME.Text = KOUCHU_DEALTIME.Text - Row.Cells(8).Value
            GET_BONUS2.Text = GET_BONUS2.Text - Row.Cells(11).Value
            xiaoshuozong.Text = xiaoshuozong.Text - Row.Cells(12).Value
            DataGridViewX1.Rows.Remove(Row)
            ticheng.DataGridViewX1.Rows.Clear()
            MsgBox("   服务[" & Row.Cells(3).Value & "],删除成功！  ", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "会员消费")
        Else
            MsgBox("   请选中服务后，再移除服务！ ", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "会员消费")
        End If
        If DataGridViewX1.Rows.Count < 1 Then
            ButtonX5.Enabled = False
            ButtonX1.Enabled = False
        End If
    End Sub
    '确认支付
    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        If MK.OleConn.State = ConnectionState.Closed Then MK.OleConn.Open()
        SysInfo = loadSysInfo()
        myCSZhiFu.ShowCSZhiFu(KOUCHU_DEALTIME.Text, GET_BONUS2.Text, xiaoshuozong.Text)
    End Sub
    Private Sub myCSZhiFu_CSZhiFu(ByVal KOUCHU_DEALTIME1 As Double, ByVal GET_BONUS1 As Double, ByVal ConsumePWD1 As String, ByVal CheckPrint1 As Boolean) Handles myCSZhiFu.CSZhiFu
        If CurrMember("MEMBER_PASSWORD") <> ConsumePWD1 Then
            MsgBox("    密码错误，请重新输入！   ", MsgBoxStyle.Information, "会员消费")
            Exit Sub
        End If
        PrnServerList = CreateServerPrnList()
        msgs = "扣除次数：" & KOUCHU_DEALTIME1 & "次  获得积分：" & GET_BONUS1 & vbCrLf
        SaveTotal(-1, CurrMember("BONUS") + GET_BONUS1, Val(CurrMember("LEAVING_DEAL_TIMES").ToString) - KOUCHU_DEALTIME1, Val(CurrMember("Owe_Money").ToString))
        SaveDeal()
        For Each Row As DataGridViewRow In DataGridViewX1.Rows
            SaveServerItem(Row)
        Next
        danxiang()
        If sz.Rows(0).Item("Multi_commission") = "Y" Then
            YGSGTC()                             '员工服务提成设置的提成，同手工结算
        End If
        If CheckPrint1 Then
            Try
                PrintDocument3.Print()
            Catch ex As Exception
                MsgBox("  没有安装票据打印机！    ", MsgBoxStyle.Information, "打印错误")
            End Try
        End If
        MsgBox("会员[" & CurrMember("MEMBER_NO") & "]支付成功！" & vbCrLf & "点击[确定],操作下一位会员！", MsgBoxStyle.Information, "会员消费")
        myCSZhiFu.Close()
        Consume_Search3.Rselect()
    End Sub
    '按次消费明细：写 DEAL_DETAIL，扣除充值次数
    Sub SaveServerItem(ByVal Row As DataGridViewRow)
        Dim h As New Hashtable
        h.Add("DEAL_HISTORY_ID", CurrFormNo)
        h.Add("MEMBER_NO", CurrMember("MEMBER_ID"))
        If SHOPPING_GUIDE_ID2.Items.Count > 0 Then
            h.Add("SHOPPING_GUIDE_ID", SHOPPING_GUIDE_ID2.SelectedItem.tag("GUIDE_ID"))
            h.Add("SHOPPING_GUIDE_NAME", SHOPPING_GUIDE_ID2.SelectedItem.tag("GUIDE_NAME"))
        End If
        h.Add("OPERATOR_ID", caozuoyuan1)
        h.Add("PRODUCT_INFO_ID", Row.Cells(2).Value.ToString)
        h.Add("PRODUCT_NAME", Row.Cells(3).Value.ToString)
        h.Add("PRODUCT_GROUP_NAME", Row.Cells(4).Value.ToString)
        h.Add("ORIGINAL_PRICE", Val(Row.Tag("Purchase_PRICE").ToString))
        h.Add("DEAR_PRICE", Val(Row.Tag("Purchase_PRICE").ToString))
        h.Add("BUY_COUNT", CInt(Row.Cells(6).Value))
        h.Add("TOTAL_PRICE", Val(Row.Cells(12).Value & ""))
        h.Add("KOUCHU_DEALTIME", CInt(Row.Cells(8).Value))
        h.Add("GET_BONUS", Val(Row.Cells(11).Value & ""))
        h.Add("DEAL_DATE", Now.ToShortDateString)
        h.Add("PRODUCT_Type", "服务")
        h.Add("Service_No", Service_No2.Text)
        h.Add("Classification", Row.Cells(1).Value.ToString)
        h.Add("PRODUCT_GROUP_ID", Row.Cells(0).Value.ToString)
        If myMemberType = "跨店会员" Then
            h.Add("Branch_Office1", CurrMember("Branch_Office"))
        End If
        mydb.Add(h)
        AddToField("CHARGE_COUNT", "LEAVING_DEAL_TIMES", "CHARGE_COUNT_ID", Row.Tag("CHARGE_COUNT_ID"), -CInt(Row.Cells(8).Value))
        If myMemberType = "跨店会员" Then
            AddSQL("DEAL_DETAIL", h, CurrMember("Branch_Office"))
        Else
            AddSQL("DEAL_DETAIL", h, "")
        End If
    End Sub
#End Region

#Region "输入检查、小票"
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub
    Private Sub ShuZi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ZheKou.KeyPress, ZheKou1.KeyPress, DEAR_PRICE.KeyPress, GET_BONUS.KeyPress, GET_BONUS1.KeyPress
        ' Only digits, control keys and the period (code 46) are let through.
        If Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or Asc(e.KeyChar) = 46) Then
            e.Handled = True
        End If
    End Sub
    Private Sub ZheKou_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZheKou.TextChanged
        If IsNumeric(ZheKou.Text) Then XiaoFeiJs()
    End Sub
    Private Sub ZheKou1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZheKou1.TextChanged
        If Not IsNumeric(sender.Text) Then
            sender.Text = sender.Tag
        End If
        If sender.Text.Trim <> "" Then
            If CDbl(sender.Text) > 1 Then
                sender.Text = sender.Tag
            Else
                sender.Tag = CDbl(sender.Text)
                DEAR_PRICE.Text = Math.Round(Val(ZheKou1.Text) * Val(ORIGINAL_PRICE.Text), 2)
            End If
        End If
    End Sub
    Private Sub TabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles TabControl1.SelectedTabChanged
        If Not CurrMember Is Nothing AndAlso CurrMember("Referral_Member_ID").ToString <> "" Then
            zhuanjieshaoxianshi()
        End If
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim InvoiceText As String = ""
        InvoiceText &= "         欢迎光临" & vbCrLf
        InvoiceText &= "   以下是您的消费信息！ " & vbCrLf
        InvoiceText &= "=============================" & vbCrLf
        InvoiceText &= "卡号：" & CurrMember("MEMBER_NO") & vbCrLf
        InvoiceText &= "姓名：" & CurrMember("MEMBER_NAME") & vbCrLf
        InvoiceText &= "-----------------------------" & vbCrLf
        If TabControl1.SelectedTab.Text = "订单结算" Then
            InvoiceText &= "品名/条码     数量     金额" & vbCrLf & ZhiFuMsg & vbCrLf
        Else
            InvoiceText &= "应收金额：" & SHISHOU_MONEY.Text & "元" & vbCrLf & "扣除卡内金额：" & KOUCHU_CARD_BALANCE.Text & "元" & vbCrLf
            InvoiceText &= "实收现金：" & SHISHOU_CASH.Value & "元" & vbCrLf & "找零：" & ZhaoLing.Text & "元" & vbCrLf
        End If
        InvoiceText &= Now.ToString & vbCrLf
        InvoiceText &= "操作员：" & caozuoyuan1 & vbCrLf
        InvoiceText &= "服务热线：" & SysInfo("REPORT_TEL") & vbCrLf
        InvoiceText &= "地址：" & SysInfo("REPORT_ADDRESS") & vbCrLf
        InvoiceText &= "-----------------------------" & vbCrLf
        MK.PrintString(SysInfo("REPORT_TITLE"), 12, 10, 10, e)
        MK.PrintString(InvoiceText, 9, 10, 40, e)
    End Sub
#End Region
End Class
