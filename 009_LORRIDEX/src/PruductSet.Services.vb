' Handles the service side of the product setup control: adding, editing and deleting service rows
' in PRODUCT_INFO (PRODUCT_Type 服务), plus goods search, commission mode switching, tab focus and
' launching the Excel import form. Each write first goes through myProductdb and then repeats the
' same hashtable or condition through AddSQL, UpdateSQL or DeleteSQL, after which LoadServerList
' reloads the list. Edits and deletes are keyed on the ID text in PRODUCT_INFO_ID2. The uniqueness
' checks on edit exempt the values held in OldPRODUCT_NO and OldPRODUCT_NAME.
Imports System.Data.OleDb
Imports System.Drawing.Text
Imports CallaFen.CallaFen
Imports MoneyBox
Imports System.Collections

Partial Public Class PruductSet
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Adds a service after checking that the number and name are non-blank and not already used.
    ''' </summary>
    Private Sub ButtonX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX12.Click

        If PRODUCT_NO2.Text.Trim.Length = 0 Then
            MsgBox("    请输入服务编号！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "服务管理")
            PRODUCT_NO2.Focus()
            Exit Sub
        End If
        If PRODUCT_NAME2.Text.Trim.Length = 0 Then
            MsgBox("    请输入服务名称！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "服务管理")
            PRODUCT_NAME2.Focus()
            Exit Sub
        End If

        ' A True result from FindFieldValue blocks the insert, so both the number and the name
        ' stay unique among stored records.
        If FindFieldValue("PRODUCT_NO", PRODUCT_NO2.Text) = True Then
            MsgBox("  已经有该服务编号，请重新输入！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "服务管理")
            Exit Sub
        End If
        If FindFieldValue("PRODUCT_NAME", PRODUCT_NAME2.Text) = True Then
            MsgBox("  已经有该服务名称，请重新输入！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "服务管理")
            Exit Sub
        End If

        Dim Ht As New Hashtable '定义需要添加的HASHTABLE

        ' Needs a group selected in PRODUCT_GROUP_ID2; with none, SelectedItem is Nothing and the
        ' late-bound tag access throws.
        Ht.Add("PRODUCT_GROUP_ID", PRODUCT_GROUP_ID2.SelectedItem.tag)  '服务组ID
        Ht.Add("PRODUCT_NO", PRODUCT_NO2.Text)                          '服务编号
        Ht.Add("PRODUCT_NAME", PRODUCT_NAME2.Text)                      '服务名称
        Ht.Add("SALE_PRICE", SALE_PRICE2.Value)                         '价格
        Ht.Add("STOCK_NUM", STOCK_NUM2.Value)                           '库存
        Ht.Add("Purchase_PRICE", xiaoshoujiage.Value)           '产品购价
        ' 服务 separates services from the 商品 goods that the search and the Excel import use.
        Ht.Add("PRODUCT_Type", "服务")

        '添加数据
        myProductdb.Add(Ht)

        ' The ID is looked up by product number after the insert; the uniqueness check above makes
        ' that number identify the new row.
        Ht.Add("PRODUCT_INFO_ID", GetFeileValue("Product_Info", "PRODUCT_INFO_ID", "PRODUCT_NO='" & Replace(PRODUCT_NO2.Text, "'", "''") & "'"))

        MK.AddSQL("Product_Info", Ht, "")

        ' Reloaded before the message so the new service already shows in the list.
        LoadServerList()
        MsgBox("    服务信息添加成功！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "服务管理")
        Exit Sub


    End Sub


    Private Sub ButtonX11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX11.Click

        If PRODUCT_INFO_ID2.Text = "" Then
            MsgBox("    请选择要修改的服务！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "服务管理")
            Exit Sub
        End If
        If PRODUCT_NO2.Text.Trim.Length = 0 Then
            MsgBox("    请输入服务编号！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "服务管理")
            PRODUCT_NO2.Focus()
            Exit Sub
        End If
        If PRODUCT_NAME2.Text.Trim.Length = 0 Then
            MsgBox("    请输入服务名称！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "服务管理")
            PRODUCT_NAME2.Focus()
            Exit Sub
        End If

        ' A number that equals the record's old value passes; for example, saving with the number
        ' unchanged does not trigger the duplicate message.
        If FindFieldValue("PRODUCT_NO", PRODUCT_NO2.Text) = True And OldPRODUCT_NO <> PRODUCT_NO2.Text Then
            MsgBox("  已经有该服务编号，请重新输入！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "服务管理")
            Exit Sub
        End If
        If FindFieldValue("PRODUCT_NAME", PRODUCT_NAME2.Text) = True And OldPRODUCT_NAME <> PRODUCT_NAME2.Text Then
            MsgBox("  已经有该服务名称，请重新输入！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "服务管理")
            Exit Sub
        End If

        Dim Ht As New Hashtable '定义需要添加的HASHTABLE

        ' Unlike the insert, Ht carries no PRODUCT_Type key here.
        Ht.Add("PRODUCT_GROUP_ID", PRODUCT_GROUP_ID2.SelectedItem.tag)  '服务组ID
        Ht.Add("PRODUCT_NO", PRODUCT_NO2.Text)                          '服务编号
        Ht.Add("PRODUCT_NAME", PRODUCT_NAME2.Text)                      '服务名称
        Ht.Add("SALE_PRICE", SALE_PRICE2.Value)                         '价格
        Ht.Add("STOCK_NUM", STOCK_NUM2.Value)                           '库存
        Ht.Add("Purchase_PRICE", xiaoshoujiage.Value)           '产品购价

        ' The same ID condition is used for both update calls, so both target the selected record.
        myProductdb.Update(Ht, "PRODUCT_INFO_ID=" & PRODUCT_INFO_ID2.Text)
        UpdateSQL("Product_Info", Ht, "PRODUCT_INFO_ID=" & PRODUCT_INFO_ID2.Text, "", False)

        LoadServerList()
        MsgBox("    服务信息修改成功！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "服务管理")
        Exit Sub

    End Sub


    Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX10.Click

        ' An empty ID box means no record is selected, and nothing is deleted.
        If PRODUCT_INFO_ID2.Text = "" Then
            MsgBox("    请请选择要删除的服务！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "服务管理")
            Exit Sub
        End If

        ' Choosing Cancel leaves the record and the list untouched.
        If MsgBox("    您确定要删除该服务！   ", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "服务管理") = MsgBoxResult.Ok Then

            myProductdb.Delete("PRODUCT_INFO_ID=" & PRODUCT_INFO_ID2.Text)
            DeleteSQL("Product_Info", "PRODUCT_INFO_ID=" & PRODUCT_INFO_ID2.Text, "")
            LoadServerList()
            MsgBox("    服务删除成功！   ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "服务管理")
        End If


    End Sub


    Private Sub TabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles TabControl1.SelectedTabChanged

        ' Moves focus to the first input of tabs 0 to 3; any other tab index sets no focus.
        If sender.SelectedTabIndex = 0 Then
            GROUP_NAME.Focus()
        End If
        If sender.SelectedTabIndex = 1 Then
            PRODUCT_NO.Focus()
        End If
        If sender.SelectedTabIndex = 2 Then
            GROUP_NAME3.Focus()
        End If
        If sender.SelectedTabIndex = 3 Then
            PRODUCT_NO2.Focus()
        End If

    End Sub

    Private Sub ButtonX13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX13.Click
        ' Shows the import form modally with the chosen file; cancelling the dialog imports
        ' nothing.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim ff As New MtoDForm
            ff.FileName = OpenFileDialog1.FileName
            ff.ShowDialog()
        End If
    End Sub

    '-------------------查询
    Private Sub ProductSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductSearch.Click

        Dim where As String
        ' For the input "A1" this matches PRODUCT_NO or PRODUCT_NAME containing A1, or Bar_Code
        ' exactly A1, restricted to goods.
        where = "(PRODUCT_NO like'%" & Replace(ProductNameOrNo.Text.Trim, "'", "''") & "%' or PRODUCT_NAME like'%" & Replace(ProductNameOrNo.Text.Trim, "'", "''") & "%'or Bar_Code = '" & Replace(ProductNameOrNo.Text.Trim, "'", "''") & "') and PRODUCT_Type='商品'"
        ' 全部 means no group filter; otherwise the group ID from the selected item's tag is
        ' appended.
        If ComboBoxEx1.SelectedItem.ToString = "全部" Then

        Else
            where = where + "and PRODUCT_GROUP_ID= " & ComboBoxEx1.SelectedItem.tag & ""
        End If

        LoadProductList(where)

    End Sub

    '-----------选择比例提成
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Label24.Text = "提成比例："
        Label25.Visible = True
        ' Mirrors RadioButton2: each handler sets the label text, Label25's visibility and the
        ' display format of Deduct_a_percentage.
        Deduct_a_percentage.DisplayFormat = 0
    End Sub

    '-----------选择金额提成
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Label24.Text = "金额提成："
        Label25.Visible = False
        Deduct_a_percentage.DisplayFormat = "0.0"
    End Sub


    '-------------------查询
    Private Sub ProductNameOrNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ProductNameOrNo.KeyDown
        ' Enter runs the same text search as ProductSearch but without the group filter.
        If e.KeyCode = Keys.Enter Then
            Dim where As String
            where = "(PRODUCT_NO like'%" & Replace(ProductNameOrNo.Text.Trim, "'", "''") & "%' or PRODUCT_NAME like'%" & Replace(ProductNameOrNo.Text.Trim, "'", "''") & "%'or Bar_Code = '" & Replace(ProductNameOrNo.Text.Trim, "'", "''") & "') and PRODUCT_Type='商品'"

            LoadProductList(where)
        End If
    End Sub


End Class
