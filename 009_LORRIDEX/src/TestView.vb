''' <summary>
''' Records skin test results for one member and order number. Categories from Skin_Test_Table fill
''' the left list, and choosing one fills the check list with that category's test items from
''' View_Skin_Test. Checked items are copied into a result list that can be saved, modified or
''' cleared. A caller passes the order number through ceshi and the member and tester fields through
''' xianshi before a category is chosen, because fenlei copies the order number into xuhao and every
''' later read or write filters on xuhao plus the selected category's ID. A saved result is a
''' Skin_test_records row whose Skin_Content is the result items joined with semicolons, written
''' through mybc and then through AddSQL, UpdateSQL or DeleteSQL.
''' </summary>
Public Class TestView
    ''' <summary>
    ''' Four table wrappers share OleConn: the category table, the per-category item view, the saved
    ''' results and the member table.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(OleConn, "Skin_Test_Table")
    Dim myvi As New CallaFen.CallaFen(OleConn, "View_Skin_Test")
    Dim mybc As New CallaFen.CallaFen(OleConn, "Skin_test_records")
    Dim mymb As New CallaFen.CallaFen(OleConn, "MEMBER")
    Private Sub TestView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The tester combo box is filled before the categories are listed; baocun later reads
        ' GUIDE_NO and GUIDE_NAME from the selected item's tag.
        Load_Shopping_GUIDE(SHOPPING_GUIDE_ID)
        Call LoadVwList()
    End Sub
    '列表显示函数
    Public Sub LoadVwList()
        Dim TBVL As New DataTable
        TBVL = mydb.Find("", " ", "")
        Dim LVI As ListViewItem
        Dim I As Integer
        ListViewEx1.Items.Clear()
        For I = 0 To TBVL.Rows.Count - 1
            LVI = New ListViewItem
            LVI.Text = TBVL.Rows(I).Item("Skin_Part")
            ' The whole DataRow is kept as the tag, so the handlers below read ID and Skin_Part
            ' from the selected item instead of querying the category table again.
            LVI.Tag = TBVL.Rows(I)
            ListViewEx1.Items.Add(LVI)
        Next
        TBVL = Nothing
        LVI = Nothing
    End Sub
    ''' <summary>
    ''' Holds the order number handed in by ceshi. It is copied into xuhao only when a category is
    ''' selected, so ceshi must run before that selection for the saved records to match.
    ''' </summary>
    Dim xuhao1 As String
    Sub ceshi(ByVal orderNo As String)
        xuhao1 = orderNo
    End Sub
    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        ' The event also fires when an item loses selection, and the count check skips the moment
        ' when nothing is selected.
        If sender.SelectedItems.count > 0 Then
            fenlei(CType(sender.SelectedItems(0).tag, DataRow).Item("ID").ToString)
            CurrProductClass = sender.SelectedItems(0).tag
        End If
    End Sub
    Dim CurrProductClass As DataRow
    Dim CurrServericClass As DataRow
    ''' <summary>
    ''' Shows the member. bh goes into TextBoxX1, which baocun parses as MEMBER_ID, and csyg sets
    ''' the tester combo box text.
    ''' </summary>
    Public Sub xianshi(ByVal name As String, ByVal cs As String, ByVal zj As String, ByVal bh As String, ByVal csyg As String)
        LabelX2.Text = name
        TextBox1.Text = cs
        TextBox2.Text = zj
        TextBoxX1.Text = bh
        SHOPPING_GUIDE_ID.Text = csyg
    End Sub
    ''' <summary>
    ''' Holds the order number in effect for the current category, and every Skin_Test_records
    ''' filter in the button handlers uses it.
    ''' </summary>
    Dim xuhao As String
    Sub fenlei(ByVal ID1 As Integer)
        Dim TBVli As New DataTable
        Dim TBbc As New DataTable
        xuhao = xuhao1
        ' Quotes in the order number are doubled so it stays inside the SQL literal. For example,
        ' with ID 3 and order O'7 the filter reads ID='3' and Identifier='O''7'.
        Dim TJ As String = "ID='" & ID1 & "' and Identifier='" & Replace(xuhao1, "'", "''") & "'"
        TBVli = myvi.Find("", "ID=" & ID1 & " ", "")
        TBbc = mybc.Find("", TJ, "")
        Dim i As Integer
        cheshilr.Items.Clear()
        ' The check list is rebuilt with one unchecked entry per Skin_Content row of this
        ' category.
        For i = 0 To TBVli.Rows.Count - 1
            cheshilr.Items.Add(TBVli.Rows(i).Item("Skin_Content"))
            cheshilr.CheckOnClick = True
        Next
        If TBbc.Rows.Count > 0 Then
            Dim ces As String
            ces = TBbc.Rows(0).Item("Skin_Content").ToString
            ' Saved contents store each item followed by a semicolon, so dry;oily; splits into
            ' dry, oily and a trailing empty piece. Each piece checks every entry with equal text,
            ' and pieces with no match are ignored.
            Dim ss() As String = ces.Split(";")
            Dim tt As String
            For Each tt In ss
                Dim iss As Integer
                For iss = 0 To cheshilr.Items.Count - 1
                    If tt = cheshilr.Items(iss) Then
                        cheshilr.SetItemCheckState(iss, CheckState.Checked)
                    End If
                Next
            Next
            ' The results are rebuilt only when a saved record exists for this category and order
            ' number; otherwise they are cleared.
            If cheshilr.Items.Count > 0 Then
                ListViewEx3.Items.Clear()
                Dim ii As Integer
                ' Each result row holds the category ID, the category name and the item text, and
                ' the handlers below read the item text from sub-item 2.
                For ii = 0 To cheshilr.Items.Count - 1
                    If cheshilr.GetItemChecked(ii) = True Then
                        Dim LVI As New ListViewItem
                        LVI.Text = ListViewEx1.SelectedItems(0).Tag("ID").ToString
                        LVI.SubItems.Add(ListViewEx1.SelectedItems(0).Text)
                        LVI.SubItems.Add(cheshilr.Items(ii))
                        ListViewEx3.Items.Add(LVI)
                    End If
                Next
            End If
            If ListViewEx3.Items.Count > 0 Then
                baocun.Enabled = True
                ButtonX10.Enabled = True
                ButtonX6.Enabled = True
            End If
        Else
            ' With no saved record for this category and order, the result list starts empty and
            ' save, modify and clear stay off until tianjia fills it.
            ListViewEx3.Items.Clear()
            baocun.Enabled = False
            ButtonX10.Enabled = False
            ButtonX6.Enabled = False
        End If
        TBVli = Nothing
        TBbc = Nothing
    End Sub
    ''' <summary>
    ''' Checks every item in the check list; the result list only changes when tianjia is clicked.
    ''' </summary>
    Private Sub ButtonX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX8.Click
        If cheshilr.Items.Count > 0 Then
            Dim ii As Integer
            For ii = 0 To cheshilr.Items.Count - 1
                cheshilr.SetItemCheckState(ii, CheckState.Checked)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Unchecks every item in the check list without touching the result list.
    ''' </summary>
    Private Sub ButtonX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX7.Click
        If cheshilr.Items.Count > 0 Then
            Dim ii As Integer
            For ii = 0 To cheshilr.Items.Count - 1
                cheshilr.SetItemCheckState(ii, CheckState.Unchecked)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Replaces the result list with the checked items. If none are checked, the list ends up empty
    ''' but the buttons keep their previous state.
    ''' </summary>
    Private Sub tianjia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tianjia.Click
        If cheshilr.Items.Count > 0 Then
            ListViewEx3.Items.Clear()
            Dim i As Integer
            For i = 0 To cheshilr.Items.Count - 1
                If cheshilr.GetItemChecked(i) = True Then
                    Dim LVI As New ListViewItem
                    LVI.Text = ListViewEx1.SelectedItems(0).Tag("ID").ToString
                    LVI.SubItems.Add(ListViewEx1.SelectedItems(0).Text)
                    LVI.SubItems.Add(cheshilr.Items(i))
                    ListViewEx3.Items.Add(LVI)
                End If
            Next
        End If
        If ListViewEx3.Items.Count > 0 Then
            baocun.Enabled = True
            ButtonX10.Enabled = True
            ButtonX6.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Removes the selected result row. With CheckBoxX1 ticked, the saved record is rewritten from
    ''' the rows that remain, so removing oily from dry;oily;firm; stores dry;firm;, and the same
    ''' values go to mybc.Update and UpdateSQL keyed by Records_ID. Without the tick, only the
    ''' screen list changes.
    ''' </summary>
    Private Sub shanchu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shanchu.Click
        Dim zhiT, itemText As String
        Dim contents As String = ""
        Dim TB1 As New DataTable
        Dim tj As New Hashtable
        If ListViewEx3.SelectedItems.Count > 0 Then
            zhiT = ListViewEx3.SelectedItems(0).SubItems.Item(1).Text
            If CheckBoxX1.Checked = True Then
                Dim LVI As New ListViewItem
                ' The saved record is looked up before anything is removed; if it is missing, the
                ' row stays in the list.
                TB1 = mybc.Find("", "Identifier='" & Replace(xuhao, "'", "''") & "' and ID='" & ListViewEx1.SelectedItems(0).Tag("ID").ToString & "'", "")
                If TB1.Rows.Count > 0 Then
                    ListViewEx3.SelectedItems(0).Remove()
                    For Each LVI In ListViewEx3.Items
                        itemText = LVI.SubItems.Item(2).Text
                        contents = contents + itemText + ";"
                    Next
                    tj.Add("ID", ListViewEx1.SelectedItems(0).Tag("ID").ToString)
                    tj.Add("Skin_Part", ListViewEx1.SelectedItems(0).Tag("Skin_Part").ToString)
                    tj.Add("Skin_Content", contents)
                    ' Summarize_the_contents is sent only when the summary box has text, so an
                    ' empty box does not overwrite the stored summary column.
                    If TextBox3.Text.Trim <> "" Then
                        tj.Add("Summarize_the_contents", TextBox3.Text)
                    End If
                    mybc.Update(tj, "Records_ID=" & TB1.Rows(0).Item("Records_ID"))
                    '插入到SQL2005中
                    UpdateSQL("Skin_test_records", tj, "Records_ID=" & TB1.Rows(0).Item("Records_ID"), "", False)
                    tj = Nothing
                    TB1 = Nothing
                    MsgBox("   测试内容[" & zhiT & "],删除成功！  ", MsgBoxStyle.Information, "测试内容")
                Else
                    MsgBox("   没有该条删除的内容！ ", MsgBoxStyle.Information, "删除失败")
                End If
            Else
                ListViewEx3.SelectedItems(0).Remove()
                MsgBox("   测试内容[" & zhiT & "],清除成功！  ", MsgBoxStyle.Information, "测试清除")
            End If
        Else
            MsgBox("   请选中内容后，再移除！ ", MsgBoxStyle.Information, "测试内容")
        End If
        If ListViewEx3.Items.Count < 1 Then
            baocun.Enabled = False
            ButtonX10.Enabled = False
            ButtonX6.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Clears all results after confirmation. With CheckBoxX1 ticked, the saved record is deleted
    ''' locally and through DeleteSQL and the box is unticked; otherwise only the screen list is
    ''' cleared.
    ''' </summary>
    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        Dim TB1 As New DataTable
        ' The lookup runs before the emptiness check and reads the selected category's ID, so a
        ' category must be selected when this button is clicked.
        TB1 = mybc.Find("", "Identifier='" & Replace(xuhao, "'", "''") & "' and ID='" & ListViewEx1.SelectedItems(0).Tag("ID").ToString & "'", "")
        If ListViewEx3.Items.Count > 0 Then
            If MsgBox("    您是否要清除该记录？   ", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "测试清除") = MsgBoxResult.Ok Then
                If CheckBoxX1.Checked = True Then
                    If TB1.Rows.Count > 0 Then
                        mybc.Delete("Identifier='" & Replace(xuhao, "'", "''") & "' And ID='" & ListViewEx1.SelectedItems(0).Tag("ID") & "'")
                        DeleteSQL("Skin_test_records", "Identifier='" & Replace(xuhao, "'", "''") & "' And ID='" & ListViewEx1.SelectedItems(0).Tag("ID").ToString & "'", "")
                        ListViewEx3.Items.Clear()
                        CheckBoxX1.Checked = False
                        MsgBox("     测试内容,全部清除成功！   ", MsgBoxStyle.Information, "测试内容")
                    Else
                        MsgBox("   对不起，保存记录中没有该分类的记录！  ", MsgBoxStyle.Information, "删除失败")
                    End If
                Else
                    ListViewEx3.Items.Clear()
                End If
            End If
        Else
            MsgBox("   没有要清除的内容！ ", MsgBoxStyle.Information, "测试内容")
        End If
        If ListViewEx3.Items.Count < 1 Then
            baocun.Enabled = False
            ButtonX10.Enabled = False
            ButtonX6.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Overwrites the saved record for this order and category with the full result list, first
    ''' through mybc.Update and then through UpdateSQL, both addressed by the Records_ID found in
    ''' the lookup.
    ''' </summary>
    Private Sub ButtonX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX10.Click
        Dim itemText As String
        Dim contents As String = ""
        Dim TB1 As New DataTable
        Dim tj As New Hashtable
        Dim LVI As New ListViewItem
        If ListViewEx3.Items.Count > 0 Then
            ' The joined contents and the field table are built before the record check, and
            ' nothing is written if the check below fails.
            TB1 = mybc.Find("", "Identifier='" & Replace(xuhao, "'", "''") & "' and ID='" & ListViewEx1.SelectedItems(0).Tag("ID").ToString & "'", "")
            For Each LVI In ListViewEx3.Items
                itemText = LVI.SubItems.Item(2).Text
                contents = contents + itemText + ";"
            Next
            tj.Add("ID", ListViewEx1.SelectedItems(0).Tag("ID").ToString)
            tj.Add("Skin_Part", ListViewEx1.SelectedItems(0).Tag("Skin_Part").ToString)
            tj.Add("Skin_Content", contents)
            If TextBox3.Text.Trim <> "" Then
                tj.Add("Summarize_the_contents", TextBox3.Text)
            End If
            ' This needs a saved record for this order number and category.
            If TB1.Rows.Count < 1 Then
                MsgBox("   对不起，保存记录中没有该分类的记录！  ", MsgBoxStyle.Information, "修改失败")
                Exit Sub
            End If
            mybc.Update(tj, "Records_ID=" & TB1.Rows(0).Item("Records_ID"))
            '插入到SQL2005中
            UpdateSQL("Skin_test_records", tj, "Records_ID=" & TB1.Rows(0).Item("Records_ID"), "", False)
            MsgBox("    测试修改成功！   ", MsgBoxStyle.Information, "测试修改")
            tj = Nothing
            TB1 = Nothing
        Else
            MsgBox("    没有需要修改的内容！   ", MsgBoxStyle.Information, "没有修改内容")
        End If

    End Sub
    ''' <summary>
    ''' Inserts a new result record. Member details are copied from MEMBER by the number in
    ''' TextBoxX1, the result items are joined with semicolons, and the tester, order number and
    ''' current time are added.
    ''' </summary>
    Private Sub baocun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles baocun.Click
        Dim itemText As String
        Dim contents As String = ""
        Dim TB1 As New DataTable
        Dim s1 As String = ""
        ' Val reads the leading number of the text, so an empty or non-numeric box gives 0 and 12a
        ' gives 12. If no member row matches, the message at the end is shown instead.
        TB1 = mymb.Find("", "MEMBER_ID=" & Val(TextBoxX1.Text.Trim), "")
        If TB1.Rows.Count > 0 Then
            Dim tj As New Hashtable
            tj.Add("MEMBER_ID", TB1.Rows(0).Item("MEMBER_ID").ToString)
            tj.Add("MEMBER_NO", TB1.Rows(0).Item("MEMBER_NO").ToString)
            tj.Add("MEMBER_NAME", TB1.Rows(0).Item("MEMBER_NAME").ToString)
            ' SEX code 1 becomes 女 and 2 becomes 男, while 0 or any other code leaves the text
            ' empty.
            If TB1.Rows(0).Item("SEX").ToString = "1" Then
                s1 = "女"
            ElseIf TB1.Rows(0).Item("SEX").ToString = "2" Then
                s1 = "男"
            ElseIf TB1.Rows(0).Item("SEX").ToString = "0" Then
                s1 = ""
            End If
            tj.Add("SEX", s1)
            tj.Add("MOBILE_NO", TB1.Rows(0).Item("MOBILE_NO").ToString)
            tj.Add("TEL", TB1.Rows(0).Item("TEL").ToString)
            Dim LVI As New ListViewItem
            For Each LVI In ListViewEx3.Items
                itemText = LVI.SubItems.Item(2).Text
                contents = contents + itemText + ";"
            Next
            tj.Add("ID", ListViewEx1.SelectedItems(0).Tag("ID").ToString)
            tj.Add("Skin_Part", ListViewEx1.SelectedItems(0).Tag("Skin_Part").ToString)
            tj.Add("Skin_Content", contents)
            ' Unlike the update paths, this one always stores the summary, even when it is empty.
            tj.Add("Summarize_the_contents", TextBox3.Text)
            tj.Add("Test_Date", (Now.ToString))
            ' This needs a tester chosen in the combo box.
            If SHOPPING_GUIDE_ID.SelectedItem Is Nothing Then
                MsgBox("   请选择测试人员！  ", MsgBoxStyle.Information, "测试添加")
                Exit Sub
            End If
            ' The tag of the chosen combo item is read as a row holding the tester's GUIDE_NO and
            ' GUIDE_NAME.
            tj.Add("GUIDE_NO", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_NO").ToString)
            tj.Add("Testers", SHOPPING_GUIDE_ID.SelectedItem.tag("GUIDE_NAME").ToString)
            tj.Add("Identifier", xuhao)
            ' The local insert must run first. Records_ID is added to tj only afterwards, so the
            ' local table assigns the key itself and the central row then gets the same key, read
            ' back by Identifier and ID.
            mybc.Add(tj)
            tj.Add("Records_ID", GetFeileValue("Skin_test_records", "Records_ID", "Identifier='" & Replace(xuhao, "'", "''") & "' and ID='" & ListViewEx1.SelectedItems(0).Tag("ID").ToString & "'"))
            AddSQL("Skin_test_records", tj, "")
            MsgBox("    测试添加成功！" & vbCrLf & "    点击【确定】后，可以继续为该会员添加其她测试！   ", MsgBoxStyle.Information, "测试添加")
            tj = Nothing
            TB1 = Nothing
        Else
            MsgBox("   会员系统中没有该会员信息！   ", MsgBoxStyle.Information, "没有记录")
        End If
    End Sub
End Class
