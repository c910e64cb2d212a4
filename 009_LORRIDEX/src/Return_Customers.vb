''' <summary>
''' Lists customer return-visit records whose visit date falls in a chosen range, optionally
''' narrowed to one member, and lets permitted users delete, export or edit a record. Load puts the
''' shared connection in the Open state, sets a one-month default range and enables or disables the
''' buttons from a permission check. The query button calls LoadVwList1, which reads rows through
''' myts and stores each DataRow in its list item's Tag. Delete and double-click work from the
''' selected item, export writes the list view to an Excel file, and delete reloads the list
''' afterwards.
''' </summary>
Public Class Return_Customers
    ''' <summary>
    ''' myts supplies the rows shown in the list, while mytb is used only by delete, to check that a
    ''' record exists and to remove it.
    ''' </summary>
    Private myts As New CallaFen.CallaFen(MK.OleConn, "Veiw_Customers_New")
    Private mytb As New CallaFen.CallaFen(MK.OleConn, "Customers_New")

    Private Sub Return_Customers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' An open connection is closed and reopened, and a closed one is opened, so the queries
        ' below run on an Open connection.
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If

        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If

        ' Opened on the 15th of a month, the default range runs from the 15th of the month before
        ' through today.
        DateTime_track.Value = Now.AddMonths(-1)
        DateTime_track1.Value = Now
        LabelX2.Text = "查询记录为：0 条"
        jieduanxuanxian()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        huiyuan_text1.Focus()
        LoadVwList1()
    End Sub

    Public Sub LoadVwList1()

        Dim j As Integer = 1 '变量，用于计量listview
        Dim i As Integer     '变量，用于循环
        Dim rsts As New DataTable
        Dim itemtemp As ListViewItem
        Dim sex As String = ""
        ' The first DateDiff is at most 0 when the visit is on or after the start day, and the
        ' second is at least 0 when it is on or before the end day, so both ends are inclusive and
        ' the time of day is ignored; a visit at 15:00 on the start day gives 0 and is kept.
        Dim sqlstr As String = "DateDiff('d',Revisiting_Time,#" & DateTime_track.Value.ToShortDateString & "#)<=0  and  " & _
                                                        "DateDiff('d',Revisiting_Time,#" & DateTime_track1.Value.ToShortDateString & "#)>=0"

        ' The text must equal the member number or the member name exactly, and single quotes are
        ' doubled so a name like O'Neil stays inside the SQL literal.
        If huiyuan_text1.Text <> "" Then
            sqlstr = sqlstr & " and (MEMBER_NO='" & huiyuan_text1.Text.Replace("'", "''") & "' Or MEMBER_NAME='" & huiyuan_text1.Text.Replace("'", "''") & "')"
        End If

        rsts = myts.Find("", sqlstr, "")
        ListViewEx2.Items.Clear()

        For i = 0 To rsts.Rows.Count - 1
            itemtemp = New ListViewItem
            itemtemp.Text = rsts.Rows(i).Item("Customers_ID").ToString()
            itemtemp.SubItems.Add(rsts.Rows(i).Item("MEMBER_NO").ToString())
            itemtemp.SubItems.Add(rsts.Rows(i).Item("MEMBER_NAME").ToString())

            If rsts.Rows(i).Item("SEX").ToString() = "0" Then
                sex = "男"
            ElseIf rsts.Rows(i).Item("SEX").ToString() = "1" Then
                sex = "女"
            ElseIf rsts.Rows(i).Item("SEX").ToString() = "2" Then
                sex = ""
            End If

            itemtemp.SubItems.Add(sex)
            itemtemp.SubItems.Add(rsts.Rows(i).Item("MOBILE_NO").ToString())
            itemtemp.SubItems.Add(rsts.Rows(i).Item("TEL").ToString())
            itemtemp.SubItems.Add(rsts.Rows(i).Item("Theme").ToString())
            itemtemp.SubItems.Add(rsts.Rows(i).Item("Type_Of_Task").ToString())
            itemtemp.SubItems.Add(rsts.Rows(i).Item("Detailed").ToString())
            itemtemp.SubItems.Add(rsts.Rows(i).Item("Return_Visit_Results").ToString())
            itemtemp.SubItems.Add(rsts.Rows(i).Item("Status").ToString())
            itemtemp.SubItems.Add(rsts.Rows(i).Item("Revisiting_Time").ToString())
            ' Val turns an empty or non-numeric Staff value into 0 before the guide name lookup.
            itemtemp.SubItems.Add(MK.GetFeileValue("Shopping_GUIDE", "GUIDE_NAME", "GUIDE_ID=" & Val(rsts.Rows(i).Item("Staff").ToString())))
            itemtemp.SubItems.Add(rsts.Rows(i).Item("ADDRESS").ToString())
            itemtemp.SubItems.Add(rsts.Rows(i).Item("OPERATOR_ID").ToString())
            ' The whole DataRow is kept so double-click can read Customers_ID from it.
            itemtemp.Tag = rsts.Rows(i)
            ListViewEx2.Items.Add(itemtemp)
        Next

        LabelX2.Text = "查询记录为：" & rsts.Rows.Count & " 条"
        rsts = Nothing
        itemtemp = Nothing
        huiyuan_text1.Focus()

    End Sub
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Dim rst As DataTable
        ' Me.Tag must be set before this runs and must hold an ADMIN_ID entry.
        If Me.Tag("ADMIN_ID") = "admin" Then
            If ListViewEx2.Items.Count > 0 Then
                rst = New DataTable
                If ListViewEx2.SelectedItems.Count > 0 Then
                    ' The selected row's first column holds Customers_ID, which is used to look
                    ' the record up before asking for confirmation.
                    rst = mytb.Find("", "Customers_ID=" & ListViewEx2.SelectedItems.Item(0).SubItems(0).Text, "") '先删除左表，再删除右表
                    If (MsgBox("    您是否要删除该记录？   ", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "回访删除")) = MsgBoxResult.Ok Then
                        If rst.Rows.Count > 0 Then
                            mytb.Delete("Customers_ID=" & ListViewEx2.SelectedItems.Item(0).SubItems(0).Text)
                            MK.DeleteSQL("Customers_New", "Customers_ID=" & ListViewEx2.SelectedItems.Item(0).SubItems(0).Text, "")
                            ListViewEx2.SelectedItems.Item(0).Remove()
                            MsgBox("     回访内容删除成功！   ", MsgBoxStyle.Information, "回访内容")
                            ' Reloading after the delete also refreshes the record-count label.
                            LoadVwList1()
                        Else
                            MsgBox("   对不起，记录中没有该条！  ", MsgBoxStyle.Information, "删除失败")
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

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' An empty list stops before the save dialog opens.
        If gongnenquanxian("SUJUDAOCHU") = True Then
            If ListViewEx2.Items.Count = 0 Then
                MsgBox("   没有找到记录，无法导出数据！ ", MsgBoxStyle.Information, "无记录")
                Exit Sub
            End If
            Dim strFileName As String = ""
            ' The year, month and day are written without zero padding, so March gives 3, not 03.
            SaveFileDialog1.FileName = "客户回访表_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                strFileName = SaveFileDialog1.FileName
                HelperClass.SaveDataToExcel(ListViewEx2, strFileName)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
            Exit Sub
        End If
    End Sub

    Private Sub ListViewEx2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEx2.DoubleClick

        Dim customerId As Integer
        Dim cForm As ClientModify
        Try
            ' Any exception from the lookup or the dialog is swallowed, so a failure shows
            ' nothing.
            If sender.SelectedItems.count > 0 Then
                customerId = CType(sender.SelectedItems(0).tag, DataRow).Item("Customers_ID")
                cForm = New ClientModify()
                cForm.ceshi(customerId)
                cForm.ShowDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Sub jieduanxuanxian()
        ' One permission check sets tishi's visibility and all three buttons at once: when it is
        ' granted tishi is hidden and the buttons are enabled, and when it is denied the reverse.
        If gongnenquanxian("HUIFANGMINGXI") Then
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
