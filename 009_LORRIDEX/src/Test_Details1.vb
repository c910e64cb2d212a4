' Lists skin-test records in a borderless form, one row per Identifier, and lets the user delete,
' export or open a record. Loading sets a one-month date range and enables or disables the buttons
' by permission. The query button then calls LoadVwList1, which takes the largest-Records_ID
' record of each Identifier within the range and fetches all rows sharing that Identifier through
' mydb. It merges their parts, contents and summaries into two numbered multi-line cells. Each
' list row keeps its grouped DataRow in Tag, which the double-click handler reads to open the
' detail window, and dragging PictureBox1 moves the form.
Imports CallaFen
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports System.Data.OleDb
Imports System.Runtime.InteropServices

Public Class Test_Details1
    ''' <summary>
    ''' Find and Delete calls in this form go through this object, built on the shared OleConn for
    ''' the Skin_test_records table.
    ''' </summary>
    Private mydb As CallaFen.CallaFen = New CallaFen.CallaFen(OleConn, "Skin_test_records")    '定义本类的操作数据表
    Private oOriginalRegion As Region = Nothing '保存窗体原来的形状
    ''' <summary>
    ''' Set on left mouse-down over PictureBox1 and cleared on mouse-up; MouseMove only moves the
    ''' form while it is True.
    ''' </summary>
    Private bFormDragging As Boolean = False    '标记是否点击了窗体，准备拖动
    ''' <summary>
    ''' Cursor position relative to PictureBox1 at mouse-down, subtracted on every move so the grab
    ''' point stays under the cursor.
    ''' </summary>
    Private oPointClicked As Point '光标按下时在窗体上的位置

    '动画设置
    Public Declare Auto Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

    ''' <summary>
    ''' Flag values for AnimateWindow; this form combines AW_ACTIVATE or AW_HIDE with AW_BLEND to
    ''' fade in and out.
    ''' </summary>
    Const AW_HOR_POSITIVE As Integer = &H1
    Const AW_HOR_NEGATIVE As Integer = &H2
    Const AW_VER_POSITIVE As Integer = &H4
    Const AW_VER_NEGATIVE As Integer = &H8
    Const AW_CENTER As Integer = &H10
    Const AW_HIDE As Integer = &H10000
    Const AW_ACTIVATE As Integer = &H20000
    Const AW_SLIDE As Integer = &H40000
    Const AW_BLEND As Integer = &H80000
    ''' <summary>
    ''' Fades the form in over 200 ms and opens the shared connection only when it is closed, so an
    ''' open one is reused. It does not fill the list; that waits for the query button.
    ''' </summary>
    Private Sub Test_Details_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AnimateWindow(Me.Handle, 200, AW_ACTIVATE Or AW_BLEND)
        Me.UpdateStyles()
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
        DateTime_track.Value = Now.AddMonths(-1)    '默认从一个月前开始
        DateTime_track1.Value = Now '默认到现在结束
        jieduanxuanxian()
    End Sub
    '查询事件
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Focus goes to the search box both before and after the list is rebuilt.
        huiyuan_text1.Focus()
        LoadVwList1()  '调用绑定列表方法
    End Sub
    '显示测试明细勤
    Public Sub LoadVwList1()
        ' Rebuilds the whole list from the date range and optional member filter. xh counts every
        ' detail row processed in this call and drives the row height below; number numbers the
        ' entries within one member.
        Dim xh As Integer = 1   '定义循环开始数
        Dim i, j As Integer     '定义循环变量
        Dim Identifier As String
        Dim Skin_Content1, Skin_Part1 As String    '获得测试内容和测试分类,皮肤类型,总结内容
        Dim SummarizeThecontent1 As String
        Dim Skin_Content As String
        Dim Skin_Content2 As String    '同一分类下合并的测试内容
        Dim Skin_Part As String    '获得测试内容和测试分类
        Dim SummarizeThecontent As String    '获得总结内容
        Dim one_record_id1 As String = ""   '用于选择第一个测试内容，其他不再选择，保持测试内容不重复
        Dim one_record_id2 As String = ""   '用于选择第一个测试内容，其他不再选择，保持测试内容不重复
        Dim number As Integer = 1  '对每种内容编号，1、2、3...
        Dim TestData As DataTable = New DataTable '定义查询沟通数据集
        Dim lvi As ListViewItem   '定义一个 ListViewItem 实例 
        Dim start_date, end_date As DateTime '定义查询的开始日期和结束日期
        ' The subquery keeps only the row with the largest Records_ID for each Identifier, so each
        ' group appears once in the outer result.
        Dim str_sql1 As String = "SELECT * from Skin_test_records where Records_ID in(select max(Records_ID)from Skin_test_records group by Identifier)" '测试表中每个会员只取一条记录
        ' DateDiff in days keeps Test_Date between the two pickers with both ends inclusive: a
        ' test on the start day or end day gives 0 and passes both tests.
        Dim str_sql_date As String = "DateDiff('d',Test_Date,#" & DateTime_track.Value.ToShortDateString & "#)<=0  and  DateDiff('d',Test_Date,#" & DateTime_track1.Value.ToShortDateString & "#)>=0" '判断查询日期范围
        ' The date filter is appended with AND after the subquery's closing parenthesis, so it
        ' narrows the outer SELECT rather than the grouping.
        str_sql_date = str_sql1 & " and " & str_sql_date
        If huiyuan_text1.Text <> "" Then    '判断查询条件，如果有会员编号或者姓名则判断，没有则不判断
            ' The text must equal the member number or the member name exactly; single quotes are
            ' doubled so a quote in the input stays inside the literal.
            str_sql_date = str_sql_date & " and (MEMBER_NO='" & huiyuan_text1.Text.Replace("'", "''") & "' Or MEMBER_NAME='" & huiyuan_text1.Text.Replace("'", "''") & "')"
        End If
        TestData = mydb.Find(str_sql_date)    '按符合条件所有测试数据
        ListViewEx1.Items.Clear() '添清空查询列表
        For i = 0 To TestData.Rows.Count - 1    '显示查询的数据表
            Identifier = TestData.Rows(i)("Identifier").ToString '要输出的会员代码（一个会员可能有多条数据）
            Dim TestData1 As DataTable = New DataTable '定义查询沟通数据集
            Skin_Content2 = ""  '合并的测试内容
            Skin_Content1 = ""   '皮肤内容
            Skin_Content = ""   '皮肤内容
            Skin_Part = ""      '测试分类
            Skin_Part1 = ""     '皮肤分类
            SummarizeThecontent1 = ""   '总结内容1
            SummarizeThecontent = ""    '总结内容
            ' Second query for each listed row, filtered here only by Identifier, so it returns
            ' every record of that group.
            TestData1 = mydb.Find("", "Identifier='" & Identifier & "'", "") '查询每个会员下的所有测试信息
            For j = 0 To TestData1.Rows.Count - 1    '循环显示循环中的合并数据段
                one_record_id2 = TestData1.Rows(j)("ID").ToString
                ' Each row is compared with the previous row's ID. A different ID starts a new
                ' numbered entry in both texts, while a repeated consecutive ID goes to
                ' Skin_Content2. E.g. IDs 5, 5, 7 give entry 1 from the first 5 and entry 2 from
                ' the 7, and the second 5 is merged separately.
                If one_record_id2 <> one_record_id1 Then    '判断是否为当前合并后的列表内，如果不是，保持测试内容不重复
                    ' Drops the last character of Skin_Content. An empty value stays empty.
                    Skin_Content1 = Mid(TestData1.Rows(j)("Skin_Content").ToString, 1, Math.Max(0, Len(TestData1.Rows(j)("Skin_Content").ToString) - 1))
                    Skin_Part1 = TestData1.Rows(j)("Skin_Part").ToString
                    SummarizeThecontent1 = TestData1.Rows(j)("Summarize_the_contents").ToString
                    ' The first entry has no leading separator; later ones are joined with CRLF.
                    If SummarizeThecontent = "" Then  '判断总结内容是否为空，如果为空直接赋值，不加分隔符
                        SummarizeThecontent = SummarizeThecontent & number & "、" & Skin_Part1 & "[" & SummarizeThecontent1 & "]"
                    Else      '判断总结内容是否为空，如果不为空加分隔符\r\n
                        SummarizeThecontent = SummarizeThecontent & vbCrLf & number & "、" & Skin_Part1 & "[" & SummarizeThecontent1 & "]"
                    End If
                    If Skin_Content = "" Then  '判断测试内容是否为空，如果为空直接赋值，不加分隔符
                        ' E.g. Skin_Part Face and Skin_Content "dry," give "1、Face[dry]", and a
                        ' second entry adds a new line "2、…".
                        Skin_Content = Skin_Content & number & "、" & Skin_Part1 & "[" & Skin_Content1 & "]"
                    Else      '判断测试内容是否为空，如果不为空加分隔符\r\n
                        Skin_Content = Skin_Content & vbCrLf & number & "、" & Skin_Part1 & "[" & Skin_Content1 & "]"
                    End If
                    one_record_id1 = one_record_id2
                    xh = xh + 1
                    number = number + 1
                Else
                    ' Repeated-ID contents are concatenated with no separator, and only the last
                    ' such row's Skin_Part is kept.
                    Skin_Content2 = Skin_Content2 & Mid(TestData1.Rows(j)("Skin_Content").ToString, 1, Math.Max(0, Len(TestData1.Rows(j)("Skin_Content").ToString) - 1))
                    Skin_Part = TestData1.Rows(j)("Skin_Part").ToString
                    one_record_id1 = one_record_id2
                    xh = xh + 1
                End If
            Next
            ' With repeated-ID content, Part[contents] is added on its own line without a number.
            ' Otherwise Skin_Part is appended, which is still empty when no repeated row was seen.
            If Skin_Content2 <> "" Then '判断是否有测试内容，有加测试分类
                Skin_Content2 = Skin_Part & "[" & Skin_Content2 & "]"
                Skin_Content = Skin_Content & vbCrLf & Skin_Content2       '合并字段赋值
            Else
                Skin_Content2 = Skin_Part
                Skin_Content = Skin_Content & Skin_Content2
            End If
            lvi = New ListViewItem
            '定义列表图片
            If ListViewEx1.SmallImageList IsNot Nothing Then ListViewEx1.SmallImageList.Dispose()
            If xh > 0 And xh <= 5 Then
                Dim imageList1 As New ImageList()
                imageList1.ImageSize = New Size(1, xh * 10)
                ListViewEx1.SmallImageList = imageList1 '实现改变行高
            Else
                Dim imageList2 As New ImageList()
                imageList2.ImageSize = New Size(1, 50)
                ListViewEx1.SmallImageList = imageList2
            End If
            ' Column order matters: the double-click handler reads index 0, 3, 7, 8 and 10, and
            ' the delete handler reads the Identifier at index 1.
            lvi.Text = TestData.Rows(i)("MEMBER_ID").ToString '第一列内容，编号列
            lvi.SubItems.Add(TestData.Rows(i)("Identifier").ToString)     '第二列内容
            lvi.SubItems.Add(TestData.Rows(i)("MEMBER_NO").ToString)     '第三列内容
            lvi.SubItems.Add(TestData.Rows(i)("MEMBER_NAME").ToString) '第四列内容
            lvi.SubItems.Add(TestData.Rows(i)("SEX").ToString) '第五列内容
            lvi.SubItems.Add(TestData.Rows(i)("MOBILE_NO").ToString) '第五列内容
            lvi.SubItems.Add(TestData.Rows(i)("TEL").ToString) '第五列内容
            lvi.SubItems.Add(Skin_Content) '第六列内容
            lvi.SubItems.Add(SummarizeThecontent) '第六列内容
            lvi.SubItems.Add(TestData.Rows(i)("Test_Date").ToString) '第七列内容
            lvi.SubItems.Add(TestData.Rows(i)("Testers").ToString) '第八列内容
            lvi.SubItems.Add(TestData.Rows(i)("OPERATOR_ID").ToString) '第九列内容
            ' The grouped row is kept so the detail window can read its Identifier without a new
            ' query.
            lvi.Tag = TestData.Rows(i)
            ListViewEx1.Items.Add(lvi)  '列表显示行
            ' Per-member state reset: clearing the ID trackers makes the next member's first row
            ' start a new entry, and numbering restarts at 1.
            one_record_id2 = ""
            one_record_id1 = ""
            number = 1
        Next
        TestData = Nothing
        lvi = Nothing       ' 释放资源 
        huiyuan_text1.Focus()
    End Sub
    '删除测试内容
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' Only a user whose ADMIN_ID in the form's Tag is admin may delete. With an empty list
        ' nothing happens; after confirmation, every record sharing the selected Identifier is
        ' removed and the list is cleared instead of reloaded.
        If Me.Tag("ADMIN_ID") = "admin" Then
            If ListViewEx1.Items.Count > 0 Then
                Dim record As DataTable = New DataTable '定义沟通数据集
                If ListViewEx1.SelectedItems.Count > 0 Then '查询所选列表中的编号，并将编号自动赋值为查询条件
                    ' The Identifier comes from the second column, and this lookup checks that
                    ' matching rows still exist before anything is deleted.
                    record = mydb.Find("", "Identifier='" & ListViewEx1.SelectedItems(0).SubItems(1).Text & "'", "")
                    If MsgBox("    您是否要清除该记录？   ", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "测试清除") = MsgBoxResult.Ok Then
                        If record.Rows.Count > 0 Then
                            ' The same filter is applied twice, once through mydb.Delete and once
                            ' through DeleteSQL on the same table.
                            mydb.Delete("Identifier='" & ListViewEx1.SelectedItems(0).SubItems(1).Text & "'")
                            DeleteSQL("Skin_test_records", "Identifier='" & ListViewEx1.SelectedItems(0).SubItems(1).Text & "'", "")
                            ListViewEx1.Items.Clear() '添清空查询列表
                            MsgBox("     测试内容,全部清除成功！   ", MsgBoxStyle.Information, "测试内容")
                        Else
                            MsgBox("   对不起，保存记录中没有该分类的记录！  ", MsgBoxStyle.Information, "删除失败")
                        End If
                    End If
                Else
                    MsgBox("   请选择您要删除的记录！ ", MsgBoxStyle.Information, "未选择")
                End If
            End If
        Else
            MsgBox("   该功能只能被<admin>用户使用！ ", MsgBoxStyle.Information, "无权限")
        End If
    End Sub
    '导出测试excel
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Export needs the SUJUDAOCHU permission and at least one listed row. The suggested file
        ' name carries today's year, month and day, and HelperClass.SaveDataToExcel writes the
        ' list's contents to the chosen path.
        If gongnenquanxian("SUJUDAOCHU") = True Then
            If ListViewEx1.Items.Count = 0 Then
                MessageBox.Show("没有找到记录，无法导出数据！")
                Exit Sub
            End If
            Dim xstr As String = ""
            SaveFileDialog1.FileName = "会员皮肤测试表_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                xstr = SaveFileDialog1.FileName
                HelperClass.SaveDataToExcel(ListViewEx1, xstr)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "无操作权限")
        End If
    End Sub
    '查看列表内容
    Private Sub ListViewEx1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEx1.DoubleClick
        ' Any error while opening the detail window is shown in a message.
        Try
            ' sender is used late-bound as the list. The Identifier comes from the DataRow in Tag
            ' and the other values from visible columns. ceshi is called before xianshi, then
            ' TestView is shown modally.
            If sender.SelectedItems.count > 0 Then '查询所选列表中的编号，并将编号自动赋值为查询条件
                Dim Identifier, MEMBER_NAME, Skin_part, Summarize_the_contents, Records_id, Testers As String
                Identifier = CType(sender.SelectedItems(0).tag, DataRow)("Identifier").ToString '获得测试记录编号
                MEMBER_NAME = ListViewEx1.SelectedItems(0).SubItems(3).Text
                Skin_part = ListViewEx1.SelectedItems(0).SubItems(7).Text
                Summarize_the_contents = ListViewEx1.SelectedItems(0).SubItems(8).Text
                Records_id = ListViewEx1.SelectedItems(0).SubItems(0).Text
                Testers = ListViewEx1.SelectedItems(0).SubItems(10).Text
                Dim testForm As New TestView
                testForm.ceshi(Identifier)
                testForm.xianshi(MEMBER_NAME, Skin_part, Summarize_the_contents, Records_id, Testers)
                testForm.ShowDialog()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
    End Sub
    '关闭窗体
    Private Sub PictureBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.Click, PictureBox4.Click
        ' Both close pictures fade the form out over 100 ms before closing it.
        AnimateWindow(Me.Handle, 100, AW_HIDE Or AW_BLEND)
        Me.Close()
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        ' Only the left button starts a drag.
        If (e.Button <> Windows.Forms.MouseButtons.Left) Then Exit Sub
        Me.bFormDragging = True
        Me.oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If (Me.bFormDragging) Then
            Dim oPointMoveTo As Point
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            ' New location is the cursor's screen point minus the grab offset, caption height and
            ' border height. E.g. cursor at screen (500, 300), grab at (30, 10), caption 23 and
            ' border 1 give (470, 266).
            oPointMoveTo.Offset(-oPointClicked.X, -(oPointClicked.Y + System.Windows.Forms.SystemInformation.CaptionHeight + System.Windows.Forms.SystemInformation.BorderSize.Height))
            Me.Location = oPointMoveTo
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        ' Releasing the button ends the drag, so later moves without a press leave the form in
        ' place.
        Me.bFormDragging = False
    End Sub
    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' PictureBox5 is shown while the cursor moves over PictureBox4 or PictureBox5 and hidden
        ' when it leaves PictureBox5.
        PictureBox5.Visible = True
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        PictureBox5.Visible = True
    End Sub
    '界面可获得权限控制
    Public Sub jieduanxuanxian()
        ' Query, export and delete are enabled only with the CESHIMINGXI permission, and without
        ' it the tishi label is shown. Export and delete still check their own rights when
        ' clicked.
        If gongnenquanxian("CESHIMINGXI") = True Then
            tishi.Visible = False
            ButtonX1.Enabled = True
            ButtonX2.Enabled = True
            ButtonX4.Enabled = True
        Else
            tishi.Visible = True
            ButtonX1.Enabled = False
            ButtonX2.Enabled = False
            ButtonX4.Enabled = False
        End If
    End Sub
End Class
