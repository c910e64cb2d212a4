' Drives the member consumption statistics window: the summary and detail buttons zero their
' on-screen totals and then reload the grids, the export buttons write a grid to a file, and
' clicking a deal row fills the detail grid with that deal's lines. Deleting a selected deal
' removes its rows in pairs: the local data-access objects first, then the matching
' DeleteSQL/UpdateSQL/AddSQL call. For order settlements, stock is put back and return storage
' records are written first. The handlers share the form-level hashtable ht, the number ordno and
' the drag fields bFormDragging and oPointClicked. tjkuchu, rukumingxi and rukufangshi must run
' before the detail rows are deleted, because they read those rows back.
Imports CallaFen
Imports System.IO
Imports System.Collections
Imports LORRIDEX.SheZhi

Partial Public Class ConsumeStat1
    Inherits System.Windows.Forms.Form

    '****************************汇总统计
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        '清空

        YINGSHOU_MONEY1.Text = 0
        ' Every summary total is set to 0 (shown as "0") before LoadVwSumList runs. These are the
        ' same fields qingchu3 resets, written out inline here.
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
        ' The reload comes last, so the summary grid is rebuilt with every total field already at
        ' 0.
        LoadVwSumList()
    End Sub
    ''' <summary>
    ''' Resets the summary totals without reloading anything. The delete handler calls it after a
    ''' successful deletion so the old figures do not stay on screen.
    ''' </summary>
    Public Sub qingchu3()
        '汇总金额清零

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
        ' Export only runs when gongnenquanxian grants SUJUDAOCHU. The suggested file name is the
        ' report title followed by the current year, month and day, without zero padding.
        If gongnenquanxian("SUJUDAOCHU") = True Then
            Dim path As String = ""
            SaveFileDialog1.FileName = "会员消费汇总统计_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                path = SaveFileDialog1.FileName
                ' The user may change the name in the dialog; whatever path is confirmed is passed
                ' to DataToExecl with the summary grid.
                DataToExecl(DataGridViewX2, path)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If

    End Sub
#Region "会员消费汇总统计"
#Region "  显示会员消费汇总统计 "
    ''' <summary>
    ''' Zeroes the detail totals and then reloads the detail list. mxsuouo resets the same five
    ''' boxes without the reload.
    ''' </summary>
    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        tiche_zong.Text = 0
        shishou_1.Text = 0
        suliang_1.Text = 0
        xianshi.Text = 0
        TextBoxX1.Text = 0
        LoadVwListmingxi()
    End Sub
    ''' <summary>
    ''' Used after a deletion to reset the detail totals without querying again.
    ''' </summary>
    Public Sub mxsuouo()
        tiche_zong.Text = 0
        shishou_1.Text = 0
        suliang_1.Text = 0
        xianshi.Text = 0
        TextBoxX1.Text = 0
    End Sub
#End Region
    ''' <summary>
    ''' Fills the product group combo. Index 0 is a plain "全部" entry with no Tag, followed by one
    ''' ComboItem per group whose Tag carries PRODUCT_GROUP_ID. Because "全部" is always added, the
    ''' count check always passes and index 0 is selected.
    ''' </summary>
    Public Sub CreateProductClassList()
        ProductClass = GetProductClass()
        PRODUCT_GROUP_ID.Items.Clear()
        PRODUCT_GROUP_ID.Items.Add("全部")

        Dim item As DevComponents.Editors.ComboItem
        For Each drv As DataRow In ProductClass.Rows
            item = New DevComponents.Editors.ComboItem
            item.Text = drv.Item("GROUP_NAME")
            item.Tag = drv.Item("PRODUCT_GROUP_ID")
            PRODUCT_GROUP_ID.Items.Add(item)
        Next

        If PRODUCT_GROUP_ID.Items.Count > 0 Then
            PRODUCT_GROUP_ID.SelectedIndex = 0
        End If

    End Sub
    Public Sub CreateServerClassList()
        ' The result goes into the same ProductClass field that CreateProductClassList uses, so
        ' the field keeps whichever group list was loaded last.
        ProductClass = GetServerClass()
        PRODUCT_GROUP_ID2.Items.Clear()
        PRODUCT_GROUP_ID2.Items.Add("全部")

        Dim item As DevComponents.Editors.ComboItem
        For Each drv As DataRow In ProductClass.Rows
            item = New DevComponents.Editors.ComboItem
            item.Text = drv.Item("GROUP_NAME")
            item.Tag = drv.Item("PRODUCT_GROUP_ID")
            PRODUCT_GROUP_ID2.Items.Add(item)
        Next

        If PRODUCT_GROUP_ID2.Items.Count > 0 Then
            PRODUCT_GROUP_ID2.SelectedIndex = 0
        End If

    End Sub
    Public Function GetProductClass() As DataTable
        ' Returns only the id and name columns of groups whose GROUP_Type is 商品; the service
        ' variant below differs only in the type value 服务.
        Return mytt.Find("PRODUCT_GROUP_ID,GROUP_NAME", "  GROUP_Type='商品'", "")
    End Function

    Public Function GetServerClass() As DataTable
        Return mytt.Find("PRODUCT_GROUP_ID,GROUP_NAME", "  GROUP_Type='服务'", "")
    End Function

    ''' <summary>
    ''' The two checkboxes exclude each other. Checking this one disables the other checkbox and the
    ''' service group combo, and unchecking restores both. The Indeterminate case changes nothing.
    ''' </summary>
    Private Sub CheckBoxX1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxX1.CheckedChanged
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
    ''' Mirror of the handler above: checking this box locks out the product checkbox and the
    ''' product group combo.
    ''' </summary>
    Private Sub CheckBoxX2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxX2.CheckedChanged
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

#End Region
    ''' <summary>
    ''' Same permission gate and naming scheme as the summary export, but writes the detail grid
    ''' DataGridViewX3.
    ''' </summary>
    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        If gongnenquanxian("SUJUDAOCHU") = True Then


            Dim path As String = ""
            SaveFileDialog1.FileName = "会员消费明细表_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                path = SaveFileDialog1.FileName
                DataToExecl(DataGridViewX3, path)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If

    End Sub

#Region "消费明细"
    ''' <summary>
    ''' A click on any cell loads the lines of the first selected row, taking the deal id from cell
    ''' 0. Any exception, for example when no row is selected and SelectedRows(0) fails, is caught
    ''' and nothing happens.
    ''' </summary>
    Private Sub DataGridViewX1_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewX1.CellMouseClick
        Try
            If DataGridViewX1.Columns.Count > 0 Then

                Dim orderno As String
                orderno = CType(DataGridViewX1.SelectedRows(0).Cells(0).Value, String)
                xiaofeiminxi(orderno)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds DataGridViewX4 with one grid row per line of the deal returned by mybb.Find. Grid
    ''' cells 0 to 16 are filled in a fixed order from the named columns, one of which is read by
    ''' the exact name MEMBER.MEMBER_NO.
    ''' </summary>
    Public Sub xiaofeiminxi(ByVal orderno As String)
        Dim dt As New DataTable
        ' Single quotes are doubled before the id goes into the filter, so an id such as A'1 is
        ' sent as A''1.
        Dim mywhere As String = "DEAL_HISTORY_ID='" & Replace(orderno, "'", "''") & "'"
        dt = mybb.Find("", mywhere, "")
        Dim i As Integer
        Dim row As DataGridViewRow
        ' The grid is cleared first so that Rows(i) is always the row just added by Rows.Add.
        DataGridViewX4.Rows.Clear()
        For i = 0 To dt.Rows.Count - 1
            DataGridViewX4.Rows.Add()
            row = DataGridViewX4.Rows(i)
            row.Cells(0).Value = dt.Rows(i).Item("DEAL_HISTORY_ID").ToString
            row.Cells(1).Value = dt.Rows(i).Item("DEAL_DATETIME").ToString
            row.Cells(2).Value = dt.Rows(i).Item("MEMBER.MEMBER_NO").ToString
            row.Cells(3).Value = dt.Rows(i).Item("MEMBER_NAME").ToString
            row.Cells(4).Value = dt.Rows(i).Item("PRODUCT_INFO_ID").ToString
            row.Cells(5).Value = dt.Rows(i).Item("PRODUCT_GROUP_NAME").ToString
            row.Cells(6).Value = dt.Rows(i).Item("PRODUCT_NAME").ToString
            row.Cells(7).Value = dt.Rows(i).Item("BUY_COUNT").ToString
            row.Cells(8).Value = dt.Rows(i).Item("TOTAL_PRICE").ToString
            row.Cells(9).Value = dt.Rows(i).Item("Deduct_a_percentage").ToString
            row.Cells(10).Value = dt.Rows(i).Item("PROPORTIONAL").ToString
            row.Cells(11).Value = dt.Rows(i).Item("COMMISSION_MONEY").ToString
            row.Cells(12).Value = dt.Rows(i).Item("GUIDE_NO").ToString
            row.Cells(13).Value = dt.Rows(i).Item("GUIDE_NAME").ToString
            row.Cells(14).Value = dt.Rows(i).Item("PAY_TYPE").ToString
            row.Cells(15).Value = dt.Rows(i).Item("COMMENT").ToString
            row.Cells(16).Value = dt.Rows(i).Item("OPERATOR_ID").ToString
        Next
        dt = Nothing

        row = Nothing
    End Sub
#End Region
#Region "会员信息选择代码"
    Private Sub huiyuan_xuanze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles huiyuan_xuanze.Click
        ' The dialog reports the chosen member back through its jifenhuiyuan event, which the
        ' handler below receives.
        jizhanhuiyuan.ShowDialog()

    End Sub
    ''' <summary>
    ''' Writes the membername argument into the MEMBER_NO box and moves focus there.
    ''' </summary>
    Private Sub jizhanhuiyuan_jifenhuiyuan1(ByVal memberno As String, ByVal membername As String, ByVal MEMBER_ID1 As Integer) Handles jizhanhuiyuan.jifenhuiyuan
        '激活 
        MEMBER_NO.Text = membername
        MEMBER_NO.Focus()

    End Sub
#End Region
    ''' <summary>
    ''' Both close images fade the form out over 100 ms with AnimateWindow before closing it.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click, PictureBox4.Click
        AnimateWindow(Me.Handle, 100, AW_BLEND + AW_HIDE)
        Me.Close()
    End Sub

    ''' <summary>
    ''' While dragging, the form's top-left corner is placed at the cursor's screen point minus the
    ''' stored click offset, and minus the caption and border heights vertically. For example, a
    ''' click at (10,5) with caption height 23 and border height 1 puts the corner 10 left of and 29
    ''' above the cursor.
    ''' </summary>
    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        '用鼠标拖动窗体
        If (bFormDragging) Then
            Dim oPointMoveTo As Point
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            oPointMoveTo.Offset((oPointClicked.X * (-1)), (((oPointClicked.Y + SystemInformation.CaptionHeight) _
                + SystemInformation.BorderSize.Height) _
                * (-1)))
            Me.Location = oPointMoveTo

        End If

    End Sub
    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    ''' <summary>
    ''' Starts a drag and stores the click position within PictureBox1; MouseUp ends the drag by
    ''' clearing the flag.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' PictureBox5 works as a hover image. It is shown while the mouse is over PictureBox4 or
    ''' PictureBox5 and hidden when the mouse leaves PictureBox5.
    ''' </summary>
    Private Sub PictureBox5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub

#Region "删除消费记录"
    ''' <summary>
    ''' Deletes the selected deal together with its linked rows. Return/exchange and per-visit
    ''' service records are refused outright. The user must confirm, and every product in the deal
    ''' must still exist in stock before anything is removed.
    ''' </summary>
    Private Sub shanchu1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shanchu1.Click
        Try
            ' Accessors opened on the shared connection for the referral summary, referral points
            ' and service commission tables, each found by the sale id.
            Dim mypr As New CallaFen.CallaFen(OleConn, "Points_Referral_Summary")
            Dim myhj As New CallaFen.CallaFen(OleConn, "Referral_Points")
            Dim mygc As New CallaFen.CallaFen(OleConn, "Service_Commission")
            If DataGridViewX1.Columns.Count > 0 Then
                Dim varbianhao, payType As String
                varbianhao = CType(DataGridViewX1.SelectedRows(0).Cells(0).Value, String)
                ' Column 21 of the selected row holds the pay type that decides whether deletion
                ' is allowed and whether stock is restored.
                payType = CType(DataGridViewX1.SelectedRows(0).Cells(21).Value, String)
                If payType = "退货/换货" Then

                    MsgBox("   对不起，退换货记录不能删除！   ", MsgBoxStyle.Information, "删除失败")
                    Exit Sub
                End If
                If payType = "按次结算" Then

                    MsgBox("   对不起，消费服务不能删除！   ", MsgBoxStyle.Information, "删除失败")
                    Exit Sub
                End If
                If varbianhao Is Nothing Then
                    MsgBox("   所选项无删除内容，请重新选择！   ", MsgBoxStyle.Information, "无删除内容")
                Else
                    If MsgBox("  该消费记录被删除后，该记录下关联的所有产品消费记录、员工" & vbCrLf & _
                                "  消费提成将一同被删除！是否继续？" & vbCr, MsgBoxStyle.Information + MsgBoxStyle.YesNo, _
                      "消费记录删除") = MsgBoxResult.No Then Exit Sub
                    Dim dtproduckucun, dt, dtgc, dtpr, dthj, dtkucun As New DataTable
                    Dim idsql As String = Replace(varbianhao, "'", "''")
                    dt = mymx.Find("", "DEAL_HISTORY_ID='" & idsql & "'", "")
                    Dim ij As Integer
                    If dt.Rows.Count > 0 Then
                        ' This check runs over all detail lines before any write. If even one
                        ' product number is no longer in PRODUCT_INFO, the handler exits with
                        ' nothing changed.
                        For ij = 0 To dt.Rows.Count - 1
                            '库存中是否该产品
                            dtkucun = mypi.Find("", "PRODUCT_NO='" & Replace(dt.Rows(ij).Item("PRODUCT_INFO_ID").ToString, "'", "''") & "'", "")
                            If dtkucun.Rows.Count <= 0 Then
                                '不存在
                                MsgBox("   对不起，商品库存中其中一项已经没有该产品，不能被删除！   ", MsgBoxStyle.Information, "删除失败")
                                Exit Sub
                            End If
                        Next
                    End If
                    If dt.Rows.Count > 0 Then
                        ' Only 订单结算 deals restore stock and write a return storage header with its
                        ' lines. These calls re-read the detail rows by deal id, so they must come
                        ' before mymx.Delete.
                        If payType = "订单结算" Then
                            Call tjkuchu(varbianhao)
                            Call rukumingxi(varbianhao)
                            Call rukufangshi()
                        End If
                        ' Each table is deleted locally first and then mirrored with DeleteSQL
                        ' using the same escaped filter.
                        mymx.Delete("DEAL_HISTORY_ID='" & idsql & "'")
                        DeleteSQL("DEAL_DETAIL", "DEAL_HISTORY_ID='" & idsql & "'", "")
                    End If

                    ' The DEAL_HISTORY row is removed through DeleteSQL only when mysc found rows
                    ' for this deal.
                    dtgc = mysc.Find("", "DEAL_HISTORY_ID='" & idsql & "'", "")

                    If dtgc.Rows.Count > 0 Then
                        mysc.Delete("DEAL_HISTORY_ID='" & idsql & "'")
                        DeleteSQL("DEAL_HISTORY", "DEAL_HISTORY_ID='" & idsql & "'", "")
                    End If
                    ' Referral tables link to the sale through Order_No rather than
                    ' DEAL_HISTORY_ID. Each one is deleted only when rows exist.
                    dtpr = mypr.Find("", "Order_No='" & idsql & "'", "")
                    If dtpr.Rows.Count > 0 Then
                        mypr.Delete("Order_No='" & idsql & "'")
                        DeleteSQL("Points_Referral_Summary", "Order_No='" & idsql & "'", "")
                    End If
                    dthj = myhj.Find("", "Order_No='" & idsql & "'", "")
                    If dthj.Rows.Count > 0 Then
                        myhj.Delete("Order_No='" & idsql & "'")
                        DeleteSQL("Referral_Points", "Order_No='" & idsql & "'", "")
                    End If
                    ' Commission rows carry the sale id as CHARGE_HISTORY_NO. They are kept only
                    ' here and never sent to the shop server, so no DeleteSQL follows.
                    mygc.Delete("CHARGE_HISTORY_NO='" & idsql & "'")
                    MsgBox("   删除成功！   ", MsgBoxStyle.Information, "删除成功")

                    ' After a successful delete, every grid and total on the form is cleared, so
                    ' the user has to reload to see current data.
                    suosuo()
                    DataGridViewX4.Rows.Clear()
                    DataGridViewX3.Rows.Clear()
                    mxsuouo()
                    DataGridViewX2.Rows.Clear()
                    qingchu3()
                    dt = Nothing
                    dtproduckucun = Nothing
                End If
            End If
        Catch ex As Exception
            ' Any exception thrown by the steps above ends here with a generic failure message.
            MsgBox("   删除失败，请重试！   ", MsgBoxStyle.Information, "删除失败")
        End Try

    End Sub
    ''' <summary>
    ''' Puts sold quantities back into stock, one product per detail line of the deal. An empty id
    ''' does nothing. When called from shanchu1, every product has already been confirmed to exist,
    ''' so Rows(0) is present.
    ''' </summary>
    Public Sub tjkuchu(ByVal bianhao As String)
        '销售返回的个数 增加库存
        If bianhao <> "" Then
            Dim dtthc As New DataTable
            dtthc = mymx.Find("", "DEAL_HISTORY_ID='" & Replace(bianhao, "'", "''") & "'", "")
            If dtthc.Rows.Count > 0 Then
                Dim i As Integer
                For i = 0 To dtthc.Rows.Count - 1
                    ' Worked example: a product with STOCK_NUM 8 on a line with BUY_COUNT 3 is
                    ' written back as 11.
                    ht = New Hashtable
                    ' The stock plus BUY_COUNT from each detail row is passed as STOCK_NUM for the product
                    ' whose number matches PRODUCT_INFO_ID; the same hashtable drives both updates.
                    ht.Add("STOCK_NUM", mypi.Find("", "PRODUCT_NO ='" & Replace(dtthc.Rows(i).Item("PRODUCT_INFO_ID").ToString, "'", "''") & "'", "").Rows(0).Item("STOCK_NUM") + dtthc.Rows(i).Item("BUY_COUNT"))
                    mypi.Update(ht, "PRODUCT_NO ='" & Replace(dtthc.Rows(i).Item("PRODUCT_INFO_ID").ToString, "'", "''") & "'")
                    UpdateSQL("PRODUCT_INFO", ht, "PRODUCT_NO ='" & Replace(dtthc.Rows(i).Item("PRODUCT_INFO_ID").ToString, "'", "''") & "'", "", True)
                Next
                ht = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes one StorageList line per detail row of the deal. All lines share ordno as
    ''' NO_SINGEL_STORAGE, which ties them to the single RecordStorage header that rukufangshi
    ''' writes. STORAGE_UNITS is left empty.
    ''' </summary>
    Public Sub rukumingxi(ByVal orderon6 As String)
        '退货入库明细表插入
        Dim dtrer As New DataTable
        dtrer = mymx.Find("", "DEAL_HISTORY_ID='" & Replace(orderon6, "'", "''") & "'", "")
        '退货入库明细表插入
        Dim i2 As Integer
        For i2 = 0 To dtrer.Rows.Count - 1
            ht = New Hashtable
            ht.Add("NO_SINGEL_STORAGE", ordno)
            ht.Add("STORAGE_NO", dtrer.Rows(i2).Item("PRODUCT_INFO_ID").ToString)
            ht.Add("GOODS_NAME", dtrer.Rows(i2).Item("PRODUCT_NAME").ToString)
            ht.Add("GOODS_CATEGORIES", dtrer.Rows(i2).Item("PRODUCT_GROUP_NAME").ToString)
            ht.Add("STORAGE_PRICE", dtrer.Rows(i2).Item("ORIGINAL_PRICE").ToString)
            ht.Add("STORAGE_UNITS", "")
            ht.Add("GOODS_QUANTITY", dtrer.Rows(i2).Item("BUY_COUNT").ToString)
            ht.Add("Purchase_PRICE", dtrer.Rows(i2).Item("Purchase_PRICE").ToString)
            ' Each line is added locally through myff and also sent with AddSQL, using a fresh
            ' hashtable per line.
            myff.Add(ht)
            AddSQL("StorageList", ht, "")
            ht = Nothing
        Next

    End Sub
    ''' <summary>
    ''' Writes the single storage header for the return under the same ordno as its lines. The
    ''' member number comes from column 2 of the selected row, the operator from the form's Tag
    ''' ADMIN_ID entry, and the price total is fixed at 0.
    ''' </summary>
    Public Sub rukufangshi()
        '退货入库方式表插入
        ht = New Hashtable
        ht.Add("NO_SINGEL_STORAGE", ordno)
        ht.Add("STORAGE_DATE", Now.ToString)
        ht.Add("STORAGE_NO1", DataGridViewX1.SelectedRows(0).Cells(2).Value)
        ht.Add("WAREHOUSE_NO", TextBoxX1.Text)
        ht.Add("STORAGE_WAY", "")
        ht.Add("COMPANY_DEPARTMENTS", "消费删除入库")
        ht.Add("PRICE_TOTAL", 0)
        ht.Add("OPERATOR_ID", Me.Tag("ADMIN_ID"))
        ht.Add("REMARKS", "")
        mybf.Add(ht)
        AddSQL("RecordStorage", ht, "")
        ht = Nothing
    End Sub

#End Region
#Region "密码解锁"
    ''' <summary>
    ''' Opens the password dialog with its input emptied and focused. The dialog's answer arrives
    ''' through xiugaimima1.
    ''' </summary>
    Private Sub Label66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label66.Click
        xiugaimi1.TextBoxX1.Text = ""
        xiugaimi1.TextBoxX1.Focus()
        xiugaimi1.ShowDialog()
    End Sub
    Private Sub xiugaimi1_xiugaimima1(ByVal Passwordxg As String) Handles xiugaimi1.xiugaimima1
        ' The delete button is enabled only when the dialog reports exactly "YES"; any other value
        ' disables it.
        If Passwordxg = "YES" Then
            shanchu1.Enabled = True


        Else
            shanchu1.Enabled = False

        End If
    End Sub
#End Region
End Class
