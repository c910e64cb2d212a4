' Manages skin test categories and the test content items filed under them. Categories live in
' Skin_Test_Table, are listed in ListViewEx1 and fill both combo boxes; content rows come from
' Test_Content and are shown through View_Skin_Test in ListViewEx5. Every add, update or delete
' first writes through the matching CallaFen object, then passes the same hashtable or filter to
' the MK method of the same kind, then reloads the affected lists. Selection handlers copy the
' chosen row into CurrProductClass or TextBoxX2, and the edit and delete buttons depend on those
' values. PictureBox1's mouse events share bFormDragging and oPointClicked to let the user drag
' the form.
Imports DevComponents.DotNetBar.Controls

Public Class TestSetup1
    ''' <summary>
    ''' The flags passed to this function are combined with + rather than Or. That gives the same
    ''' result here because each constant is a distinct bit.
    ''' </summary>
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    '有下列常数之一或用 Or 复合而成
    Const AW_HOR_POSITIVE = &H1 '自左到右打开窗体 
    Const AW_HOR_NEGATIVE = &H2 '自右到左打开窗体 
    Const AW_VER_POSITIVE = &H4 '自顶向下打开窗体 
    Const AW_VER_NEGATIVE = &H8 '自下向上打开窗体 
    Const AW_CENTER = &H10 '若使用了AW_HIDE，则使窗口向内重叠；若没有指定AW_HIDE，则使窗口向外扩展
    Const AW_HIDE = &H10000 '隐藏窗口 缺省则显示窗口 
    Const AW_ACTIVATE = &H20000 '激活窗口。在使用了AW_HIDE后不要使用这个标志 
    Const AW_SLIDE = &H40000 '使用滑动类型。缺省则为滚动动画类型。当使用AW_CENTER标志时，这个标志就被忽略 
    Const AW_BLEND = &H80000 '使用淡出效果。只有当hWnd为顶层窗口的时候才可以使用此标志 

    ''' <summary>
    ''' Category table. Only the ID and Skin_Part columns are read or written through this object in
    ''' this class.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "Skin_Test_Table")
    ''' <summary>
    ''' Content table. Its ID column holds the owning category's ID, and Test_ID identifies each
    ''' content row.
    ''' </summary>
    Dim myProductdb As New CallaFen.CallaFen(MK.OleConn, "Test_Content")
    ''' <summary>
    ''' Only Find is called on this object. It supplies the Skin_Part, Skin_Content and Test_ID
    ''' columns read by LoadProductList and the ListViewEx5 selection handler.
    ''' </summary>
    Dim View_Skin_Test As New CallaFen.CallaFen(MK.OleConn, "View_Skin_Test")
    Dim ProductClass As New DataTable
    ''' <summary>
    ''' Stays Nothing until a row is selected in ListViewEx1. ButtonX2 and ButtonX3 refuse to run
    ''' while it is Nothing.
    ''' </summary>
    Dim CurrProductClass As DataRow '当前指向的商品分类记录
    Dim CurrServericClass As DataRow
    Private oOriginalRegion As Region
    ''' <summary>
    ''' Pointer position recorded on MouseDown. PictureBox1_MouseMove subtracts it so the form moves
    ''' by the drag distance instead of jumping to the pointer.
    ''' </summary>
    Private oPointClicked As Point
    Private bFormDragging As Boolean = False

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here, while MouseMove and MouseUp use Handles clauses. All three must
        ' stay attached for dragging to start and stop.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    ''' <summary>
    ''' Closes the shared MK.OleConn when the form goes away. The Load handler reopens it if it is
    ''' closed, so the form can be opened again.
    ''' </summary>
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If (MK.OleConn.State = ConnectionState.Open) Then
            MK.OleConn.Close()
        End If
    End Sub

    Private Sub PruductSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AW_BLEND + AW_ACTIVATE = &H80000 + &H20000 = &HA0000, which gives a 200 ms fade-in.
        AnimateWindow(Me.Handle, 200, AW_BLEND + AW_ACTIVATE)
        Me.UpdateStyles()
        ' The connection must be open before LoadVwList and CreateProductClassList run their
        ' queries.
        If (MK.OleConn.State = ConnectionState.Closed) Then MK.OleConn.Open()
        LoadVwList()
        '创建系统商品分类列表
        CreateProductClassList()
        ' CreateProductClassList has just selected index 0 of ComboBoxEx2, which is always "全部",
        ' so on load the unfiltered list is what gets shown.
        If ComboBoxEx2.SelectedItem.ToString = "全部" Then
            LoadProductList()
        Else
            ' The item's Tag holds the category ID. It is converted to Integer by late binding.
            Dim val As Integer = ComboBoxEx2.SelectedItem.tag
            LoadProductList(val)
        End If
        GROUP_NAME.Focus()
        ' Runs last, so the permission check decides the final enabled state of the buttons after
        ' everything has loaded.
        jieduanxuanxian()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If GROUP_NAME.Text.Trim.Length = 0 Then
            MsgBox("    请输入测试分类名称！   ", MsgBoxStyle.Information, "测试管理")
            GROUP_NAME.Focus()
            Exit Sub
        End If
        ' The duplicate test compares the untrimmed text exactly against the names already shown
        ' in ListViewEx1.
        If Find1(GROUP_NAME.Text) Then
            MsgBox("  已经有该测试分类，请重新输入！   ", MsgBoxStyle.Information, "测试管理")
            Exit Sub
        End If
        Dim ht As New Hashtable
        ht.Add("Skin_Part", GROUP_NAME.Text)
        mydb.Add(ht)
        ' The new row's ID is read back by its name, with single quotes doubled. Find1 has already
        ' ruled out an existing row with the same name.
        ht.Add("ID", MK.GetFeileValue("Skin_Test_Table", "ID", "Skin_Part='" & Replace(GROUP_NAME.Text, "'", "''") & "'"))
        MK.AddSQL("Skin_Test_Table", ht, "")

        Me.LoadVwList()
        MsgBox("    测试分类信息添加成功！   ", MsgBoxStyle.Information, "测试管理")
        ' Rebuilds both combo boxes so content entry and filtering can see the new category.
        Me.CreateProductClassList()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If CurrProductClass Is Nothing Then
            MsgBox("    请选择要修改的测试分类！   ", MsgBoxStyle.Information, "测试管理")
            Exit Sub
        End If
        If NGROUP_NAME.Text.Trim.Length = 0 Then
            MsgBox("    请输入测试分类名称！   ", MsgBoxStyle.Information, "测试管理")
            NGROUP_NAME.Focus()
            Exit Sub
        End If
        ' Because the new name is checked against every listed name, including the selected
        ' category's own, saving an unchanged name is rejected.
        If Find1(NGROUP_NAME.Text) Then
            MsgBox("  已经有该测试分类，请重新输入！   ", MsgBoxStyle.Information, "测试管理")
            Exit Sub
        End If
        Dim ht As New Hashtable
        ht.Add("Skin_Part", NGROUP_NAME.Text)


        ' The filter comes from the ID column of the DataRow stored by the ListViewEx1 selection
        ' handler.
        mydb.Update(ht, "ID=" & CurrProductClass("ID"))
        MK.UpdateSQL("Skin_Test_Table", ht, "ID=" & CurrProductClass("ID"), "", False)
        Me.LoadVwList()
        MsgBox("    测试分类信息修改成功！   ", MsgBoxStyle.Information, "测试管理")
        Me.CreateProductClassList()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        If CurrProductClass Is Nothing Then
            MsgBox("    请选择要删除的测试分类！   ", MsgBoxStyle.Information, "测试管理")
            Exit Sub
        End If
        ' Looks for any Test_Content row whose ID column equals this category's ID, meaning
        ' content is still filed under it. If one exists, the delete is refused.
        If MK.GetFeileValue("Test_Content", "ID", "ID=" & CurrProductClass("ID")) <> "" Then
            MsgBox("    该皮肤测试分类已使用，不能删除！   ", MsgBoxStyle.Information, "测试管理")
            Exit Sub
        End If
        If MsgBox("    您确定要删除该皮肤测试分类！   ", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, "测试管理") = MsgBoxResult.Ok Then
            mydb.Delete("ID=" & CurrProductClass("ID"))
            MK.DeleteSQL("Skin_Test_Table", "ID=" & CurrProductClass("ID"), "")
            Me.LoadVwList()
            MsgBox("    皮肤测试分类删除成功！   ", MsgBoxStyle.Information, "测试管理")

        End If
        ' Runs whether or not the user confirmed, so the combo boxes are rebuilt even after
        ' Cancel.
        Me.CreateProductClassList()
    End Sub

    Sub LoadVwList()
        Dim Tab As New DataTable
        Tab = mydb.Find("", " ", "")
        ListViewEx1.Items.Clear()
        Dim lvw As ListViewItem
        Dim i As Integer
        For i = 0 To Tab.Rows.Count - 1
            lvw = New ListViewItem
            lvw.Text = Tab.Rows(i)("Skin_Part")
            ' Keeps the whole DataRow so the selection handler can read Skin_Part and ID back
            ' without another query.
            lvw.Tag = Tab.Rows(i)
            ListViewEx1.Items.Add(lvw)
        Next
        Tab = Nothing
        lvw = Nothing
    End Sub


    ''' <summary>
    ''' 创建系统商品分类列表
    ''' </summary>
    ''' <remarks></remarks>
    Sub CreateProductClassList()

        ' Both combo boxes are filled from this table. The same ComboItem instance is added to
        ' each.
        ProductClass = Me.GetProductClass1() '取商品分类数据
        PRODUCT_GROUP_ID.Items.Clear()
        ComboBoxEx2.Items.Clear()
        ' "全部" takes index 0 of ComboBoxEx2 only. For example, with 3 categories, PRODUCT_GROUP_ID
        ' holds 3 items and ComboBoxEx2 holds 4, so the same category sits one index higher in
        ' ComboBoxEx2.
        ComboBoxEx2.Items.Add("全部")
        Dim Item As DevComponents.Editors.ComboItem

        For Each row As DataRow In ProductClass.Rows
            Item = New DevComponents.Editors.ComboItem
            Item.Text = row("Skin_Part")
            Item.Tag = row("ID")
            PRODUCT_GROUP_ID.Items.Add(Item)
            ComboBoxEx2.Items.Add(Item)
        Next

        If PRODUCT_GROUP_ID.Items.Count > 0 Then PRODUCT_GROUP_ID.SelectedIndex = 0
        If ComboBoxEx2.Items.Count > 0 Then ComboBoxEx2.SelectedIndex = 0
    End Sub

    Function GetProductClass1() As DataTable
        Return mydb.Find("ID,Skin_Part", " ", "") '取商品分类数据


    End Function
    ''' <summary>
    ''' Linear scan of the visible category names, using exact, case-sensitive comparison. The GoTo
    ''' leaves the loop at the first match, and an empty list returns False.
    ''' </summary>
    Public Function Find1(ByVal FieldName As String) As Boolean
        Dim IsOk As Boolean = False
        Dim li As ListViewItem
        For Each li In ListViewEx1.Items
            If li.Text = FieldName Then
                IsOk = True
                GoTo L1
            End If
        Next
L1:     Return IsOk
    End Function
    Public Function FindFieldValue(ByVal FieldName As String, ByVal Value As String) As Boolean
        Dim tbn As DataTable
        Dim IsOk As Boolean = False
        ' Compares FieldName against Value as a quoted string, with embedded single quotes
        ' doubled.
        tbn = myProductdb.Find("", FieldName & " ='" & Replace(Value, "'", "''") & "'", "")
        If tbn.Rows.Count > 0 Then
            IsOk = True
        End If

        Return IsOk
    End Function


    Public Function FindFieldValue1(ByVal FieldName As String, ByVal Value As String) As Boolean
        Dim tbn As DataTable
        Dim IsOk As Boolean = False
        ' Inserts Value unquoted, so it only matches numeric or otherwise literal column values.
        tbn = myProductdb.Find("", FieldName & " =" & Value & "", "")
        If tbn.Rows.Count > 0 Then
            IsOk = True
        End If

        Return IsOk
    End Function


    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        If sender.SelectedItems.count > 0 Then
            ' The same name is copied into the add, rename and delete text boxes so all three
            ' category actions start from the selected row.
            GROUP_NAME.Text = sender.SelectedItems(0).tag("Skin_Part").ToString
            RGROUP_NAME.Text = sender.SelectedItems(0).tag("Skin_Part").ToString
            SGROUP_NAME.Text = sender.SelectedItems(0).tag("Skin_Part").ToString
            CurrProductClass = sender.SelectedItems(0).tag

        End If
    End Sub

    Private Sub ButtonX17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX17.Click
        If PRODUCT_GROUP_ID.SelectedItem.ToString = "" Then
            MsgBox("    没有设置测试分类！   ", MsgBoxStyle.Information, "测试管理")
            GROUP_NAME.Focus()
            Exit Sub
        End If
        If TextBoxX1.Text.Trim.Length = 0 Then
            MsgBox("    请输入测试内容！   ", MsgBoxStyle.Information, "测试管理")
            TextBoxX1.Focus()
            Exit Sub
        End If

        ' The duplicate check only looks within the chosen category. The same text may exist under
        ' a different category.
        If myProductdb.Find("", "Skin_Content='" & Replace(TextBoxX1.Text, "'", "''") & "' AND ID=" & PRODUCT_GROUP_ID.SelectedItem.tag, "").Rows.Count > 0 Then

            MsgBox("  已经有该测试内容，请重新输入！   ", MsgBoxStyle.Information, "测试管理")
            Exit Sub
        End If
        Dim ht As New Hashtable

        ' ID stores the category's ID taken from the selected ComboItem's Tag, not the content
        ' row's own key.
        ht.Add("ID", PRODUCT_GROUP_ID.SelectedItem.tag)
        ht.Add("Skin_Content", TextBoxX1.Text)
        myProductdb.Add(ht)
        ' Test_ID is read back by the content text and category after the insert, so the sync log entry
        ' carries the new key.
        ht.Add("Test_ID", MK.GetFeileValue("Test_Content", "Test_ID", "Skin_Content='" & Replace(TextBoxX1.Text, "'", "''") & "' AND ID=" & PRODUCT_GROUP_ID.SelectedItem.tag))
        MK.AddSQL("Test_Content", ht, "")
        Me.LoadProductList()
        MsgBox("    测试信息添加成功！   ", MsgBoxStyle.Information, "测试管理")
    End Sub

    Public Sub LoadProductList()
        ' 0 stands for no category filter, as handled in the overload below.
        Me.LoadProductList(0)
    End Sub
    Public Sub LoadProductList(ByVal categoryId As Integer)

        Dim Tab As New DataTable
        ' With categoryId 0 the filter is empty. With a tag of 5, the filter becomes "ID=5", so
        ' only content filed under category 5 is listed.
        If categoryId = 0 Then
            Tab = View_Skin_Test.Find("", "", "Skin_Content")
        Else
            Tab = View_Skin_Test.Find("", "ID=" & categoryId & "", "Skin_Content")
        End If
        ListViewEx5.Items.Clear()
        Dim lvw As ListViewItem
        Dim i As Integer
        For i = 0 To Tab.Rows.Count - 1

            lvw = New ListViewItem
            lvw.Text = Tab.Rows(i)("Skin_Part").ToString
            lvw.SubItems.Add(Tab.Rows(i)("Skin_Content").ToString)
            lvw.Tag = Tab.Rows(i)
            ListViewEx5.Items.Add(lvw)
        Next
        Tab = Nothing
        lvw = Nothing
    End Sub

    Private Sub ButtonX16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX16.Click
        ' TextBoxX2 only receives a value from the ListViewEx5 selection handler, so it being
        ' empty means no content row has been selected.
        If TextBoxX2.Text = "" Then
            MsgBox("    请选择要修改的测试内容！   ", MsgBoxStyle.Information, "测试管理")
            Exit Sub
        End If
        If PRODUCT_GROUP_ID.SelectedItem.ToString = "" Then
            MsgBox("    没有设置测试分类！   ", MsgBoxStyle.Information, "测试管理")
            GROUP_NAME.Focus()
            Exit Sub
        End If
        If TextBoxX1.Text.Trim.Length = 0 Then
            MsgBox("    请输入测试内容！   ", MsgBoxStyle.Information, "测试管理")
            TextBoxX1.Focus()
            Exit Sub
        End If

        ' This check also matches the row being edited, so saving with the text and category both
        ' unchanged is rejected as a duplicate.
        If myProductdb.Find("", "Skin_Content='" & Replace(TextBoxX1.Text, "'", "''") & "' AND ID=" & PRODUCT_GROUP_ID.SelectedItem.tag, "").Rows.Count > 0 Then


            MsgBox("  已经有该测试内容，请重新输入！   ", MsgBoxStyle.Information, "测试管理")
            Exit Sub
        End If

        Dim ht As New Hashtable
        ht.Add("ID", PRODUCT_GROUP_ID.SelectedItem.tag)
        ht.Add("Skin_Content", TextBoxX1.Text)
        ' Rows are targeted by the Test_ID held in TextBoxX2, so the category and text can both
        ' change in one update.
        myProductdb.Update(ht, "Test_ID=" & TextBoxX2.Text)

        MK.UpdateSQL("Test_Content", ht, "Test_ID=" & TextBoxX2.Text, "", False)

        ' Reloads the unfiltered list, whatever filter ComboBoxEx2 currently shows.
        Me.LoadProductList()
        MsgBox("    测试信息添加成功！   ", MsgBoxStyle.Information, "测试管理")
    End Sub

    Private Sub ButtonX15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX15.Click
        If TextBoxX2.Text = "" Then
            MsgBox("    请请选择要删除的测试内容！   ", MsgBoxStyle.Information, "测试管理")
            Exit Sub
        End If
        If MsgBox("    您确定要删除该内容！   ", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, "测试管理") = MsgBoxResult.Ok Then
            ' Deletes the row by the Test_ID held in TextBoxX2, the same key the update uses.
            myProductdb.Delete("Test_ID=" & TextBoxX2.Text)
            MK.DeleteSQL("Test_Content", "Test_ID=" & TextBoxX2.Text, "")
            Me.LoadProductList()
            MsgBox("    测试内容删除成功！   ", MsgBoxStyle.Information, "测试管理")

        End If

    End Sub

    Private Sub ButtonX14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX14.Click
        ' Applies the ComboBoxEx2 filter. "全部" lists everything, and any other item filters by its
        ' Tag category ID.
        If ComboBoxEx2.SelectedItem.ToString = "全部" Then
            LoadProductList()
        Else
            Dim val As Integer = ComboBoxEx2.SelectedItem.tag
            LoadProductList(val)
        End If

    End Sub

    Private Sub ListViewEx5_ItemSelectionChanged1(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx5.ItemSelectionChanged
        If sender.SelectedItems.count > 0 Then
            PRODUCT_GROUP_ID.Text = sender.SelectedItems(0).tag("Skin_Part").ToString
            TextBoxX1.Text = sender.SelectedItems(0).tag("Skin_Content").ToString
            ' Test_ID is stored in TextBoxX2 because the update and delete buttons build their
            ' filters from it.
            TextBoxX2.Text = sender.SelectedItems(0).tag("Test_ID").ToString

        End If
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click, PictureBox4.Click
        ' AW_BLEND + AW_HIDE = &H90000, which fades the window out over 100 ms before Close
        ' releases it.
        AnimateWindow(Me.Handle, 100, AW_BLEND + AW_HIDE)
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If Me.bFormDragging Then
            ' Compute difference in mouse location and translate to form location.
            Dim oDiff As Point
            oDiff = Me.PointToScreen(New Point(e.X, e.Y))
            ' Moves the form so the point first clicked stays under the pointer. The Y offset also
            ' subtracts the caption and border height. For example, with a click at (10,5), a
            ' caption of 23, a border of 1 and a pointer mapped to screen (410,305), the form
            ' moves to (400,276).
            oDiff.Offset(Me.oPointClicked.X * -1, (Me.oPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            Me.Location = oDiff
            Return


        End If

    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        ' Clearing the flag stops MouseMove from repositioning the form.
        Me.bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.bFormDragging = True
        Me.oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' Hovering over either PictureBox4 or PictureBox5 shows PictureBox5, and leaving
        ' PictureBox5 hides it again. Both are wired to the close handler.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub
    Public Sub jieduanxuanxian()
        ' One permission key controls all seven action buttons together. The tishi label is shown
        ' only when that permission is denied.
        If (MK.gongnenquanxian("PIFUCESHISHEZHI") = True) Then

            tishi.Visible = False
            ButtonX1.Enabled = True
            ButtonX2.Enabled = True
            ButtonX3.Enabled = True
            ButtonX14.Enabled = True
            ButtonX15.Enabled = True
            ButtonX16.Enabled = True
            ButtonX17.Enabled = True

        Else

            tishi.Visible = True
            ButtonX1.Enabled = False
            ButtonX2.Enabled = False
            ButtonX3.Enabled = False
            ButtonX14.Enabled = False
            ButtonX15.Enabled = False
            ButtonX16.Enabled = False
            ButtonX17.Enabled = False

        End If

    End Sub
End Class
