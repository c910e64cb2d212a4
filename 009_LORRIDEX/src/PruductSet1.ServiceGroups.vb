' Event handlers on the product and service-group form: editing and deleting products, adding,
' renaming and deleting service groups, and copying a clicked list row into the edit fields. Each
' write goes twice with the same data, first to a local store (myProductdb or mydb) and then
' through MK's SQL helpers, and then the affected list is reloaded. The selection handlers record
' the row's current values (OldPRODUCT_NO, OldPRODUCT_NAME, CurrServericClass), and the edit
' handlers compare against them. A row must therefore be selected before it can be edited or
' deleted.
Imports DevComponents.DotNetBar
Partial Public Class PruductSet1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves edits to the selected product. The product ID comes from the PRODUCT_INFO_ID field,
    ''' which the ListViewEx2 selection handler fills, so an empty or non-numeric value means no
    ''' product is chosen.
    ''' </summary>
    Private Sub ButtonX5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        Dim productInfoId As Long
        If Not Long.TryParse(PRODUCT_INFO_ID.Text.Trim, productInfoId) Then
            MsgBox("    请选择要修改的商品！   ", MsgBoxStyle.Information, "商品管理")
            Exit Sub
        End If
        If PRODUCT_NO.Text.Trim.Length = 0 Then
            MsgBox("    请输入商品编号！   ", MsgBoxStyle.Information, "商品管理")
            PRODUCT_NO.Focus()
            Exit Sub
        End If
        If PRODUCT_NAME.Text.Trim.Length = 0 Then
            MsgBox("    请输入商品名称！   ", MsgBoxStyle.Information, "商品管理")
            PRODUCT_NAME.Focus()
            Exit Sub
        End If
        ' A duplicate is rejected only when the number differs from the one captured at selection,
        ' so saving a product whose number is unchanged passes. With And, FindFieldValue runs even
        ' when the number is unchanged. The comparison is exact and not trimmed.
        If FindFieldValue("PRODUCT_NO", PRODUCT_NO.Text) And OldPRODUCT_NO <> PRODUCT_NO.Text Then
            MsgBox("  已经有该商品编号，请重新输入！   ", MsgBoxStyle.Information, "商品管理")
            Exit Sub
        End If
        If FindFieldValue("PRODUCT_NAME", PRODUCT_NAME.Text) And OldPRODUCT_NAME <> PRODUCT_NAME.Text Then
            MsgBox("  已经有该商品名称，请重新输入！   ", MsgBoxStyle.Information, "商品管理")
            Exit Sub
        End If
        Dim p As New Hashtable
        ' The group key is read from the Tag of the chosen combo item, not from its display text.
        p.Add("PRODUCT_GROUP_ID", PRODUCT_GROUP_ID.SelectedItem.tag)
        p.Add("PRODUCT_NO", PRODUCT_NO.Text)
        p.Add("PRODUCT_NAME", PRODUCT_NAME.Text)
        p.Add("SALE_PRICE", SALE_PRICE.Value)
        p.Add("Min_STOCK_NUM", Min_STOCK_NUM.Value)
        p.Add("Bar_Code", Bar_Code.Text)
        ' Both branches store the same percentage and differ only in Way_ID: RadioButton1 writes
        ' 0, and RadioButton2 writes 1. The selection handler reads these values back the same
        ' way.
        If Me.RadioButton1.Checked Then
            p.Add("Deduct_a_percentage", Deduct_a_percentage.Value)
            p.Add("Way_ID", 0)
        Else
            p.Add("Deduct_a_percentage", Deduct_a_percentage.Value)
            p.Add("Way_ID", 1)
        End If
        p.Add("STORAGE_UNITS", danwei.Text)
        ' The same hashtable and key filter go to both stores. The list is then reloaded so the
        ' view shows the saved values.
        myProductdb.Update(p, "PRODUCT_INFO_ID=" & productInfoId.ToString())
        MK.UpdateSQL("Product_Info", p, ("PRODUCT_INFO_ID=" & productInfoId.ToString()), "", False)
        LoadProductList()
        MsgBox("    商品信息修改成功！   ", MsgBoxStyle.Information, "商品管理")

    End Sub

    Private Sub ListViewEx2_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx2.ItemSelectionChanged
        ' ItemSelectionChanged also fires when an item is deselected. The count check skips that
        ' case, and the fields keep their last values.
        If sender.SelectedItems.count > 0 Then
            ' Each item's Tag holds its data row, indexed by column name.
            PRODUCT_INFO_ID.Text = sender.SelectedItems(0).tag("PRODUCT_INFO_ID").ToString
            PRODUCT_GROUP_ID.Text = sender.SelectedItems(0).tag("GROUP_NAME").ToString
            PRODUCT_NO.Text = sender.SelectedItems(0).tag("PRODUCT_NO").ToString
            PRODUCT_NAME.Text = sender.SelectedItems(0).tag("PRODUCT_NAME").ToString
            SALE_PRICE.Text = sender.SelectedItems(0).tag("SALE_PRICE").ToString
            Bar_Code.Text = sender.SelectedItems(0).tag("Bar_Code").ToString
            Min_STOCK_NUM.Value = sender.SelectedItems(0).tag("Min_STOCK_NUM").ToString
            danwei.Text = sender.SelectedItems(0).tag("STORAGE_UNITS").ToString

            ' An empty percentage is shown as 0.
            If sender.SelectedItems(0).tag("Deduct_a_percentage").ToString <> "" Then
                Deduct_a_percentage.Value = sender.SelectedItems(0).tag("Deduct_a_percentage")
            Else
                Deduct_a_percentage.Value = 0
            End If
            ' Way_ID "0" or empty selects RadioButton1, and any other value, such as "1", selects
            ' RadioButton2.
            If sender.SelectedItems(0).tag("Way_ID").ToString = "0" And sender.SelectedItems(0).tag("Way_ID").ToString <> "" Then
                RadioButton1.Checked = True
            ElseIf sender.SelectedItems(0).tag("Way_ID").ToString = "" Then
                RadioButton1.Checked = True
            Else
                RadioButton2.Checked = True
            End If
            Try

            Catch ex As Exception

            End Try
            ' These snapshots let the save handler accept the product's own unchanged number and
            ' name.
            OldPRODUCT_NO = PRODUCT_NO.Text
            OldPRODUCT_NAME = PRODUCT_NAME.Text
        End If
    End Sub

    Private Sub ButtonX6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        ' An empty ID is caught here. The TryParse below also rejects text that is not numeric.
        If PRODUCT_INFO_ID.Text = "" Then
            MsgBox("    请请选择要删除的产品！   ", MsgBoxStyle.Information, "商品管理")
            Exit Sub
        End If
        Dim productInfoId As Long
        If Not Long.TryParse(PRODUCT_INFO_ID.Text.Trim, productInfoId) Then
            MsgBox("    请请选择要删除的产品！   ", MsgBoxStyle.Information, "商品管理")
            Exit Sub
        End If
        ' Choosing Cancel leaves both stores and the list unchanged.
        If MsgBox("    您确定要删除该商品！   ", MsgBoxStyle.Information + vbOKCancel, "商品管理") = MsgBoxResult.Ok Then
            myProductdb.Delete("PRODUCT_INFO_ID=" & productInfoId.ToString())
            MK.DeleteSQL("Product_Info", "PRODUCT_INFO_ID=" & productInfoId.ToString(), "")
            LoadProductList()
            MsgBox("    商品删除成功！   ", MsgBoxStyle.Information, "商品管理")
        End If
    End Sub

    ''' <summary>
    ''' Adds a service group. The name must not be empty and must not match an existing group name
    ''' (Find2). The number must not be empty and must not match an existing number (Find1).
    ''' </summary>
    Private Sub ButtonX9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX9.Click
        If GROUP_NAME3.Text.Trim.Length = 0 Then
            MsgBox("    请输入服务分类名称！   ", MsgBoxStyle.Information, "服务管理")
            GROUP_NAME3.Focus()
            Exit Sub
        End If
        If TextBoxX1.Text.Trim.Length = 0 Then
            MsgBox("    请输入服务编号！   ", MsgBoxStyle.Information, "服务管理")
            TextBoxX1.Focus()
            Exit Sub
        End If

        If Find2(GROUP_NAME3.Text) = True Then
            MsgBox("  已经有该服务分类，请重新输入！   ", MsgBoxStyle.Information, "服务管理")
            GROUP_NAME3.Focus()
            Exit Sub
        End If
        If Find1(TextBoxX1.Text) = True Then
            MsgBox("  已经有该服务编号，请重新输入！   ", MsgBoxStyle.Information, "服务管理")
            TextBoxX1.Focus()
            Exit Sub
        End If
        Dim p As New Hashtable
        p.Add("GROUP_NAME", GROUP_NAME3.Text)
        p.Add("FW_Number", TextBoxX1.Text)
        ' The group type is fixed to the service label for groups added here.
        p.Add("GROUP_Type", "服务")
        mydb.Add(p)
        ' The new group's ID is looked up by name after mydb.Add. It is then added to the same
        ' hashtable only for the MK.AddSQL insert. Single quotes are doubled so that a name such
        ' as O'Neil stays a valid SQL literal.
        p.Add("PRODUCT_GROUP_ID", MK.GetFeileValue("Product_Group", "PRODUCT_GROUP_ID", "GROUP_NAME='" & GROUP_NAME3.Text.Replace("'", "''") & "'"))
        MK.AddSQL("Product_Group", p, "")
        LoadFWList()
        MsgBox("    商品分类信息添加成功！   ", MsgBoxStyle.Information, "服务管理")
        ' Rebuilds the service-group list after the change.
        CreateServerClassList()

    End Sub

    Private Sub ButtonX8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        If CurrServericClass Is Nothing Then
            MsgBox("    请选择要修改的服务分类！   ", MsgBoxStyle.Information, "服务管理")
            Exit Sub
        End If
        ' SGROUP_NAME3 holds the name of the selected group, so the default group is recognised by
        ' its name.
        If SGROUP_NAME3.Text = "默认商品分类" Then
            MsgBox("    [默认分类]不能修改！   ", MsgBoxStyle.Information, "服务管理")
            Exit Sub
        End If
        If NGROUP_NAME3.Text.Trim.Length = 0 Then
            MsgBox("    请输入服务分类名称！   ", MsgBoxStyle.Information, "服务管理")
            NGROUP_NAME3.Focus()
            Exit Sub
        End If
        If TextBoxX3.Text.Trim.Length = 0 Then
            MsgBox("    请输入服务编号分类！   ", MsgBoxStyle.Information, "服务管理")
            TextBoxX3.Focus()
            Exit Sub
        End If
        ' AndAlso skips the current-number comparison when Find1 finds no match. A match is
        ' allowed when it is the group's own current FW_Number.
        If Find1(TextBoxX3.Text) = True AndAlso TextBoxX3.Text <> CurrServericClass("FW_Number").ToString Then
            MsgBox("  已经有该服务编号，请重新输入！   ", MsgBoxStyle.Information, "服务管理")
            TextBoxX3.Focus()
            Exit Sub
        End If
        If Find2(NGROUP_NAME3.Text) = True AndAlso NGROUP_NAME3.Text <> CurrServericClass("GROUP_NAME").ToString Then
            MsgBox("  已经有该服务分类，请重新输入！   ", MsgBoxStyle.Information, "服务管理")
            NGROUP_NAME3.Focus()
            Exit Sub
        End If
        Dim p As New Hashtable
        p.Add("FW_Number", TextBoxX3.Text)
        p.Add("GROUP_NAME", NGROUP_NAME3.Text)

        ' The key is taken from the selected row and appended unquoted to the filter, which
        ' assumes a numeric ID.
        mydb.Update(p, "PRODUCT_GROUP_ID=" & CurrServericClass("PRODUCT_GROUP_ID"))

        MK.UpdateSQL("Product_Group", p, "PRODUCT_GROUP_ID=" & CurrServericClass("PRODUCT_GROUP_ID"), "", False)
        LoadFWList()
        MsgBox("    商品分类信息修改成功！   ", MsgBoxStyle.Information, "服务管理")
        CreateServerClassList()

    End Sub

    Private Sub ButtonX7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        If CurrServericClass Is Nothing Then
            MsgBox("    请选择要删除的服务分类！   ", MsgBoxStyle.Information, "服务管理")
            Exit Sub
        End If
        ' A non-empty value means at least one product still references this group, so deletion is
        ' refused.
        If MK.GetFeileValue("Product_Info", "PRODUCT_GROUP_ID ", " PRODUCT_GROUP_ID=" & CurrServericClass("PRODUCT_GROUP_ID")) <> "" Then
            MsgBox("    该服务分类已使用，不能删除！   ", MsgBoxStyle.Information, "服务管理")
            Exit Sub
        End If
        If SGROUP_NAME3.Text = "默认商品分类" Then
            MsgBox("    [默认服务分类]不能删除！   ", MsgBoxStyle.Information, "服务管理")
            Exit Sub
        End If

        If MsgBox("    您确定要删除该服务分类！   ", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "服务管理") = MsgBoxResult.Ok Then
            mydb.Delete("PRODUCT_GROUP_ID=" & CurrServericClass("PRODUCT_GROUP_ID"))
            MK.DeleteSQL("Product_Group", "PRODUCT_GROUP_ID=" & CurrServericClass("PRODUCT_GROUP_ID"), "")
            LoadFWList()
            MsgBox("    服务分类删除成功！   ", MsgBoxStyle.Information, "服务管理")
        End If

        ' Runs whether or not the user confirmed the delete.
        CreateServerClassList()
    End Sub

    Private Sub ListViewEx3_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx3.ItemSelectionChanged

        If sender.SelectedItems.count > 0 Then

            ' The group name is copied into three fields: the add field, the rename source and
            ' SGROUP_NAME3, which the default-group checks read. The number is copied into two
            ' fields.
            GROUP_NAME3.Text = sender.SelectedItems(0).tag("GROUP_NAME").ToString
            RGROUP_NAME3.Text = sender.SelectedItems(0).tag("GROUP_NAME").ToString
            SGROUP_NAME3.Text = sender.SelectedItems(0).tag("GROUP_NAME").ToString
            TextBoxX2.Text = sender.SelectedItems(0).tag("FW_Number").ToString
            TextBoxX1.Text = sender.SelectedItems(0).tag("FW_Number").ToString
            ' Rename and delete act on this row's PRODUCT_GROUP_ID. It is only set here, so until
            ' a group is selected it is Nothing, and rename and delete refuse.
            CurrServericClass = sender.SelectedItems(0).tag
        End If

    End Sub

End Class
