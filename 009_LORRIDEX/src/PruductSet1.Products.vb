' A Windows form manages goods and service categories and goods products: it loads categories and
' products from the database into list views and combo boxes, and lets the user add, rename and
' delete goods categories and add goods products. Category rows go through mydb and product rows
' through View_Product_Info and myProductdb. Each write is followed by a matching CALNELIA call
' with the same table, content and condition. Selecting a category stores its row in
' CurrProductClass, which rename and delete then act on. Each combo builder reassigns the shared
' ProductClass table. The operator name set through caozuoyuan decides which admin-only controls
' TabItem2 shows.
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms.ListView
Imports DevComponents.AdvTree
Imports DevComponents.Editors
Imports CALNELIA
Imports System.Data.OleDb
Imports DevComponents.Schedule.Model

Partial Public Class PruductSet1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closes OleConn only if it is open; the connection is opened in PruductSet_Load and stays
    ''' open for the life of the form.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
    End Sub

    Private Sub PruductSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fades the window in over 200 milliseconds while activating it, using the Win32
        ' AnimateWindow flags.
        AnimateWindow(Me.Handle, 200, AW_BLEND + AW_ACTIVATE)
        Me.UpdateStyles()

        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If

        ' CreateServerClassList runs last, so after loading, ProductClass holds the service
        ' categories, not the goods ones.
        LoadVwList()
        LoadProductList()
        CreateProductClassList()
        CreateProductchaxun()
        LoadFWList()
        LoadServerList()

        CreateServerClassList()


        TabControl1.SelectedTab = TabItem1
        GROUP_NAME.Focus()
    End Sub

    ''' <summary>
    ''' Stores the operator name that TabItem2_Click compares with "admin" to enable ButtonX13 and
    ''' show the purchase price column.
    ''' </summary>
    Public Sub caozuoyuan(ByVal czy As String)
        caozuoyuan1 = czy

    End Sub

    ''' <summary>
    ''' 获取所有商品分类信息记录
    ''' </summary>
    Public Function GetProductClass() As DataTable
        Return mydb.Find("PRODUCT_GROUP_ID,GROUP_NAME", "  GROUP_Type='商品'", "")
    End Function
    Public Function GetServerClass() As DataTable
        Return mydb.Find("PRODUCT_GROUP_ID,GROUP_NAME", "  GROUP_Type='服务'", "")
    End Function

    ''' <summary>
    ''' 获取商品分类名称
    ''' </summary>
    ''' <param name="ProductClassID">根据ID</param>
    Public Function GetProductClassName(ByVal ProductClassID As Integer) As String
        Dim ProductClassName As String = ""

        Return ProductClassName
    End Function

    ''' <summary>
    ''' Fills ListViewEx1 with goods categories and puts each DataRow in the item's Tag.
    ''' ListViewEx1_ItemSelectionChanged reads that Tag back, and Find searches the item text.
    ''' </summary>
    Public Sub LoadVwList()
        Dim i As Integer
        Dim itmX As ListViewItem
        Dim tab As New DataTable

        tab = mydb.Find("", " GROUP_Type='商品'", "")
        ListViewEx1.Items.Clear()
        For i = 0 To tab.Rows.Count - 1
            itmX = New ListViewItem
            itmX.Text = tab.Rows(i).Item("GROUP_NAME")
            itmX.Tag = tab.Rows(i)
            ListViewEx1.Items.Add(itmX)
        Next

        tab = Nothing
        itmX = Nothing
    End Sub

    ''' <summary>
    ''' Service categories show FW_Number in column 0 and the name in column 1. Find1 searches the
    ''' first column and Find2 searches the second.
    ''' </summary>
    Public Sub LoadFWList()
        Dim i As Integer
        Dim itmX As ListViewItem
        Dim tab As New DataTable
        tab = mydb.Find("", " GROUP_Type='服务'", "")
        ListViewEx3.Items.Clear()
        For i = 0 To tab.Rows.Count - 1
            itmX = New ListViewItem
            itmX.Text = tab.Rows(i).Item("FW_Number").ToString
            itmX.SubItems.Add(tab.Rows(i).Item("GROUP_NAME"))

            itmX.Tag = tab.Rows(i)
            ListViewEx3.Items.Add(itmX)
        Next

        tab = Nothing
        itmX = Nothing
    End Sub

    Public Sub LoadProductList()
        LoadProductList(" PRODUCT_Type='商品'")
    End Sub
    ''' <summary>
    ''' strWhere is passed to View_Product_Info.Find as given, with rows sorted by PRODUCT_NO.
    ''' Sub-item order fixes the column indexes: 0 number, 1 group, 2 name, 3 sale price, 4 stock, 5
    ''' minimum stock, 6 bar code, 7 purchase price, 8 deduction, 9 unit.
    ''' </summary>
    Public Sub LoadProductList(ByVal strWhere As String)
        Dim i As Integer
        Dim itmX As ListViewItem
        Dim tab As New DataTable

        tab = View_Product_Info.Find("", strWhere, "PRODUCT_NO")
        ListViewEx2.Items.Clear()
        For i = 0 To tab.Rows.Count - 1
            itmX = New ListViewItem
            itmX.Text = tab.Rows(i).Item("PRODUCT_NO").ToString
            itmX.SubItems.Add(tab.Rows(i).Item("GROUP_NAME").ToString)
            itmX.SubItems.Add(tab.Rows(i).Item("PRODUCT_NAME").ToString)
            itmX.SubItems.Add(tab.Rows(i).Item("SALE_PRICE").ToString)
            ' An empty stock value, such as a database null turned into "", is shown as 0;
            ' purchase price below gets the same treatment.
            If tab.Rows(i).Item("STOCK_NUM").ToString <> "" Then
                itmX.SubItems.Add(tab.Rows(i).Item("STOCK_NUM").ToString)
            Else
                itmX.SubItems.Add(0)
            End If
            itmX.SubItems.Add(tab.Rows(i).Item("Min_STOCK_NUM").ToString)
            itmX.SubItems.Add(tab.Rows(i).Item("Bar_Code").ToString)
            If tab.Rows(i).Item("Purchase_PRICE").ToString <> "" Then
                itmX.SubItems.Add(tab.Rows(i).Item("Purchase_PRICE").ToString)
            Else
                itmX.SubItems.Add(0)
            End If
            itmX.SubItems.Add(tab.Rows(i).Item("Deduct_a_percentage").ToString)
            itmX.SubItems.Add(tab.Rows(i).Item("STORAGE_UNITS").ToString)
            itmX.Tag = tab.Rows(i)
            ListViewEx2.Items.Add(itmX)
        Next

        tab = Nothing
        itmX = Nothing
    End Sub

    ''' <summary>
    ''' Lists service products unsorted, and unlike LoadProductList it shows empty stock and
    ''' purchase price values as they are.
    ''' </summary>
    Public Sub LoadServerList()
        Dim i As Integer
        Dim itmX As ListViewItem
        Dim tab As New DataTable

        tab = View_Product_Info.Find("", " PRODUCT_Type='服务'", "")
        ListViewEx4.Items.Clear()
        For i = 0 To tab.Rows.Count - 1
            itmX = New ListViewItem
            itmX.Text = tab.Rows(i).Item("PRODUCT_NO").ToString
            itmX.SubItems.Add(tab.Rows(i).Item("GROUP_NAME").ToString)
            itmX.SubItems.Add(tab.Rows(i).Item("PRODUCT_NAME").ToString)
            itmX.SubItems.Add(tab.Rows(i).Item("SALE_PRICE").ToString)
            itmX.SubItems.Add(tab.Rows(i).Item("STOCK_NUM").ToString)
            itmX.SubItems.Add(tab.Rows(i).Item("Purchase_PRICE").ToString)
            itmX.Tag = tab.Rows(i)
            ListViewEx4.Items.Add(itmX)
        Next

        tab = Nothing
        itmX = Nothing
    End Sub
    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        ' The event also fires on deselection; this guard keeps CurrProductClass on the last
        ' selected row, so rename and delete still target it after the selection is cleared.
        If sender.SelectedItems.count > 0 Then
            GROUP_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("GROUP_NAME").ToString
            RGROUP_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("GROUP_NAME").ToString
            SGROUP_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("GROUP_NAME").ToString

            CurrProductClass = sender.SelectedItems(0).tag

        End If
    End Sub

    ''' <summary>
    ''' Renames the selected category to NGROUP_NAME. The protected default name is checked through
    ''' SGROUP_NAME, which selection keeps in step with CurrProductClass.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If SGROUP_NAME.Text = "默认商品分类" Then
            MsgBox("    [默认商品分类]不能修改！   ", MsgBoxStyle.Information, "商品管理")
            Exit Sub
        End If
        If NGROUP_NAME.Text.Trim.Length = 0 Then
            MsgBox("    请输入商品分类名称！   ", MsgBoxStyle.Information, "商品管理")
            NGROUP_NAME.Focus()
            Exit Sub
        End If
        ' The duplicate check only looks at goods category names currently shown in ListViewEx1,
        ' not at the database.
        If Find(NGROUP_NAME.Text) = True Then
            MsgBox("  已经有该商品分类，请重新输入！   ", MsgBoxStyle.Information, "商品管理")

            Exit Sub
        End If

        Dim Content As New Hashtable
        Content.Add("GROUP_NAME", NGROUP_NAME.Text)
        ' The ID is put into the condition unquoted, so it must be numeric.
        mydb.Update(Content, "PRODUCT_GROUP_ID=" & CurrProductClass("PRODUCT_GROUP_ID"))
        CALNELIA.UpdateSQL("Product_Group", Content, "PRODUCT_GROUP_ID=" & CurrProductClass("PRODUCT_GROUP_ID"), "", False)

        ' The list is reloaded before the combo is rebuilt, so both show the new name.
        LoadVwList()
        MsgBox("    商品分类信息修改成功！   ", MsgBoxStyle.Information, "商品管理")
        CreateProductClassList()
    End Sub

    ''' <summary>
    ''' Adds a goods category named in GROUP_NAME after it passes the empty check and the list-based
    ''' duplicate check.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        If GROUP_NAME.Text.Trim.Length = 0 Then
            MsgBox("    请输入商品分类名称！   ", MsgBoxStyle.Information, "商品管理")
            GROUP_NAME.Focus()
            Exit Sub
        End If
        If Find(GROUP_NAME.Text) = True Then
            MsgBox("  已经有该商品分类，请重新输入！   ", MsgBoxStyle.Information, "商品管理")

            Exit Sub
        End If

        Dim Content As New Hashtable
        Content.Add("GROUP_NAME", GROUP_NAME.Text)
        Content.Add("GROUP_Type", "商品")
        mydb.Add(Content)

        ' The new category's ID is read back by name and product type after mydb.Add, so the
        ' insert must come first. Find has already rejected a name that is shown in the list, so
        ' the lookup hits only the new row, not a service category of the same name. Content is reused, so AddSQL receives the name, the type and the
        ' ID.
        Content.Add("PRODUCT_GROUP_ID", CALNELIA.GetFeileValue("Product_Group", "PRODUCT_GROUP_ID", "GROUP_NAME='" & GROUP_NAME.Text.Replace("'", "''") & "' AND GROUP_Type='商品'"))
        CALNELIA.AddSQL("Product_Group", Content, "")

        LoadVwList()
        MsgBox("    商品分类信息添加成功！   ", MsgBoxStyle.Information, "商品管理")
        CreateProductClassList()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click

        ' Usage is checked first: any Product_Info row with this group ID makes the returned value
        ' non-empty and blocks deletion.
        If CALNELIA.GetFeileValue("Product_Info", "PRODUCT_GROUP_ID", "PRODUCT_GROUP_ID=" & CurrProductClass("PRODUCT_GROUP_ID")) <> "" Then
            MsgBox("    该商品分类已使用，不能删除！   ", MsgBoxStyle.Information, "商品管理")
            Exit Sub
        End If
        If SGROUP_NAME.Text = "默认商品分类" Then
            MsgBox("    [默认商品分类]不能删除！   ", MsgBoxStyle.Information, "商品管理")
            Exit Sub
        End If

        ' Both deletes and the reload run only when the user presses OK.
        If MsgBox("    您确定要删除该商品分类！   ", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "商品管理") = MsgBoxResult.Ok Then

            mydb.Delete("PRODUCT_GROUP_ID=" & CurrProductClass("PRODUCT_GROUP_ID"))
            CALNELIA.DeleteSQL("Product_Group", "PRODUCT_GROUP_ID=" & CurrProductClass("PRODUCT_GROUP_ID"), "")

            LoadVwList()
            MsgBox("    商品分类删除成功！   ", MsgBoxStyle.Information, "商品管理")

        End If

        ' The combo is rebuilt even when the user cancels or nothing was deleted.
        CreateProductClassList()
    End Sub

    ''' <summary>
    ''' Exact, case-sensitive match against ListViewEx1 item text; the result reflects the list as
    ''' last loaded.
    ''' </summary>
    Public Function Find(ByVal groupName As String) As Boolean
        Dim bolFound As Boolean = False
        Dim itmX As ListViewItem
        For Each itmX In ListViewEx1.Items
            If itmX.Text = groupName Then
                bolFound = True
                Exit For
            End If
        Next
        Return bolFound
    End Function
    ''' <summary>
    ''' Matches against sub-item 1, the service category name column filled by LoadFWList.
    ''' </summary>
    Public Function Find2(ByVal groupName As String) As Boolean
        Dim bolFound As Boolean = False
        Dim itmX As ListViewItem
        For Each itmX In ListViewEx3.Items
            If itmX.SubItems.Item(1).Text = groupName Then
                bolFound = True
                Exit For
            End If
        Next
        Return bolFound
    End Function
    ''' <summary>
    ''' Matches against the item text, which LoadFWList fills with FW_Number.
    ''' </summary>
    Public Function Find1(ByVal fwNumber As String) As Boolean
        Dim bolFound As Boolean = False
        Dim itmX As ListViewItem
        For Each itmX In ListViewEx3.Items
            If itmX.Text = fwNumber Then
                bolFound = True
                Exit For
            End If
        Next
        Return bolFound
    End Function

    ''' <summary>
    ''' The query combo gets a plain "全部" string at index 0 with no Tag, followed by ComboItems
    ''' whose Tag is the category ID. The count check is always true because of that first entry, so
    ''' index 0 is always selected.
    ''' </summary>
    Public Sub CreateProductchaxun()
        ProductClass = GetProductClass()


        ComboBoxEx1.Items.Clear()
        ComboBoxEx1.Items.Add("全部")
        Dim itm As DevComponents.Editors.ComboItem
        For Each dr As DataRow In ProductClass.Rows
            itm = New DevComponents.Editors.ComboItem
            itm.Text = dr("GROUP_NAME")
            itm.Tag = dr("PRODUCT_GROUP_ID")
            ComboBoxEx1.Items.Add(itm)
        Next
        If ComboBoxEx1.Items.Count > 0 Then
            ComboBoxEx1.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Builds the goods category choices for new products; ButtonX4_Click reads the selected item's
    ''' Tag as PRODUCT_GROUP_ID.
    ''' </summary>
    Public Sub CreateProductClassList()
        ProductClass = GetProductClass()
        PRODUCT_GROUP_ID.Items.Clear()
        Dim itm As DevComponents.Editors.ComboItem
        For Each dr As DataRow In ProductClass.Rows
            itm = New DevComponents.Editors.ComboItem
            itm.Text = dr("GROUP_NAME")
            itm.Tag = dr("PRODUCT_GROUP_ID")
            PRODUCT_GROUP_ID.Items.Add(itm)
        Next
        If PRODUCT_GROUP_ID.Items.Count > 0 Then
            PRODUCT_GROUP_ID.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Reuses ProductClass for service categories, replacing the goods table that the other
    ''' builders left there.
    ''' </summary>
    Public Sub CreateServerClassList()

        ProductClass = GetServerClass()
        PRODUCT_GROUP_ID2.Items.Clear()
        Dim itm As DevComponents.Editors.ComboItem
        For Each dr As DataRow In ProductClass.Rows
            itm = New DevComponents.Editors.ComboItem
            itm.Text = dr("GROUP_NAME")
            itm.Tag = dr("PRODUCT_GROUP_ID")
            PRODUCT_GROUP_ID2.Items.Add(itm)
        Next
        If PRODUCT_GROUP_ID2.Items.Count > 0 Then
            PRODUCT_GROUP_ID2.SelectedIndex = 0
        End If
    End Sub

    Private Sub TabItem2_Click(sender As Object, e As EventArgs) Handles TabItem2.Click
        ' The comparison is trimmed and case-insensitive, so " Admin " also counts as admin.
        If caozuoyuan1.ToString.ToLower.Trim = "admin" Then
            ButtonX13.Enabled = True
        Else
            ButtonX13.Enabled = False
        End If
        If caozuoyuan1.ToString.ToLower.Trim = "admin" Then
            ' Column 7 is the purchase price column in LoadProductList's order; width 0 hides it
            ' for non-admins.
            ListViewEx2.Columns(7).Width = 80
        Else : ListViewEx2.Columns(7).Width = 0
        End If
    End Sub


    ''' <summary>
    ''' FieldName is inserted into the condition as given, and only the value has its quotes
    ''' doubled: a'b becomes 'a''b'. Returns True when at least one product row matches.
    ''' </summary>
    Public Function FindFieldValue(ByVal FieldName As String, ByVal Value As String) As Boolean
        Dim bolFound As Boolean = False
        Dim productRows As DataTable
        productRows = myProductdb.Find("", FieldName & " ='" & Value.Replace("'", "''") & "'", "")
        If productRows.Rows.Count > 0 Then
            bolFound = True
        End If
        Return bolFound
    End Function

    ''' <summary>
    ''' Adds a goods product. Number and name must be non-empty and, unlike category names, are
    ''' checked for uniqueness against the database through FindFieldValue.
    ''' </summary>
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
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

        If FindFieldValue("PRODUCT_NO", PRODUCT_NO.Text) Then

            MsgBox("  已经有该商品编号，请重新输入！   ", MsgBoxStyle.Information, "商品管理")
            Exit Sub
        End If
        If FindFieldValue("PRODUCT_NAME", PRODUCT_NAME.Text) Then

            MsgBox("  已经有该商品名称，请重新输入！   ", MsgBoxStyle.Information, "商品管理")
            Exit Sub
        End If


        Dim Content As New Hashtable
        ' Requires a selected category; the Tag is the ID set by CreateProductClassList.
        Content.Add("PRODUCT_GROUP_ID", PRODUCT_GROUP_ID.SelectedItem.tag)
        Content.Add("PRODUCT_NO", PRODUCT_NO.Text)
        Content.Add("PRODUCT_NAME", PRODUCT_NAME.Text)
        Content.Add("SALE_PRICE", SALE_PRICE.Value)
        ' New products start with zero stock and zero purchase price.
        Content.Add("STOCK_NUM", 0)
        Content.Add("Purchase_PRICE", 0)
        Content.Add("Min_STOCK_NUM", Min_STOCK_NUM.Value)
        Content.Add("PRODUCT_Type", "商品")
        Content.Add("Bar_Code", Bar_Code.Text)
        ' The deduction value is stored either way; only Way_ID differs, 0 when RadioButton1 is
        ' checked and 1 otherwise.
        If RadioButton1.Checked = True Then
            Content.Add("Deduct_a_percentage", Deduct_a_percentage.Value)
            Content.Add("Way_ID", 0)
        Else

            Content.Add("Deduct_a_percentage", Deduct_a_percentage.Value)
            Content.Add("Way_ID", 1)
        End If
        Content.Add("STORAGE_UNITS", danwei.Text)


        myProductdb.Add(Content)


        ' The new ID is read back by PRODUCT_NO after the insert. The uniqueness check above makes
        ' that lookup hit one row, and the reused Content carries the ID into AddSQL.
        Content.Add("PRODUCT_INFO_ID", CALNELIA.GetFeileValue("Product_Info", "PRODUCT_INFO_ID", "PRODUCT_NO='" & PRODUCT_NO.Text.Replace("'", "''") & "'"))
        CALNELIA.AddSQL("Product_Info", Content, "")

        ' Reloads with the default goods filter, so any earlier custom filter on ListViewEx2 is
        ' dropped.
        LoadProductList()
        MsgBox("    商品信息添加成功！   ", MsgBoxStyle.Information, "商品管理")
    End Sub
End Class
