' Lists skin test results from Skin_test_records in a ListViewEx, one row per Identifier, and lets
' the user open, export or delete them. Each row takes its fields from that Identifier's latest
' record and its content and summary text from all of its records. Memeber_ID must run before
' Load, because Load passes the hyID text to Memeber_CX to fill the list for that member. The
' search button later refills the list through LoadVwList1 by date range and an optional member
' number or name. Both fill methods write the same column order, which the double-click and delete
' handlers read back by index; the shared MK.OleConn is opened on Load and closed on Disposed.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Public Class TestResults
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Every query and delete in this form goes through this object, bound to the Skin_test_records
    ''' table on the shared MK.OleConn connection.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "Skin_test_records")

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Closes the shared connection opened in Load once the form is disposed.
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
    End Sub

    Private Sub TestResults_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If
        DateTime_track.Value = Now.AddMonths(-1) '将会员开始时间默认设置为一个月前
        DateTime_track1.Value = Now '将会员结束时间默认为今天
        ' Fills the list for the member set by Memeber_ID; this selects by MEMBER_ID only, so the
        ' default date range has no effect until the search button runs LoadVwList1.
        Memeber_CX(Me.hyID.Text.Trim)
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Searches with the current date pickers and name box; focus returns to the box before and
        ' after the reload.
        Me.huiyuan_text1.Focus()
        LoadVwList1()
    End Sub
    ''' <summary>
    ''' Stores member ID, name and operator in the form's text boxes: hyID feeds Memeber_CX on Load,
    ''' huiyuan_text1 pre-fills the search filter, and caozeyuan decides whether ButtonX4 may
    ''' delete.
    ''' </summary>
    Public Sub Memeber_ID(ByVal IDNO As String, ByVal HYXM As String, ByVal czy As String)
        Me.hyID.Text = IDNO
        Me.huiyuan_text1.Text = HYXM
        Me.caozeyuan.Text = czy
    End Sub
    Public Sub LoadVwList1()
        Dim lvItem As ListViewItem
        ' Height_CK starts at 1 and grows once per detail row; it is not reset between records, so
        ' it counts detail rows across all records listed so far.
        Dim Height_CK As Integer = 1
        Dim ID_NO As String
        Dim i As Integer
        Dim j As Integer
        Dim row1, row As DataTable
        Dim row_new1 As DataTable = New DataTable
        Dim str, str_hy As String
        Dim FY_HY_2 As String = ""
        Dim FY_HY As String = ""
        Dim TJ_Xu As Integer = 1
        ' The subquery keeps only the highest Records_ID for each Identifier, so the outer loop
        ' gets one summary row per test.
        str = "SELECT * from Skin_test_records where Records_ID in(select max(Records_ID)from Skin_test_records group by Identifier)"
        ' DateDiff('d', Test_Date, start) <= 0 holds when Test_Date is on or after the start day,
        ' and DateDiff('d', Test_Date, end) >= 0 holds when it is on or before the end day, so
        ' both ends are inclusive; the dates go in as Access # literals built from
        ' ToShortDateString.
        str_hy = "DateDiff('d',Test_Date,#" + DateTime_track.Value.ToShortDateString + "#)<=0  and  DateDiff('d',Test_Date,#" + DateTime_track1.Value.ToShortDateString + "#)>=0"
        str_hy = str + " and " + str_hy
        ' An empty box means no member filter; otherwise the text must equal MEMBER_NO or
        ' MEMBER_NAME exactly, with quotes doubled for the SQL literal.
        If huiyuan_text1.Text <> "" Then
            str_hy = str_hy & " and (" & "" & "MEMBER_NO='" & Me.huiyuan_text1.Text.Replace("'", "''") & "' Or MEMBER_NAME='" & Me.huiyuan_text1.Text.Replace("'", "''") & "')"
        End If
        row_new1 = mydb.Find(str_hy)
        ListViewEx1.Items.Clear()
        For i = 0 To row_new1.Rows.Count - 1
            ID_NO = row_new1.Rows(i)("Identifier").ToString
            row = New DataTable
            Dim Skin_Content_ALL As String = ""
            Dim Skin_Part_ALL As String = ""
            Dim ALL_TEST_Z As String = ""
            Dim ALL_TEST_C As String = ""
            Dim ALL_TEST_T As String = ""
            Dim SU_ZONGJIE As String = ""
            Dim TEST_ZONGJIE As String = ""
            ' Fetches every record sharing this Identifier, not only the latest one, to build the
            ' merged content and summary columns.
            row = mydb.Find("", "Identifier='" & ID_NO.Replace("'", "''") & "'", "")
            For j = 0 To row.Rows.Count - 1
                FY_HY_2 = row.Rows(j)("ID").ToString
                ' A row whose ID differs from the previous row's starts a new numbered entry, and
                ' a row repeating the previous ID joins one trailing group. For IDs A, A, B with
                ' parts P1, P2, P3 and contents c1, c2, c3, ALL_TEST_T becomes 1、P1[c1], 2、P3[c3],
                ' then P2[c2] on separate lines. FY_HY starts empty, so a first row with an empty
                ' ID takes the merge branch.
                If FY_HY_2 <> FY_HY Then
                    ' "ab;" becomes "ab". An empty value stays empty.
                    ALL_TEST_C = Mid(row.Rows(j)("Skin_Content").ToString, 1, Math.Max(0, Len(row.Rows(j)("Skin_Content").ToString) - 1))
                    ALL_TEST_Z = row.Rows(j)("Skin_Part").ToString
                    SU_ZONGJIE = row.Rows(j)("Summarize_the_contents").ToString
                    If TEST_ZONGJIE = "" Then
                        TEST_ZONGJIE = TEST_ZONGJIE & TJ_Xu & "、" & ALL_TEST_Z & "[" & SU_ZONGJIE & "]"
                    Else
                        TEST_ZONGJIE = TEST_ZONGJIE & vbCrLf & TJ_Xu & "、" & ALL_TEST_Z & "[" & SU_ZONGJIE & "]"
                    End If

                    If ALL_TEST_T = "" Then
                        ALL_TEST_T = ALL_TEST_T & TJ_Xu & "、" & ALL_TEST_Z & "[" & ALL_TEST_C & "]"
                    Else
                        ALL_TEST_T = ALL_TEST_T & vbCrLf & TJ_Xu & "、" & ALL_TEST_Z & "[" & ALL_TEST_C & "]"
                    End If
                    FY_HY = FY_HY_2
                    Height_CK = Height_CK + 1
                    TJ_Xu = TJ_Xu + 1
                Else
                    Skin_Content_ALL = Skin_Content_ALL & Mid(row.Rows(j)("Skin_Content").ToString, 1, Math.Max(0, Len(row.Rows(j)("Skin_Content").ToString) - 1))
                    Skin_Part_ALL = row.Rows(j)("Skin_Part").ToString
                    FY_HY = FY_HY_2
                    Height_CK = Height_CK + 1
                End If
            Next
            ' Merged content, when present, is added on its own line as part[content]; otherwise
            ' only the last merged part name, if any, is appended with no bracket or line break.
            If Skin_Content_ALL <> "" Then
                Skin_Content_ALL = Skin_Part_ALL & "[" & Skin_Content_ALL & "]"
                ALL_TEST_T = ALL_TEST_T & vbCrLf & Skin_Content_ALL
            Else
                Skin_Content_ALL = Skin_Part_ALL
                ALL_TEST_T = ALL_TEST_T & Skin_Content_ALL
            End If
            lvItem = New ListViewItem
            ' In details view the row height follows the small image height, so a blank
            ' 1-pixel-wide image of 10 px per counted row, capped at 50 px, gives taller rows.
            ' SmallImageList belongs to the whole list, so the list assigned for the last record
            ' sets every row's height; for example, a Height_CK of 3 gives 30 px.
            If Height_CK > 0 And Height_CK <= 5 Then
                Dim ImgList As New ImageList
                ImgList.ImageSize = New System.Drawing.Size(1, Height_CK * 10)
                ListViewEx1.SmallImageList = ImgList
            Else
                Dim ImgList As New ImageList
                ImgList.ImageSize = New System.Drawing.Size(1, 50)
                ListViewEx1.SmallImageList = ImgList
            End If

            ' Column indexes are 0 MEMBER_ID, 1 Identifier, 3 MEMBER_NAME, 7 merged content, 8
            ' merged summary and 10 Testers. ListViewEx1_DoubleClick and ButtonX4_Click read these
            ' by index, so reordering columns here or in Memeber_CX must be mirrored there.
            lvItem.Text = row_new1.Rows(i)("MEMBER_ID").ToString
            lvItem.SubItems.Add(row_new1.Rows(i)("Identifier").ToString)
            lvItem.SubItems.Add(row_new1.Rows(i)("MEMBER_NO").ToString)
            lvItem.SubItems.Add(row_new1.Rows(i)("MEMBER_NAME").ToString)
            lvItem.SubItems.Add(row_new1.Rows(i)("SEX").ToString)
            lvItem.SubItems.Add(row_new1.Rows(i)("MOBILE_NO").ToString)
            lvItem.SubItems.Add(row_new1.Rows(i)("TEL").ToString)
            lvItem.SubItems.Add(ALL_TEST_T)
            lvItem.SubItems.Add(TEST_ZONGJIE)
            lvItem.SubItems.Add(row_new1.Rows(i)("Test_Date").ToString)
            lvItem.SubItems.Add(row_new1.Rows(i)("Testers").ToString)
            lvItem.SubItems.Add(row_new1.Rows(i)("OPERATOR_ID").ToString)

            lvItem.Tag = row_new1.Rows(i) '将DATAROW存入TAG属性。

            ListViewEx1.Items.Add(lvItem) '添加项目 
            ' Resets the ID tracker and numbering so each record starts again at 1; Height_CK
            ' keeps its count.
            FY_HY_2 = ""
            FY_HY = ""
            TJ_Xu = 1

        Next
        row_new1 = Nothing
        lvItem = Nothing
        Me.huiyuan_text1.Focus()
    End Sub
    ''' <summary>
    ''' Fills the list the same way as LoadVwList1, but selects by MEMBER_ID alone, with no date or
    ''' name filter, and leaves focus unchanged.
    ''' </summary>
    Public Sub Memeber_CX(ByVal IDNO1 As String)
        Dim lvItem As ListViewItem
        Dim Height_CK As Integer = 1
        Dim ID_NO As String
        Dim i As Integer
        Dim j As Integer
        Dim row1, row As DataTable
        Dim row_new1 As DataTable = New DataTable
        Dim str, str_hy As String
        Dim FY_HY_2 As String = ""
        Dim FY_HY As String = ""
        Dim TJ_Xu As Integer = 1
        str = "SELECT * from Skin_test_records where Records_ID in(select max(Records_ID)from Skin_test_records group by Identifier)"

        ' The subquery ends with a closing parenthesis, so "and" can follow without a space.
        str_hy = str & "and MEMBER_ID='" & Replace(IDNO1, "'", "''") & "'"
        row_new1 = mydb.Find(str_hy)
        ListViewEx1.Items.Clear()
        For i = 0 To row_new1.Rows.Count - 1
            ID_NO = row_new1.Rows(i)("Identifier").ToString
            row = New DataTable
            Dim Skin_Content_ALL As String = ""
            Dim Skin_Part_ALL As String = ""
            Dim ALL_TEST_Z As String = ""
            Dim ALL_TEST_C As String = ""
            Dim ALL_TEST_T As String = ""
            Dim SU_ZONGJIE As String = ""
            Dim TEST_ZONGJIE As String = ""
            ' Unlike LoadVwList1, which matches on Identifier alone, the detail fetch here also
            ' requires the same MEMBER_ID.
            row = mydb.Find("", "MEMBER_ID='" & Replace(IDNO1, "'", "''") & "'" & "and Identifier='" & ID_NO.Replace("'", "''") & "'", "")
            For j = 0 To row.Rows.Count - 1
                FY_HY_2 = row.Rows(j)("ID").ToString
                If FY_HY_2 <> FY_HY Then
                    ALL_TEST_C = Mid(row.Rows(j)("Skin_Content").ToString, 1, Math.Max(0, Len(row.Rows(j)("Skin_Content").ToString) - 1))
                    ALL_TEST_Z = row.Rows(j)("Skin_Part").ToString
                    SU_ZONGJIE = row.Rows(j)("Summarize_the_contents").ToString
                    If TEST_ZONGJIE = "" Then
                        TEST_ZONGJIE = TEST_ZONGJIE & TJ_Xu & "、" & ALL_TEST_Z & "[" & SU_ZONGJIE & "]"
                    Else
                        TEST_ZONGJIE = TEST_ZONGJIE & vbCrLf & TJ_Xu & "、" & ALL_TEST_Z & "[" & SU_ZONGJIE & "]"
                    End If

                    If ALL_TEST_T = "" Then
                        ALL_TEST_T = ALL_TEST_T & TJ_Xu & "、" & ALL_TEST_Z & "[" & ALL_TEST_C & "]"
                    Else
                        ALL_TEST_T = ALL_TEST_T & vbCrLf & TJ_Xu & "、" & ALL_TEST_Z & "[" & ALL_TEST_C & "]"
                    End If
                    FY_HY = FY_HY_2
                    Height_CK = Height_CK + 1
                    TJ_Xu = TJ_Xu + 1
                Else
                    Skin_Content_ALL = Skin_Content_ALL & Mid(row.Rows(j)("Skin_Content").ToString, 1, Math.Max(0, Len(row.Rows(j)("Skin_Content").ToString) - 1))
                    Skin_Part_ALL = row.Rows(j)("Skin_Part").ToString
                    FY_HY = FY_HY_2
                    Height_CK = Height_CK + 1
                End If
            Next
            If Skin_Content_ALL <> "" Then
                Skin_Content_ALL = Skin_Part_ALL & "[" & Skin_Content_ALL & "]"
                ALL_TEST_T = ALL_TEST_T & vbCrLf & Skin_Content_ALL
            Else
                Skin_Content_ALL = Skin_Part_ALL
                ALL_TEST_T = ALL_TEST_T & Skin_Content_ALL
            End If
            lvItem = New ListViewItem
            If Height_CK > 0 And Height_CK <= 5 Then
                Dim ImgList As New ImageList
                ImgList.ImageSize = New System.Drawing.Size(1, Height_CK * 10)
                ListViewEx1.SmallImageList = ImgList
            Else
                Dim ImgList As New ImageList
                ImgList.ImageSize = New System.Drawing.Size(1, 50)
                ListViewEx1.SmallImageList = ImgList
            End If
            lvItem.Text = row_new1.Rows(i)("MEMBER_ID").ToString
            lvItem.SubItems.Add(row_new1.Rows(i)("Identifier").ToString)
            lvItem.SubItems.Add(row_new1.Rows(i)("MEMBER_NO").ToString)
            lvItem.SubItems.Add(row_new1.Rows(i)("MEMBER_NAME").ToString)
            lvItem.SubItems.Add(row_new1.Rows(i)("SEX").ToString)
            lvItem.SubItems.Add(row_new1.Rows(i)("MOBILE_NO").ToString)
            lvItem.SubItems.Add(row_new1.Rows(i)("TEL").ToString)
            lvItem.SubItems.Add(ALL_TEST_T)
            lvItem.SubItems.Add(TEST_ZONGJIE)
            lvItem.SubItems.Add(row_new1.Rows(i)("Test_Date").ToString)
            lvItem.SubItems.Add(row_new1.Rows(i)("Testers").ToString)
            lvItem.SubItems.Add(row_new1.Rows(i)("OPERATOR_ID").ToString)

            lvItem.Tag = row_new1.Rows(i) '将DATAROW存入TAG属性。

            ListViewEx1.Items.Add(lvItem) '添加项目 
            FY_HY_2 = ""
            FY_HY = ""
            TJ_Xu = 1

        Next
        row_new1 = Nothing
        lvItem = Nothing

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Export runs only when gongnenquanxian returns True for "SUJUDAOCHU"; otherwise the
        ' paid-feature message is shown.
        If gongnenquanxian("SUJUDAOCHU") Then
            If Me.ListViewEx1.Items.Count = 0 Then
                MessageBox.Show("没有找到记录，无法导出数据！")
                Exit Sub
            End If
            Dim fName As String = ""
            ' The default file name appends the current year, month and day without zero padding.
            SaveFileDialog1.FileName = "会员皮肤测试表_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                fName = SaveFileDialog1.FileName
                ' Exports what the list currently shows, so the file matches the last search or
                ' member load.
                HelperClass.SaveDataToExcel(Me.ListViewEx1, fName)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "无操作权限")
        End If
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.Close()
    End Sub

    Private Sub ListViewEx1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEx1.DoubleClick
        '无数据项，程序默认会显示listview中的头部，显示列名称，
        '根据count>0 判断是否有数据
        If sender.SelectedItems.count > 0 Then
            ' The Identifier comes from the DataRow stored in Tag, and the other values come from
            ' the displayed sub-items by index; the TestView dialog receives both before it opens
            ' modally.
            Dim identifier As String = sender.SelectedItems(0).tag("Identifier").ToString
            Dim Member_Name As String = Me.ListViewEx1.SelectedItems(0).SubItems(3).Text
            Dim contents As String = Me.ListViewEx1.SelectedItems(0).SubItems(7).Text
            Dim summary As String = Me.ListViewEx1.SelectedItems(0).SubItems(8).Text
            Dim memberId As String = Me.ListViewEx1.SelectedItems(0).SubItems(0).Text
            Dim testers As String = Me.ListViewEx1.SelectedItems(0).SubItems(10).Text

            Dim testViewForm As TestView = New TestView
            testViewForm.ceshi(identifier)
            testViewForm.xianshi(Member_Name, contents, summary, memberId, testers)
            testViewForm.ShowDialog()
        End If
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' Deleting is allowed only when the operator text passed through Memeber_ID equals admin
        ' after trimming; an empty list does nothing and shows no message.
        If Me.caozeyuan.Text.Trim = "admin" Then
            If Me.ListViewEx1.Items.Count > 0 Then
                Dim meb_R As DataTable = New DataTable
                If Me.ListViewEx1.SelectedItems.Count > 0 Then
                    ' Records are looked up by the Identifier in sub-item 1 before the
                    ' confirmation prompt, so the count check below reflects the table as it was
                    ' before the user answered.
                    meb_R = mydb.Find("", "Identifier='" & Me.ListViewEx1.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'", "")
                    If MsgBox("    您是否要清除该记录？   ", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "测试清除") = MsgBoxResult.Ok Then
                        If meb_R.Rows.Count > 0 Then
                            ' The same Identifier condition is passed to both mydb.Delete and
                            ' MK.DeleteSQL on Skin_test_records.
                            mydb.Delete("Identifier='" & Me.ListViewEx1.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'")
                            MK.DeleteSQL("Skin_test_records", "Identifier='" & Me.ListViewEx1.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'", "")

                            ' The list is cleared rather than reloaded, so every row disappears
                            ' until the user searches again.
                            Me.ListViewEx1.Items.Clear()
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
End Class
