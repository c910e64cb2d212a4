' Partial form code that collects a member's recharge in two grids and then saves it. Single
' services are looked up by number into DataGridViewX4, and package services come back from the
' myselectserver dialog into DataGridViewX2; each is guarded by a duplicate scan that sets a
' shared flag (cfz or tccf) before a row is added. SaveDeal creates FormNo and writes the
' CHARGE_HISTORY header, so it must run before SaveLEAVINGDEAL and qiankuan, which record that
' number. Inserts go through a CallaFen object's Add and are repeated through AddSQL once the new
' ID is known. Updates for cross-store members (myMemberType "跨店会员") go only through UpdateSQL
' with their Branch_Office; for other members they go through both db.Update and UpdateSQL.
Imports System.Drawing
Imports DevComponents.DotNetBar
Imports CallaFen

Imports MoneyBox
Partial Public Class HYFunds1
    Inherits System.Windows.Forms.Form

#Region "添加单个服务消费类"
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Looks up the typed service number; a missing match shows a message box and returns focus
        ' to the input box without touching the grid.
        Dim row As DataRow = GetServer(PRODUCT_NO1.Text)

        If row Is Nothing Then
            MsgBox("   没有找到服务，请确认商品服务是否正确！   ", MsgBoxStyle.Information, "会员消费")
            PRODUCT_NO1.Focus()
            Return
        End If

        ' jiancecongfu only sets the form-level cfz flag, so it must be called right before cfz is
        ' tested.
        jiancecongfu(row)
        If cfz = True Then
            zhuangtailan.Text = "该服务已存在，请重新选择！"
            zhuangtailan.ForeColor = Color.Blue
            PRODUCT_NO1.Focus()
            Return
        End If
        Dim index As Integer
        Dim row1 As DataRow
        ' The count is taken before Rows.Add, so this index points at the row that is about to be
        ' added.
        index = DataGridViewX4.Rows.Count
        Dim temp As DataTable = New DataTable

        DataGridViewX4.Rows.Add()
        Dim newRow As DataGridViewRow = DataGridViewX4.Rows(index)
        row1 = GetServer(row("PRODUCT_NO"))
        newRow.Cells(0).Value = row("PRODUCT_NO") '编号
        newRow.Cells(1).Value = row("PRODUCT_NAME") '项目
        newRow.Cells(2).Value = row("GROUP_NAME") '类别
        ' A blank purchase price is stored as 0 so later sums never see an empty cell.
        If row("Purchase_PRICE").ToString <> "" Then '原价
            newRow.Cells(3).Value = row("Purchase_PRICE")
        Else
            newRow.Cells(3).Value = 0
        End If


        ' Cells 4 to 7 start at zero or at the default classification; SaveLEAVINGDEAL later reads
        ' them as paid money, owed money, remaining times and recharge classification.
        newRow.Cells(4).Value = 0 '实收金额
        newRow.Cells(5).Value = 0 '欠款
        newRow.Cells(6).Value = 0 '剩余次数
        newRow.Cells(7).Value = "按单项" '充值方式

        ' The Tag keeps the service DataRow; SaveLEAVINGDEAL reads PRODUCT_INFO_ID and PRODUCT_NO
        ' from it rather than from the visible cells.
        newRow.Tag = row
        currServer = row
    End Sub

    Private Sub PRODUCT_NO1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PRODUCT_NO1.KeyPress
        ' Enter in the service-number box runs the same path as the add button.
        If e.KeyChar = Chr(System.Windows.Forms.Keys.Enter) Then
            ButtonX3_Click(sender, New EventArgs)
        End If
    End Sub
    ''' <summary>
    ''' Sets cfz to True when any grid row's first cell equals the service's PRODUCT_NO. The loop
    ''' does not stop at the first match, and with no rows cfz stays False.
    ''' </summary>
    Public Sub jiancecongfu(ByVal chongfu As DataRow)
        cfz = False
        If DataGridViewX4.Rows.Count > 0 Then
            For Each row1 As DataGridViewRow In DataGridViewX4.Rows
                If row1.Cells(0).Value = chongfu("PRODUCT_NO") Then
                    cfz = True
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Keeps the per-product remaining count in CHARGE_COUNT. A product not yet in myChargeCount
    ''' gets a new row; a known one is updated to the old count plus this order's times. For
    ''' example, a stored 3 plus 5 from the grid gives 8.
    ''' </summary>
    Public Sub SaveLEAVINGCount(ByVal OrderItem As Hashtable)
        Dim db As New CallaFen.CallaFen(OleConn, "CHARGE_COUNT")
        Dim ht As New Hashtable
        If myChargeCount.ContainsKey(OrderItem.Item("PRODUCT_NO")) = False Then
            ht.Add("MEMBER_ID", OrderItem("MEMBER_ID"))
            ht.Add("PRODUCT_INFO_ID", OrderItem("PRODUCT_INFO_ID"))
            ht.Add("PRODUCT_NO", OrderItem("PRODUCT_NO"))
            ht.Add("LEAVING_DEAL_TIMES", OrderItem("LEAVING_DEAL_TIMES"))
            ht.Add("Recharge_classification", "按单项")
            If myMemberType = "跨店会员" Then
                ht.Add("Branch_Office1", CurrMember("Branch_Office"))
            End If
            db.Add(ht)
            ' The ID is added only after db.Add, so the first insert leaves it out and AddSQL
            ' receives it.
            ht.Add("CHARGE_COUNT_ID", getLastId("CHARGE_COUNT", "CHARGE_COUNT_ID"))
            If myMemberType = "跨店会员" Then
                AddSQL("CHARGE_COUNT", ht, CurrMember("Branch_Office"))
            Else
                AddSQL("CHARGE_COUNT", ht, "")
            End If
        Else '获得原先的次数+1
            ' Only LEAVING_DEAL_TIMES is written on update; the row is picked by product, member
            ' and the "按单项" classification.
            ht.Add("LEAVING_DEAL_TIMES", CLng(myChargeCount.Item(OrderItem("PRODUCT_NO"))) + OrderItem("LEAVING_DEAL_TIMES"))
            If myMemberType = "跨店会员" Then
                ' Cross-store members are updated only through UpdateSQL with their branch; other
                ' members go through db.Update as well.
                UpdateSQL("CHARGE_COUNT", ht, "PRODUCT_INFO_ID" & "=" & OrderItem("PRODUCT_INFO_ID") & " and Member_ID" & "= " & OrderItem("MEMBER_ID") & "and Recharge_classification='按单项'", CurrMember("Branch_Office"), True)
            Else
                db.Update(ht, "PRODUCT_INFO_ID" & "=" & OrderItem("PRODUCT_INFO_ID") & " and Member_ID" & "= " & OrderItem("MEMBER_ID") & "and Recharge_classification='按单项'")
                UpdateSQL("CHARGE_COUNT", ht, "PRODUCT_INFO_ID" & "=" & OrderItem("PRODUCT_INFO_ID") & " and Member_ID" & "= " & OrderItem("MEMBER_ID") & "and Recharge_classification='按单项'", "", False)
            End If
        End If
        ht = Nothing
    End Sub
    ''' <summary>
    ''' Writes one CHARGE_DETAIL row per line of DataGridViewX4 under the current FormNo, so
    ''' SaveDeal must have set FormNo first.
    ''' </summary>
    Public Sub SaveLEAVINGDEAL()
        Dim ht As Hashtable
        Dim db As New CallaFen.CallaFen(OleConn, "CHARGE_DETAIL")
        For Each row As DataGridViewRow In DataGridViewX4.Rows
            ht = New Hashtable
            ht.Add("CHARGE_HISTORY_NO", FormNo)
            ht.Add("MEMBER_ID", CurrMember("MEMBER_ID"))
            ht.Add("PRODUCT_INFO_ID", row.Tag("PRODUCT_INFO_ID"))
            ht.Add("PRODUCT_NO", row.Tag("PRODUCT_NO"))
            ht.Add("DEAL_TIMES_Money", row.Cells(4).Value)
            ht.Add("Owe_Money", row.Cells(5).Value) '欠款
            ht.Add("LEAVING_DEAL_TIMES", row.Cells(6).Value)
            ht.Add("Recharge_classification", row.Cells(7).Value)
            If myMemberType = "跨店会员" Then
                ht.Add("Branch_Office1", CurrMember("Branch_Office"))
            End If
            db.Add(ht)
            ' SaveLEAVINGCount is handed the same hashtable before CHARGE_DETAIL_ID is added, so
            ' it works only from the member, product and times keys.
            SaveLEAVINGCount(ht)
            ht.Add("CHARGE_DETAIL_ID", getLastId("CHARGE_DETAIL", "CHARGE_DETAIL_ID"))
            If myMemberType = "跨店会员" Then
                AddSQL("CHARGE_DETAIL", ht, CurrMember("Branch_Office"))
            Else
                AddSQL("CHARGE_DETAIL", ht, "")
            End If
        Next
        db = Nothing
        ht = Nothing
    End Sub

    ''' <summary>
    ''' Starts a new FormNo on each call and writes the recharge header from the form's totals. The
    ''' values are stored as the text or value the controls hold.
    ''' </summary>
    Public Sub SaveDeal()
        FormNo = CreateFormNo()
        Dim db As New CallaFen.CallaFen(OleConn, "CHARGE_HISTORY")
        Dim ht As New Hashtable
        ' The MEMBER_NO column receives the member's MEMBER_ID value.
        ht.Add("MEMBER_NO", CurrMember("MEMBER_ID"))
        ht.Add("CHARGE_HISTORY_NO", FormNo)
        ht.Add("OPERATOR_ID", caozuoyuan1)
        ht.Add("CHARGE_DATETIME", RegDate.ToString)
        ht.Add("CHARGE_NUM", BALANCE.Text)
        ht.Add("BONUS", BONUS.Text)
        ht.Add("BONUS_Money", BONUS_Money.Text)
        ht.Add("Payment_of_arrears", qiankuan_1.Value)
        ht.Add("LEAVING_DEAL_TIMES", LEAVING_DEAL_TIMES.Text) '剩余交易次数
        ht.Add("DEAL_TIMES_Money", DEAL_TIMES_Money.Text)
        ht.Add("Owe_Money", Owe_Money.Text) '欠款金额
        ht.Add("Package_amount", shishoutaocan.Text) '实收套餐
        ht.Add("Charge_packages_money", taochanzong.Text) '套餐总
        ht.Add("Package_number_of", taocaancishu.Text) '套餐次数
        ht.Add("SHISHOU_MONEY", SHISHOU_MONEY.Text)
        ht.Add("Donated_money", zengsongjinge.Text) '赠送金额
        ' The shopping guide is recorded only when the guide list has items; its ID comes from the
        ' selected item's Tag.
        If SHOPPING_GUIDE_ID.Items.Count > 0 Then
            ht.Add("SHOPPING_GUIDE_ID", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_ID"))
        End If
        ht.Add("COMMENT", COMMENT.Text)
        If myMemberType = "跨店会员" Then
            ht.Add("Branch_Office1", CurrMember("Branch_Office"))
        End If
        db.Add(ht)
        ht.Add("CHARGE_HISTORY_ID", getLastId("CHARGE_HISTORY", "CHARGE_HISTORY_ID"))
        If myMemberType = "跨店会员" Then
            AddSQL("CHARGE_HISTORY", ht, CurrMember("Branch_Office"))
        Else
            AddSQL("CHARGE_HISTORY", ht, "")
        End If
        db = Nothing
        ht = Nothing
    End Sub

    ''' <summary>
    ''' Adds this recharge's totals to the member row. Remaining times take both the single-service
    ''' times and the package count, so a member with 10, plus 4 and 2 here, ends with 16 when the
    ''' values are numeric.
    ''' </summary>
    Public Sub SaveTotal()
        Dim db As New CallaFen.CallaFen(OleConn, "member")
        Dim ht As New Hashtable
        ht.Add("LEAVING_DEAL_TIMES", CurrMember("LEAVING_DEAL_TIMES") + LEAVING_DEAL_TIMES.Text + taocaancishu.Text)
        ' A blank stored debt is replaced by the form's debt instead of being added to.
        If CurrMember("Owe_Money").ToString <> "" Then
            ht.Add("Owe_Money", CurrMember("Owe_Money") + Owe_Money.Text) '累加会员的欠款
        Else
            ht.Add("Owe_Money", Owe_Money.Text)
        End If

        ht.Add("BALANCE", CurrMember("BALANCE") + BALANCE.Text) '储值金额
        ht.Add("BONUS", CurrMember("BONUS") + BONUS.Text) '赠送积分
        If myMemberType = "跨店会员" Then
            UpdateSQL("member", ht, "MEMBER_ID=" & CurrMember("MEMBER_ID"), CurrMember("Branch_Office"), True)
        Else
            db.Update(ht, "MEMBER_ID=" & CurrMember("MEMBER_ID"))
            UpdateSQL("member", ht, "MEMBER_ID=" & CurrMember("MEMBER_ID"), "", False)
        End If
        db = Nothing
        ht = Nothing
    End Sub
    '查出会员帐户有多少欠款。如果欠款大于零，就自动扣除
    Public Sub SaveTotalqiankuan()
        Dim db As New CallaFen.CallaFen(OleConn, "member")
        Dim ht As New Hashtable
        Dim temp1 As New DataTable
        temp1 = db.Find("", "MEMBER_ID=" & CurrMember("MEMBER_ID") & "", "")
        Dim yue As Double
        If temp1.Rows.Count > 0 Then
            yue = temp1.Rows(0)("BALANCE")
        Else
            yue = 0
        End If
        If CurrMember("Owe_Money").ToString <> "" Then
            If CurrMember("Owe_Money") <> 0 Then
                ' A positive difference means the payment exceeds the debt, and the user decides
                ' whether the surplus goes onto the card.
                If qiankuan_1.Value - CurrMember("Owe_Money") > 0 Then
                    If MsgBox("是否把剩余金额：" & (qiankuan_1.Value - CurrMember("Owe_Money")) & "充值到会员卡内？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "会员欠款支付") = vbYes Then
                        ht.Add("Owe_Money", 0) '剩余金额充值到会员卡内
                        ht.Add("BALANCE", yue + qiankuan_1.Value - CurrMember("Owe_Money")) '储值金额
                        qiankuanshe = qiankuan_1.Value
                    Else
                        ht.Add("Owe_Money", 0) '剩余金额充值到会员卡内
                        qiankuanshe = CurrMember("Owe_Money")
                    End If
                ElseIf qiankuan_1.Value - CurrMember("Owe_Money") = 0 Then
                    ht.Add("Owe_Money", 0) '剩余金额充值到会员卡内
                Else
                    ' Underpaying asks for confirmation; on Yes the debt shrinks by the paid
                    ' amount, on No the method returns before any update.
                    If qiankuan_1.Value - CurrMember("Owe_Money") < 0 Then
                        If MsgBox("[支付欠款金额]小于[欠款]，是否需要继续？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "会员欠款支付") = vbYes Then
                            ht.Add("Owe_Money", CurrMember("Owe_Money") - qiankuan_1.Value) '支付欠款
                            qiankuanshe = qiankuan_1.Value
                        Else
                            Exit Sub
                        End If
                    End If
                End If
            Else
                ' A stored debt of 0 lets the user put the whole payment onto the balance;
                ' declining leaves the member row untouched.
                If MsgBox("对不起，该会员[没有欠款]信息，是否把该金额充值到会员卡类？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "会员欠款支付") = vbYes Then
                    ht.Add("BALANCE", yue + qiankuan_1.Value) '储值金额
                    qiankuanshe = qiankuan_1.Value
                Else
                    Exit Sub
                End If
            End If
        Else
            ' With a blank debt, Yes also writes debt 0 along with the new balance, while No exits
            ' before the update, so the debt entry it adds is never saved.
            If MsgBox("对不起，该会员[没有欠款]信息，是否把该金额充值到会员卡类？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "会员欠款支付") = vbYes Then
                ht.Add("BALANCE", yue + qiankuan_1.Value) '储值金额
                ht.Add("Owe_Money", 0) '剩余金额充值到会员卡内
                qiankuanshe = qiankuan_1.Value
            Else
                ht.Add("Owe_Money", 0) '剩余金额充值到会员卡内
                Exit Sub
            End If

        End If
        If myMemberType = "跨店会员" Then
            UpdateSQL("member", ht, "MEMBER_ID=" & CurrMember("MEMBER_ID"), CurrMember("Branch_Office"), True)
        Else
            db.Update(ht, "MEMBER_ID=" & CurrMember("MEMBER_ID"))
            UpdateSQL("member", ht, "MEMBER_ID=" & CurrMember("MEMBER_ID"), "", False)
        End If
        db = Nothing
        ht = Nothing
        temp1 = Nothing
    End Sub
    ''' <summary>
    ''' Logs the debt payment in Payment_Money under the current FormNo.
    ''' </summary>
    Public Sub qiankuan()
        Dim db As New CallaFen.CallaFen(OleConn, "Payment_Money")
        Dim ht As New Hashtable
        ht.Add("MEMBER_NO", CurrMember("MEMBER_NO"))
        ht.Add("MEMBER_NAME", CurrMember("MEMBER_NAME")) '会员名叫
        ht.Add("Serial_Number", FormNo)
        ht.Add("OPERATOR_ID", caozuoyuan1) '操作员
        ht.Add("Date_Time", RegDate.ToString) '日期
        ' With a stored debt, Payment_Balance is the payment minus the debt and can be negative,
        ' while Charge_Card_Balance is held at 0 or more. For example, 100 owed and 60 paid gives
        ' −40 and 0.
        If CurrMember("Owe_Money").ToString <> "" Then
            ht.Add("Amount_Owed", CurrMember("Owe_Money")) '欠款金额有
            ht.Add("Payment_Balance", qiankuan_1.Value - CurrMember("Owe_Money")) '支付欠款后的余额，
            If qiankuan_1.Value - CurrMember("Owe_Money") >= 0 Then
                ht.Add("Charge_Card_Balance", qiankuan_1.Value - CurrMember("Owe_Money")) '充值到会员卡中的余额  支付欠款掉后剩下的钱充值到会员卡类
            Else
                ht.Add("Charge_Card_Balance", 0) '充值到会员卡中的余额  支付欠款掉后剩下的钱充值到会员卡类
            End If
        Else
            ht.Add("Amount_Owed", 0) '欠款金额
            ht.Add("Payment_Balance", 0) '支付欠款后的余额，
            ht.Add("Charge_Card_Balance", qiankuan_1.Value) '充值到会员卡中的余额  支付欠款掉后剩下的钱充值到会员卡类
        End If

        ht.Add("Payment_Of_Arrears", qiankuan_1.Value) '实际支付欠款金额

        If SHOPPING_GUIDE_ID.Items.Count > 0 Then
            ht.Add("SHOPPING_GUIDE_ID", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_ID"))
        End If
        If SHOPPING_GUIDE_ID.Items.Count > 0 Then
            ht.Add("SHOPPING_GUIDE_NAME", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_NAME"))
        End If
        ht.Add("COMMENT", COMMENT.Text)
        db.Add(ht)
        ht.Add("Payment_ID", getLastId("Payment_Money", "Payment_ID"))
        ' The extra copy always uses an empty branch, whatever myMemberType holds.
        AddSQL("Payment_Money", ht, "")
        db = Nothing
        ht = Nothing
    End Sub
#End Region

    Private Sub ButtonX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX12.Click
        ' The package picker opens only when jiance is "YES", with TabItem2 shown and TabItem1
        ' hidden; the chosen service returns through the SelectServer1 event.
        If jiance = "YES" Then
            myselectserver.TabItem2.Visible = True
            myselectserver.TabItem1.Visible = False
            myselectserver.ShowDialog()
        Else
            zhuangtailan.Text = "未选择会员不能操作，请先选择会员！"
            zhuangtailan.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Adds a package service to DataGridViewX2 and raises taocaancishu by one for each accepted
    ''' row. That count is what SaveDeal stores as the package count and SaveTotal adds to the
    ''' member's remaining times.
    ''' </summary>
    Private Sub myselectserver_SelectServer1(ByVal Product1 As System.Data.DataRow) Handles myselectserver.SelectServer1

        Dim index As Integer
        index = DataGridViewX2.Rows.Count
        Dim temp As DataTable = New DataTable
        ' Duplicates are judged by GROUP_NAME, not by FW_Number, so two services of the same group
        ' cannot both be added.
        taocancongfu(Product1)
        If tccf = True Then
            zhuangtailan.Text = "该服务已存在，请删除后再选择！"
            zhuangtailan.ForeColor = Color.Blue
            PRODUCT_NO1.Focus()
            Return
        End If
        taocaancishu.Text = taocaancishu.Text + 1
        DataGridViewX2.Rows.Add()
        Dim newRow As DataGridViewRow = DataGridViewX2.Rows(index)
        newRow.Cells(0).Value = Product1("FW_Number").ToString
        newRow.Cells(1).Value = Product1("GROUP_NAME").ToString
        newRow.Cells(2).Value = 0 '实收金融
        ' The discount comes from the current member's grade, so CurrMember must already be
        ' loaded.
        newRow.Cells(3).Value = GetfuwuZekou(CurrMember("MEMBER_GRADE_ID")) '服务折扣
        newRow.Cells(4).Value = 0
        newRow.Cells(5).Value = 1
        newRow.Cells(6).Value = 0 '折扣金额
        ' Cell 8 keeps the product group ID, and the full DataRow is also kept in the Tag.
        newRow.Cells(8).Value = Product1("PRODUCT_GROUP_ID") '服务类别
        newRow.Tag = Product1
        currServer1 = Product1
    End Sub
    ''' <summary>
    ''' Sets tccf to True when any row's second cell equals the service's GROUP_NAME; with no rows
    ''' it stays False.
    ''' </summary>
    Sub taocancongfu(ByVal chongfu1 As DataRow)
        tccf = False
        If DataGridViewX2.Rows.Count > 0 Then
            For Each row12 As DataGridViewRow In DataGridViewX2.Rows
                If row12.Cells(1).Value = chongfu1("GROUP_NAME") Then
                    tccf = True
                End If
            Next
        End If
    End Sub


End Class
