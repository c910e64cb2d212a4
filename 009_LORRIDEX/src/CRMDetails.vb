''' <summary>
''' Shows customer return-visit records from a view in ListViewEx2 and lets the user open, delete or
''' export them. Load reopens the shared OleConn and sets a default one-month date range.
''' LoadVwList1 (search button) and Memeber_ID both refill the list with the same columns, and each
''' item's Tag holds its source DataRow. Double-click reads Customers_ID back from that Tag to open
''' an edit dialog. Delete checks and removes rows in the base table rather than the view, and runs
''' only when the operator text is "admin".
''' </summary>
Public Class CRMDetails
    ''' <summary>
    ''' myts reads the view and feeds both list loaders; mytb, on the base table, is used only by
    ''' the delete button.
    ''' </summary>
    Private myts As New CallaFen.CallaFen(OleConn, "Veiw_Customers_New")
    Private mytb As New CallaFen.CallaFen(OleConn, "Customers_New")
    Private Sub CRMDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Closing first and then reopening means this form always starts with a freshly opened
        ' connection, whatever state another form left it in.
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
        If OleConn.State = ConnectionState.Closed Then
            OleConn.Open()
        End If
        ' The default range runs from one month before now up to now, so opening the form lists
        ' the last month of visits.
        DateTime_track.Value = Now().AddMonths(-1)
        DateTime_track1.Value = Now()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        huiyuan_text1.Focus()
        LoadVwList1()
    End Sub
    ''' <summary>
    ''' Called from outside to preset the member. It lists every visit for that Member_ID with no
    ''' date filter. Long.Parse throws on a non-numeric IDNO, so only a number reaches the filter.
    ''' An empty HYXM shows a message and leaves the list untouched.
    ''' </summary>
    Public Sub Memeber_ID(ByVal IDNO As String, ByVal HYXM As String, ByVal czy As String)
        hyID.Text = IDNO
        huiyuan_text1.Text = HYXM
        caozeyuan.Text = czy
        Dim j As Integer = 1
        Dim dtVisits As DataTable = New DataTable
        Dim i As Integer
        Dim LvItem As ListViewItem
        Dim leibie As String = ""
        If huiyuan_text1.Text <> "" Then
            dtVisits = myts.Find("", "Member_ID=" & Long.Parse(IDNO).ToString(), "")
            ListViewEx2.Items.Clear()
            For i = 0 To dtVisits.Rows.Count - 1
                LvItem = New ListViewItem
                LvItem.Text = dtVisits.Rows(i).Item("Customers_ID").ToString
                LvItem.SubItems.Add(dtVisits.Rows(i).Item("MEMBER_NO").ToString)
                LvItem.SubItems.Add(dtVisits.Rows(i).Item("MEMBER_NAME").ToString)
                ' SEX "0" and "1" map to the labels and "2" to blank. Any other value is not
                ' matched, so leibie keeps the previous row's label, or is empty on the first row.
                If dtVisits.Rows(i).Item("SEX").ToString = "0" Then
                    leibie = "男"
                ElseIf dtVisits.Rows(i).Item("SEX").ToString = "1" Then
                    leibie = "女"
                ElseIf dtVisits.Rows(i).Item("SEX").ToString = "2" Then
                    leibie = ""
                End If
                LvItem.SubItems.Add(leibie)
                LvItem.SubItems.Add(dtVisits.Rows(i).Item("MOBILE_NO").ToString)
                LvItem.SubItems.Add(dtVisits.Rows(i).Item("TEL").ToString)
                LvItem.SubItems.Add(dtVisits.Rows(i).Item("Theme").ToString)
                LvItem.SubItems.Add(dtVisits.Rows(i).Item("Type_Of_Task").ToString)
                LvItem.SubItems.Add(dtVisits.Rows(i).Item("Detailed").ToString)
                LvItem.SubItems.Add(dtVisits.Rows(i).Item("Return_Visit_Results").ToString)
                LvItem.SubItems.Add(dtVisits.Rows(i).Item("Status").ToString)
                LvItem.SubItems.Add(dtVisits.Rows(i).Item("Revisiting_Time").ToString)
                ' One lookup per row resolves the guide name. Val turns an empty or non-numeric
                ' Staff into 0, so the filter becomes GUIDE_ID=0.
                LvItem.SubItems.Add(MK.GetFeileValue("Shopping_GUIDE", "GUIDE_NAME", "GUIDE_ID=" & Val(dtVisits.Rows(i).Item("Staff").ToString)))
                LvItem.SubItems.Add(dtVisits.Rows(i).Item("ADDRESS").ToString)
                LvItem.SubItems.Add(dtVisits.Rows(i).Item("OPERATOR_ID").ToString)
                ' Storing the DataRow lets the double-click handler read Customers_ID without
                ' querying again.
                LvItem.Tag = dtVisits.Rows(i)
                ListViewEx2.Items.Add(LvItem)
            Next
            dtVisits = Nothing
            LvItem = Nothing
            huiyuan_text1.Focus()
        Else
            MsgBox("   请选择要查询的会员！ ", MsgBoxStyle.Information, "会员未选择")
        End If
    End Sub
    Public Sub LoadVwList1()
        Dim i As Integer
        Dim j As Integer = 1
        Dim dtVisits As DataTable = New DataTable
        Dim LvItem As ListViewItem
        Dim leibie As String = ""
        ' DateDiff in days from Revisiting_Time to the start date must be at most 0, so the visit
        ' is on or after the start day. Its difference to the end date must be at least 0, so it
        ' is on or before the end day. A visit on either boundary day gives 0 and is included,
        ' whatever its time.
        Dim rq As String = "DateDiff('d',Revisiting_Time,#" & DateTime_track.Value.ToShortDateString & "#)<=0" & "  and  " & _
       "DateDiff('d',Revisiting_Time,#" & DateTime_track1.Value.ToShortDateString & "#)>=0"
        If huiyuan_text1.Text <> "" Then
            ' The typed text must equal either MEMBER_NO or MEMBER_NAME exactly. Single quotes are
            ' doubled so the literal stays intact.
            rq = rq & " and (" & "MEMBER_NO='" & huiyuan_text1.Text.Replace("'", "''") & "' Or MEMBER_NAME='" & huiyuan_text1.Text.Replace("'", "''") & "')"
        End If
        dtVisits = myts.Find("", rq, "")
        ' Cleared even when the query returns no rows, so an empty result shows an empty list.
        ListViewEx2.Items.Clear()
        For i = 0 To dtVisits.Rows.Count - 1
            LvItem = New ListViewItem
            LvItem.Text = dtVisits.Rows(i).Item("Customers_ID").ToString
            LvItem.SubItems.Add(dtVisits.Rows(i).Item("MEMBER_NO").ToString)
            LvItem.SubItems.Add(dtVisits.Rows(i).Item("MEMBER_NAME").ToString)
            If dtVisits.Rows(i).Item("SEX").ToString = "0" Then
                leibie = "男"
            ElseIf dtVisits.Rows(i).Item("SEX").ToString = "1" Then
                leibie = "女"
            ElseIf dtVisits.Rows(i).Item("SEX").ToString = "2" Then
                leibie = ""
            End If
            LvItem.SubItems.Add(leibie)
            LvItem.SubItems.Add(dtVisits.Rows(i).Item("MOBILE_NO").ToString)
            LvItem.SubItems.Add(dtVisits.Rows(i).Item("TEL").ToString)
            LvItem.SubItems.Add(dtVisits.Rows(i).Item("Theme").ToString)
            LvItem.SubItems.Add(dtVisits.Rows(i).Item("Type_Of_Task").ToString)
            LvItem.SubItems.Add(dtVisits.Rows(i).Item("Detailed").ToString)
            LvItem.SubItems.Add(dtVisits.Rows(i).Item("Return_Visit_Results").ToString)
            LvItem.SubItems.Add(dtVisits.Rows(i).Item("Status").ToString)
            LvItem.SubItems.Add(dtVisits.Rows(i).Item("Revisiting_Time").ToString)
            LvItem.SubItems.Add(MK.GetFeileValue("Shopping_GUIDE", "GUIDE_NAME", "GUIDE_ID=" & Val(dtVisits.Rows(i).Item("Staff").ToString)))
            LvItem.SubItems.Add(dtVisits.Rows(i).Item("ADDRESS").ToString)
            LvItem.SubItems.Add(dtVisits.Rows(i).Item("OPERATOR_ID").ToString)
            LvItem.Tag = dtVisits.Rows(i)
            ListViewEx2.Items.Add(LvItem)
        Next
        dtVisits = Nothing
        LvItem = Nothing
        huiyuan_text1.Focus()
    End Sub
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' sender is typed Object, so SelectedItems and tag resolve late-bound at runtime. Any
    ''' exception, such as a Tag that is not a DataRow, is swallowed and nothing opens.
    ''' </summary>
    Private Sub ListViewEx2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEx2.DoubleClick
        Dim modifyForm As ClientModify
        Dim customersId As Integer
        Try
            If sender.SelectedItems.count > 0 Then
                customersId = CType(sender.SelectedItems(0).tag, DataRow).Item("Customers_ID")
                modifyForm = New ClientModify
                modifyForm.ceshi(customersId)
                modifyForm.ShowDialog()
            End If
        Catch ex As Exception

        End Try

    End Sub


    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' Only the operator text set through Memeber_ID decides access; it must equal "admin"
        ' after trimming.
        If caozeyuan.Text.Trim = "admin" Then
            If ListViewEx2.Items.Count > 0 Then
                Dim dtTask As DataTable = New DataTable
                If ListViewEx2.SelectedItems.Count > 0 Then
                    ' The ID comes from the first column's text of the first selected item and is
                    ' checked in the base table before the user confirms.
                    dtTask = mytb.Find("", "Customers_ID=" & ListViewEx2.SelectedItems(0).SubItems(0).Text, "")
                    If MsgBox("    您是否要清除该记录？   ", MsgBoxStyle.Information + vbOKCancel, "回访清除") = MsgBoxResult.Ok Then
                        If dtTask.Rows.Count > 0 Then
                            ' The row is deleted through mytb and then through DeleteSQL with the
                            ' same condition. The list item is removed directly rather than by
                            ' reloading the list.
                            mytb.Delete("Customers_ID=" & ListViewEx2.SelectedItems(0).SubItems(0).Text)
                            DeleteSQL("Customers_New", "Customers_ID=" & ListViewEx2.SelectedItems(0).SubItems(0).Text, "")
                            ListViewEx2.SelectedItems.Item(0).Remove()
                            MsgBox("     回访内容,除成功！   ", MsgBoxStyle.Information, "回访内容")
                        Else
                            MsgBox("   对不起，记录中没有该条！  ", MsgBoxStyle.Information, "删除失败")
                        End If
                    Else
                        Exit Sub
                    End If
                Else
                    MsgBox("   请选择您要删除的记录！ ", MsgBoxStyle.Information, "未选择")
                End If
            End If
        Else
            MsgBox("   该功能只能被<admin>用户使用！ ", MsgBoxStyle.Information, "无权限")
        End If

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Export refuses an empty list, so the saved file always has at least one data row.
        If Me.ListViewEx2.Items.Count = 0 Then
            MessageBox.Show("没有找到记录，无法导出数据！")
            Exit Sub
        End If
        Dim strSaveFileName As String = ""
        ' The default file name uses unpadded numbers, e.g. month 3 and day 5 give "3月5日".
        SaveFileDialog1.FileName = "客户回访表_" & Year(Now()) & "年" & Month(Now()) & "月" & Now().Day & "日"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' HelperClass writes the list view's current contents, not a fresh query, to the
            ' chosen path.
            strSaveFileName = SaveFileDialog1.FileName
            '将信息写入指定位置文件
            HelperClass.SaveDataToExcel(ListViewEx2, strSaveFileName)
        End If
    End Sub


End Class
