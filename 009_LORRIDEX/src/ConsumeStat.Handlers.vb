' Handlers for a consumption statistics control. The summary and detail query buttons zero their
' total boxes, then reload. The export buttons write a grid to a file only when the SUJUDAOCHU
' permission check passes. Clicking a deal row fills the line-item grid. A delete refuses
' return/exchange and per-visit settlements and checks that each line's product still exists in
' stock. For order settlements it then puts stock back and records storage, before removing
' detail, history, points and commission rows. The delete button is switched on or off by the
' result the password dialog raises.
Imports CallaFen.CallaFen
Partial Public Class ConsumeStat
    Inherits System.Windows.Forms.UserControl

#Region "消费汇总"

    ''' <summary>
    ''' Zeroes every summary total box before LoadVwSumList runs, so figures from an earlier query
    ''' do not stay next to the new list.
    ''' </summary>
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        YINGSHOU_MONEY1.Text = 0
        SHISHOU_MONEY1.Text = 0
        YOUHUI_MONEY1.Text = 0
        SHISHOU_CASH1.Text = 0
        KOUCHU_CARD_BALANCE1.Text = 0
        KOUCHU_DEALTIME1.Text = 0
        GET_BONUS1.Text = 0

        zongqiankuan.Text = 0
        daijingjuan_2.Text = 0
        yinghangka_2.Text = 0
        jifen_2.Text = 0
        zhipiao_2.Text = 0
        dingjing_2.Text = 0
        miandan_2.Text = 0
        qita_2.Text = 0

        LoadVwSumList()
    End Sub
    '清除
    Public Sub qingchu3()
        ' Does the same resets as ButtonX4_Click but without a reload; shanchu1_Click calls it
        ' after emptying DataGridViewX2 so the totals match the cleared grid.
        YINGSHOU_MONEY1.Text = 0
        SHISHOU_MONEY1.Text = 0
        YOUHUI_MONEY1.Text = 0
        SHISHOU_CASH1.Text = 0
        KOUCHU_CARD_BALANCE1.Text = 0
        KOUCHU_DEALTIME1.Text = 0
        GET_BONUS1.Text = 0

        zongqiankuan.Text = 0
        daijingjuan_2.Text = 0
        yinghangka_2.Text = 0
        jifen_2.Text = 0
        zhipiao_2.Text = 0
        dingjing_2.Text = 0
        miandan_2.Text = 0
        qita_2.Text = 0
    End Sub
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Export goes ahead only when gongnenquanxian returns True for SUJUDAOCHU; otherwise a
        ' message box is shown and nothing is written.
        If gongnenquanxian("SUJUDAOCHU") Then
            Dim s1 As String = ""
            ' The default name is the report title plus the current year, month and day, with no
            ' zero padding, so single-digit months and days appear as one digit.
            SaveFileDialog1.FileName = "会员消费汇总统计_" & CStr(Year(Now)) & "年" & CStr(Month(Now)) & "月" & CStr(Now.Day) & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                s1 = SaveFileDialog1.FileName
                ' The path the user confirms, including any extension they type, is passed as is
                ' to DataToExecl along with DataGridViewX2.
                DataToExecl(DataGridViewX2, s1)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub

#End Region

#Region "消费明细"

    ''' <summary>
    ''' Detail query: resets the five detail total boxes, then calls LoadVwListmingxi.
    ''' </summary>
    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        tiche_zong.Text = 0
        shishou_1.Text = 0
        suliang_1.Text = 0
        xianshi.Text = 0
        ' rukufangshi reads this same box as WAREHOUSE_NO, so whatever it holds when a delete runs
        ' is what gets recorded.
        TextBoxX1.Text = 0
        LoadVwListmingxi()
    End Sub
    '清除
    Public Sub mxsuouo()
        ' Same resets as ButtonX6_Click without a reload; called after a delete empties
        ' DataGridViewX3.
        tiche_zong.Text = 0
        shishou_1.Text = 0
        suliang_1.Text = 0
        xianshi.Text = 0
        TextBoxX1.Text = 0

    End Sub
    '产品组选择
    Public Sub CreateProductClassList()
        '产品组
        ProductClass = GetProductClass()
        ' The list is rebuilt from scratch. Index 0 is a plain 全部 string with no Tag, followed by
        ' one ComboItem per group whose Tag carries PRODUCT_GROUP_ID.
        PRODUCT_GROUP_ID.Items.Clear()
        PRODUCT_GROUP_ID.Items.Add("全部")
        For Each row As DataRow In ProductClass.Rows
            Dim groupItem As New DevComponents.Editors.ComboItem
            groupItem.Text = CType(row("GROUP_NAME"), String)
            groupItem.Tag = row("PRODUCT_GROUP_ID")
            PRODUCT_GROUP_ID.Items.Add(groupItem)
        Next
        ' Count is at least 1 after 全部 is added, so the first item is always selected.
        If PRODUCT_GROUP_ID.Items.Count > 0 Then PRODUCT_GROUP_ID.SelectedIndex = 0
    End Sub
    '服务组选择
    Public Sub CreateServerClassList()
        '服务组
        ProductClass = GetServerClass()
        ' Same build as CreateProductClassList but for service groups; it overwrites the shared
        ' ProductClass field with the service table.
        PRODUCT_GROUP_ID2.Items.Clear()
        PRODUCT_GROUP_ID2.Items.Add("全部")
        For Each row As DataRow In ProductClass.Rows
            Dim groupItem As New DevComponents.Editors.ComboItem
            groupItem.Text = CType(row("GROUP_NAME"), String)
            groupItem.Tag = row("PRODUCT_GROUP_ID")
            PRODUCT_GROUP_ID2.Items.Add(groupItem)
        Next
        If PRODUCT_GROUP_ID2.Items.Count > 0 Then PRODUCT_GROUP_ID2.SelectedIndex = 0
    End Sub
    Function GetProductClass() As DataTable
        ' The two finders differ only in the GROUP_Type filter (商品 or 服务). Both return just the ID
        ' and name columns that the combo builders read.
        Return mytt.Find("PRODUCT_GROUP_ID,GROUP_NAME", "  GROUP_Type='商品'", "")
    End Function
    Function GetServerClass() As DataTable
        Return mytt.Find("PRODUCT_GROUP_ID,GROUP_NAME", "  GROUP_Type='服务'", "")
    End Function

    Private Sub CheckBoxX1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxX1.CheckedChanged
        ' Checking this box disables CheckBoxX2 and the service group combo, so the user cannot
        ' switch the other one on; unchecking re-enables both, and Indeterminate changes nothing.
        Select Case CheckBoxX1.CheckState
            Case CheckState.Checked
                CheckBoxX2.Enabled = False
                PRODUCT_GROUP_ID2.Enabled = False
            Case CheckState.Unchecked
                CheckBoxX2.Enabled = True
                PRODUCT_GROUP_ID2.Enabled = True
            Case CheckState.Indeterminate
        End Select
    End Sub

    ''' <summary>
    ''' Mirror of CheckBoxX1_CheckedChanged: checking disables CheckBoxX1 and the product group
    ''' combo.
    ''' </summary>
    Private Sub CheckBoxX2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxX2.CheckedChanged
        Select Case CheckBoxX2.CheckState
            Case CheckState.Checked
                CheckBoxX1.Enabled = False
                PRODUCT_GROUP_ID.Enabled = False
            Case CheckState.Unchecked
                CheckBoxX1.Enabled = True
                PRODUCT_GROUP_ID.Enabled = True
            Case CheckState.Indeterminate
        End Select
    End Sub
    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ' Same permission gate as the summary export, but exports DataGridViewX3.
        If gongnenquanxian("SUJUDAOCHU") Then
            Dim s1 As String = ""
            SaveFileDialog1.FileName = "会员消费明细表_" & CStr(Year(Now)) & "年" & CStr(Month(Now)) & "月" & CStr(Now.Day) & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                s1 = SaveFileDialog1.FileName
                DataToExecl(DataGridViewX3, s1)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub


#End Region

#Region "点击消费记录，显示具体消费商品"
    Private Sub DataGridViewX1_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewX1.CellMouseClick
        ' Any exception, for example SelectedRows(0) when no row is selected, is swallowed and the
        ' line grid is left as it was.
        Try
            If DataGridViewX1.Columns.Count > 0 Then
                ' Column 0 of the first selected row is read as the deal number.
                Dim orderno As String = DataGridViewX1.SelectedRows(0).Cells(0).Value '订单号
                xiaofeiminxi(orderno)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Public Sub xiaofeiminxi(ByVal orderno As String)
        Dim dt6 As New DataTable
        Dim jilu As String
        ' A null order number becomes an empty string and single quotes are doubled so the value
        ' fits inside the quoted filter, e.g. O'1 gives DEAL_HISTORY_ID='O''1'.
        jilu = "DEAL_HISTORY_ID='" & If(orderno, "").Replace("'", "''") & "'"
        dt6 = mybb.Find("", jilu, "")
        ' Clearing first keeps grid rows in step with dt6, so Rows(i) is the row just added; an
        ' empty result leaves the grid empty.
        DataGridViewX4.Rows.Clear()
        For i As Integer = 0 To dt6.Rows.Count - 1
            DataGridViewX4.Rows.Add()
            Dim row As DataGridViewRow = DataGridViewX4.Rows(i)
            row.Cells(0).Value = dt6.Rows(i).Item("DEAL_HISTORY_ID").ToString
            row.Cells(1).Value = dt6.Rows(i).Item("DEAL_DATETIME").ToString
            ' The member number is read by its qualified column name MEMBER.MEMBER_NO.
            row.Cells(2).Value = dt6.Rows(i).Item("MEMBER.MEMBER_NO").ToString
            row.Cells(3).Value = dt6.Rows(i).Item("MEMBER_NAME").ToString
            row.Cells(4).Value = dt6.Rows(i).Item("PRODUCT_INFO_ID").ToString
            row.Cells(5).Value = dt6.Rows(i).Item("PRODUCT_GROUP_NAME").ToString
            row.Cells(6).Value = dt6.Rows(i).Item("PRODUCT_NAME").ToString
            row.Cells(7).Value = dt6.Rows(i).Item("BUY_COUNT").ToString
            row.Cells(8).Value = dt6.Rows(i).Item("TOTAL_PRICE").ToString
            row.Cells(9).Value = dt6.Rows(i).Item("Deduct_a_percentage").ToString
            row.Cells(10).Value = dt6.Rows(i).Item("PROPORTIONAL").ToString
            row.Cells(11).Value = dt6.Rows(i).Item("COMMISSION_MONEY").ToString
            row.Cells(12).Value = dt6.Rows(i).Item("GUIDE_NO").ToString
            row.Cells(13).Value = dt6.Rows(i).Item("GUIDE_NAME").ToString
            row.Cells(14).Value = dt6.Rows(i).Item("PAY_TYPE").ToString
            row.Cells(15).Value = dt6.Rows(i).Item("COMMENT").ToString
            row.Cells(16).Value = dt6.Rows(i).Item("OPERATOR_ID").ToString
        Next
        dt6 = Nothing
    End Sub
#End Region

#Region "会员选择界面,积分会员选择用户"
    Private Sub huiyuan_xuanze_Click(sender As Object, e As EventArgs) Handles huiyuan_xuanze.Click
        ' Opens the member picker modally; its jifenhuiyuan event is handled below.
        jizhanhuiyuan.ShowDialog()
    End Sub
    Private Sub jizhanhuiyuan_jifenhuiyuan1(memberno As String, membername As String, MEMBER_ID1 As Integer) Handles jizhanhuiyuan.jifenhuiyuan
        ' The member's name, not the number, is put into MEMBER_NO; memberno and MEMBER_ID1 are
        ' not used.
        MEMBER_NO.Text = membername
        MEMBER_NO.Focus()
    End Sub
#End Region

#Region "删除消费记录"
    Private Sub shanchu1_Click(sender As Object, e As EventArgs) Handles shanchu1.Click
        Try
            ' Table objects on OleConn for the points and commission tables that the cascade
            ' removes later.
            Dim pointsreferralsummary As New CallaFen.CallaFen(OleConn, "Points_Referral_Summary")
            Dim referralPoints As New CallaFen.CallaFen(OleConn, "Referral_Points")
            Dim ServiceCommission As New CallaFen.CallaFen(OleConn, "Service_Commission")
            If DataGridViewX1.Columns.Count > 0 Then
                Dim orderno As String = DataGridViewX1.SelectedRows(0).Cells(0).Value '订单号
                ' Column 21 holds the settlement type, which decides whether the delete is refused
                ' and whether stock is returned.
                Dim style As String = DataGridViewX1.SelectedRows(0).Cells(21).Value '结算方式
                If style = "退货/换货" Then
                    MsgBox("   对不起，退换货记录不能删除！   ", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "删除失败")
                    Exit Sub
                End If
                If style = "按次结算" Then
                    MsgBox("   对不起，消费服务不能删除！   ", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "删除失败")
                    Exit Sub
                End If
                If orderno Is Nothing Then
                    MsgBox("   所选项无删除内容，请重新选择！   ", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "无删除内容")
                Else
                    ' Answering No ends the handler before anything is read or changed.
                    If MsgBox("  该消费记录被删除后，该记录下关联的所有产品消费记录、员工" & vbCrLf & "  消费提成将一同被删除！是否继续？" & Chr(13), MsgBoxStyle.Information + MsgBoxStyle.YesNo, "消费记录删除") = MsgBoxResult.No Then Exit Sub
                    ' Quotes are doubled once here; every later filter, plus tjkuchu and
                    ' rukumingxi, reuse this escaped value.
                    orderno = orderno.Replace("'", "''")
                    Dim dtsum As New DataTable
                    Dim dtmx As New DataTable
                    Dim dtsc As New DataTable
                    Dim ponits As New DataTable
                    Dim dtreferral As New DataTable
                    Dim dt6 As New DataTable

                    ' Before anything is deleted, each detail line's PRODUCT_INFO_ID must match a
                    ' PRODUCT_NO in mypi. The first missing product aborts the whole delete, so
                    ' tjkuchu's Rows(0) lookup below finds a row.
                    dtmx = mymx.Find("", "DEAL_HISTORY_ID='" & orderno & "'", "")
                    If dtmx.Rows.Count > 0 Then
                        For i As Integer = 0 To dtmx.Rows.Count - 1
                            dt6 = mypi.Find("", "PRODUCT_NO='" & dtmx.Rows(i).Item("PRODUCT_INFO_ID") & "'", "")
                            If dt6.Rows.Count <= 0 Then
                                MsgBox("   对不起，商品库存中其中一项已经没有该产品，不能被删除！   ", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "删除失败")
                                Exit Sub
                            End If
                        Next
                    End If
                    If dtmx.Rows.Count > 0 Then
                        If style = "订单结算" Then
                            ' Only order settlements return stock. All three calls read the detail
                            ' rows or the selected grid row, so they must run before mymx.Delete
                            ' removes those rows.
                            tjkuchu(orderno)
                            rukumingxi(orderno)
                            rukufangshi()
                        End If
                        ' Each removal pairs the table object's Delete with DeleteSQL on the same
                        ' table and filter. Any table sent to the shop server that is added to this
                        ' cascade follows the same pattern.
                        mymx.Delete("DEAL_HISTORY_ID='" & orderno & "'")
                        DeleteSQL("DEAL_DETAIL", "DEAL_HISTORY_ID='" & orderno & "'", "")
                    End If

                    ' History rows, like the two points tables below, are deleted only when Find
                    ' returns at least one row.
                    dtsc = mysc.Find("", "DEAL_HISTORY_ID='" & orderno & "'", "")
                    If dtsc.Rows.Count > 0 Then
                        mysc.Delete("DEAL_HISTORY_ID='" & orderno & "'")
                        DeleteSQL("DEAL_HISTORY", "DEAL_HISTORY_ID='" & orderno & "'", "")
                    End If

                    ponits = pointsreferralsummary.Find("", "Order_No='" & orderno & "'", "")
                    If ponits.Rows.Count > 0 Then
                        pointsreferralsummary.Delete("Order_No='" & orderno & "'")
                        DeleteSQL("Points_Referral_Summary", "Order_No='" & orderno & "'", "")
                    End If

                    dtreferral = referralPoints.Find("", "Order_No='" & orderno & "'", "")
                    If dtreferral.Rows.Count > 0 Then
                        referralPoints.Delete("Order_No='" & orderno & "'")
                        DeleteSQL("Referral_Points", "Order_No='" & orderno & "'", "")
                    End If

                    ' Commission rows carry the order number as CHARGE_HISTORY_NO. They are kept
                    ' only here and never sent to the shop server, so no DeleteSQL follows.
                    ServiceCommission.Delete("CHARGE_HISTORY_NO='" & orderno & "'")

                    MsgBox("   删除成功！   ", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "删除成功")
                    ' After suosuo, the line, detail and summary grids and their totals are
                    ' cleared so no deleted deal stays on screen.
                    suosuo()

                    DataGridViewX4.Rows.Clear()
                    DataGridViewX3.Rows.Clear()
                    mxsuouo()
                    DataGridViewX2.Rows.Clear()
                    qingchu3()
                    dtmx = Nothing
                    dtsum = Nothing
                End If
            End If
        Catch ex As Exception
            ' Any exception shows a generic failure; the steps completed before it stay in effect.
            MsgBox("   删除失败，请重试！   ", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "删除失败")
        End Try
    End Sub
    Public Sub tjkuchu(ByVal bianhao As String)
        ' An empty number skips everything. For each detail line the product's current STOCK_NUM
        ' is looked up and BUY_COUNT is added (e.g. stock 10 and count 3 store 13). The same ht is
        ' applied to mypi and passed to MK.UpdateSQL.
        If bianhao <> "" Then '增加库存
            Dim dtk1 As New DataTable
            dtk1 = mymx.Find("", "DEAL_HISTORY_ID='" & bianhao & "'", "")
            If dtk1.Rows.Count > 0 Then
                For i As Integer = 0 To dtk1.Rows.Count - 1
                    ht = New Hashtable
                    ' Rows(0) relies on the product existing, which shanchu1_Click checks before
                    ' calling.
                    ht.Add("STOCK_NUM", mypi.Find("", "PRODUCT_NO ='" & dtk1.Rows(i).Item("PRODUCT_INFO_ID") & "'", "").Rows(0).Item("STOCK_NUM") + dtk1.Rows(i).Item("BUY_COUNT"))
                    mypi.Update(ht, "PRODUCT_NO ='" & dtk1.Rows(i).Item("PRODUCT_INFO_ID") & "'")
                    MK.UpdateSQL("PRODUCT_INFO", ht, "PRODUCT_NO ='" & dtk1.Rows(i).Item("PRODUCT_INFO_ID") & "'", "", True)
                Next
                ht = Nothing
            End If
        End If
    End Sub
    Public Sub rukumingxi(ByVal orderno As String)
        Dim dtmx As New DataTable
        dtmx = mymx.Find("", "DEAL_HISTORY_ID='" & orderno & "'", "")
        For i As Integer = 0 To dtmx.Rows.Count - 1
            ht = New Hashtable
            ' Every line uses the shared ordno field as NO_SINGEL_STORAGE, the same value
            ' rukufangshi writes to the header, which ties the lines to that header.
            ht.Add("NO_SINGEL_STORAGE", ordno)
            ht.Add("STORAGE_NO", dtmx.Rows(i).Item("PRODUCT_INFO_ID").ToString)
            ht.Add("GOODS_NAME", dtmx.Rows(i).Item("PRODUCT_NAME").ToString)
            ht.Add("GOODS_CATEGORIES", dtmx.Rows(i).Item("PRODUCT_GROUP_NAME").ToString)
            ht.Add("STORAGE_PRICE", dtmx.Rows(i).Item("ORIGINAL_PRICE").ToString)
            ' Units are written as an empty string; the remaining values are copied as text from
            ' the detail row.
            ht.Add("STORAGE_UNITS", "")
            ht.Add("GOODS_QUANTITY", dtmx.Rows(i).Item("BUY_COUNT").ToString)
            ht.Add("Purchase_PRICE", dtmx.Rows(i).Item("Purchase_PRICE").ToString)
            myff.Add(ht)
            MK.AddSQL("StorageList", ht, "")
            ht = Nothing
        Next
    End Sub
    Public Sub rukufangshi()
        ht = New Hashtable
        ht.Add("NO_SINGEL_STORAGE", ordno)
        ht.Add("STORAGE_DATE", Now.ToString)
        ' Reads column 2 of the selected deal row and ADMIN_ID from this control's Tag, so a row
        ' must still be selected and Tag set when this runs.
        ht.Add("STORAGE_NO1", DataGridViewX1.SelectedRows(0).Cells(2).Value)
        ht.Add("WAREHOUSE_NO", TextBoxX1.Text)
        ht.Add("STORAGE_WAY", "")
        ht.Add("COMPANY_DEPARTMENTS", "消费删除入库")
        ' The header total is fixed at 0 rather than summed from the lines.
        ht.Add("PRICE_TOTAL", 0)
        ht.Add("OPERATOR_ID", Me.Tag("ADMIN_ID"))
        ht.Add("REMARKS", "")
        mybf.Add(ht)
        MK.AddSQL("RecordStorage", ht, "")
        ht = Nothing
    End Sub
    Private Sub Label66_Click(sender As Object, e As EventArgs) Handles Label66.Click
        ' The dialog's text box is cleared and focused before showing, so no earlier entry
        ' remains.
        xiugaimi1.TextBoxX1.Text = ""
        xiugaimi1.TextBoxX1.Focus()
        xiugaimi1.ShowDialog()
    End Sub
    Private Sub xiugaimi1_xiugaimima1(Passwordxg As String) Handles xiugaimi1.xiugaimima1
        ' Only the exact string YES enables deletion; any other value disables the button again.
        If Passwordxg = "YES" Then
            shanchu1.Enabled = True
        Else
            shanchu1.Enabled = False
        End If
    End Sub
#End Region

End Class
