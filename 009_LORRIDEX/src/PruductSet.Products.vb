' Manages product and service categories and product records, showing them in list views and combo
' boxes and writing each change twice: once through the local objects mydb and myProductdb, and
' once through CALNELIA's SQL helpers. Load opens CALNELIA.OleConn and fills every list and combo,
' and the Disposed handler closes that connection if it is open. Categories are split by
' GROUP_Type and products by PRODUCT_Type, either '商品' or '服务'. Selecting a category stores its
' DataRow in CurrProductClass, whose PRODUCT_GROUP_ID keys the later rename and delete. The
' duplicate-name check Find scans ListViewEx1 rather than the database, so each category change
' reloads that list before the next check.
Imports System.Data
Imports System.Data.OleDb
Imports MoneyBox.MoneyBoxFunction

Partial Public Class PruductSet
    Inherits System.Windows.Forms.UserControl

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If CALNELIA.OleConn.State = ConnectionState.Open Then
            CALNELIA.OleConn.Close()
        End If
    End Sub

    Private Sub PruductSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection is opened only when it is Closed, so a second control loading while
        ' another holds it open does not reopen it.
        If CALNELIA.OleConn.State = ConnectionState.Closed Then CALNELIA.OleConn.Open()
        LoadVwList()
        LoadProductList()
        CreateProductClassList()
        CreateProductchaxun()
        LoadFWList()
        LoadServerList()
        CreateServerClassList()

        ' Selects the first tab and puts the caret in the new-category name box once all lists are
        ' filled.
        TabControl1.SelectedTab = TabItem1
        GROUP_NAME.Focus()
    End Sub

    ''' <summary>
    ''' Product categories only (GROUP_Type='商品'), returning just the id and name columns that the
    ''' combo builders read.
    ''' </summary>
    Public Function GetProductClass() As DataTable
        Return mydb.Find("PRODUCT_GROUP_ID,GROUP_NAME", "  GROUP_Type='商品'", "")
    End Function

    Public Function GetServerClass() As DataTable
        Return mydb.Find("PRODUCT_GROUP_ID,GROUP_NAME", "  GROUP_Type='服务'", "")
    End Function

    Public Function GetProductClassName(ByVal ProductClassID As Integer) As String
        Dim TmpStr As String = ""

        Return TmpStr
    End Function

    ''' <summary>
    ''' Each item's Tag holds the whole DataRow so the selection handler can read any column later
    ''' without another query.
    ''' </summary>
    Public Sub LoadVwList()
        Dim TmpItem As ListViewItem
        Dim TmpTable As New DataTable
        TmpTable = mydb.Find("", " GROUP_Type='商品'", "")
        ListViewEx1.Items.Clear()
        For i As Integer = 0 To TmpTable.Rows.Count - 1
            TmpItem = New ListViewItem
            TmpItem.Text = TmpTable.Rows(i).Item("GROUP_NAME")
            TmpItem.Tag = TmpTable.Rows(i)

            ListViewEx1.Items.Add(TmpItem)
        Next


        TmpTable = Nothing
        TmpItem = Nothing
    End Sub

    ''' <summary>
    ''' Service categories, shown by FW_Number with the name in SubItems(1); Find1 and Find2 search
    ''' these two columns.
    ''' </summary>
    Public Sub LoadFWList()
        Dim TmpItem As ListViewItem
        Dim TmpTable As New DataTable
        TmpTable = mydb.Find("", " GROUP_Type='服务'", "")
        ListViewEx3.Items.Clear()
        For i As Integer = 0 To TmpTable.Rows.Count - 1
            TmpItem = New ListViewItem
            TmpItem.Text = TmpTable.Rows(i).Item("FW_Number").ToString '编号
            TmpItem.SubItems.Add(TmpTable.Rows(i).Item("GROUP_NAME")) '类别


            TmpItem.Tag = TmpTable.Rows(i)

            ListViewEx3.Items.Add(TmpItem)
        Next


        TmpTable = Nothing
        TmpItem = Nothing
    End Sub


    Public Sub LoadProductList()
        LoadProductList(" PRODUCT_Type='商品'")
    End Sub
    ''' <summary>
    ''' strWhere is passed through unchanged as the filter, so callers must supply a complete
    ''' condition on View_Product_Info.
    ''' </summary>
    Public Sub LoadProductList(ByVal strWhere As String)
        Dim TmpItem As ListViewItem
        Dim TmpTable As New DataTable
        TmpTable = View_Product_Info.Find("", strWhere, "PRODUCT_NO")
        ListViewEx2.Items.Clear()
        For i As Integer = 0 To TmpTable.Rows.Count - 1
            TmpItem = New ListViewItem
            ' Sub-item order fixes the column indexes: 0 number, 1 category, 2 name, 3 sale price,
            ' 4 stock, 5 minimum stock, 6 bar code, 7 purchase price, 8 deduction, 9 units.
            TmpItem.Text = TmpTable.Rows(i).Item("PRODUCT_NO").ToString '编号
            TmpItem.SubItems.Add(TmpTable.Rows(i).Item("GROUP_NAME").ToString) '类别
            TmpItem.SubItems.Add(TmpTable.Rows(i).Item("PRODUCT_NAME").ToString) '品名
            TmpItem.SubItems.Add(TmpTable.Rows(i).Item("SALE_PRICE").ToString)
            ' A null stock value becomes "" through ToString, so it is shown as 0 instead of a
            ' blank cell; purchase price below gets the same treatment.
            If TmpTable.Rows(i).Item("STOCK_NUM").ToString <> "" Then
                TmpItem.SubItems.Add(TmpTable.Rows(i).Item("STOCK_NUM").ToString) '库存
            Else
                TmpItem.SubItems.Add(0)
            End If
            TmpItem.SubItems.Add(TmpTable.Rows(i).Item("Min_STOCK_NUM").ToString)
            TmpItem.SubItems.Add(TmpTable.Rows(i).Item("Bar_Code").ToString)
            If TmpTable.Rows(i).Item("Purchase_PRICE").ToString <> "" Then
                TmpItem.SubItems.Add(TmpTable.Rows(i).Item("Purchase_PRICE").ToString)
            Else
                TmpItem.SubItems.Add(0)
            End If
            TmpItem.SubItems.Add(TmpTable.Rows(i).Item("Deduct_a_percentage").ToString) '提成
            TmpItem.SubItems.Add(TmpTable.Rows(i).Item("STORAGE_UNITS").ToString)

            TmpItem.Tag = TmpTable.Rows(i)

            ListViewEx2.Items.Add(TmpItem)
        Next


        TmpTable = Nothing
        TmpItem = Nothing
    End Sub
    ''' <summary>
    ''' Services use the same view but show only six columns and keep empty stock or purchase values
    ''' blank instead of 0.
    ''' </summary>
    Public Sub LoadServerList()

        Dim TmpItem As ListViewItem
        Dim TmpTable As New DataTable
        TmpTable = View_Product_Info.Find("", " PRODUCT_Type='服务'", "")
        ListViewEx4.Items.Clear()
        For i As Integer = 0 To TmpTable.Rows.Count - 1
            TmpItem = New ListViewItem
            TmpItem.Text = TmpTable.Rows(i).Item("PRODUCT_NO").ToString '编号
            TmpItem.SubItems.Add(TmpTable.Rows(i).Item("GROUP_NAME").ToString) '类别
            TmpItem.SubItems.Add(TmpTable.Rows(i).Item("PRODUCT_NAME").ToString) '品名
            TmpItem.SubItems.Add(TmpTable.Rows(i).Item("SALE_PRICE").ToString) '单价
            TmpItem.SubItems.Add(TmpTable.Rows(i).Item("STOCK_NUM").ToString) '库存
            TmpItem.SubItems.Add(TmpTable.Rows(i).Item("Purchase_PRICE").ToString) '进货价
            TmpItem.Tag = TmpTable.Rows(i)

            ListViewEx4.Items.Add(TmpItem)
        Next


        TmpTable = Nothing
        TmpItem = Nothing

    End Sub

    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        ' Deselecting fires this event too, with nothing selected; the guard keeps
        ' CurrProductClass on the last chosen row in that case.
        If sender.SelectedItems.count > 0 Then
            GROUP_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("GROUP_NAME").ToString
            RGROUP_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("GROUP_NAME").ToString
            SGROUP_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("GROUP_NAME").ToString
            ' CurrProductClass supplies the PRODUCT_GROUP_ID for the rename and delete buttons, so
            ' those act on whatever row was picked last.
            CurrProductClass = sender.SelectedItems(0).tag
        End If
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' The default category is recognised by the name shown in SGROUP_NAME, which the selection
        ' handler fills from the chosen row.
        If SGROUP_NAME.Text = "默认商品分类" Then
            MsgBox("    [默认商品分类]不能修改！   ", MsgBoxStyle.Information, "商品管理")

        Else

            If NGROUP_NAME.Text.Trim.Length = 0 Then
                MsgBox("    请输入商品分类名称！   ", MsgBoxStyle.Information, "商品管理")
                NGROUP_NAME.Focus()
                Exit Sub
            End If

            ' The new name is checked against ListViewEx1, which still holds the current names, so
            ' renaming to an existing category is refused.
            If Find(NGROUP_NAME.Text) = True Then
                MsgBox("  已经有该商品分类，请重新输入！   ", MsgBoxStyle.Information, "商品管理")
                Exit Sub
            End If
            Dim TmpHa As New Hashtable
            TmpHa.Add("GROUP_NAME", NGROUP_NAME.Text)

            ' The same key condition is applied to the local table and to the CALNELIA copy so
            ' both rows keep the same name.
            mydb.Update(TmpHa, "PRODUCT_GROUP_ID=" & CurrProductClass("PRODUCT_GROUP_ID"))
            CALNELIA.UpdateSQL("Product_Group", TmpHa, "PRODUCT_GROUP_ID=" & CurrProductClass("PRODUCT_GROUP_ID"), "", False)
            ' Reloading the list before rebuilding the combo keeps the next Find check in step
            ' with the rename.
            LoadVwList()
            MsgBox("    商品分类信息修改成功！   ", MsgBoxStyle.Information, "商品管理")
            CreateProductClassList()
        End If
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        ' Blank or all-space names are refused, but Find compares the untrimmed text, so "abc "
        ' and "abc" count as different names.
        If GROUP_NAME.Text.Trim.Length = 0 Then
            MsgBox("    请输入商品分类名称！   ", MsgBoxStyle.Information, "商品管理")
            GROUP_NAME.Focus()
            Exit Sub
        End If

        If Find(GROUP_NAME.Text) = True Then
            MsgBox("  已经有该商品分类，请重新输入！   ", MsgBoxStyle.Information, "商品管理")
            Exit Sub
        End If
        Dim TmpHa As New Hashtable
        TmpHa.Add("GROUP_NAME", GROUP_NAME.Text)
        TmpHa.Add("GROUP_Type", "商品")

        mydb.Add(TmpHa)
        '添加商沿时同时保存到服务器

        '这种方式是在同一台机器上面操作，可由id返回，在不同机器上则不行，所以改用GROUP_NAME
        TmpHa.Add("PRODUCT_GROUP_ID", CALNELIA.GetFeileValue("Product_Group", "PRODUCT_GROUP_ID", "GROUP_NAME='" & Replace(GROUP_NAME.Text, "'", "''") & "' AND GROUP_Type='商品'"))
        ' The server row reuses the local PRODUCT_GROUP_ID so both copies share one key. The id is
        ' read back by GROUP_NAME within the product type, which is unique there because Find
        ' rejected duplicate product category names above. That is
        ' why mydb.Add must run before this lookup.
        CALNELIA.AddSQL("Product_Group", TmpHa, "")
        ' Reloading ListViewEx1 makes the new name visible to Find, so a second click with the
        ' same name is rejected.
        LoadVwList()
        MsgBox("    商品分类信息添加成功！   ", MsgBoxStyle.Information, "商品管理")
        CreateProductClassList()

    End Sub

    Private Sub ButtonX3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Deletion is refused while any Product_Info row still refers to this category id.
        If CALNELIA.GetFeileValue("Product_Info", "PRODUCT_GROUP_ID", "PRODUCT_GROUP_ID=" & CurrProductClass("PRODUCT_GROUP_ID")) <> "" Then
            MsgBox("    该商品分类已使用，不能删除！   ", MsgBoxStyle.Information, "商品管理")
        Else
            If SGROUP_NAME.Text = "默认商品分类" Then
                MsgBox("    [默认商品分类]不能删除！   ", MsgBoxStyle.Information, "商品管理")

            Else

                If MsgBox("    您确定要删除该商品分类！   ", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "商品管理") = MsgBoxResult.Ok Then
                    mydb.Delete("PRODUCT_GROUP_ID=" & CurrProductClass("PRODUCT_GROUP_ID"))
                    CALNELIA.DeleteSQL("Product_Group", "PRODUCT_GROUP_ID=" & CurrProductClass("PRODUCT_GROUP_ID"), "")
                    LoadVwList()
                    MsgBox("    商品分类删除成功！   ", MsgBoxStyle.Information, "商品管理")
                End If
            End If
        End If
        ' Runs on every path, so the category combo is rebuilt even when nothing was deleted.
        CreateProductClassList()

    End Sub
    ''' <summary>
    ''' Exact, case-sensitive comparison of each item's text with the given name; returns False on
    ''' an empty list.
    ''' </summary>
    Public Function Find(ByVal groupName As String) As Boolean
        Dim temBoolean As Boolean
        temBoolean = False
        For Each tmpItem As ListViewItem In ListViewEx1.Items()

            If tmpItem.Text = groupName Then
                temBoolean = True
                Exit For
            End If
        Next
        Find = temBoolean
    End Function
    ''' <summary>
    ''' Matches against the category name in SubItems(1) of the service list.
    ''' </summary>
    Public Function Find2(ByVal groupName As String) As Boolean
        Dim temBoolean As Boolean
        temBoolean = False
        For Each tmpItem As ListViewItem In ListViewEx3.Items()

            If tmpItem.SubItems(1).Text = groupName Then
                temBoolean = True
                Exit For
            End If
        Next
        Find2 = temBoolean
    End Function

    ''' <summary>
    ''' Matches against the FW_Number shown as the item text of the service list.
    ''' </summary>
    Public Function Find1(ByVal fwNumber As String) As Boolean
        Dim temBoolean As Boolean
        temBoolean = False
        For Each tmpItem As ListViewItem In ListViewEx3.Items()

            If tmpItem.Text = fwNumber Then
                temBoolean = True
                Exit For
            End If
        Next
        Find1 = temBoolean
    End Function


    ''' <summary>
    ''' Index 0 is the plain string "全部" with no Tag, so code reading this combo must treat index 0
    ''' as no category filter; the list always has at least that entry.
    ''' </summary>
    Public Sub CreateProductchaxun()
        ProductClass = GetProductClass()
        ComboBoxEx1.Items.Clear()
        ComboBoxEx1.Items.Add("全部")

        For Each tmpRow As DataRow In ProductClass.Rows()
            Dim tmpItem As New DevComponents.Editors.ComboItem
            tmpItem.Text = tmpRow("GROUP_NAME")
            tmpItem.Tag = tmpRow("PRODUCT_GROUP_ID")
            ComboBoxEx1.Items.Add(tmpItem)


        Next

        If ComboBoxEx1.Items.Count > 0 Then
            ComboBoxEx1.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' ProductClass is shared with the other two builders and overwritten by each, so after Load it
    ''' holds the service categories built last.
    ''' </summary>
    Public Sub CreateProductClassList()
        ProductClass = GetProductClass()
        PRODUCT_GROUP_ID.Items.Clear()

        For Each tmpRow As DataRow In ProductClass.Rows()
            Dim tmpItem As New DevComponents.Editors.ComboItem
            tmpItem.Text = tmpRow("GROUP_NAME")
            tmpItem.Tag = tmpRow("PRODUCT_GROUP_ID")
            ' Each item's Tag carries PRODUCT_GROUP_ID, which the add and update buttons store as
            ' the product's category.
            PRODUCT_GROUP_ID.Items.Add(tmpItem)


        Next

        If PRODUCT_GROUP_ID.Items.Count > 0 Then
            PRODUCT_GROUP_ID.SelectedIndex = 0
        End If
    End Sub
    Public Sub CreateServerClassList()
        ProductClass = GetServerClass()
        PRODUCT_GROUP_ID2.Items.Clear()

        For Each tmpRow As DataRow In ProductClass.Rows()
            Dim tmpItem As New DevComponents.Editors.ComboItem
            tmpItem.Text = tmpRow("GROUP_NAME")
            tmpItem.Tag = tmpRow("PRODUCT_GROUP_ID")
            PRODUCT_GROUP_ID2.Items.Add(tmpItem)


        Next

        If PRODUCT_GROUP_ID2.Items.Count > 0 Then
            PRODUCT_GROUP_ID2.SelectedIndex = 0
        End If
    End Sub
    Private Sub TabItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabItem2.Click
        ' Me.Tag must be indexable by "ADMIN_ID"; the value is trimmed and lower-cased, so " Admin
        ' " also enables ButtonX13.
        If Me.Tag("ADMIN_ID").ToString.ToLower.Trim = "admin" Then
            ButtonX13.Enabled = True
        Else
            ButtonX13.Enabled = False
        End If
        If Me.Tag("ADMIN_ID").ToString.ToLower.Trim = "admin" Then
            ' Column 7 is the purchase price (see LoadProductList), so a zero width hides it from
            ' anyone but admin.
            ListViewEx2.Columns(7).Width = 80
        Else
            ListViewEx2.Columns(7).Width = 0
        End If
    End Sub

    ''' <summary>
    ''' Returns True when any product row has the value in that column; quotes in Value are doubled
    ''' so it stays inside the literal, while FieldName is inserted as is.
    ''' </summary>
    Public Function FindFieldValue(ByVal FieldName As String, ByVal Value As String) As Boolean
        Dim tmpbool As Boolean
        tmpbool = False
        If myProductdb.Find("", FieldName & " ='" & Replace(Value, "'", "''") & "'", "").Rows.Count > 0 Then
            tmpbool = True
        End If
        FindFieldValue = tmpbool
    End Function

    Private Sub ButtonX4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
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

        If FindFieldValue("PRODUCT_NO", PRODUCT_NO.Text) = True Then
            MsgBox("  已经有该商品编号，请重新输入！   ", MsgBoxStyle.Information, "商品管理")
            Exit Sub
        End If


        If FindFieldValue("PRODUCT_NAME", PRODUCT_NAME.Text) = True Then
            MsgBox("  已经有该商品名称，请重新输入！   ", MsgBoxStyle.Information, "商品管理")
            Exit Sub
        End If


        Dim TmpHa As New Hashtable
        TmpHa.Add("PRODUCT_GROUP_ID", PRODUCT_GROUP_ID.SelectedItem.tag)
        TmpHa.Add("PRODUCT_NO", PRODUCT_NO.Text)
        TmpHa.Add("PRODUCT_NAME", PRODUCT_NAME.Text)
        TmpHa.Add("SALE_PRICE", SALE_PRICE.Value)
        ' New products start with zero stock and zero purchase price; the update handler never
        ' sends these two columns, so editing leaves them untouched.
        TmpHa.Add("STOCK_NUM", 0)
        TmpHa.Add("Purchase_PRICE", 0)
        TmpHa.Add("Min_STOCK_NUM", Min_STOCK_NUM.Value)
        TmpHa.Add("PRODUCT_Type", "商品")
        TmpHa.Add("Bar_Code", Bar_Code.Text)
        ' The same deduction value is saved either way; only Way_ID records the choice, 0 for
        ' RadioButton1 and 1 otherwise.
        If RadioButton1.Checked Then
            TmpHa.Add("Deduct_a_percentage", Deduct_a_percentage.Value)
            TmpHa.Add("Way_ID", 0)

        Else
            TmpHa.Add("Deduct_a_percentage", Deduct_a_percentage.Value)
            TmpHa.Add("Way_ID", 1)
        End If
        TmpHa.Add("STORAGE_UNITS", danwei.Text)


        myProductdb.Add(TmpHa)
        ' The new id is read back by PRODUCT_NO, which is unique because duplicates were rejected
        ' above, and it must come after myProductdb.Add so the row exists.
        TmpHa.Add("PRODUCT_INFO_ID", CALNELIA.GetFeileValue("Product_Info", "PRODUCT_INFO_ID", "PRODUCT_NO='" & Replace(PRODUCT_NO.Text, "'", "''") & "'"))
        CALNELIA.AddSQL("Product_Info", TmpHa, "")
        LoadProductList()
        MsgBox("    商品信息添加成功！   ", MsgBoxStyle.Information, "商品管理")


    End Sub


    Private Sub ButtonX5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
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

        Dim ProductInfoId As Long
        ' A missing or non-numeric id stops the update silently, and the parsed Long is what goes
        ' into the key condition.
        If Not Long.TryParse(PRODUCT_INFO_ID.Text.Trim, ProductInfoId) Then
            Exit Sub
        End If

        ' An existing number passes when it equals OldPRODUCT_NO, so saving a record without
        ' changing its own number is allowed.
        If FindFieldValue("PRODUCT_NO", PRODUCT_NO.Text) = True And OldPRODUCT_NO <> PRODUCT_NO.Text Then
            MsgBox("  已经有该商品编号，请重新输入！   ", MsgBoxStyle.Information, "商品管理")
            Exit Sub
        End If


        If FindFieldValue("PRODUCT_NAME", PRODUCT_NAME.Text) = True And OldPRODUCT_NAME <> PRODUCT_NAME.Text Then
            MsgBox("  已经有该商品名称，请重新输入！   ", MsgBoxStyle.Information, "商品管理")
            Exit Sub
        End If


        Dim TmpHa As New Hashtable
        TmpHa.Add("PRODUCT_GROUP_ID", PRODUCT_GROUP_ID.SelectedItem.tag)
        TmpHa.Add("PRODUCT_NO", PRODUCT_NO.Text)
        TmpHa.Add("PRODUCT_NAME", PRODUCT_NAME.Text)
        TmpHa.Add("SALE_PRICE", SALE_PRICE.Value)
        TmpHa.Add("Min_STOCK_NUM", Min_STOCK_NUM.Value)
        TmpHa.Add("Bar_Code", Bar_Code.Text)
        If RadioButton1.Checked Then
            TmpHa.Add("Deduct_a_percentage", Deduct_a_percentage.Value)
            TmpHa.Add("Way_ID", 0)

        Else
            TmpHa.Add("Deduct_a_percentage", Deduct_a_percentage.Value)
            TmpHa.Add("Way_ID", 1)
        End If
        TmpHa.Add("STORAGE_UNITS", danwei.Text)
        ' PRODUCT_Type, STOCK_NUM and Purchase_PRICE are absent from the hashtable, so neither
        ' store changes them on edit.
        myProductdb.Update(TmpHa, "PRODUCT_INFO_ID=" & ProductInfoId.ToString())
        CALNELIA.UpdateSQL("Product_Info", TmpHa, "PRODUCT_INFO_ID=" & ProductInfoId.ToString(), "", False)
        LoadProductList()
        MsgBox("    商品信息修改成功！   ", MsgBoxStyle.Information, "商品管理")
    End Sub


End Class
