' Part of a user control that fills grids and lists from filtered queries, exports grids to a
' file, and runs a member-picker dialog. A click on a row of DataGridViewX1 passes that row's
' first cell to chongzhidanbi, which lists the matching records in ListViewEx1. ButtonX14 zeroes
' the total boxes and then calls taocanmingxi, which builds a filter from the date pickers,
' operator, search text and category and fills DataGridViewX4 while adding up totals. taocanmingxi
' needs CreateServerClassList2 to have run first so that ComboBoxEx6 has a selection. Both export
' buttons check gongnenquanxian before showing the save dialog.
Partial Public Class AddFondsStat
    Inherits System.Windows.Forms.UserControl

    Private Sub ButtonX3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click

        ' Export runs only when gongnenquanxian returns True for "SUJUDAOCHU"; any other result
        ' shows the message box instead.
        If gongnenquanxian("SUJUDAOCHU") = True Then
            Dim mypath As String = ""
            ' The default name ends with the current year, month and day, for example year 5,
            ' month 3, day 7 gives "..._5年3月7日"; the extension comes from the dialog's settings.
            SaveFileDialog1.FileName = "会员充值记录统计" & "_" & Year(Now) & "年" & Month(Now) & "月" & Microsoft.VisualBasic.DateAndTime.Day(Now) & "日"     '默认文件名
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                mypath = SaveFileDialog1.FileName
                ' Nothing is exported if the dialog is cancelled.
                DataToExecl(DataGridViewX1, mypath)
            End If

        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If

    End Sub

    '选择会员的窗体
    Private WithEvents jizhanhuiyuan As New jizhanhuiyuan
    Private Sub huiyuan_xuanze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles huiyuan_xuanze.Click
        ' The dialog is modal; the chosen member comes back through the jifenhuiyuan event handled
        ' below, not through a return value.
        jizhanhuiyuan.ShowDialog()
    End Sub

    '接收选择会员窗体返回的会员信息
    Private Sub jizhanhuiyuan_jifenhuiyuan(ByVal memberNumber As String, ByVal membername As String, ByVal MEMBER_ID1 As Integer) Handles jizhanhuiyuan.jifenhuiyuan

        ' Only the member name is used; the member number and ID passed by the event are ignored.
        shangping_text1.Text = membername
        shangping_text1.Focus()

    End Sub

    Private Sub ButtonX13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub


    Private Sub DataGridViewX1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewX1.CellMouseClick
        Try
            If DataGridViewX1.Columns.Count > 0 Then
                ' Any exception is swallowed by the empty Catch, for example when no row is
                ' selected, so the click then does nothing.
                Dim liushu As String = DataGridViewX1.SelectedRows(0).Cells(0).Value
                chongzhidanbi(liushu)
            End If
        Catch ex As Exception

        End Try
    End Sub


    Public Sub chongzhidanbi(ByVal liushu As String)
        Dim FindTable As DataTable
        Dim litem As New ListViewItem
        FindTable = New DataTable

        '显示所有的项目

        Dim j As Integer
        Dim findstr As String
        ' Single quotes are doubled so that a value containing a quote stays inside the quoted
        ' literal of the filter string.
        findstr = "CHARGE_HISTORY_NO='" & liushu.Replace("'", "''") & "'"

        FindTable = mybb.Find("", findstr, "")

        ' The list is cleared first, so it shows only the records for this number; an empty result
        ' leaves it blank.
        ListViewEx1.Items.Clear()
        For j = 0 To FindTable.Rows.Count - 1
            litem = New ListViewItem

            litem.Text = FindTable.Rows(j).Item("CHARGE_HISTORY_NO").ToString
            litem.SubItems.Add(FindTable.Rows(j).Item("CHARGE_DATETIME").ToString)
            litem.SubItems.Add(FindTable.Rows(j).Item("MEMBER_NO").ToString)
            litem.SubItems.Add(FindTable.Rows(j).Item("MEMBER_NAME").ToString)
            litem.SubItems.Add(FindTable.Rows(j).Item("PRODUCT_NO").ToString)
            litem.SubItems.Add(FindTable.Rows(j).Item("PRODUCT_NAME").ToString)
            litem.SubItems.Add(FindTable.Rows(j).Item("DEAL_TIMES_Money").ToString)
            litem.SubItems.Add(FindTable.Rows(j).Item("Owe_Money").ToString)
            litem.SubItems.Add(FindTable.Rows(j).Item("LEAVING_DEAL_TIMES").ToString)
            litem.SubItems.Add(FindTable.Rows(j).Item("GUIDE_NAME").ToString)
            litem.SubItems.Add(FindTable.Rows(j).Item("COMMENT").ToString)
            litem.SubItems.Add(FindTable.Rows(j).Item("OPERATOR_ID").ToString)


            ' Tag keeps the whole DataRow so code that reads the item later can reach every
            ' column, not just the displayed ones.
            litem.Tag = FindTable.Rows(j)
            ListViewEx1.Items.Add(litem)
        Next

        FindTable = Nothing
        litem = Nothing

    End Sub
    '套餐处理
    Public Sub CreateServerClassList1()
        Dim item As DevComponents.Editors.ComboItem
        Dim rowSvrClass As DataRow

        ' The result is stored in ProductClass1 as well as being used to fill the combo box.
        ProductClass1 = GetServerClass1()
        PRODUCT_GROUP_ID2.Items.Clear()
        ' The first entry is a plain string with no Tag; only the group entries after it carry a
        ' PRODUCT_GROUP_ID in Tag.
        PRODUCT_GROUP_ID2.Items.Add("全部类别")
        For Each rowSvrClass In ProductClass1.Rows
            item = New DevComponents.Editors.ComboItem
            item.Text = rowSvrClass("GROUP_NAME")
            item.Tag = rowSvrClass("PRODUCT_GROUP_ID")
            PRODUCT_GROUP_ID2.Items.Add(item)
        Next
        ' This test always passes, because the "全部类别" entry was just added.
        If PRODUCT_GROUP_ID2.Items.Count > 0 Then
            PRODUCT_GROUP_ID2.SelectedIndex = 0
        End If
    End Sub
    Public Function GetServerClass1() As DataTable
        Return mytb.Find("PRODUCT_GROUP_ID,GROUP_NAME", "  GROUP_Type='服务'", "")
    End Function
    Private Sub ButtonX14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX14.Click
        ' TextBoxX15, TextBoxX19, TextBoxX14, TextBoxX17 and TextBoxX18 are running totals that
        ' taocanmingxi adds onto, so they are zeroed first so that the totals cover only this
        ' query.
        TextBoxX15.Text = 0
        TextBoxX19.Text = 0
        TextBoxX14.Text = 0
        TextBoxX17.Text = 0
        TextBoxX18.Text = 0
        TextBoxX13.Text = 0
        taocanmingxi()
    End Sub
    Public Sub taocanmingxi()
        Dim FindTable As New DataTable  '声明变量
        Dim i As Integer
        Dim itemx As DataGridViewRow
        Dim findstr As String  '条件

        ' Each date literal uses the current culture's short date format. With DateDiff(interval,
        ' a, b) counting from a to b, a row passes when its data falls between DateTimeInput12 and
        ' DateTimeInput11, inclusive. For example, with DateTimeInput12 on day 1 and
        ' DateTimeInput11 on day 10, a row on day 5 gives 5 >= 0 and -4 <= 0, so it is kept.
        findstr = " DateDiff('d',data,#" & DateTimeInput11.Value.ToShortDateString & "#)>=0  and  DateDiff('d',data,#" & DateTimeInput12.Value.ToShortDateString & "#)<=0"


        If ComboBoxEx7.Text <> "" Then
            findstr = findstr & " and  OPERATOR_ID='" & ComboBoxEx7.Text.Replace("'", "''") & "'"
        End If
        ' With an empty search box the pattern becomes '%%', so every row with a non-null number
        ' or name matches.
        findstr = findstr & " and (MEMBER_NO like'%" & TextBoxX16.Text.Replace("'", "''") & "%'or MEMBER_NAME like'%" & TextBoxX16.Text.Replace("'", "''") & "%')"


        ' SelectedItem must not be Nothing, so CreateServerClassList2 has to run first to select
        ' index 0. The text compared here must match the first item added there.
        If ComboBoxEx6.SelectedItem.ToString = "全部类别" Then

        Else
            ' The category text is one of the fixed entries added by CreateServerClassList2.
            findstr = findstr & " and Recharge_classification='" & ComboBoxEx6.SelectedItem.ToString & "'" '类别
        End If


        FindTable = mytc.Find("", findstr, "")  ' 查找项目

        ' The grid is cleared first so that row index i is always the row added just before it in
        ' the loop.
        DataGridViewX4.Rows.Clear()
        For i = 0 To FindTable.Rows.Count - 1
            DataGridViewX4.Rows.Add()
            itemx = DataGridViewX4.Rows(i)
            itemx.Cells(0).Value = FindTable.Rows(i).Item("Package_HISTORY_NO").ToString
            itemx.Cells(1).Value = FindTable.Rows(i).Item("data").ToString
            itemx.Cells(2).Value = FindTable.Rows(i).Item("MEMBER_NO").ToString
            itemx.Cells(3).Value = FindTable.Rows(i).Item("MEMBER_NAME").ToString
            itemx.Cells(4).Value = FindTable.Rows(i).Item("FW_Number").ToString
            itemx.Cells(5).Value = FindTable.Rows(i).Item("GROUP_NAME").ToString
            itemx.Cells(6).Value = FindTable.Rows(i).Item("Paid_in_money").ToString
            itemx.Cells(7).Value = FindTable.Rows(i).Item("Discount").ToString
            itemx.Cells(8).Value = FindTable.Rows(i).Item("Subscription_money").ToString
            itemx.Cells(9).Value = FindTable.Rows(i).Item("Package_number_of").ToString
            itemx.Cells(10).Value = FindTable.Rows(i).Item("Amount_owed").ToString
            itemx.Cells(11).Value = FindTable.Rows(i).Item("Recharge_classification").ToString
            itemx.Cells(12).Value = FindTable.Rows(i).Item("SHOPPING_GUIDE_NAME").ToString
            itemx.Cells(13).Value = FindTable.Rows(i).Item("OPERATOR_ID").ToString

            itemx.Cells(14).Value = FindTable.Rows(i).Item("Remarks").ToString
            If FindTable.Rows(i).Item("Paid_in_money").ToString <> "" Then
                ' Adding a String and a number in Visual Basic gives a numeric sum, so the box
                ' holds a number such as 0 + 120 = 120, not "0120"; this relies on the box already
                ' holding a number.
                TextBoxX19.Text = TextBoxX19.Text + FindTable.Rows(i).Item("Paid_in_money")
            Else
                ' Adding 0 leaves the total unchanged; the branch only skips null or empty values.
                TextBoxX19.Text = TextBoxX19.Text + 0
            End If

            If FindTable.Rows(i).Item("Subscription_money").ToString <> "" Then
                TextBoxX14.Text = TextBoxX14.Text + FindTable.Rows(i).Item("Subscription_money")
            Else
                TextBoxX14.Text = TextBoxX14.Text + 0
            End If
            If FindTable.Rows(i).Item("Amount_owed").ToString <> "" Then
                TextBoxX17.Text = TextBoxX17.Text + FindTable.Rows(i).Item("Amount_owed")
            Else
                TextBoxX17.Text = TextBoxX17.Text + 0
            End If

            If FindTable.Rows(i).Item("Package_number_of").ToString <> "" Then
                TextBoxX18.Text = TextBoxX18.Text + FindTable.Rows(i).Item("Package_number_of")
            Else
                TextBoxX18.Text = TextBoxX18.Text + 0
            End If

        Next


        ' After a reset by ButtonX14 this equals the number of rows loaded, for example 0 + 3 = 3.
        TextBoxX15.Text = TextBoxX15.Text + DataGridViewX4.Rows.Count
        FindTable = Nothing
        itemx = Nothing
    End Sub
    '类型
    Public Sub CreateServerClassList2()

        ComboBoxEx6.Items.Clear()
        ComboBoxEx6.Items.Add("全部类别")
        ComboBoxEx6.Items.Add("充套餐")
        ComboBoxEx6.Items.Add("赠送")
        If ComboBoxEx6.Items.Count > 0 Then
            ' This test always passes, because three items were just added; index 0 selects
            ' "全部类别", the "all categories" case in taocanmingxi.
            ComboBoxEx6.SelectedIndex = 0
        End If
    End Sub
    Private Sub ButtonX13_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX13.Click

        ' The same permission check and dialog flow as the first export, but it exports
        ' DataGridViewX4 under a different default file name.
        If gongnenquanxian("SUJUDAOCHU") = True Then
            Dim mypath As String = ""
            SaveFileDialog1.FileName = "会员充套餐明细表" & "_" & Year(Now) & "年" & Month(Now) & "月" & Microsoft.VisualBasic.DateAndTime.Day(Now) & "日"     '默认文件名
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                mypath = SaveFileDialog1.FileName
                DataToExecl(DataGridViewX4, mypath)
            End If

        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub

End Class
