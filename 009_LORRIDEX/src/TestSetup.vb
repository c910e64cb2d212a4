' Edits skin-test categories in Skin_Test_Table and their test contents in Test_Content from one
' form. Category edits go through mydb and refresh ListViewEx1, whose items carry their source
' DataRow in Tag; selecting one sets CurrProductClass, and the category update and delete key on
' its ID. Content edits go through myProductdb and are listed from View_Skin_Test in ListViewEx5;
' selecting one puts its Test_ID in TextBoxX2, which the content update and delete use as their
' key. CreateProductClassList rebuilds both category combos after category changes so content
' edits see current categories, and jieduanxuanxian turns all seven action buttons on or off
' together.
Imports CallaFen
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
''' <summary>
''' Category and item editor. Every add, update and delete runs twice: once on the local tables
''' through the CallaFen wrappers, then through CALNELIA on the mobile edition's copy.
''' </summary>
Public Class TestSetup
    ''' <summary>
    ''' The three wrappers share CALNELIA.OleConn, so they can only query once Load has opened it.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(CALNELIA.OleConn, "Skin_Test_Table")
    Dim myProductdb As New CallaFen.CallaFen(CALNELIA.OleConn, "Test_Content")
    Dim View_Skin_Test As New CallaFen.CallaFen(CALNELIA.OleConn, "View_Skin_Test")
    ''' <summary>
    ''' Last category table read by GetProductClass1, replaced on each CreateProductClassList call.
    ''' </summary>
    Dim ProductClass As New DataTable
    ''' <summary>
    ''' Row taken from the Tag of the selected ListViewEx1 item; it stays Nothing until a category
    ''' is picked, which ButtonX2 and ButtonX3 check before using its ID.
    ''' </summary>
    Dim CurrProductClass As DataRow
    Dim CurrServericClass As DataRow

    ''' <summary>
    ''' Load opens the shared CALNELIA connection again if it is closed, so this close does not break
    ''' the next showing of the screen.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If CALNELIA.OleConn.State = ConnectionState.Open Then CALNELIA.OleConn.Close()
    End Sub

    Private Sub PruductSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The connection must be open before LoadVwList and the other wrapper queries below run.
        If CALNELIA.OleConn.State = ConnectionState.Closed Then CALNELIA.OleConn.Open()
        Call LoadVwList()
        CreateProductClassList()

        ' CreateProductClassList has just selected index 0, which is always the "全部" entry, so at
        ' load this takes the first branch and lists every content.
        If ComboBoxEx2.SelectedItem.ToString() = "全部" Then
            LoadProductList()
        Else
            LoadProductList(ComboBoxEx2.SelectedItem.tag)
        End If
        TabControl1.SelectedTab = TabItem1
        GROUP_NAME.Focus()
        ' Permissions are applied last, after the lists are filled, so a restricted user can still
        ' browse.
        Call jieduanxuanxian()
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If GROUP_NAME.Text.Trim.Length <> 0 Then
            ' The duplicate check compares the untrimmed text against the names ListViewEx1 last
            ' loaded, not against the table, so LoadVwList must have run after every change.
            If Find1(GROUP_NAME.Text) = True Then
                MsgBox("  已经有该测试分类，请重新输入！   ", MsgBoxStyle.Information, "测试管理")
            Else
                Dim ht As New Hashtable()
                ht.Add("Skin_Part", GROUP_NAME.Text)
                mydb.Add(ht)
                ' ID is added only after mydb.Add, so the local insert gets just Skin_Part; the
                ' new row's ID is then read back by its name, with apostrophes doubled, and sent
                ' to the mobile copy so both tables share the key.
                ht.Add("ID", CALNELIA.GetFeileValue("Skin_Test_Table", "ID", "Skin_Part='" & Replace(GROUP_NAME.Text, "'", "''") & "'"))
                CALNELIA.AddSQL("Skin_Test_Table", ht, "") '扩展手机版数据库中表
                ' The list is reloaded before the combos so a following Find1 already sees the new
                ' name.
                Call LoadVwList()
                MsgBox("    测试分类信息添加成功！   ", MsgBoxStyle.Information, "测试管理")
                CreateProductClassList()
            End If
        Else
            MsgBox("    请输入测试分类名称！   ", MsgBoxStyle.Information, "测试管理")
            GROUP_NAME.Focus()
        End If
    End Sub
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If CurrProductClass Is Nothing Then MsgBox("    请选择测试分类！   ", MsgBoxStyle.Information, "测试管理") : Exit Sub
        If NGROUP_NAME.Text.Trim.Length <> 0 Then
            ' Find1 also matches the selected category's own current name, so saving a name
            ' unchanged is refused as a duplicate.
            If Find1(NGROUP_NAME.Text) = True Then
                MsgBox("  已经有该测试分类，请重新输入！   ", MsgBoxStyle.Information, "测试管理")
            Else
                Dim ht As New Hashtable()
                ht.Add("Skin_Part", NGROUP_NAME.Text)
                mydb.Update(ht, "ID=" & CurrProductClass("ID"))
                CALNELIA.UpdateSQL("Skin_Test_Table", ht, "ID=" & CurrProductClass("ID"), "", False) '扩展手机版数据库中表
                Call LoadVwList()
                MsgBox("    测试分类信息修改成功！   ", MsgBoxStyle.Information, "测试管理")
                CreateProductClassList()
            End If
        Else
            MsgBox("    请输入测试分类名称！   ", MsgBoxStyle.Information, "测试管理")
            NGROUP_NAME.Focus()
        End If
    End Sub
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        If CurrProductClass Is Nothing Then MsgBox("    请选择测试分类！   ", MsgBoxStyle.Information, "测试管理") : Exit Sub
        ' Test_Content stores the category ID in its ID column, as ButtonX17 shows, so any
        ' matching row means the category is in use; an empty result is taken as unused.
        If CALNELIA.GetFeileValue("Test_Content", "ID", "ID=" & CurrProductClass("ID")) <> "" Then
            MsgBox("    该皮肤测试分类已使用，不能删除！   ", MsgBoxStyle.Information, "测试管理")
            Exit Sub
        End If
        If MsgBox("    您确定要删除该皮肤测试分类！   ", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "测试管理") = MsgBoxResult.Ok Then
            mydb.Delete("ID=" & CurrProductClass("ID"))
            CALNELIA.DeleteSQL("Skin_Test_Table", "ID=" & CurrProductClass("ID"), "")
            Call LoadVwList()
            MsgBox("    皮肤测试分类删除成功！   ", MsgBoxStyle.Information, "测试管理")
        End If
        ' This runs even when the user cancels, rebuilding both combos and resetting their
        ' selections to the first entry.
        CreateProductClassList()
    End Sub
    Public Sub LoadVwList()
        Dim Dt As New DataTable
        Dim ListItem As ListViewItem
        ' The ListView items keep the full row in Tag so selection can read Skin_Part and ID
        ' without another query.
        Dt = mydb.Find("", " ", "")
        Me.ListViewEx1.Items.Clear()
        For i As Integer = 0 To Dt.Rows.Count - 1
            ListItem = New ListViewItem
            ListItem.Text = Dt.Rows(i).Item("Skin_Part")
            ListItem.Tag = Dt.Rows(i)
            Me.ListViewEx1.Items.Add(ListItem)
        Next
        Dt = Nothing : ListItem = Nothing
    End Sub
    ''' <summary>
    ''' Both combos receive the same ComboItem objects, whose Tag is the category ID. Example:
    ''' categories A (ID 3) and B (ID 5) give PRODUCT_GROUP_ID [A, B] and ComboBoxEx2 [全部, A, B],
    ''' with A and 全部 selected.
    ''' </summary>
    Public Sub CreateProductClassList()
        ProductClass = GetProductClass1()
        Me.PRODUCT_GROUP_ID.Items.Clear()
        Me.ComboBoxEx2.Items.Clear()
        Me.ComboBoxEx2.Items.Add("全部")
        For Each row As DataRow In ProductClass.Rows
            Dim ci As New DevComponents.Editors.ComboItem
            ci.Text = row.Item("Skin_Part")
            ci.Tag = row.Item("ID")
            Me.PRODUCT_GROUP_ID.Items.Add(ci)
            Me.ComboBoxEx2.Items.Add(ci)
        Next
        ' With no categories the first combo keeps no selection, which ButtonX17 and ButtonX16
        ' catch through SelectedItem Is Nothing.
        If Me.PRODUCT_GROUP_ID.Items.Count > 0 Then
            Me.PRODUCT_GROUP_ID.SelectedIndex = 0
        End If
        If Me.ComboBoxEx2.Items.Count > 0 Then
            Me.ComboBoxEx2.SelectedIndex = 0
        End If
    End Sub
    Public Function GetProductClass1() As DataTable
        Return mydb.Find("ID,Skin_Part", " ", "")
    End Function
    Public Function Find1(ByVal FieldName As String) As Boolean
        Find1 = False
        For Each tempLvi As ListViewItem In Me.ListViewEx1.Items
            If tempLvi.Text = FieldName Then
                Find1 = True

                Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' Quotes the value and doubles its apostrophes, so it suits text columns.
    ''' </summary>
    Public Function FindFieldValue(ByVal FieldName As String, ByVal Value As String) As Boolean
        FindFieldValue = False
        If myProductdb.Find("", FieldName & " ='" & Replace(Value, "'", "''") & "'", "").Rows.Count > 0 Then
            FindFieldValue = True
        End If
    End Function
    ''' <summary>
    ''' Inserts the value without quotes, so it suits numeric columns.
    ''' </summary>
    Public Function FindFieldValue1(ByVal FieldName As String, ByVal Value As String) As Boolean
        FindFieldValue1 = False
        If myProductdb.Find("", FieldName & " =" & Value & "", "").Rows.Count > 0 Then
            FindFieldValue1 = True
        End If
    End Function
    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        ' A deselect also fires this event with nothing selected; the fields and CurrProductClass
        ' then keep the last category.
        If sender.SelectedItems.count > 0 Then
            Me.GROUP_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("Skin_Part").ToString()
            Me.RGROUP_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("Skin_Part").ToString()
            Me.SGROUP_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("Skin_Part").ToString
            Me.CurrProductClass = sender.SelectedItems(0).tag
        End If
    End Sub
    Private Sub ButtonX17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX17.Click
        If Me.PRODUCT_GROUP_ID.SelectedItem Is Nothing OrElse Me.PRODUCT_GROUP_ID.SelectedItem.ToString() = "" Then
            MsgBox("    没有设置测试分类！   ", MsgBoxStyle.Information, "测试管理")
            GROUP_NAME.Focus()
            Exit Sub
        End If
        If TextBoxX1.Text.Trim.Length = 0 Then
            MsgBox("    请输入测试内容！   ", MsgBoxStyle.Information, "测试管理")
            TextBoxX1.Focus()
            Exit Sub
        End If
        ' Duplicates are checked per category: the same content text may exist under two different
        ' categories.
        If myProductdb.Find("", "Skin_Content ='" & Replace(TextBoxX1.Text, "'", "''") & "' AND ID=" & Me.PRODUCT_GROUP_ID.SelectedItem.tag, "").Rows.Count > 0 Then
            MsgBox("  已经有该测试内容，请重新输入！   ", MsgBoxStyle.Information, "测试管理")
            Exit Sub
        End If
        
        Dim ht As New Hashtable()
        ' ID here is the category ID taken from the combo item's Tag; Test_ID is the content's own
        ' key.
        ht.Add("ID", Me.PRODUCT_GROUP_ID.SelectedItem.tag)
        ht.Add("Skin_Content", TextBoxX1.Text)
        myProductdb.Add(ht)
        ' Test_ID is read back by the content and category pair, which the check above keeps to
        ' one row, and is passed on so the mobile copy uses the same key.
        ht.Add("Test_ID", CALNELIA.GetFeileValue("Test_Content", "Test_ID", "Skin_Content='" & Replace(TextBoxX1.Text, "'", "''") & "' AND ID=" & Me.PRODUCT_GROUP_ID.SelectedItem.tag))
        CALNELIA.AddSQL("Test_Content", ht, "") '扩展手机版数据库中表
        ' The refresh lists every content, whatever filter ComboBoxEx2 shows.
        LoadProductList()
        MsgBox("    测试信息添加成功！   ", MsgBoxStyle.Information, "测试管理")
    End Sub
    Public Sub LoadProductList()
        LoadProductList(0)
    End Sub
    ''' <summary>
    ''' A categoryId of 0 means no filter. Example: a combo Tag of 5 gives the condition "ID=5" on
    ''' View_Skin_Test, whose rows supply Skin_Part, Skin_Content and Test_ID.
    ''' </summary>
    Public Sub LoadProductList(ByVal categoryId As Integer)
        Dim Dt As New DataTable
        Dim ListItem As ListViewItem

        If categoryId = 0 Then
            Dt = View_Skin_Test.Find("", "", "Skin_Content")
        Else
            Dt = View_Skin_Test.Find("", "ID=" & categoryId & "", "Skin_Content")
        End If

        Me.ListViewEx5.Items.Clear()
        For i As Integer = 0 To Dt.Rows.Count - 1
            ListItem = New ListViewItem
            ListItem.Text = Dt.Rows(i).Item("Skin_Part").ToString()
            ListItem.SubItems.Add(Dt.Rows(i).Item("Skin_Content").ToString())
            ListItem.Tag = Dt.Rows(i)
            Me.ListViewEx5.Items.Add(ListItem)
        Next
        Dt = Nothing : ListItem = Nothing
    End Sub
    Private Sub ButtonX16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX16.Click
        ' TextBoxX2 holds the Test_ID of the item picked in ListViewEx5; empty means nothing has
        ' been picked.
        If TextBoxX2.Text = "" Then MsgBox("    请选择要修改的测试内容！   ", MsgBoxStyle.Information, "测试管理") : Exit Sub
        If Me.PRODUCT_GROUP_ID.SelectedItem Is Nothing OrElse Me.PRODUCT_GROUP_ID.SelectedItem.ToString() = "" Then
            MsgBox("    没有设置测试分类！   ", MsgBoxStyle.Information, "测试管理")
            GROUP_NAME.Focus()
            Exit Sub
        End If
        If TextBoxX1.Text.Trim.Length = 0 Then
            MsgBox("    请输入测试内容！   ", MsgBoxStyle.Information, "测试管理")
            TextBoxX1.Focus()
            Exit Sub
        End If
        ' This also matches the edited row when neither its text nor its category changed, so such
        ' a save is refused.
        If myProductdb.Find("", "Skin_Content ='" & Replace(TextBoxX1.Text, "'", "''") & "' AND ID=" & Me.PRODUCT_GROUP_ID.SelectedItem.tag, "").Rows.Count > 0 Then
            MsgBox("  已经有该测试内容，请重新输入！   ", MsgBoxStyle.Information, "测试管理")
            Exit Sub
        End If

        Dim ht As New Hashtable()
        ht.Add("ID", Me.PRODUCT_GROUP_ID.SelectedItem.tag)
        ht.Add("Skin_Content", TextBoxX1.Text)
        ' Both the category ID and the text are written, so an update can move a content to
        ' another category.
        myProductdb.Update(ht, "Test_ID=" & TextBoxX2.Text)
        CALNELIA.UpdateSQL("Test_Content", ht, "Test_ID=" & TextBoxX2.Text, "", False) '扩展手机版数据库中表
        LoadProductList()
        MsgBox("    测试信息添加成功！   ", MsgBoxStyle.Information, "测试管理")
    End Sub

    Private Sub ButtonX15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX15.Click
        If TextBoxX2.Text = "" Then
            MsgBox("    请请选择要删除的测试内容！   ", MsgBoxStyle.Information, "测试管理")
            Exit Sub
        End If
        If MsgBox("    您确定要删除该内容！   ", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "测试管理") = MsgBoxResult.Ok Then
            ' The Test_ID in TextBoxX2 is the key for both the local and the mobile delete.
            myProductdb.Delete("Test_ID=" & TextBoxX2.Text)
            CALNELIA.DeleteSQL("Test_Content", "Test_ID=" & TextBoxX2.Text, "")
            LoadProductList()
            MsgBox("    测试内容删除成功！   ", MsgBoxStyle.Information, "测试管理")
        End If
    End Sub

    Private Sub ButtonX14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX14.Click
        ' Filters ListViewEx5 by the chosen category; "全部" maps to LoadProductList with no filter.
        If ComboBoxEx2.SelectedItem.ToString() = "全部" Then
            LoadProductList()
        Else
            LoadProductList(ComboBoxEx2.SelectedItem.tag)
        End If
    End Sub

    Private Sub ListViewEx5_ItemSelectionChanged1(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx5.ItemSelectionChanged
        If sender.SelectedItems.count > 0 Then
            ' The category is set by its display text rather than by choosing an item.
            Me.PRODUCT_GROUP_ID.Text = CType(sender.SelectedItems(0).tag, DataRow)("Skin_Part").ToString()
            Me.TextBoxX1.Text = CType(sender.SelectedItems(0).tag, DataRow)("Skin_Content").ToString()
            Me.TextBoxX2.Text = CType(sender.SelectedItems(0).tag, DataRow)("Test_ID").ToString()
        End If
    End Sub
    '试用及免费版权限控制
    Public Sub jieduanxuanxian()
        ' On true, the tishi notice is hidden and all seven action buttons are enabled; otherwise
        ' the notice shows and those buttons are disabled, while the lists stay selectable.
        If CALNELIA.gongnenquanxian("PIFUCESHISHEZHI") Then
            Me.tishi.Visible = False
            Me.ButtonX1.Enabled = True
            Me.ButtonX2.Enabled = True
            Me.ButtonX3.Enabled = True
            Me.ButtonX14.Enabled = True
            Me.ButtonX15.Enabled = True
            Me.ButtonX16.Enabled = True
            Me.ButtonX17.Enabled = True
        Else
            Me.tishi.Visible = True
            Me.ButtonX1.Enabled = False
            Me.ButtonX2.Enabled = False
            Me.ButtonX3.Enabled = False
            Me.ButtonX14.Enabled = False
            Me.ButtonX15.Enabled = False
            Me.ButtonX16.Enabled = False
            Me.ButtonX17.Enabled = False
        End If
    End Sub
End Class
