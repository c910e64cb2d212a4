' Handles the recharge-statistics form: exporting the recharge grid and the package-detail grid to
' Excel after a permission check, filling combo boxes with category choices, and showing a single
' recharge record's rows in ListViewEx1 when a grid row is clicked. taocanmingxi reads the date
' pickers, operator, member text and ComboBoxEx6 to build a filter for mytc, fills DataGridViewX4
' and adds running totals into the summary text boxes. ButtonX14 zeroes those boxes before calling
' it, so the totals start at zero. The form has no standard title bar: PictureBox1 drags it, while
' PictureBox4 and PictureBox5 act as the close control.
Partial Public Class AddFondsStat1
    Inherits System.Windows.Forms.Form

    Private Sub ButtonX3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Export runs only when gongnenquanxian grants "SUJUDAOCHU"; otherwise a message box is
        ' shown and nothing is written.
        If CALNELIA.gongnenquanxian("SUJUDAOCHU") = True Then
            Dim fileName1 As String = ""
            ' The suggested file name ends with the current year, month and day; month and day are
            ' not zero-padded, so the fifth of March gives 3月5日.
            SaveFileDialog1.FileName = "会员充值记录统计_" & Year(Now) & "年" & Month(Now) & "月" & Microsoft.VisualBasic.DateAndTime.Day(Now) & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                fileName1 = SaveFileDialog1.FileName
                CALNELIA.DataToExecl(DataGridViewX1, fileName1)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "无操作权限")
            Exit Sub
        End If
    End Sub
    Private Sub huiyuan_xuanze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles huiyuan_xuanze.Click
        jizhanhuiyuan.ShowDialog()
    End Sub
    ''' <summary>
    ''' Only the member name from the member-picker dialog is used; the member number and ID are
    ''' ignored here.
    ''' </summary>
    Private Sub jizhanhuiyuan_jifenhuiyuan(ByVal memberno As String, ByVal membername As String, ByVal MEMBER_ID1 As Integer) Handles jizhanhuiyuan.jifenhuiyuan
        shangping_text1.Text = membername
        shangping_text1.Focus()
    End Sub
    Private Sub ButtonX13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub DataGridViewX1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewX1.CellMouseClick
        Try
            If DataGridViewX1.Columns.Count > 0 Then
                ' The first cell of the first selected row holds the charge history number; any
                ' exception, such as when no row is selected, is caught below and the click does
                ' nothing.
                Dim liushu As String = DataGridViewX1.SelectedRows(0).Cells(0).Value
                chongzhidanbi(liushu)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shows every row whose CHARGE_HISTORY_NO equals liushu, one ListViewItem per row, with
    ''' subitems in the list view's column order.
    ''' </summary>
    Public Sub chongzhidanbi(ByVal liushu As String)
        Dim dtb As DataTable
        Dim lvi As New ListViewItem
        dtb = New DataTable
        ' Single quotes are doubled so a number containing a quote stays inside the string literal
        ' of the filter.
        Dim findString As String = "CHARGE_HISTORY_NO='" & liushu.Replace("'", "''") & "'"
        dtb = mybb.Find("", findString, "")

        ListViewEx1.Items.Clear()
        Dim i_row As Integer
        For i_row = 0 To dtb.Rows.Count - 1
            '循环添加数据到listview中
            lvi = New ListViewItem
            lvi.Text = dtb.Rows(i_row).Item("CHARGE_HISTORY_NO").ToString
            lvi.SubItems.Add(dtb.Rows(i_row).Item("CHARGE_DATETIME").ToString)
            lvi.SubItems.Add(dtb.Rows(i_row).Item("MEMBER_NO").ToString)
            lvi.SubItems.Add(dtb.Rows(i_row).Item("MEMBER_NAME").ToString)
            lvi.SubItems.Add(dtb.Rows(i_row).Item("PRODUCT_NO").ToString)
            lvi.SubItems.Add(dtb.Rows(i_row).Item("PRODUCT_NAME").ToString)
            lvi.SubItems.Add(dtb.Rows(i_row).Item("DEAL_TIMES_Money").ToString)
            lvi.SubItems.Add(dtb.Rows(i_row).Item("Owe_Money").ToString)
            lvi.SubItems.Add(dtb.Rows(i_row).Item("LEAVING_DEAL_TIMES").ToString)
            lvi.SubItems.Add(dtb.Rows(i_row).Item("GUIDE_NAME").ToString)
            lvi.SubItems.Add(dtb.Rows(i_row).Item("COMMENT").ToString)
            lvi.SubItems.Add(dtb.Rows(i_row).Item("OPERATOR_ID").ToString)
            '绑定整行记录与listviewitem对象，listview 名
            lvi.Tag = dtb.Rows(i_row)
            ListViewEx1.Items.Add(lvi)
        Next
        dtb = Nothing
        lvi = Nothing
    End Sub
    Public Sub CreateServerClassList1() ' 服务类别
        ProductClass1 = GetServerClass1()
        PRODUCT_GROUP_ID2.Items.Clear()
        ' The first entry is a plain string, while the others are ComboItems whose Tag carries
        ' PRODUCT_GROUP_ID, so code reading Tag must skip index 0.
        PRODUCT_GROUP_ID2.Items.Add("全部类别")
        For Each row_group As DataRow In ProductClass1.Rows
            Dim item_group As New DevComponents.Editors.ComboItem

            item_group.Text = row_group.Item("GROUP_NAME")
            item_group.Tag = row_group.Item("PRODUCT_GROUP_ID")
            'oItem.Items对象是DevComponents.Editors.ComboItem类型，DevComponents.Editors表示类命名空间
            PRODUCT_GROUP_ID2.Items.Add(item_group)
        Next
        If PRODUCT_GROUP_ID2.Items.Count > 0 Then PRODUCT_GROUP_ID2.SelectedIndex = 0
    End Sub
    Public Function GetServerClass1() As DataTable '获取商品类别
        ' Only groups whose GROUP_Type is '服务' are returned, with just the ID and name columns.
        Return mytb.Find("PRODUCT_GROUP_ID,GROUP_NAME", "  GROUP_Type='服务'", "")
    End Function
    Private Sub ButtonX14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX14.Click
        ' The totals must start at zero because taocanmingxi adds to the current text rather than
        ' replacing it.
        TextBoxX15.Text = 0
        TextBoxX19.Text = 0
        TextBoxX14.Text = 0
        TextBoxX17.Text = 0
        TextBoxX18.Text = 0
        TextBoxX13.Text = 0
        taocanmingxi()
    End Sub
    ''' <summary>
    ''' Queries mytc with the form's filter controls, lists each matching package record in
    ''' DataGridViewX4 and accumulates the paid, subscription, owed and package-count totals.
    ''' </summary>
    Public Sub taocanmingxi()
        Dim dtb As New DataTable
        Dim dgr As DataGridViewRow


        ' Both picker dates go into the filter as ToShortDateString text between # marks inside
        ' DateDiff('d', data, …) comparisons.
        Dim findString As String = " DateDiff('d',data,#" & DateTimeInput11.Value.ToShortDateString & "#)>=0  and  DateDiff('d',data,#" & DateTimeInput12.Value.ToShortDateString & "#)<=0"
        ' The operator condition is added only when ComboBoxEx7 has text; the member condition
        ' below is always added, and with an empty TextBoxX16 it becomes like '%%' on both fields.
        If ComboBoxEx7.Text <> "" Then findString &= " and  OPERATOR_ID='" & ComboBoxEx7.Text.Replace("'", "''") & "'"
        findString &= " and (MEMBER_NO like'%" & TextBoxX16.Text.Replace("'", "''") & "%'or MEMBER_NAME like'%" & TextBoxX16.Text.Replace("'", "''") & "%')"
        ' The first entry is the plain string 全部类别. Choosing it skips the recharge-type condition,
        ' so this text must match the one added in CreateServerClassList2.
        If ComboBoxEx6.SelectedItem.ToString = "全部类别" Then
            '没有选择任何商品区
        Else
            findString &= " and Recharge_classification='" & ComboBoxEx6.SelectedItem.ToString & "'"
        End If

        ' The filter text is passed as the second argument of Find, the same way chongzhidanbi and
        ' GetServerClass1 call their Find methods.
        dtb = mytc.Find("", findString, "")
        ' Clearing first keeps row index i_row in step with the row just added by Rows.Add.
        DataGridViewX4.Rows.Clear()
        For i_row As Integer = 0 To dtb.Rows.Count - 1

            DataGridViewX4.Rows.Add()
            dgr = DataGridViewX4.Rows(i_row)
            dgr.Cells(0).Value = dtb.Rows(i_row).Item("Package_HISTORY_NO").ToString
            dgr.Cells(1).Value = dtb.Rows(i_row).Item("data").ToString
            dgr.Cells(2).Value = dtb.Rows(i_row).Item("MEMBER_NO").ToString
            dgr.Cells(3).Value = dtb.Rows(i_row).Item("MEMBER_NAME").ToString
            dgr.Cells(4).Value = dtb.Rows(i_row).Item("FW_Number").ToString
            dgr.Cells(5).Value = dtb.Rows(i_row).Item("GROUP_NAME").ToString
            dgr.Cells(6).Value = dtb.Rows(i_row).Item("Paid_in_money").ToString
            dgr.Cells(7).Value = dtb.Rows(i_row).Item("Discount").ToString
            dgr.Cells(8).Value = dtb.Rows(i_row).Item("Subscription_money").ToString
            dgr.Cells(9).Value = dtb.Rows(i_row).Item("Package_number_of").ToString
            dgr.Cells(10).Value = dtb.Rows(i_row).Item("Amount_owed").ToString
            dgr.Cells(11).Value = dtb.Rows(i_row).Item("Recharge_classification").ToString
            dgr.Cells(12).Value = dtb.Rows(i_row).Item("SHOPPING_GUIDE_NAME").ToString
            dgr.Cells(13).Value = dtb.Rows(i_row).Item("OPERATOR_ID").ToString
            dgr.Cells(14).Value = dtb.Rows(i_row).Item("Remarks").ToString
            ' An empty field, for example a null value whose ToString is empty, adds 0 so that row
            ' still counts without changing the total.
            If dtb.Rows(i_row).Item("Paid_in_money").ToString <> "" Then
                TextBoxX19.Text += dtb.Rows(i_row).Item("Paid_in_money")
            Else
                TextBoxX19.Text += 0
            End If
            If dtb.Rows(i_row).Item("Subscription_money").ToString <> "" Then
                TextBoxX14.Text += dtb.Rows(i_row).Item("Subscription_money")
            Else
                TextBoxX14.Text += 0
            End If
            If dtb.Rows(i_row).Item("Amount_owed").ToString <> "" Then
                TextBoxX17.Text += dtb.Rows(i_row).Item("Amount_owed")
            Else
                TextBoxX17.Text += 0
            End If
            If dtb.Rows(i_row).Item("Package_number_of").ToString <> "" Then
                TextBoxX18.Text += dtb.Rows(i_row).Item("Package_number_of")
            Else
                TextBoxX18.Text += 0
            End If

        Next
        ' TextBoxX15 becomes its previous value plus the grid's row count; after ButtonX14 resets
        ' it, 7 listed records give 0 + 7 = 7.
        TextBoxX15.Text = CDbl(TextBoxX15.Text) + DataGridViewX4.Rows.Count
        dtb = Nothing
        dgr = Nothing

    End Sub
    Private Sub ButtonX13_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX13.Click
        ' Same permission check and date-stamped file name as the recharge export, but it exports
        ' DataGridViewX4.
        If CALNELIA.gongnenquanxian("SUJUDAOCHU") = True Then
            Dim fileName1 As String = ""
            SaveFileDialog1.FileName = "会员充套餐明细表_" & Year(Now) & "年" & Month(Now) & "月" & Microsoft.VisualBasic.DateAndTime.Day(Now) & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                fileName1 = SaveFileDialog1.FileName
                CALNELIA.DataToExecl(DataGridViewX4, fileName1)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "无操作权限")
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' The three entries are fixed strings; taocanmingxi compares the selection with the first one
    ''' and otherwise uses the selected text as the Recharge_classification value.
    ''' </summary>
    Public Sub CreateServerClassList2() ' 服务类别

        ComboBoxEx6.Items.Clear()
        ComboBoxEx6.Items.Add("全部类别")
        ComboBoxEx6.Items.Add("充套餐")
        ComboBoxEx6.Items.Add("赠送")
        If ComboBoxEx6.Items.Count > 0 Then ComboBoxEx6.SelectedIndex = 0
    End Sub
#Region "窗体在移动但"
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click, PictureBox4.Click

        ' Fades the window out over 100 ms with AW_BLEND and AW_HIDE before closing it, so the
        ' form disappears smoothly instead of at once.
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)

        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As Point = PointToScreen(New Point(e.X, e.Y))
            ' Subtracting the click offset, plus the caption and border heights, keeps the grabbed
            ' point under the cursor; a click at (10,5) with caption 23 and border 1 shifts the
            ' target by (-10,-29).
            oPointMoveTo.Offset(oPointClicked.X * -1, (oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Location = oPointMoveTo
        End If

    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        ' Ending the drag here stops MouseMove from moving the form once the button is released.
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        bFormDragging = True
        ' The position inside PictureBox1 at press time is the offset MouseMove subtracts for the
        ' rest of the drag.
        oPointClicked = New Point(e.X, e.Y)
    End Sub


#End Region

    Private Sub PictureBox5_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' PictureBox5 appears while the pointer moves over it or over PictureBox4 and is hidden
        ' when the pointer leaves it, giving the close control a hover image.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub
End Class
