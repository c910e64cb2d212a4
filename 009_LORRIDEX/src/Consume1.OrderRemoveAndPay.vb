' Keeps the product and service lists of a member consumption form in step with their totals.
' Removing a selected product row backs its amounts out of the receivable, paid, discount and
' bonus totals. The clear routines reset the entry fields and totals. Payment reloads settings,
' then hands the amount due and the member's balance and bonus to the payment dialog. Totals live
' in text boxes and rely on implicit string-number conversion.
Imports MySql.Data.MySqlClient

Partial Public Class Consume1
    Inherits System.Windows.Forms.Form

    Public Sub DeleteProduct()
        ' Subtracts cell 5 times cell 3 of the selected row, so 12 × 2 lowers the receivable by
        ' 24.
        YINGSHOU_MONEY1.Text = YINGSHOU_MONEY1.Text - (DataGridViewX2.SelectedRows(0).Cells(5).Value * DataGridViewX2.SelectedRows(0).Cells(3).Value)
        yingcang_total.Text = yingcang_total.Text - DataGridViewX2.SelectedRows(0).Cells(9).Value
        ' With "Y", the paid amount is recomputed from the new receivable times zhekuoje.
        ' Otherwise cell 6 is subtracted from the current paid amount.
        If sz.Rows(0)("Discount_commission").ToString = "Y" Then
            shopzhekou(YINGSHOU_MONEY1.Text)
            SHISHOU_MONEY1.Text = YINGSHOU_MONEY1.Text * zhekuoje
            '按照店才
            shopzhekou(YINGSHOU_MONEY1.Text)
            ' Resets the factor to 1 so later calculations start from no discount.
            zhekuoje = 1
        Else
            SHISHOU_MONEY1.Text = SHISHOU_MONEY1.Text - DataGridViewX2.SelectedRows(0).Cells(6).Value
        End If
        ' Discount is receivable minus paid, for example 100 − 85 = 15.
        YOUHUI_MONEY1.Text = (YINGSHOU_MONEY1.Text) - (SHISHOU_MONEY1.Text)
        ' A zero ratio would divide by zero, so bonus becomes 0. Otherwise CInt uses banker's
        ' rounding: 85 / 10 = 8.5 gives 8.
        If SysInfo("BONUS_RATIO") = 0 Then
            GET_BONUS1.Text = 0

        Else
            GET_BONUS1.Text = CInt(SHISHOU_MONEY1.Text / SysInfo("BONUS_RATIO"))

        End If


    End Sub


    Public Sub ProductClear()
        Me.PRODUCT_NO.Text = ""
        Me.PRODUCT_NAME.Text = ""
        Me.BUY_COUNT.Value = 1
        Me.ORIGINAL_PRICE.Text = 0
        Me.DEAR_PRICE.Text = 0
        MyProductNO = ""
        CurrProdact = Nothing
    End Sub

    Public Sub ProductListClear()
        Me.YINGSHOU_MONEY1.Text = 0
        Me.SHISHOU_MONEY1.Text = 0
        Me.YOUHUI_MONEY1.Text = 0
        Me.GET_BONUS1.Text = 0
        Me.yingcang_total.Text = 0
        Me.COMMENT1.Text = ""
        Me.gudingzhekou.Text = 1
        Me.DataGridViewX2.Rows.Clear()
    End Sub

    Public Sub ServerListClear()
        Me.KOUCHU_DEALTIME.Text = 0
        Me.GET_BONUS2.Text = 0
        Me.xiaoshuozong.Text = 0
        Me.COMMENT2.Text = ""
        Me.DataGridViewX1.Rows.Clear()
    End Sub

    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click

        If Me.DataGridViewX2.SelectedRows.Count > 0 Then

            Dim curName As String = Me.DataGridViewX2.SelectedRows(0).Cells(1).Value

            ' Must run before the removal, since DeleteProduct reads SelectedRows(0).
            DeleteProduct()

            Me.DataGridViewX2.Rows.Remove(Me.DataGridViewX2.SelectedRows(0))

            MsgBox("   商品[" & curName & "],删除成功！  ", MsgBoxStyle.Information, "会员消费")

        Else

            MsgBox("   请选中商品后，再移除商品！ ", MsgBoxStyle.Information, "会员消费")

        End If

        ' An empty list disables both payment and removal.
        If Me.DataGridViewX2.Rows.Count < 1 Then
            Me.ButtonX12.Enabled = False
            Me.ButtonX8.Enabled = False

        End If
        Me.PRODUCT_NO.Focus()

    End Sub


    Private Sub ButtonX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX12.Click

        If OleConn.State = ConnectionState.Closed Then OleConn.Open()

        SysInfo = loadSysInfo()

        ' Blank bonus text becomes 0 before payment.
        If Me.GET_BONUS1.Text = "" Then Me.GET_BONUS1.Text = 0

        myZhiFu.ShowZhiFu(Me.SHISHOU_MONEY1.Text, CurrMember("BALANCE"), CurrMember("BONUS"))

    End Sub


End Class
