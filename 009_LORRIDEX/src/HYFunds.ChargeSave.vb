' Builds a member's recharge: services are picked into DataGridViewX4, and the charge is then
' saved as a CHARGE_HISTORY header, CHARGE_DETAIL rows, CHARGE_COUNT totals and updated member
' totals, with a separate debt-payment path. The form number goes into the shared field FormNo.
' SaveDeal must run before SaveLEAVINGDEAL and qiankuan, because those two stamp their records
' with FormNo. Every save follows the same pattern: it fills a Hashtable, writes it through
' CallaFen and then mirrors it with AddSQL or UpdateSQL. For a "跨店会员" member the mirror carries
' that member's Branch_Office, and updates skip the local CallaFen write.
Imports System.Drawing.Printing
Imports CallaFen.CallaFen
Imports System.Web
Partial Public Class HYFunds
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Adds the typed product to the charge grid after two checks: the product must exist, and it
    ''' must not already be in the grid. Columns 4–6 start at 0 and are later read by
    ''' SaveLEAVINGDEAL as money, owe and times. Column 7 records the classification. The row Tag
    ''' keeps the product DataRow so the save can read its ids.
    ''' </summary>
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Dim Product As DataRow = GetServer(PRODUCT_NO1.Text)
        If Product Is Nothing Then
            MsgBox("   没有找到服务，请确认商品服务是否正确！   ", MsgBoxStyle.Information, "会员消费")
            PRODUCT_NO1.Focus()
        Else
            ' jiancecongfu resets cfz to False and then sets it, so cfz must be read only after
            ' this call.
            jiancecongfu(Product)

            If cfz = True Then

                zhuangtailan.Text = "该服务已存在，请重新选择！"
                zhuangtailan.ForeColor = Color.Blue
                PRODUCT_NO1.Focus()

            Else
                ' The row count taken before Rows.Add is the index the appended row receives,
                ' provided the grid keeps no placeholder new row at the end.
                Dim indx As Integer = DataGridViewX4.Rows.Count, currRow As DataGridViewRow, OtherRow As DataRow
                Dim tpTable As New DataTable
                DataGridViewX4.Rows.Add()
                currRow = DataGridViewX4.Rows(indx)
                OtherRow = GetServer(Product("PRODUCT_NO"))
                With currRow
                    .Cells(0).Value = Product("PRODUCT_NO")
                    .Cells(1).Value = Product("PRODUCT_NAME")
                    .Cells(2).Value = Product("GROUP_NAME")
                    ' An empty purchase price is stored as 0 so column 3 always holds a number.
                    If Product("Purchase_PRICE").ToString <> "" Then
                        .Cells(3).Value = Product("Purchase_PRICE")
                    Else
                        .Cells(3).Value = 0
                    End If

                    .Cells(4).Value = 0
                    .Cells(5).Value = 0
                    .Cells(6).Value = 0
                    .Cells(7).Value = "按单项"
                    ' SaveLEAVINGDEAL reads PRODUCT_INFO_ID and PRODUCT_NO back from this Tag
                    ' rather than from the visible cells.
                    .Tag = Product

                    ' currServer ends up holding the most recently added product.
                    currServer = Product
                End With

            End If

        End If

    End Sub

    Private Sub PRODUCT_NO1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PRODUCT_NO1.KeyPress
        ' Pressing Enter in the product-code box runs the same lookup and add as the button.
        If e.KeyChar = ChrW(Keys.Enter) Then
            ButtonX3_Click(sender, New System.EventArgs)
        End If
    End Sub
    ''' <summary>
    ''' Compares column 0 of every grid row with the product's PRODUCT_NO, using late-bound
    ''' equality. The loop does not stop early, but one match is enough to leave cfz True. An empty
    ''' grid leaves cfz False.
    ''' </summary>
    Public Sub jiancecongfu(ByVal chongfu As DataRow)
        cfz = False
        If DataGridViewX4.Rows.Count > 0 Then

            For Each xh As DataGridViewRow In DataGridViewX4.Rows
                If xh.Cells(0).Value = chongfu("PRODUCT_NO") Then

                    cfz = True

                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Keeps the member's remaining-times total for one product; OrderItem is the detail Hashtable
    ''' built in SaveLEAVINGDEAL. When myChargeCount has no entry for the product, a new
    ''' CHARGE_COUNT record is inserted. Otherwise the stored count is increased for the record
    ''' matching product, member and the "按单项" classification.
    ''' </summary>
    Public Sub SaveLEAVINGCount(ByVal OrderItem As Hashtable)

        Dim DataTool As New CallaFen.CallaFen(OleConn, "CHARGE_COUNT")
        ' A separate Hashtable is used so the detail row passed in is not altered by this method.
        Dim DataRow As New Hashtable
        If myChargeCount.ContainsKey(OrderItem("PRODUCT_NO")) = False Then

            DataRow.Add("MEMBER_ID", OrderItem("MEMBER_ID"))
            DataRow.Add("PRODUCT_INFO_ID", OrderItem("PRODUCT_INFO_ID"))
            DataRow.Add("PRODUCT_NO", OrderItem("PRODUCT_NO"))
            DataRow.Add("LEAVING_DEAL_TIMES", OrderItem("LEAVING_DEAL_TIMES"))
            DataRow.Add("Recharge_classification", "按单项")

            If myMemberType = "跨店会员" Then
                DataRow.Add("Branch_Office1", CurrMember("Branch_Office"))
            End If

            ' The id is read only after the local insert, so getLastId returns this record's key
            ' and the mirrored copy carries the same CHARGE_COUNT_ID.
            DataTool.Add(DataRow)
            DataRow.Add("CHARGE_COUNT_ID", getLastId("CHARGE_COUNT", "CHARGE_COUNT_ID"))
            If myMemberType = "跨店会员" Then
                AddSQL("CHARGE_COUNT", DataRow, CurrMember("Branch_Office"))
            Else
                AddSQL("CHARGE_COUNT", DataRow, "")
            End If
        Else
            ' The new total is the stored count plus this row's times: a stored 5 plus a row value
            ' of 3 saves 8.
            DataRow.Add("LEAVING_DEAL_TIMES", CLng(myChargeCount(OrderItem("PRODUCT_NO"))) + OrderItem("LEAVING_DEAL_TIMES"))

            If myMemberType = "跨店会员" Then
                ' For a cross-store member, only UpdateSQL is called, with the branch and the True
                ' flag; the local table is not written here.
                UpdateSQL("CHARGE_COUNT", DataRow, "PRODUCT_INFO_ID=" & OrderItem("PRODUCT_INFO_ID") & " and Member_ID= " & OrderItem("MEMBER_ID") & "and Recharge_classification='按单项'", CurrMember("Branch_Office"), True)
            Else

                ' A local member is updated through CallaFen first, then mirrored through
                ' UpdateSQL with an empty branch and False.
                DataTool.Update(DataRow, "PRODUCT_INFO_ID=" & OrderItem("PRODUCT_INFO_ID") & " and Member_ID= " & OrderItem("MEMBER_ID") & "and Recharge_classification='按单项'")
                UpdateSQL("CHARGE_COUNT", DataRow, "PRODUCT_INFO_ID=" & OrderItem("PRODUCT_INFO_ID") & " and Member_ID= " & OrderItem("MEMBER_ID") & "and Recharge_classification='按单项'", "", False)
            End If
        End If
        DataRow = Nothing
    End Sub
    ''' <summary>
    ''' Writes one CHARGE_DETAIL per grid row, all tagged with FormNo, so SaveDeal must already have
    ''' set it. Each row also passes through SaveLEAVINGCount to update its remaining-times total.
    ''' </summary>
    Public Sub SaveLEAVINGDEAL()
        Dim DataTool As New CallaFen.CallaFen(OleConn, "CHARGE_DETAIL")
        Dim DataRow As Hashtable

        For Each currRow As DataGridViewRow In DataGridViewX4.Rows
            DataRow = New Hashtable
            DataRow.Add("CHARGE_HISTORY_NO", FormNo)
            DataRow.Add("MEMBER_ID", CurrMember("MEMBER_ID"))
            DataRow.Add("PRODUCT_INFO_ID", currRow.Tag("PRODUCT_INFO_ID"))
            DataRow.Add("PRODUCT_NO", currRow.Tag("PRODUCT_NO"))
            DataRow.Add("DEAL_TIMES_Money", currRow.Cells(4).Value) '售价
            DataRow.Add("Owe_Money", currRow.Cells(5).Value) '成本
            DataRow.Add("LEAVING_DEAL_TIMES", currRow.Cells(6).Value) '合计 
            DataRow.Add("Recharge_classification", currRow.Cells(7).Value)
            '跨店充值
            If myMemberType = "跨店会员" Then
                DataRow.Add("Branch_Office1", CurrMember("Branch_Office"))

            End If
            '充值卡内添加充值次数
            DataTool.Add(DataRow)
            ' Called before CHARGE_DETAIL_ID is added, so SaveLEAVINGCount sees only the detail
            ' fields it reads (member, product ids, times).
            SaveLEAVINGCount(DataRow)
            ' The detail id is fetched after this row's insert and after the CHARGE_COUNT write,
            ' which goes to a different table.
            DataRow.Add("CHARGE_DETAIL_ID", getLastId("CHARGE_DETAIL", "CHARGE_DETAIL_ID"))

            If myMemberType = "跨店会员" Then
                AddSQL("CHARGE_DETAIL", DataRow, CurrMember("Branch_Office"))
            Else
                AddSQL("CHARGE_DETAIL", DataRow, "")
            End If
        Next
        DataTool = Nothing
        DataRow = Nothing
    End Sub

    ''' <summary>
    ''' Creates a new FormNo and writes the charge header from the form fields as entered.
    ''' SaveLEAVINGDEAL and qiankuan reuse that number afterwards.
    ''' </summary>
    Public Sub SaveDeal()
        FormNo = CreateFormNo()
        Dim DataTool As New CallaFen.CallaFen(OleConn, "CHARGE_HISTORY")
        Dim DataRow As New Hashtable
        DataRow.Add("MEMBER_NO", CurrMember("MEMBER_ID"))
        DataRow.Add("CHARGE_HISTORY_NO", FormNo)
        DataRow.Add("OPERATOR_ID", Me.Tag("ADMIN_ID"))
        DataRow.Add("CHARGE_DATETIME", RegDate.ToString)
        DataRow.Add("CHARGE_NUM", BALANCE.Text)
        DataRow.Add("BONUS", BONUS.Text)
        DataRow.Add("BONUS_Money", BONUS_Money.Text)
        DataRow.Add("Payment_of_arrears", qiankuan_1.Value) '欠款支付
        DataRow.Add("LEAVING_DEAL_TIMES", LEAVING_DEAL_TIMES.Text) '套餐折扣次数
        DataRow.Add("DEAL_TIMES_Money", DEAL_TIMES_Money.Text) '成本
        DataRow.Add("Owe_Money", Owe_Money.Text) '欠款
        DataRow.Add("Package_amount", shishoutaocan.Text) '套餐内含金额
        DataRow.Add("Charge_packages_money", taochanzong.Text) '套餐总价
        DataRow.Add("Package_number_of", taocaancishu.Text) '套餐总次数
        DataRow.Add("SHISHOU_MONEY", SHISHOU_MONEY.Text) '实得金额
        DataRow.Add("Donated_money", zengsongjinge.Text) '赠送金额
        '输入会员
        If SHOPPING_GUIDE_ID.Items.Count > 0 Then
            ' When the guide list has items, a guide must be selected, since SelectedItem is
            ' dereferenced without a check.
            DataRow.Add("SHOPPING_GUIDE_ID", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_ID"))
        End If

        DataRow.Add("COMMENT", COMMENT.Text)

        If myMemberType = "跨店会员" Then
            DataRow.Add("Branch_Office1", CurrMember("Branch_Office"))
        End If
        DataTool.Add(DataRow)
        ' The id is read after the local insert so the mirrored header keeps the same
        ' CHARGE_HISTORY_ID.
        DataRow.Add("CHARGE_HISTORY_ID", getLastId("CHARGE_HISTORY", "CHARGE_HISTORY_ID"))

        If myMemberType = "跨店会员" Then
            AddSQL("CHARGE_HISTORY", DataRow, CurrMember("Branch_Office"))
        Else
            AddSQL("CHARGE_HISTORY", DataRow, "")
        End If

        DataTool = Nothing
        DataRow = Nothing
    End Sub
    ''' <summary>
    ''' Adds this charge onto the member's stored totals and writes them back, using the same
    ''' local/remote split as the other updates.
    ''' </summary>
    Public Sub SaveTotal()
        Dim DataTool As New CallaFen.CallaFen(OleConn, "member")
        Dim DataRow As New Hashtable
        ' With late binding, a numeric stored value plus the text boxes gives numeric addition,
        ' evaluated left to right. For example, 10 + "2" + "1" saves 13.
        DataRow.Add("LEAVING_DEAL_TIMES", CurrMember("LEAVING_DEAL_TIMES") + LEAVING_DEAL_TIMES.Text + taocaancishu.Text)
        ' An empty stored debt (for example DBNull, whose ToString is "") is replaced by the new
        ' owe amount instead of being added to it.
        If CurrMember("Owe_Money").ToString <> "" Then
            DataRow.Add("Owe_Money", CurrMember("Owe_Money") + Owe_Money.Text) '欠款
        Else
            DataRow.Add("Owe_Money", Owe_Money.Text) '欠款
        End If
        DataRow.Add("BALANCE", CurrMember("BALANCE") + BALANCE.Text)
        DataRow.Add("BONUS", CurrMember("BONUS") + BONUS.Text)
        If myMemberType = "跨店会员" Then

            UpdateSQL("member", DataRow, "MEMBER_ID=" & CurrMember("MEMBER_ID"), CurrMember("Branch_Office"), True)
        Else
            DataTool.Update(DataRow, "MEMBER_ID=" & CurrMember("MEMBER_ID"))
            UpdateSQL("member", DataRow, "MEMBER_ID=" & CurrMember("MEMBER_ID"), "", False)
        End If
        DataTool = Nothing
        DataRow = Nothing

    End Sub
    ''' <summary>
    ''' Applies a debt payment of qiankuan_1.Value to the member. jiajia is the balance read fresh
    ''' from the member table, or 0 when no row is found. Example: owe 100 and pay 150. Yes clears
    ''' the debt, sets balance to jiajia+50 and qiankuanshe to 150. No clears the debt and sets
    ''' qiankuanshe to 100.
    ''' </summary>
    Public Sub SaveTotalqiankuan()
        Dim DataTool As New CallaFen.CallaFen(OleConn, "member")
        Dim DataRow As New Hashtable
        Dim tpTable As New DataTable
        tpTable = DataTool.Find("", "MEMBER_ID=" & CurrMember("MEMBER_ID") & "", "")
        Dim jiajia As Double
        If tpTable.Rows.Count > 0 Then
            jiajia = tpTable.Rows(0)("BALANCE")
        Else
            jiajia = 0
        End If

        If CurrMember("Owe_Money").ToString <> "" Then
            If CurrMember("Owe_Money") <> 0 Then
                '判断欠款输入金额是否使用完
                If qiankuan_1.Value - CurrMember("Owe_Money") > 0 Then
                    If MsgBox("是否把剩余金额：" & qiankuan_1.Value - CurrMember("Owe_Money") & "充值到会员卡内？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "会员欠款支付") = MsgBoxResult.Yes Then
                        '把欠款栏清零
                        DataRow.Add("Owe_Money", 0)
                        '把剩余金额充值到会员卡内
                        DataRow.Add("BALANCE", jiajia + qiankuan_1.Value - CurrMember("Owe_Money")) 'jiajia 为会员原有卡内剩余金额
                        '将欣赏金额赋值给qiankuanshe，保存到欠款表的支付欠款
                        qiankuanshe = qiankuan_1.Value
                    Else
                        '把欠款栏清零
                        DataRow.Add("Owe_Money", 0)
                        '判断将原欠款金额赋值给qiankuanshe，保存到欠款表
                        qiankuanshe = CurrMember("Owe_Money")
                    End If
                ElseIf qiankuan_1.Value - CurrMember("Owe_Money") = 0 Then

                    ' A payment exactly equal to the debt only clears Owe_Money; the balance is
                    ' untouched.
                    DataRow.Add("Owe_Money", 0)
                Else
                    '判断输入欠款金额和原有欠款金额，如果输入欠款金额小于原有欠款金额弹出提示
                    If qiankuan_1.Value - CurrMember("Owe_Money") < 0 Then
                        ' Example: owe 100, pay 60 and confirm. The debt becomes 40 and
                        ' qiankuanshe becomes 60.
                        If MsgBox("[支付欠款金额]小于[欠款]，是否需要继续？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "会员欠款支付") = MsgBoxResult.Yes Then
                            DataRow.Add("Owe_Money", CurrMember("Owe_Money") - qiankuan_1.Value)
                            '将欣赏金额赋值给qiankuanshe，保存到欠款表的支付欠款
                            qiankuanshe = qiankuan_1.Value
                        Else
                            ' Declining returns before any write, so the member record stays as it
                            ' was.
                            Exit Sub
                        End If
                    End If
                End If
            Else
                ' A stored debt of zero is treated like no debt: the payment can only go to the
                ' card balance.
                If MsgBox("对不起，该会员[没有欠款]信息，是否把该金额充值到会员卡类？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "会员欠款支付") = MsgBoxResult.Yes Then
                    '把新输入金额充值到会员卡内
                    DataRow.Add("BALANCE", jiajia + qiankuan_1.Value)
                    '将欣赏金额赋值给qiankuanshe，保存到欠款表的支付欠款
                    qiankuanshe = qiankuan_1.Value
                Else
                    ' Declining returns without any update.
                    Exit Sub
                End If
            End If
        Else

            If MsgBox("对不起，该会员[没有欠款]信息，是否把该金额充值到会员卡类？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "会员欠款支付") = MsgBoxResult.Yes Then
                '把新输入金额充值到会员卡内
                DataRow.Add("BALANCE", jiajia + qiankuan_1.Value)
                '把欠款栏清零
                DataRow.Add("Owe_Money", 0)
                '将欣赏金额赋值给qiankuanshe，保存到欠款表的支付欠款
                qiankuanshe = qiankuan_1.Value
            Else
                '把欠款栏清零
                DataRow.Add("Owe_Money", 0)
                ' Returns before the write below, so the Owe_Money entry added just above is not
                ' saved.
                Exit Sub
            End If
        End If
        ' Reached only on accepted paths, and writes whichever of Owe_Money and BALANCE those
        ' paths added.
        If myMemberType = "跨店会员" Then
            UpdateSQL("member", DataRow, "MEMBER_ID=" & CurrMember("MEMBER_ID"), CurrMember("Branch_Office"), True)
        Else
            DataTool.Update(DataRow, "MEMBER_ID=" & CurrMember("MEMBER_ID"))
            UpdateSQL("member", DataRow, "MEMBER_ID=" & CurrMember("MEMBER_ID"), "", False)
        End If
        DataTool = Nothing
        DataRow = Nothing
        tpTable = Nothing
    End Sub
    ''' <summary>
    ''' Records the debt payment in Payment_Money under the current FormNo, with the owed amount,
    ''' what remains and what went to the card.
    ''' </summary>
    Public Sub qiankuan()
        '创建一个欠款支付表
        Dim DataTool As New CallaFen.CallaFen(OleConn, "Payment_Money")
        Dim DataRow As New Hashtable
        DataRow.Add("MEMBER_NO", CurrMember("MEMBER_NO")) '会员号
        DataRow.Add("MEMBER_NAME", CurrMember("MEMBER_NAME")) '会员名称
        DataRow.Add("Serial_Number", FormNo) '欠款流水号
        DataRow.Add("OPERATOR_ID", Me.Tag("ADMIN_ID")) '操作员
        DataRow.Add("Date_Time", RegDate.ToString) '支付时间
        If CurrMember("Owe_Money").ToString <> "" Then '原欠款金额
            DataRow.Add("Amount_Owed", CurrMember("Owe_Money"))
            ' Payment_Balance is paid minus owed and can be negative: owe 100, pay 60 gives -40.
            DataRow.Add("Payment_Balance", qiankuan_1.Value - CurrMember("Owe_Money")) '支付欠款后欠款金额
            ' Only a surplus is treated as a card top-up: owe 100, pay 150 gives 50; any shortfall
            ' gives 0.
            If qiankuan_1.Value - CurrMember("Owe_Money") >= 0 Then
                DataRow.Add("Charge_Card_Balance", qiankuan_1.Value - CurrMember("Owe_Money")) '充值到会员卡里的金额
            Else
                DataRow.Add("Charge_Card_Balance", 0)
            End If

        Else
            ' With no stored debt, the whole payment counts as card balance.
            DataRow.Add("Amount_Owed", 0)
            DataRow.Add("Payment_Balance", 0)
            DataRow.Add("Charge_Card_Balance", qiankuan_1.Value)
        End If
        DataRow.Add("Payment_Of_Arrears", qiankuan_1.Value) '支付欠款金额
        '输入会员
        If SHOPPING_GUIDE_ID.Items.Count > 0 Then
            DataRow.Add("SHOPPING_GUIDE_ID", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_ID"))
        End If
        '输入会员
        If SHOPPING_GUIDE_ID.Items.Count > 0 Then
            ' The guide name comes from the same selected item's tag as the id above, so both
            ' require a selection.
            DataRow.Add("SHOPPING_GUIDE_NAME", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_NAME"))
        End If

        DataRow.Add("COMMENT", COMMENT.Text)
        DataTool.Add(DataRow)
        ' The id is read after the local insert so the mirrored payment keeps the same Payment_ID.
        DataRow.Add("Payment_ID", getLastId("Payment_Money", "Payment_ID"))

        ' Only this shop's members get here (ButtonX4_Click refuses a cross-branch member's debt
        ' payment), so the record is sent with an empty branch.
        AddSQL("Payment_Money", DataRow, "")

        DataTool = Nothing
        DataRow = Nothing
    End Sub
    Private Sub ButtonX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX12.Click
        ' The package picker opens on its second tab only after a member has been chosen (jiance =
        ' "YES"); otherwise a red status message is shown.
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
    ''' Receives a service chosen in the picker and appends it to the package grid DataGridViewX2.
    ''' taocancongfu runs first, and its result is read from tccf.
    ''' </summary>
    Private Sub myselectserver_SelectServer1(ByVal Product1 As System.Data.DataRow) Handles myselectserver.SelectServer1
        Dim nRowIndex As Integer = DataGridViewX2.Rows.Count, currRow1 As DataGridViewRow
        Dim tpTable As New DataTable
        taocancongfu(Product1)
        If tccf = True Then

            zhuangtailan.Text = "该服务已存在，请删除后再选择！"
            zhuangtailan.ForeColor = Color.Blue
            PRODUCT_NO1.Focus()

        Else
            ' String plus Integer is numeric under late binding, so "3" becomes "4". This count is
            ' saved by SaveDeal as Package_number_of and added by SaveTotal.
            taocaancishu.Text += 1
            DataGridViewX2.Rows.Add()
            currRow1 = DataGridViewX2.Rows(nRowIndex)


            With currRow1
                .Cells(0).Value = Product1("FW_Number").ToString
                .Cells(1).Value = Product1("GROUP_NAME").ToString
                .Cells(2).Value = 0
                ' Column 3 takes the discount GetfuwuZekou returns for the member's grade; column
                ' 7 is left unset.
                .Cells(3).Value = GetfuwuZekou(CurrMember("MEMBER_GRADE_ID"))
                .Cells(4).Value = 0
                .Cells(5).Value = 1
                .Cells(6).Value = 0 '次数
                .Cells(8).Value = Product1("PRODUCT_GROUP_ID")
                .Tag = Product1
                ' currServer1 ends up holding the last service added to the package grid.
                currServer1 = Product1


            End With

        End If
    End Sub
End Class
