''' <summary>
''' Records a member's skin test: a member picked in the xuanzehuiyuan dialog fills the member
''' fields and sets shibie, a category picked in ListViewEx1 loads its content options into
''' cheshilr, and the checked options are copied into ListViewEx3 before baocun_Click writes one
''' record. The three CallaFen objects share MK.OleConn, which Load opens when closed and Disposed
''' closes when open. Save and clear-all are disabled whenever ListViewEx3 becomes empty, and
''' choosing another category empties it, so saved results come from the category selected at save
''' time. A record is refused when one with the same shibie and category ID already exists.
''' </summary>
Public Class SkinTest
    ''' <summary>
    ''' Rows from Skin_Test_Table become the ListViewEx1 categories; each row's ID and Skin_Part are
    ''' read back later from the item's Tag.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "Skin_Test_Table")
    ''' <summary>
    ''' View_Skin_Test is filtered by category ID in fenlei to fill the cheshilr checklist.
    ''' </summary>
    Dim myvi As New CallaFen.CallaFen(MK.OleConn, "View_Skin_Test")
    ''' <summary>
    ''' Skin_test_records is searched for duplicates and written to in baocun_Click.
    ''' </summary>
    Dim mybc As New CallaFen.CallaFen(MK.OleConn, "Skin_test_records")
    Private WithEvents xuanzehuiyuan1 As New xuanzehuiyuan
    Dim ProductClass As New DataTable
    Dim CurrProductClass As DataRow
    Dim CurrServericClass As DataRow
    ''' <summary>
    ''' Set from MK.CreateFormNo each time a member is chosen; together with the category ID it
    ''' forms the duplicate key for saving.
    ''' </summary>
    Dim shibie As String
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The connection is shared through MK, so it is closed only if Load or other code left it
        ' open.
        If MK.OleConn.State = ConnectionState.Open Then MK.OleConn.Close()
    End Sub
    '打开查询会员
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        xuanzehuiyuan1.ShowDialog()
    End Sub
    '打开查询会员返回
    Private Sub xuanzehuiyuan1_xuanzehuiyuan(ByVal memberno As String, ByVal membername As String, ByVal MEMBER_ID1 As Integer, ByVal SEX As String, ByVal TEL As String, ByVal MOBILE_NO As String) Handles xuanzehuiyuan1.xuanzehuiyuan
        MEMBER_NO.Text = memberno
        MEMBER_NAME.Text = membername
        TEL1.Text = TEL
        TextBoxX5.Text = SEX
        ' MEMBER_ID1 is an Integer and is converted to text here; ButtonX3, ButtonX1 and ButtonX5
        ' pass this text on as the member ID.
        ID.Text = MEMBER_ID1
        MOBILE_NO1.Text = MOBILE_NO
        VALIDITY_DATE.Value = Now.ToString
        ' A new shibie is taken on every member selection, so the duplicate check in baocun_Click
        ' applies only to saves made under the current selection.
        shibie = MK.CreateFormNo()

    End Sub
    '页面加载
    Private Sub SkinTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If
        VALIDITY_DATE.Value = Now.ToString
        MK.Load_Shopping_GUIDE(SHOPPING_GUIDE_ID)
        LoadVwList()
        ' The results list is always empty right after load, so save and clear start disabled.
        ' jieduanxuanxian runs before that, so save and clear stay disabled until results are added.
        If ListViewEx3.Items.Count < 1 Then
            Call jieduanxuanxian()
            baocun.Enabled = False
            ButtonX6.Enabled = False
        End If
    End Sub
    Sub LoadVwList()
        Dim i As Integer
        Dim ls_info As New DataTable
        Dim lvi As ListViewItem
        ' Each DataRow is kept whole in the item's Tag, so later handlers can read its ID and
        ' Skin_Part columns without querying again.
        ls_info = mydb.Find("", " ", "")
        ListViewEx1.Items.Clear()
        For i = 0 To ls_info.Rows.Count - 1
            lvi = New ListViewItem
            lvi.Text = ls_info.Rows(i).Item("Skin_Part")
            lvi.Tag = ls_info.Rows(i)
            ListViewEx1.Items.Add(lvi)
        Next
        ls_info = Nothing : lvi = Nothing
    End Sub
    Sub fenlei(ByVal ID1 As Integer)
        Dim ls_vi_info As New DataTable()
        Dim i As Integer
        ' The numeric ID is concatenated directly into the filter, so ID1 = 3 gives "ID=3 ".
        ls_vi_info = myvi.Find("", "ID=" & ID1 & " ", "")
        cheshilr.Items.Clear()
        For i = 0 To ls_vi_info.Rows.Count - 1
            cheshilr.Items.Add(ls_vi_info.Rows(i).Item("Skin_Content"))
            ' CheckOnClick is set only when the view returns at least one row.
            cheshilr.CheckOnClick = True
        Next
        ls_vi_info = Nothing
    End Sub

    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        ' ItemSelectionChanged also fires when an item is deselected; this check skips the case
        ' where nothing is selected.
        If sender.SelectedItems.count > 0 Then
            Call fenlei(CInt(CType(sender.SelectedItems(0).tag, DataRow)("ID").ToString))
            CurrProductClass = sender.SelectedItems(0).tag
            ' Results taken from the previous category are discarded, and save and clear-all stay
            ' disabled until tianjia adds new ones.
            ListViewEx3.Items.Clear()
            baocun.Enabled = False
            ButtonX6.Enabled = False
        End If
    End Sub
    '取消全选
    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        Dim i As Integer
        If cheshilr.Items.Count > 0 Then
            For i = 0 To cheshilr.Items.Count - 1
                cheshilr.SetItemCheckState(i, CheckState.Unchecked)
            Next
        End If
    End Sub
    '全选
    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        Dim i As Integer
        If cheshilr.Items.Count > 0 Then
            For i = 0 To cheshilr.Items.Count - 1
                cheshilr.SetItemCheckState(i, CheckState.Checked)
            Next
        End If
    End Sub
    '添加到所选结果
    Private Sub tianjia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tianjia.Click
        ' Both a loaded checklist and a selected category are needed, because each result row
        ' takes the category's ID and text.
        If cheshilr.Items.Count > 0 AndAlso ListViewEx1.SelectedItems.Count > 0 Then
            ' The list is rebuilt rather than appended to, so pressing twice gives no duplicates;
            ' with 5 options and 2 checked, it ends with 2 rows of category ID, category text and
            ' content.
            ListViewEx3.Items.Clear()
            For i As Integer = 0 To cheshilr.Items.Count - 1

                If cheshilr.GetItemChecked(i) Then
                    Dim lvi As New ListViewItem
                    lvi.Text = ListViewEx1.SelectedItems(0).Tag("ID").ToString
                    lvi.SubItems.Add(ListViewEx1.SelectedItems(0).Text)
                    lvi.SubItems.Add(cheshilr.Items(i))
                    ListViewEx3.Items.Add(lvi)
                End If
            Next
        End If
        ' If nothing was checked the list stays empty and the buttons keep their current state.
        If ListViewEx3.Items.Count > 0 Then
            baocun.Enabled = True
            ButtonX6.Enabled = True
        End If
    End Sub
    '删除所选结果
    Private Sub shanchu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shanchu.Click
        If ListViewEx3.SelectedItems.Count > 0 Then
            ' Column 1 holds the category text set in tianjia, so the message names the category,
            ' not the content.
            Dim partName As String = ListViewEx3.SelectedItems(0).SubItems(1).Text
            ListViewEx3.SelectedItems(0).Remove()
            MsgBox("   测试内容[" & partName & "],删除成功！  ", MsgBoxStyle.Information, "测试内容")
        Else
            MsgBox("   请选中内容后，再移除！ ", MsgBoxStyle.Information, "测试内容")
        End If
        If ListViewEx3.Items.Count < 1 Then
            baocun.Enabled = False
            ButtonX6.Enabled = False

        End If


    End Sub

    '保存

    Private Sub baocun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles baocun.Click
        Dim dt As System.Data.DataTable
        Dim item As String
        Dim all As String = ""
        ' The checks run in order, and the first missing member, category or tester shows its
        ' message and stops the save.
        If MEMBER_NO.Text.Trim = "" Then
            MsgBox("    没有选择会员！   ", MsgBoxStyle.Information, "选择会员")
            Exit Sub
        End If
        If ListViewEx1.SelectedItems.Count = 0 Then
            MsgBox("    没有选择测试分类！   ", MsgBoxStyle.Information, "选择分类")
            Exit Sub
        End If
        If SHOPPING_GUIDE_ID.SelectedItem Is Nothing Then
            MsgBox("    没有选择测试人员！   ", MsgBoxStyle.Information, "选择测试人员")
            Exit Sub
        End If
        ' Single quotes are doubled before being put into the filter, so an identifier A'1 is
        ' searched as 'A''1'; the category ID is compared as a quoted string.
        dt = mybc.Find("", "Identifier= '" & Replace(shibie, "'", "''") & "'and ID='" & Replace(ListViewEx1.SelectedItems(0).Tag("ID").ToString, "'", "''") & "'", "")
        If dt.Rows.Count <= 0 Then
            Dim hashtable As New Hashtable
            hashtable.Add("MEMBER_ID", ID.Text)
            hashtable.Add("MEMBER_NO", MEMBER_NO.Text)
            hashtable.Add("MEMBER_NAME", MEMBER_NAME.Text)
            hashtable.Add("SEX", TextBoxX5.Text)
            hashtable.Add("MOBILE_NO", MOBILE_NO1.Text)
            hashtable.Add("TEL", TEL1.Text)
            Dim item1 As New ListViewItem
            ' Contents from column 2 are joined with a trailing separator, so contents X and Y are
            ' stored as "X;Y;".
            For Each item1 In ListViewEx3.Items
                item = item1.SubItems(2).Text
                all = all & item & ";"
            Next
            hashtable.Add("ID", ListViewEx1.SelectedItems(0).Tag("ID").ToString)
            hashtable.Add("Skin_Part", ListViewEx1.SelectedItems(0).Tag("Skin_Part").ToString)
            hashtable.Add("Skin_Content", all)
            hashtable.Add("Summarize_the_contents", zongjie.Text)
            ' The test date is stored as the text form of the picker's value.
            hashtable.Add("Test_Date", VALIDITY_DATE.Value.ToString)
            ' The selected tester item's Tag must expose GUIDE_NO and GUIDE_NAME, otherwise this
            ' line fails.
            hashtable.Add("GUIDE_NO", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_NO").ToString)
            hashtable.Add("Testers", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_NAME").ToString)
            hashtable.Add("Identifier", shibie)
            ' Me.Tag must be indexable by ADMIN_ID, so the caller has to set it before this form
            ' saves.
            hashtable.Add("OPERATOR_ID", Me.Tag("ADMIN_ID"))
            mybc.Add(hashtable)
            ' Records_ID is added after mybc.Add has used the table, so only the MK.AddSQL call
            ' receives it. It is looked up by identifier and category ID.
            hashtable.Add("Records_ID", MK.GetFeileValue("Skin_test_records", "Records_ID", "Identifier='" & Replace(shibie, "'", "''") & "' and ID='" & Replace(ListViewEx1.SelectedItems(0).Tag("ID").ToString, "'", "''") & "'"))
            MK.AddSQL("Skin_test_records", hashtable, "")
            MsgBox("    测试添加成功！" & vbNewLine & "    点击【确定】后，可以继续为该会员添加其她测试！   ", MsgBoxStyle.Information, "测试添加")
            hashtable = Nothing
        Else
            ' Reached when this shibie and category were already saved, for example by pressing
            ' save twice.
            MsgBox("    已经添加了该会员测试记录！   ", MsgBoxStyle.Information, "添加重复")
        End If
    End Sub
    '清除全部
    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        If ListViewEx3.Items.Count > 0 Then
            ListViewEx3.Items.Clear()
            MsgBox("   测试内容,全部清除成功！  ", MsgBoxStyle.Information, "测试内容")
        Else
            MsgBox("   没有要清除的内容！ ", MsgBoxStyle.Information, "测试内容")
        End If
        ' Both buttons are disabled even when the list was already empty, so this handler only
        ' leaves them disabled.
        If ListViewEx3.Items.Count < 1 Then
            baocun.Enabled = False
            ButtonX6.Enabled = False

        End If

    End Sub

    Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    '详细资料
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Any exception from building or showing the details dialog is caught and discarded, so
        ' the user gets no message.
        Try
            ' The gate checks MEMBER_NO, but the value passed on is the ID field.
            If MEMBER_NO.Text.Trim <> "" Then
                Dim MEMBER_ID As String = ID.Text.Trim
                Dim mm As New MemberDetails
                mm.ShowMemeber(MEMBER_ID)
                mm.ShowDialog()
            Else
                MsgBox("   请选择要查询的会员！ ", MsgBoxStyle.Information, "会员未选择")
            End If
        Catch ex As Exception
        End Try
    End Sub
    '测试结果
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Try
            ' Same MEMBER_NO gate as the details button; MEMBER_ID, the member name and Me.Tag's
            ' ADMIN_ID are all passed to TestResults before it is shown.
            If MEMBER_NO.Text.Trim <> "" Then
                Dim MEMBER_ID, MEMBER_NAME1, ADMIN_ID As String
                MEMBER_ID = ID.Text.Trim
                MEMBER_NAME1 = MEMBER_NAME.Text.Trim
                ADMIN_ID = Me.Tag("ADMIN_ID")
                Dim mm As New TestResults
                mm.Memeber_ID(MEMBER_ID, MEMBER_NAME1, ADMIN_ID)
                mm.ShowDialog()
            Else
                MsgBox("   请选择要查询的会员！ ", MsgBoxStyle.Information, "会员未选择")
            End If
        Catch ex As Exception
        End Try
    End Sub
    '回访记录
    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ' Unlike ButtonX1 and ButtonX3, this gate checks the ID field and has no Try block, so
        ' exceptions from CRMDetails propagate.
        If ID.Text.Trim <> "" Then
            Dim MEMBER_ID, MEMBER_NAME1, ADMIN_ID As String
            MEMBER_ID = ID.Text.Trim
            MEMBER_NAME1 = MEMBER_NAME.Text.Trim
            ADMIN_ID = Me.Tag("ADMIN_ID")
            Dim mm As New CRMDetails
            mm.Memeber_ID(MEMBER_ID, MEMBER_NAME1, ADMIN_ID)
            mm.ShowDialog()
        Else
            MsgBox("   请选择要查询的会员！ ", MsgBoxStyle.Information, "会员未选择")
        End If
    End Sub
    '检测权限
    Sub jieduanxuanxian()

        ' A true result for PIFUCESHI hides the tishi notice and enables every action button;
        ' otherwise tishi is shown and every button but baocun is disabled, and baocun is left as
        ' it was.
        If MK.gongnenquanxian("PIFUCESHI") = True Then
            tishi.Visible = False
            ButtonX1.Enabled = True '所有测试结果
            ButtonX3.Enabled = True '会员详细资料
            ButtonX4.Enabled = True '会员选择
            ButtonX5.Enabled = True '所有回访记录
            baocun.Enabled = True '保存
            ButtonX6.Enabled = True '清除全部
            tianjia.Enabled = True '添加所选结果
            shanchu.Enabled = True '删除所选结果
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
