' Handles the gift-count grid DataGridViewX5 of a recharge control: typed numbers are cleaned,
' each entered count is checked against the package's gifted total found in DataGridViewX6, and
' each grid row is saved as a CHARGE_DETAIL record plus a CHARGE_COUNT record. The bctcmx array is
' searched by cunzaijilu and zengsongcongfuMX, whose results (zsjisu, zsxuliehao1, ZENGSONGMX,
' ZENGSONGDANCI) decide whether SaveZENGSONG inserts a new count row or adds to an existing one.
' SaveZENGSONGMING must run cunzaijilu before the per-row saves. The remaining handlers keep money
' totals in step with numeric inputs and pass employee numbers to and from a selection dialog as
' comma-separated text.
Imports CallaFen.CallaFen
Imports System.Math
Imports Excel = Microsoft.Office.Interop.Excel
Imports VB = Microsoft.VisualBasic

Partial Public Class HYFunds
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The edited column and row are kept in the shared fields zsdanlie and zshang; column 3 is
    ''' only normalized, while column 4 is normalized and then checked against the remaining gift
    ''' count.
    ''' </summary>
    Private Sub DataGridViewX5_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX5.CellValueChanged
        zsdanlie = e.ColumnIndex
        zshang = e.RowIndex
        If DataGridViewX5.Rows.Count > 0 Then
            If zsdanlie = 3 Then
                Call qudiaobuguifanzzs3(3, zshang)
            ElseIf zsdanlie = 4 Then
                Call qudiaobuguifanzzs3(4, zshang)
                ' zschaxuncishu(row) already leaves this row out, so subtracting the cell gives
                ' what is left: gifted total 10, other rows using 3, this cell 4, leaves 3.
                If zschaxuncishu(zshang) - Val(DataGridViewX5.Item(4, zshang).Value) >= 0 Then
                    zhuangtailan.Text = "您的套餐(" & DataGridViewX5.Item(2, zshang).Value & ")总次数还剩余：" & zschaxuncishu(zshang) - Val(DataGridViewX5.Item(4, zshang).Value) & "次"
                    zhuangtailan.ForeColor = Color.Blue
                Else
                    MsgBox("   输入次数超过套餐(" & DataGridViewX5.Item(2, zshang).Value & ")赠送次数，请重新输入！   ", MsgBoxStyle.Information, "输入错误")
                    ' Setting the cell raises CellValueChanged again, so the handler re-runs with
                    ' the new value.
                    DataGridViewX5.Item(4, zshang).Value = 0
                End If
            End If

        End If
    End Sub

    Private Sub DataGridViewX5_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridViewX5.EditingControlShowing


        ' Any exception, for example a failed cast when the editing control is not a text box, is
        ' caught and ignored.
        Try


            fuwuliebie = "DataGridViewX5"
            Dim control As TextBox = CType(CType(sender, DataGridView).CurrentCell. _
              DataGridView.EditingControl, TextBox)
            Dim contro As DataGridViewTextBoxEditingControl = CType(e.Control, DataGridViewTextBoxEditingControl)
            contro.SelectAll()

            ' Removing before adding keeps one KeyPress subscription, since the grid can reuse the
            ' same editing control for later edits.
            RemoveHandler contro.KeyPress, AddressOf Cells_KeyPress
            AddHandler contro.KeyPress, AddressOf Cells_KeyPress
            Dim textChangedHandler As EventHandler = AddressOf control_TextChanged
        Catch ex As Exception
        End Try

    End Sub
    '*****去掉不规范数据
    Public Sub qudiaobuguifanzzs3(ByVal a As Integer, ByVal b As Integer)
        ' a is the column and b the row of the cell to normalize.
        Dim aa, qian As Integer, daxin() As String

        Dim c As Integer = 0
        qian = DataGridViewX5.Rows.Count

        ' A row index of -1 is skipped.
        If b <> -1 Then
            ' s keeps the text as typed; both later scans read s, not the corrected cell value.
            Dim s As String = DataGridViewX5.Item(a, b).Value
            If InStr(DataGridViewX5.Item(a, b).Value, ".", CompareMethod.Binary) > 0 Then '是否含有小数点
                daxin = s.Split(".") '分解小数点
                ' Examples: "-.5" becomes "-0.5", ".5" becomes "0.5" and "5." becomes "5"; "1.2.3"
                ' matches no branch and is left as it is.
                If daxin(0) = "-" And daxin(1).Length > 0 Then '第一为-号的时候
                    DataGridViewX5.Item(a, b).Value = "-0." & daxin(1)
                ElseIf daxin(0) = "" And daxin(1).Length > 0 Then '第一为空的时候
                    DataGridViewX5.Item(a, b).Value = "0." & daxin(1)
                ElseIf daxin(1).Length <= 0 Then '有多个小数点
                    DataGridViewX5.Item(a, b).Value = Mid(DataGridViewX5.Item(a, b).Value, 1, Len(DataGridViewX5.Item(a, b).Value) - 1)
                End If
            Else
                ' Zeros are counted from the second character on: "007" and "50" contain one there
                ' and are rewritten through Val (to 7 and 50), while "05" has none and stays "05".
                aa = 1

                Do While aa <> 0
                    aa = aa + 1
                    aa = InStr(aa, s, "0", CompareMethod.Text)
                    If aa <> 0 Then
                        c = c + 1
                    End If
                Loop
                If c >= 1 Then
                    DataGridViewX5.Item(a, b).Value = Val(DataGridViewX5.Item(a, b).Value)
                End If
            End If
            ' An empty cell and the lone fragments "-", "." and "-0" all become 0.
            If DataGridViewX5.Item(a, b).Value = Nothing Then '判断第一为空时候的赋值

                DataGridViewX5.Item(a, b).Value = 0
            ElseIf DataGridViewX5.Item(a, b).Value.ToString = "-" Then
                DataGridViewX5.Item(a, b).Value = 0
            ElseIf DataGridViewX5.Item(a, b).Value.ToString = "." Then
                DataGridViewX5.Item(a, b).Value = 0
            ElseIf DataGridViewX5.Item(a, b).Value.ToString = "-0" Then
                DataGridViewX5.Item(a, b).Value = 0
            End If
            ' Only a minus at position 2 or later of the typed text s is rejected, so "-5" and
            ' "-.5" (now "-0.5") pass, while "5-3" or "--5" show the format message and reset the
            ' cell to 0.
            If InStr(DataGridViewX5.Item(a, b).Value, "-", CompareMethod.Binary) > 0 Then '判断是否有-号
                aa = 1

                ' c is cleared of the zero count from the scan above, and this scan of s also starts
                ' at its second character.
                c = 0
                Do While aa <> 0
                    aa = aa + 1
                    aa = InStr(aa, s, "-", CompareMethod.Text)

                    If aa <> 0 Then
                        c = c + 1
                    End If
                Loop
                If c >= 1 Then

                    MsgBox("   输入格式错误，请重新输入！   ", MsgBoxStyle.Information, "格式错误")
                    zhuangtailan.Text = "输入格式错误，请重新输入！"
                    zhuangtailan.ForeColor = Color.Blue
                    DataGridViewX5.Item(a, b).Value = 0
                End If

            End If


        End If
    End Sub
    '**************计算套餐赠送所剩次数
    Public Function zschaxuncishu(ByVal hang As Integer) As Integer
        Dim zsfuwu As String, zsi As Integer, zsj As Integer, zszengsong As Integer
        Dim zsxiaohao As Integer

        ' The result is the gifted total for the service minus the counts other grid rows already
        ' use.
        zszengsong = 0 '空着
        zsxiaohao = 0
        zsfuwu = ""
        ' If either grid is empty the function returns 0 and zssum2 is left unchanged.
        If DataGridViewX6.Rows.Count > 0 And DataGridViewX5.Rows.Count > 0 Then
            ' For a row index only that row is matched. A negative hang keeps the last matching
            ' pair in scan order.
            For zsj = 0 To DataGridViewX5.Rows.Count - 1
                For zsi = 0 To DataGridViewX6.Rows.Count - 1
                    If DataGridViewX6.Item(1, zsi).Value.ToString = DataGridViewX5.Item(2, zsj).Value.ToString And (hang < 0 Or zsj = hang) Then '服务项目一样的时候

                        zszengsong = Val(DataGridViewX6.Item(3, zsi).Value)
                        zsfuwu = DataGridViewX6.Item(1, zsi).Value.ToString

                    End If
                Next
            Next
            If DataGridViewX5.Rows.Count > 0 Then


                For zsj = 0 To DataGridViewX5.Rows.Count - 1

                    ' With a row index the row itself is left out, because the caller subtracts
                    ' that cell separately; with a negative index every row of the service is
                    ' summed.
                    If hang >= 0 Then
                        If zsfuwu = DataGridViewX5.Item(2, zsj).Value.ToString And zsj <> hang Then


                            zsxiaohao = zsxiaohao + Val(DataGridViewX5.Item(4, zsj).Value)
                        End If
                    Else
                        If zsfuwu = DataGridViewX5.Item(2, zsj).Value.ToString Then


                            zsxiaohao = zsxiaohao + Val(DataGridViewX5.Item(4, zsj).Value)
                        End If
                    End If
                Next
            End If


            ' Example: DataGridViewX6 gives 10 for service A and DataGridViewX5 holds A:3 and A:4;
            ' hang = 1 returns 10 - 3 = 7, hang = -1 returns 10 - 7 = 3. zssum2 receives the used
            ' count.
            zssum2 = zsxiaohao
            zschaxuncishu = zszengsong - zsxiaohao
        End If
    End Function

    Private Sub ButtonX17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX17.Click
        Dim zsfuwu As String = ""
        If DataGridViewX5.SelectedRows.Count > 0 Then

            ' The service name is read before the row is removed, since the row is gone
            ' afterwards.
            zsfuwu = DataGridViewX5.SelectedRows(0).Cells(2).Value
            Me.DataGridViewX5.Rows.Remove(Me.DataGridViewX5.SelectedRows(0))
        Else
            zhuangtailan.Text = "未选择服务项目，请选择后再重试！"
            zhuangtailan.ForeColor = Color.Red
            Exit Sub
        End If
        ' This runs only after a selected row was removed.
        If DataGridViewX5.Rows.Count > 0 Then
            ' The count is recomputed over all rows with hang = -1, so it belongs to the last
            ' service matched in scan order.
            zhuangtailan.Text = "您的套餐(" & zsfuwu & ")总次数还剩余：" & zschaxuncishu(-1) & "次"
            zhuangtailan.ForeColor = Color.Blue
        Else
            zhuangtailan.Text = "充值提示状态栏！"
            zhuangtailan.ForeColor = Color.Black
        End If
    End Sub
    '保存赠送


    Public Sub SaveZENGSONG(ByVal OrderItem As Hashtable)
        If DataGridViewX5.Rows.Count > 0 Then
            Dim ChargeCount As CallaFen.CallaFen
            ChargeCount = New CallaFen.CallaFen(MK.OleConn, "CHARGE_COUNT")
            Dim Item As Hashtable
            Item = New Hashtable
            Call taocancongfuMX()
            ' zengsongcongfuMX sets ZENGSONGMX and ZENGSONGDANCI from bctcmx for this product,
            ' group and member; they choose between insert and update below.
            Call zengsongcongfuMX(OrderItem("PRODUCT_NO"), OrderItem("PRODUCT_GROUP_ID"), OrderItem("MEMBER_ID"))
            If ZENGSONGMX = False Then
                Item.Add("MEMBER_ID", OrderItem("MEMBER_ID"))
                ' zsjisu and zsxuliehao1 come from cunzaijilu: with no matching earlier record the
                ' current FormNo is used as the history number.
                If zsjisu = 0 Then
                    Item.Add("Package_HISTORY_NO", FormNo)
                Else
                    Item.Add("Package_HISTORY_NO", zsxuliehao1)
                End If

                Item.Add("PRODUCT_INFO_ID", OrderItem("PRODUCT_INFO_ID"))
                Item.Add("PRODUCT_NO", OrderItem("PRODUCT_NO"))
                Item.Add("LEAVING_DEAL_TIMES", OrderItem("LEAVING_DEAL_TIMES"))

                Item.Add("Recharge_classification", OrderItem("Recharge_classification"))
                Item.Add("PRODUCT_GROUP_ID", OrderItem("PRODUCT_GROUP_ID"))
                If myMemberType = "跨店会员" Then
                    Item.Add("Branch_Office1", CurrMember("Branch_Office"))
                End If
                ChargeCount.Add(Item)

                ' The id is added only after ChargeCount.Add, so only the MK.AddSQL call receives
                ' CHARGE_COUNT_ID.
                Item.Add("CHARGE_COUNT_ID", MK.getLastId("CHARGE_COUNT", "CHARGE_COUNT_ID")) '消费次数ID
                If myMemberType = "跨店会员" Then
                    MK.AddSQL("CHARGE_COUNT", Item, CurrMember("Branch_Office"))

                Else
                    MK.AddSQL("CHARGE_COUNT", Item, "")
                End If
            Else
                ' 如果有这钟服务项目的话，就只更新本月有治疗的消费表里的服务项目服务的总次数状况
                Item.Add("LEAVING_DEAL_TIMES", ZENGSONGDANCI + OrderItem("LEAVING_DEAL_TIMES"))
                ' The update item carries only LEAVING_DEAL_TIMES, the stored gifted count plus
                ' the incoming one, and the filter selects this member's '赠送' row for the product;
                ' other members are updated through both ChargeCount.Update and MK.UpdateSQL.
                If myMemberType = "跨店会员" Then
                    MK.UpdateSQL("CHARGE_COUNT", Item, "PRODUCT_INFO_ID=" & OrderItem("PRODUCT_INFO_ID") & " and Member_ID= " & OrderItem("MEMBER_ID") & " and Recharge_classification='赠送'", CurrMember("Branch_Office"), True)

                Else
                    ChargeCount.Update(Item, "PRODUCT_INFO_ID=" & OrderItem("PRODUCT_INFO_ID") & " and Member_ID= " & OrderItem("MEMBER_ID") & " and Recharge_classification='赠送'")
                    MK.UpdateSQL("CHARGE_COUNT", Item, "PRODUCT_INFO_ID=" & OrderItem("PRODUCT_INFO_ID") & " and Member_ID= " & OrderItem("MEMBER_ID") & " and Recharge_classification='赠送'", "", False)

                End If
            End If
            Item = Nothing
        End If
    End Sub
    Public Sub SaveZENGSONGMING()
        If DataGridViewX5.Rows.Count > 0 Then
            Dim ChargeDetail As CallaFen.CallaFen, Item As Hashtable
            ChargeDetail = New CallaFen.CallaFen(MK.OleConn, "CHARGE_DETAIL")
            ' cunzaijilu runs once before the loop, so every row's count record uses the same
            ' history-number choice.
            Call cunzaijilu()
            For Each zsrow As DataGridViewRow In DataGridViewX5.Rows
                Item = New Hashtable

                Item.Add("CHARGE_HISTORY_NO", FormNo)
                Item.Add("MEMBER_ID", CurrMember("MEMBER_ID"))
                ' Grid columns map as 6 product info id, 0 product number, 3 price, 4 count, 5
                ' classification, 7 group id.
                Item.Add("PRODUCT_INFO_ID", zsrow.Cells(6).Value)
                Item.Add("PRODUCT_NO", zsrow.Cells(0).Value)
                Item.Add("Package_Price", zsrow.Cells(3).Value)
                Item.Add("LEAVING_DEAL_TIMES", zsrow.Cells(4).Value)
                Item.Add("Recharge_classification", zsrow.Cells(5).Value)
                Item.Add("PRODUCT_GROUP_ID", zsrow.Cells(7).Value)
                If myMemberType = "跨店会员" Then
                    Item.Add("Branch_Office1", CurrMember("Branch_Office"))
                End If
                ChargeDetail.Add(Item)
                ' SaveZENGSONG gets this detail item as OrderItem before CHARGE_DETAIL_ID is added
                ' and reads its member, product, group, count and classification keys.
                Call SaveZENGSONG(Item)
                Item.Add("CHARGE_DETAIL_ID", MK.getLastId("CHARGE_DETAIL", "CHARGE_DETAIL_ID")) '消费详细ID
                If myMemberType = "跨店会员" Then
                    MK.AddSQL("CHARGE_DETAIL", Item, CurrMember("Branch_Office"))

                Else
                    MK.AddSQL("CHARGE_DETAIL", Item, "")
                End If
            Next

            ChargeDetail = Nothing
            Item = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Sets zsjisu to 1 and zsxuliehao1 to column 9 of a bctcmx row whose columns 3, 6 and 1 match
    ''' a grid row's product number, classification and the current member; otherwise zsjisu stays
    ''' 0.
    ''' </summary>
    Public Sub cunzaijilu()
        zsjisu = 0
        For Each zsrow As DataGridViewRow In DataGridViewX5.Rows
            Dim n As Integer
            If bctcmx Is Nothing Then
                zsjisu = 0
            Else
                n = UBound(bctcmx, 1)
                For i = 0 To n
                    If bctcmx(i, 3) = zsrow.Cells(0).Value And bctcmx(i, 6) = zsrow.Cells(5).Value And bctcmx(i, 1) = CurrMember("MEMBER_ID") Then
                        zsxuliehao1 = bctcmx(i, 9)
                        zsjisu = 1
                        ' Exit Sub stops at the first match across all grid rows, so later rows
                        ' are never checked.
                        Exit Sub

                    End If
                Next
            End If


        Next
    End Sub
    '**************************查找赠送是不是赠送
    Public Sub zengsongcongfuMX(ByVal feileiNO As String, ByVal fuwufeilei As String, ByVal huiyuan As String)

        ' Unlike cunzaijilu this scan does not stop, so the last matching bctcmx row sets
        ' ZENGSONGDANCI.
        ZENGSONGMX = False
        Dim n As Integer '数组的最大行数
        If bctcmx Is Nothing Then
            ZENGSONGDANCI = 0
        Else
            ' When bctcmx exists but no row matches, ZENGSONGDANCI keeps its earlier value;
            ' SaveZENGSONG reads it only when ZENGSONGMX is True.
            n = UBound(bctcmx, 1)
            For i = 0 To n
                If bctcmx(i, 3) = feileiNO And bctcmx(i, 8) = fuwufeilei And bctcmx(i, 6) = "赠送" And bctcmx(i, 1) = huiyuan Then
                    ZENGSONGDANCI = bctcmx(i, 4)
                    ZENGSONGMX = True
                End If
            Next
        End If
    End Sub

    Private Sub BALANCE1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BALANCE1.ValueChanged

        BALANCE.Text = BALANCE1.Value
        ' Each part goes through Val, so non-numeric text counts as 0, and is rounded to 2 places:
        ' 100 + 20.456 + 0 + 5 gives 125.46.
        SHISHOU_MONEY.Text = Round(Val(BALANCE.Text), 2) + Round(Val(DEAL_TIMES_Money.Text), 2) + Round(Val(shishoutaocan.Text), 2) + Round(Val(BONUS_Money.Text), 2)


    End Sub

    Private Sub qiankuan_1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qiankuan_1.ValueChanged

    End Sub

    Private Sub BONUS_Money1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BONUS_Money1.ValueChanged
        BONUS_Money.Text = 0
        ' The same total as in BALANCE1_ValueChanged is recomputed, so changing either input
        ' refreshes SHISHOU_MONEY.
        BONUS_Money.Text = Round(BONUS_Money1.Value, 2)
        SHISHOU_MONEY.Text = Round(Val(BALANCE.Text), 2) + Round(Val(DEAL_TIMES_Money.Text), 2) + Round(Val(shishoutaocan.Text), 2) + Round(Val(BONUS_Money.Text), 2)
    End Sub

    Private Sub BONUS1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BONUS1.ValueChanged
        BONUS.Text = 0
        ' Only the bonus text is updated here; SHISHOU_MONEY is not recomputed.
        BONUS.Text = Round(BONUS1.Value, 2)
    End Sub

    Private Sub CheckPrint_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check.CheckedChanged
        If Check.Checked = True Then
            TextBoxX1.Text = 0
            ' Because the text was just set to 0, this equals kazhuanfuwu_1.Value rounded to 2
            ' places, so repeated toggling does not accumulate.
            TextBoxX1.Text = Round(Val(TextBoxX1.Text), 2) + Round(kazhuanfuwu_1.Value, 2)
        Else
            TextBoxX1.Text = 0

        End If
    End Sub


    Private Sub ButtonX15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX15.Click

        ' The employee numbers in DataGridViewX1 are passed as a comma list before the dialog
        ' opens modally.
        yuangongxuanze1.yuangongNO(yuangongticheng)
        yuangongxuanze1.ShowDialog()


    End Sub
    '********************------------获得员工提成数目
    Public Function yuangongticheng() As String
        Dim zssn As Integer, zsyg As String = ""
        If DataGridViewX1.Rows.Count > 0 Then
            For zssn = 0 To DataGridViewX1.Rows.Count - 1
                zsyg = zsyg + "," + DataGridViewX1.Item(0, zssn).Value.ToString
            Next
        End If
        ' The leading comma is dropped: rows 3 and 7 give ",3,7" and return "3,7"; an empty grid
        ' returns an empty string.
        Return Mid(zsyg, 2, zsyg.Length)
    End Function
    '*********************判断提成的查找
    Public Sub fenjieduan1(ByVal guding As Integer)
        Dim zongjie As New DataTable
        Dim zsi As Integer
        zongjie = mysc.Find("", "", "")
        If zongjie.Rows.Count > 0 Then
            For zsi = 0 To zongjie.Rows.Count - 1
                ' Ranges exclude their start and include their maximum: with rows 0–100 and
                ' 100–200, 100 picks the first and 101 the second; the last matching row wins and
                ' no match leaves tichebili1 unchanged.
                If zongjie.Rows(zsi).Item("Starting_Vlue") < guding And guding <= zongjie.Rows(zsi).Item("Maximum") Then
                    tichebili1 = zongjie.Rows(zsi).Item("Commission_Percentage")
                End If
            Next
        End If

    End Sub
    Private Sub yuangongxuanze1_ticheng1(ByVal Product As String) Handles yuangongxuanze1.ticheng
        If Product <> "" Then

            ' The list is split on commas, the format yuangongticheng produces, and each part goes
            ' through Val, so a non-numeric part becomes 0.
            Dim products() As String = Product.Split(",")
            Dim item As String
            For Each item In products
                tianjia(Val(item))
            Next
        End If

    End Sub


End Class
