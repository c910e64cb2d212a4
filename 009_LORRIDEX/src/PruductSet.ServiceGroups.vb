' Event handlers for a product and service settings control. Selecting a row in one of three list
' views copies that row's DataRow, stored in the item's Tag, into edit boxes. Buttons delete
' products and add, rename or delete service categories. Each change goes first through mydb or
' myProductdb and then through MK with the same fields or condition, after which the lists are
' reloaded. Renaming and deleting a category use CurrServericClass, which only ListViewEx3's
' selection handler sets, so a category must be picked there first.
Imports CallaFen
Imports CallaFen.Utility
Partial Public Class PruductSet
    Inherits System.Windows.Forms.UserControl


#Region "商品管理"
    '*****************************商品管理*********************************
    Private Sub ListViewEx2_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx2.ItemSelectionChanged
        ' ItemSelectionChanged also fires for deselection; when nothing is selected the boxes keep
        ' their last values.
        If sender.SelectedItems.count > 0 Then   '✌若列表中有项目被选中时
            ' Each column is read with ToString, so a DBNull value shows as an empty string rather
            ' than throwing.
            PRODUCT_INFO_ID.Text = CType(sender.SelectedItems(0).tag, DataRow)("PRODUCT_INFO_ID").ToString
            ' The PRODUCT_GROUP_ID box receives the group's name, not its numeric ID.
            PRODUCT_GROUP_ID.Text = CType(sender.SelectedItems(0).tag, DataRow)("GROUP_NAME").ToString
            PRODUCT_NO.Text = CType(sender.SelectedItems(0).tag, DataRow)("PRODUCT_NO").ToString
            PRODUCT_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("PRODUCT_NAME").ToString
            SALE_PRICE.Text = CType(sender.SelectedItems(0).tag, DataRow)("SALE_PRICE").ToString
            Bar_Code.Text = CType(sender.SelectedItems(0).tag, DataRow)("Bar_Code").ToString
            ' The column text is parsed with CInt, so a stored "5" sets the spinner to 5.
            Min_STOCK_NUM.Value = CInt(CType(sender.SelectedItems(0).tag, DataRow)("Min_STOCK_NUM").ToString)
            danwei.Text = CType(sender.SelectedItems(0).tag, DataRow)("STORAGE_UNITS").ToString
            ' An empty percentage shows as 0.0 instead of going through CDbl.
            If CType(sender.SelectedItems(0).tag, DataRow)("Deduct_a_percentage").ToString = "" Then
                Deduct_a_percentage.Value = 0.0
            Else
                Deduct_a_percentage.Value = CDbl(CType(sender.SelectedItems(0).tag, DataRow)("Deduct_a_percentage"))
            End If
            ' A Way_ID of "0" or empty checks RadioButton1; any other value, for example "1",
            ' checks RadioButton2.
            If CType(sender.SelectedItems(0).tag, DataRow)("Way_ID").ToString = "0" And CType(sender.SelectedItems(0).tag, DataRow)("Way_ID").ToString <> "" Then
                RadioButton1.Checked = True
            Else
                If CType(sender.SelectedItems(0).tag, DataRow)("Way_ID").ToString = "" Then
                    RadioButton1.Checked = True
                Else
                    RadioButton2.Checked = True
                End If
            End If

            Try
            Catch ex As Exception

            End Try

            ' These fields keep the number and name as loaded. ListViewEx4's handler writes the
            ' same two fields, so whichever list was selected last decides their values.
            OldPRODUCT_NO = PRODUCT_NO.Text
            OldPRODUCT_NAME = PRODUCT_NAME.Text
        End If
 End Sub
    '**************************************************************************
    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        Dim productInfoId As Long
        ' AndAlso skips parsing on empty text. Any text that is not a whole number, such as "12a",
        ' shows the prompt and deletes nothing.
        If PRODUCT_INFO_ID.Text = "" OrElse Not Long.TryParse(PRODUCT_INFO_ID.Text, System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture, productInfoId) Then
            MsgBox("    请请选择要删除的产品！   ", MsgBoxStyle.Information, "商品管理")
        Else
            If MsgBox("    您确定要删除该商品！   ", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "商品管理") = MsgBoxResult.Ok Then
                ' The condition is rebuilt from the parsed Long, so input " 42"
                ' (NumberStyles.Integer allows surrounding spaces) becomes "PRODUCT_INFO_ID=42".
                Dim productInfoIdText As String = productInfoId.ToString(System.Globalization.CultureInfo.InvariantCulture)
                ' Both deletes use the same condition, and the list is reloaded only after both
                ' have run.
                myProductdb.Delete("PRODUCT_INFO_ID=" & productInfoIdText)
                MK.DeleteSQL("Product_Info", "PRODUCT_INFO_ID=" & productInfoIdText, "")
                LoadProductList()
                MsgBox("    商品删除成功！   ", MsgBoxStyle.Information, "商品管理")

            End If
        End If
    End Sub
    '********************************************************************************
#End Region

#Region "服务管理"
    '*********************新增服务类型*******************************************
    Private Sub ButtonX9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX9.Click
        ' The checks run in order: name, number, duplicate name, duplicate number. The first
        ' failure focuses its box and exits before anything is written.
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
        ' Find2 is given the name and Find1 the number, and a True result counts as already
        ' existing.
        If Find2(GROUP_NAME3.Text) Then
            MsgBox("  已经有该服务分类，请重新输入！   ", MsgBoxStyle.Information, "服务管理")
            GROUP_NAME3.Focus()
            Exit Sub
        End If
        '==========================编号=========================================
        If Find1(TextBoxX1.Text) Then
            MsgBox("  已经有该服务编号，请重新输入！   ", MsgBoxStyle.Information, "服务管理")
            TextBoxX1.Focus()
            Exit Sub

        End If
        ' The same Hashtable is used twice. After mydb.Add, PRODUCT_GROUP_ID is looked up by the
        ' new name and appended, so MK.AddSQL receives the same fields plus that ID. Single quotes
        ' in the name are doubled for the lookup, so O'Ka becomes O''Ka.
        Dim cwxHash As New Hashtable
        cwxHash.Add("GROUP_NAME", GROUP_NAME3.Text)
        cwxHash.Add("FW_Number", TextBoxX1.Text)
        cwxHash.Add("GROUP_Type", "服务")
        mydb.Add(cwxHash)
        '5270软件添加
        cwxHash.Add("PRODUCT_GROUP_ID", MK.GetFeileValue("Product_Group", "PRODUCT_GROUP_ID", "GROUP_NAME='" & GROUP_NAME3.Text.Replace("'", "''") & "'"))
        MK.AddSQL("Product_Group", cwxHash, "")

        ' The service list is reloaded before CreateServerClassList runs.
        LoadFWList()
        MsgBox("    商品分类信息添加成功！   ", MsgBoxStyle.Information, "服务管理")
        CreateServerClassList()

    End Sub
    '******************************修改服务名称*************************************************
    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        ' SGROUP_NAME3 holds the selected category's name as ListViewEx3 filled it. The new values
        ' come from NGROUP_NAME3 and TextBoxX3, which that handler does not fill.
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
        ' This check follows the text checks, so an empty name is reported even when no category
        ' is selected.
        If CurrServericClass Is Nothing Then
            MsgBox("    请选择要修改的服务分类！   ", MsgBoxStyle.Information, "服务管理")
            Exit Sub
        End If
        ' The duplicate checks run only when a value differs from the selected row. Keeping
        ' FW_Number "A01" unchanged skips Find1, so the row never clashes with itself.
        If TextBoxX3.Text <> CurrServericClass("FW_Number").ToString AndAlso Find1(TextBoxX3.Text) Then
            MsgBox("  已经有该服务编号，请重新输入！   ", MsgBoxStyle.Information, "服务管理")
            TextBoxX3.Focus()
            Exit Sub
        End If
        If NGROUP_NAME3.Text <> CurrServericClass("GROUP_NAME").ToString AndAlso Find2(NGROUP_NAME3.Text) Then
            MsgBox("  已经有该服务分类，请重新输入！   ", MsgBoxStyle.Information, "服务管理")
            NGROUP_NAME3.Focus()
            Exit Sub
        Else
            Dim cwxHash As New Hashtable
            cwxHash.Add("FW_Number", TextBoxX3.Text)
            cwxHash.Add("GROUP_NAME", NGROUP_NAME3.Text)
            ' Both updates target the selected row's PRODUCT_GROUP_ID with the same two fields.
            mydb.Update(cwxHash, "PRODUCT_GROUP_ID=" & CurrServericClass("PRODUCT_GROUP_ID"))
            '更新本地5270软件
            MK.UpdateSQL("Product_Group", cwxHash, "PRODUCT_GROUP_ID=" & CurrServericClass("PRODUCT_GROUP_ID"), "", False)
            LoadFWList()
            MsgBox("    商品分类信息修改成功！   ", MsgBoxStyle.Information, "服务管理")
            CreateServerClassList()
        End If

    End Sub
    '**************************************服务分类信息删除*****************************************
    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        ' Deletion is blocked in order by: no selection, a non-empty MK.GetFeileValue result for
        ' Product_Info rows with this group ID, and the default category name. Only then is the
        ' user asked to confirm.
        If CurrServericClass Is Nothing Then
            MsgBox("    请选择要删除的服务分类！   ", MsgBoxStyle.Information, "服务管理")
            Exit Sub
        End If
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
            '更新本地5270软件
            MK.DeleteSQL("Product_Group", "PRODUCT_GROUP_ID=" & CurrServericClass("PRODUCT_GROUP_ID"), "")
            LoadFWList()
            MsgBox("    服务分类删除成功！   ", MsgBoxStyle.Information, "服务管理")

        End If
        ' The class list is rebuilt even when the user cancels the confirmation.
        CreateServerClassList()

    End Sub


    ''' <summary>
    ''' The add boxes (GROUP_NAME3, TextBoxX1) receive the selected row's values too, so pressing
    ''' add without editing them hits the duplicate checks.
    ''' </summary>
    Private Sub ListViewEx3_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx3.ItemSelectionChanged
        If sender.SelectedItems.count > 0 Then  '✌若列表中有项目被选中时
            GROUP_NAME3.Text = CType(sender.SelectedItems(0).tag, DataRow)("GROUP_NAME").ToString
            RGROUP_NAME3.Text = CType(sender.SelectedItems(0).tag, DataRow)("GROUP_NAME").ToString
            SGROUP_NAME3.Text = CType(sender.SelectedItems(0).tag, DataRow)("GROUP_NAME").ToString
            TextBoxX2.Text = CType(sender.SelectedItems(0).tag, DataRow)("FW_Number").ToString
            TextBoxX1.Text = CType(sender.SelectedItems(0).tag, DataRow)("FW_Number").ToString
            ' The DataRow is kept for the rename and delete handlers. It changes only when another
            ' item is selected.
            Me.CurrServericClass = sender.SelectedItems(0).tag
        End If
    End Sub
    ''' <summary>
    ''' Fills the second set of product boxes, including stock count and purchase price, from the
    ''' selected row.
    ''' </summary>
    Private Sub ListViewEx4_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx4.ItemSelectionChanged
        If sender.SelectedItems.count > 0 Then  '✌若列表中有项目被选中时
            PRODUCT_INFO_ID2.Text = CType(sender.SelectedItems(0).tag, DataRow)("PRODUCT_INFO_ID").ToString
            PRODUCT_GROUP_ID2.Text = CType(sender.SelectedItems(0).tag, DataRow)("GROUP_NAME").ToString
            PRODUCT_NO2.Text = CType(sender.SelectedItems(0).tag, DataRow)("PRODUCT_NO").ToString
            PRODUCT_NAME2.Text = CType(sender.SelectedItems(0).tag, DataRow)("PRODUCT_NAME").ToString
            SALE_PRICE2.Text = CType(sender.SelectedItems(0).tag, DataRow)("SALE_PRICE").ToString
            STOCK_NUM2.Text = CType(sender.SelectedItems(0).tag, DataRow)("STOCK_NUM").ToString
            ' An empty Purchase_PRICE shows as 0.
            If CType(sender.SelectedItems(0).tag, DataRow)("Purchase_PRICE").ToString <> "" Then
                xiaoshoujiage.Text = CType(sender.SelectedItems(0).tag, DataRow)("Purchase_PRICE").ToString
            Else
                xiaoshoujiage.Text = 0
            End If

            OldPRODUCT_NO = PRODUCT_NO2.Text
            OldPRODUCT_NAME = PRODUCT_NAME2.Text
        End If
    End Sub
#End Region
End Class
