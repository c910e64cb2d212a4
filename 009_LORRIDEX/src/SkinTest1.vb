''' <summary>
''' A member skin-test entry form. On load it lists the test categories from Skin_Test_Table, and
''' picking a category fills the checklist cheshilr from View_Skin_Test. Checked items are copied
''' into ListViewEx3 by tianjia, and baocun writes them as one Skin_test_records row for the member
''' returned by the xuanzehuiyuan dialog. That dialog's callback also creates the identifier shibie,
''' which together with the category ID keys the duplicate check before each save. A permission
''' check in jieduanxuanxian decides which buttons are usable, and the title picture box drags the
''' borderless window.
''' </summary>
Public Class SkinTest1
    ''' <summary>
    ''' Category source: the rows shown in ListViewEx1, each carrying its ID and Skin_Part.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "Skin_Test_Table")    '//创建数据库对象
    ''' <summary>
    ''' Per-category content rows, queried by category ID in fenlei.
    ''' </summary>
    Dim myvi As New CallaFen.CallaFen(MK.OleConn, "View_Skin_Test")    '//遍历视图
    ''' <summary>
    ''' Target table for saved tests, also queried before each save to refuse duplicates.
    ''' </summary>
    Dim mybc As New CallaFen.CallaFen(MK.OleConn, "Skin_test_records")    '//遍历视图
    ''' <summary>
    ''' WithEvents is what lets the xuanzehuiyuan handler below receive the picked member. One
    ''' instance is reused for every ShowDialog call.
    ''' </summary>
    Dim WithEvents xuanzehuiyuan1 As New xuanzehuiyuan     '//选择会员
    Dim ProductClass As New DataTable
    Dim CurrProductClass As DataRow
    Dim CurrServericClass As DataRow
    ''' <summary>
    ''' Operator ID, set only through caozuoyuan() and written as OPERATOR_ID. It stays empty if the
    ''' opener never calls it.
    ''' </summary>
    Dim caozuoyuan1 As String = ""
    ''' <summary>
    ''' Identifier created on each member pick. Together with the category ID it marks one saved
    ''' record.
    ''' </summary>
    Dim shibie As String

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here rather than with Handles. It starts the drag that MouseMove and
        ' MouseUp continue.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The connection is closed only if it is open, so disposing twice or after a failed open
        ' does nothing.
        If OleConn.State = ConnectionState.Open Then OleConn.Close()         '//关闭连接
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        xuanzehuiyuan1.ShowDialog()            '//显示子窗体
    End Sub
    ''' <summary>
    ''' Copies the member picked in the dialog into the text boxes. Each pick also resets the test
    ''' date and creates a new identifier, so the same category can be saved again only after a new
    ''' pick.
    ''' </summary>
    Private Sub xuanzehuiyuan1_xuanzehuiyuan(ByVal memberno As String, ByVal membername As String, ByVal MEMBER_ID1 As Integer, ByVal SEX As String, ByVal TEL As String, ByVal MOBILE_NO As String) Handles xuanzehuiyuan1.xuanzehuiyuan
        MEMBER_NO.Text = memberno      '//取得子窗体返回的指
        MEMBER_NAME.Text = membername
        TEL1.Text = TEL
        TextBoxX5.Text = SEX
        ID.Text = MEMBER_ID1
        MOBILE_NO1.Text = MOBILE_NO
        ' The date string is converted back to a date on assignment.
        VALIDITY_DATE.Value = Now.ToString
        shibie = MK.CreateFormNo()
    End Sub
    Private Sub SkinTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fades the window in over 200 ms before it is shown.
        AnimateWindow(Me.Handle, 200, AW_BLEND Or AW_ACTIVATE)
        Me.UpdateStyles()
        Me.Show()
        ' Opened before any Find call, since LoadVwList and Load_Shopping_GUIDE run right after.
        If OleConn.State = ConnectionState.Closed Then OleConn.Open()
        VALIDITY_DATE.Value = Now.ToString
        MK.Load_Shopping_GUIDE(SHOPPING_GUIDE_ID)
        LoadVwList()
        ' The picked-content list starts empty, so save and clear begin disabled. jieduanxuanxian
        ' runs next and, when the permission holds, enables both again.
        If ListViewEx3.Items.Count < 1 Then
            baocun.Enabled = False
            ButtonX6.Enabled = False
        End If
        jieduanxuanxian()
    End Sub

    Public Sub LoadVwList()                                  '//加载主分类菜单
        Dim item As System.Windows.Forms.ListViewItem
        Dim dt As DataTable = New DataTable                  '//使用DataTable临时存放数据
        ' Each returned row is kept whole in an item's Tag. Later handlers read ID and Skin_Part
        ' from that Tag instead of querying again.
        dt = mydb.Find("", " ", "")
        ListViewEx1.Items.Clear()
        Dim i As Integer = 0
        For i = 0 To dt.Rows.Count - 1 '//遍历所有行
            item = New System.Windows.Forms.ListViewItem
            item.Text = dt.Rows(i).Item("Skin_Part")                 '//显示内容
            item.Tag = dt.Rows(i)                   '//添加标签
            ListViewEx1.Items.Add(item)              '//添加至ListView
        Next
        dt = Nothing
        item = Nothing
    End Sub

    Public Sub fenlei(ByVal ID1 As Int32)
        Dim tabview As DataTable = New DataTable             '//使用DataTable临时存放数据
        ' The filter text is built as "ID=" plus the number, for example "ID=7 ".
        tabview = myvi.Find("", "ID=" & ID1 & " ", "")
        cheshilr.Items.Clear()
        Dim i As Integer = 0
        For i = 0 To tabview.Rows.Count - 1 '//遍历所有行
            cheshilr.Items.Add(tabview.Rows(i).Item("Skin_Content"))
            ' Set on every pass, so a single click toggles a box. With no rows it is never set.
            cheshilr.CheckOnClick = True
        Next
        tabview = Nothing
    End Sub

    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        ' ItemSelectionChanged also fires when an item is deselected. The count check skips that
        ' case.
        If sender.SelectedItems.count > 0 Then     '//选中了分类
            ' The ID is read as text and converted to Integer on assignment.
            Dim categoryId As Integer = CType(sender.SelectedItems(0).tag, DataRow)("ID").ToString
            fenlei(categoryId)
            CurrProductClass = sender.SelectedItems(0).tag       '//设置当前分类
            ' Clears content picked under the previous category, so a save never mixes categories.
            ListViewEx3.Items.Clear()
        End If
    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++全选

    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click      '//取消全选
        ' Unchecks every box. With an empty list nothing happens.
        If cheshilr.Items.Count > 0 Then
            Dim I As Integer
            For I = 0 To cheshilr.Items.Count - 1
                cheshilr.SetItemCheckState(I, CheckState.Unchecked)
            Next
        End If
    End Sub

    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click     '//全选
        ' Checks every box. With an empty list nothing happens.
        If cheshilr.Items.Count > 0 Then
            Dim I As Integer
            For I = 0 To cheshilr.Items.Count - 1
                cheshilr.SetItemCheckState(I, CheckState.Checked)
            Next
        End If
    End Sub
    '---------------------------------------------------选项不重复
    Public Sub caozuoyuan(ByVal czy As String)
        ' Called by the opening form. The value is later passed on to TestResults and CRMDetails.
        caozuoyuan1 = czy              '//操作员
    End Sub
    Private Sub tianjia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tianjia.Click
        ' ListViewEx3 is rebuilt from scratch on each press, so pressing twice does not duplicate
        ' rows. With 3 of 5 boxes checked it ends with 3 rows.
        If cheshilr.Items.Count > 0 AndAlso ListViewEx1.SelectedItems.Count > 0 Then
            ListViewEx3.Items.Clear()
            Dim I As Integer
            For I = 0 To cheshilr.Items.Count - 1  '//遍历所有选项
                If cheshilr.GetItemChecked(I) Then         '//被勾选的项目
                    Dim item As New System.Windows.Forms.ListViewItem
                    ' Columns: 0 is the category ID, 1 the category name, 2 the content. shanchu
                    ' reads column 1 and baocun reads column 2.
                    item.Text = (ListViewEx1.SelectedItems(0).Tag)("ID").ToString
                    item.SubItems.Add(ListViewEx1.SelectedItems(0).Text)    '//显示名称
                    item.SubItems.Add(cheshilr.Items(I))    '//显示名称
                    ListViewEx3.Items.Add(item)              '//添加至ListView
                End If
            Next
        End If
        ' Only enables. Emptying is handled by shanchu and ButtonX6.
        If Me.ListViewEx3.Items.Count > 0 Then
            Me.baocun.Enabled = True
            Me.ButtonX6.Enabled = True
        End If
    End Sub

    Private Sub shanchu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shanchu.Click
        If ListViewEx3.SelectedItems.Count > 0 Then                '移除所选购的物品
            ' Column 1 is the category name, so the message names the category rather than the
            ' content removed.
            Dim partName As String = ListViewEx3.SelectedItems(0).SubItems(1).Text     '//移除了什么物品
            ListViewEx3.SelectedItems(0).Remove()                                    '//移除触发了该事件的当前项目
            MsgBox("   测试内容[" & partName & "],删除成功！  ", MsgBoxStyle.Information, "测试内容")
        Else
            MsgBox("   请选中内容后，再移除！ ", MsgBoxStyle.Information, "测试内容")
        End If
        ' Disables save and clear once the last row is gone.
        If Me.ListViewEx3.Items.Count < 1 Then
            Me.baocun.Enabled = False
            Me.ButtonX6.Enabled = False
        End If
    End Sub

    Private Sub baocun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles baocun.Click
        Dim dt As DataTable
        Dim str As String
        Dim cont As String = ""
        ' Checks run in order: member, category, content, tester. The first failure shows a
        ' message and stops.
        If MEMBER_NO.Text.Trim = "" Then
            MsgBox("    没有选择会员！   ", MsgBoxStyle.Information, "选择会员")
            Exit Sub
        ElseIf ListViewEx1.SelectedItems.Count = 0 Then
            MsgBox("    没有选择测试分类！   ", MsgBoxStyle.Information, "选择分类")
            Exit Sub
        ElseIf ListViewEx3.Items.Count = 0 Then
            MsgBox("    没有添加测试内容！   ", MsgBoxStyle.Information, "测试内容")
            Exit Sub
        ElseIf SHOPPING_GUIDE_ID.SelectedItem Is Nothing Then
            MsgBox("    没有选择测试人员！   ", MsgBoxStyle.Information, "选择测试人员")
            Exit Sub
        Else
            ' An existing row with this identifier and category ID means this pick was already
            ' saved for this category.
            dt = mybc.Find("", "Identifier= '" & shibie & "'and ID='" & ListViewEx1.SelectedItems(0).Tag("ID").ToString & "'", "")
            If dt.Rows.Count <= 0 Then
                Dim ht As New Hashtable
                ht.Add("MEMBER_ID", ID.Text)
                ht.Add("MEMBER_NO", MEMBER_NO.Text)
                ht.Add("MEMBER_NAME", MEMBER_NAME.Text)
                ht.Add("SEX", TextBoxX5.Text)
                ht.Add("MOBILE_NO", MOBILE_NO1.Text)
                ht.Add("TEL", TEL1.Text)
                Dim chzt As New System.Windows.Forms.ListViewItem
                ' Joins column 2 with a trailing separator; contents "A" and "B" give "A;B;".
                For Each chzt In ListViewEx3.Items
                    str = chzt.SubItems(2).Text       '//所查询的子在的项
                    cont &= str + ";"
                Next
                ht.Add("ID", ListViewEx1.SelectedItems(0).Tag("ID").ToString)
                ht.Add("Skin_Part", ListViewEx1.SelectedItems(0).Tag("Skin_Part").ToString)
                ht.Add("Skin_Content", cont)
                ht.Add("Summarize_the_contents", zongjie.Text)
                ' The date is stored as its string form.
                ht.Add("Test_Date", VALIDITY_DATE.Value.ToString)

                ' The selected tester item's Tag is read late-bound for GUIDE_NO and GUIDE_NAME.
                ' The list is filled by Load_Shopping_GUIDE at load.
                ht.Add("GUIDE_NO", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_NO").ToString)
                ht.Add("Testers", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_NAME").ToString)

                ht.Add("Identifier", shibie)
                ht.Add("OPERATOR_ID", caozuoyuan1)
                ' mybc.Add writes the row first, so the Records_ID lookup below has a row to find.
                mybc.Add(ht)
                ' The lookup uses this pick's identifier and the category's ID, which match only the row just written.
                ht.Add("Records_ID", MK.GetFeileValue("Skin_test_records", "Records_ID", "Identifier='" & shibie & "' and ID='" & ListViewEx1.SelectedItems(0).Tag("ID").ToString & "'")) ''添加记录ID
                ' The same hashtable, now also holding Records_ID, is passed to MK.AddSQL for the
                ' same table.
                MK.AddSQL("Skin_test_records", ht, "")
                MsgBox("    测试添加成功！" & vbCrLf & "    点击【确定】后，可以继续为该会员添加其她测试！   ", MsgBoxStyle.Information, "测试添加")
                ht = Nothing
            Else
                ' Reached when the lookup above found a row for this identifier and category.
                MsgBox("    已经添加了该会员测试记录！   ", MsgBoxStyle.Information, "添加重复")
            End If
        End If
    End Sub

    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        If ListViewEx3.Items.Count > 0 Then
            ' Clears every picked row. The check below then disables save and clear.
            ListViewEx3.Items.Clear()
            MsgBox("   测试内容,全部清除成功！  ", MsgBoxStyle.Information, "测试内容")
        Else
            MsgBox("   没有要清除的内容！ ", MsgBoxStyle.Information, "测试内容")
        End If
        If Me.ListViewEx3.Items.Count < 1 Then
            Me.baocun.Enabled = False
            Me.ButtonX6.Enabled = False
        End If
    End Sub
    '++++++++++++++++++++++++++++++++++++++++++++++++++++取消删除
    Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Any exception from opening the details form is caught and dropped without a message.
        Try
            If MEMBER_NO.Text.Trim <> "" Then
                Dim memberid As String = ID.Text.Trim
                Dim detail As New MemberDetails
                ' The member ID is passed in before the dialog opens, so the form shows that
                ' member.
                detail.ShowMemeber(memberid)
                detail.ShowDialog()
            Else
                MsgBox("   请选择要查询的会员！ ", MsgBoxStyle.Information, "会员未选择")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Try
            If MEMBER_NO.Text.Trim <> "" Then
                Dim memberid As String = ID.Text.Trim
                Dim membername As String = MEMBER_NAME.Text.Trim
                Dim czy1 As String = caozuoyuan1
                Dim resul As New TestResults
                ' The ID, name and operator are passed in before the dialog is shown.
                resul.Memeber_ID(memberid, membername, czy1)
                resul.ShowDialog()
            Else
                MsgBox("   请选择要查询的会员！ ", MsgBoxStyle.Information, "会员未选择")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ' Checks the ID box instead of MEMBER_NO and has no Try. An exception here reaches the
        ' caller.
        If ID.Text.Trim <> "" Then
            Dim memberid As String = ID.Text.Trim
            Dim membername As String = MEMBER_NAME.Text.Trim
            Dim czy1 As String = caozuoyuan1
            Dim resul As New CRMDetails
            resul.Memeber_ID(memberid, membername, czy1)
            resul.ShowDialog()
        Else
            MsgBox("   请选择要查询的会员！ ", MsgBoxStyle.Information, "会员未选择")
        End If
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click, PictureBox5.Click
        ' Fades out over 100 ms, then closes. Closing leads to Disposed, which closes the
        ' connection.
        AnimateWindow(Me.Handle, 100, AW_BLEND Or AW_HIDE)
        Me.Close()
    End Sub

    'AnimateWindow通过窗体句柄来实现对任何窗体的特效动画功能的函数！
    '需要在窗体模块代码的前面，定义一个类似常量FORM的全局的函数描述！
    Public Declare Auto Function AnimateWindow Lib "user32" _
                                  (ByVal hwnd As IntPtr, _
                                  ByVal dwTime As Integer, _
                                  ByVal dwFlags As Integer) As Boolean

    '动画效果有：
    Const AW_HOR_POSITIVE As Integer = &H1    '窗体从左向右打开
    Const AW_HOR_NEGATIVE As Integer = &H2    '窗体从右向左打开
    Const AW_VER_POSITIVE As Integer = &H4    '窗体从上到下打开
    Const AW_VER_NEGATIVE As Integer = &H8    '窗体从下到上打开
    Const AW_CENTER As Integer = &H10    '窗体从内到外打开
    Const AW_HIDE As Integer = &H10000     '窗体关闭
    Const AW_ACTIVATE As Integer = &H20000    '激活窗体
    Const AW_SLIDE As Integer = &H40000     '滚动动画。默认为从左到右，如果以上方向标识符指定，则按指定方向滚动。
    ''' <summary>
    ''' The flags are bits combined with Or: load uses AW_BLEND Or AW_ACTIVATE, close uses AW_BLEND
    ''' Or AW_HIDE.
    ''' </summary>
    Const AW_BLEND As Integer = &H80000      '淡入淡出

    Dim oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' Drag state shared by the PictureBox1 mouse handlers: set on MouseDown, read on MouseMove,
    ''' cleared on MouseUp.
    ''' </summary>
    Dim bFormDragging As Boolean = False
    Dim oPointClicked As Point
    ''//移动窗体
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If (bFormDragging) Then
            Dim oPointMoveTo As Point
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            ' The new location is the pointer mapped to the screen, minus the click point and the
            ' caption and border heights. With a click at (10,5), a caption height of 23 and a
            ' border of 1, the point is shifted by (-10,-29).
            oPointMoveTo.Offset(oPointClicked.X * -1, (oPointClicked.Y + System.Windows.Forms.SystemInformation.CaptionHeight + System.Windows.Forms.SystemInformation.BorderSize.Height) * -1)
            Me.Location = oPointMoveTo
        End If
    End Sub
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        bFormDragging = False
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub
    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' Hovering either close picture shows PictureBox5, and leaving PictureBox5 hides it,
        ' giving a hover highlight. Both pictures close the form when clicked.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub
    Sub xiaogou()
        Dim i As Double = 0.0
        Me.Opacity = 0.0
        ' About 50 steps of 0.02 with a 5 ms pause each. DoEvents lets the form repaint at every
        ' step.
        For i = 0 To 1.0 Step 0.02
            Me.Opacity = i
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Next
        ' Floating-point steps can stop just under 1.0, so full opacity is set explicitly.
        Me.Opacity = 1.0
    End Sub
    Public Sub jieduanxuanxian()

        ' The result of MK.gongnenquanxian for "PIFUCESHI" enables or disables the action buttons.
        ' The denied branch shows tishi and leaves baocun unchanged.
        If MK.gongnenquanxian("PIFUCESHI") = True Then
            tishi.Visible = False
            ButtonX1.Enabled = True
            ButtonX3.Enabled = True
            ButtonX4.Enabled = True
            ButtonX5.Enabled = True
            baocun.Enabled = True
            ButtonX6.Enabled = True
            tianjia.Enabled = True
            shanchu.Enabled = True
        Else
            tishi.Visible = True
            ButtonX1.Enabled = False
            ButtonX3.Enabled = False
            ButtonX4.Enabled = False
            ButtonX5.Enabled = False
            ButtonX6.Enabled = False
            tianjia.Enabled = False
            shanchu.Enabled = False
        End If

    End Sub


End Class
