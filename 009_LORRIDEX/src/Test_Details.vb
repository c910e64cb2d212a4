' Lists skin test records in a form, one list row per test Identifier, using the newest record of
' each Identifier within a chosen date range and an optional member filter. All records of that
' Identifier are folded into numbered content and summary text. Loading opens the shared
' connection, sets a one-month range and enables the buttons only when gongnenquanxian grants
' "CESHIMINGXI". Each list item keeps its source DataRow in Tag, which the double-click handler
' reads to open TestView. Delete and export act only on items already loaded by LoadVwList1.
Imports CallaFen.CallaFen
Imports System.Web.Services
Imports System.Web
Public Class Test_Details
    ''' <summary>
    ''' All Find and Delete calls go through this object, bound to table Skin_test_records over the
    ''' shared MK.OleConn.
    ''' </summary>
    Private mydb As New CallaFen.CallaFen(MK.OleConn, "Skin_test_records")
    Private Sub Test_Details_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection is shared, so it is opened only when closed, before any query on this
        ' form runs.
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If
        ' The default search range runs from one month ago to now.
        DateTime_track.Value = Now.AddMonths(-1)
        DateTime_track1.Value = Now
        jieduanxuanxian()

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        huiyuan_text1.Focus()
        LoadVwList1()
    End Sub
    Sub LoadVwList1()
        Dim identifier As String
        Dim rowNo As Integer = 1
        Dim categoryId As String = ""
        Dim SQL_where, SQL_Where1 As String
        Dim temp, temp1 As New DataTable
        Dim i, j As Integer
        Dim lastCategoryId As String = ""
        Dim number As Integer = 1
        Dim thisitem As ListViewItem
        ' The subquery keeps only the highest Records_ID per Identifier, so each test appears
        ' once, represented by its newest record.
        SQL_Where1 = "SELECT * from Skin_test_records where Records_ID in(select max(Records_ID)from Skin_test_records group by Identifier)"
        ' DateDiff('d',Test_Date,start)<=0 holds when Test_Date is on or after the start day, and
        ' the second test holds on or before the end day, so both ends are inclusive. A test three
        ' days after the start gives -3 and passes.
        SQL_where = "DateDiff('d',Test_Date,#" & DateTime_track.Value.ToShortDateString & "#)<=0  and  DateDiff('d',Test_Date,#" & DateTime_track1.Value.ToShortDateString & "#)>=0"
        SQL_where = SQL_Where1 & " and " & SQL_where
        If huiyuan_text1.Text <> "" Then
            ' The text must equal either the member number or the member name exactly; single
            ' quotes are doubled so they stay inside the SQL literal.
            SQL_where &= " and (MEMBER_NO='" & huiyuan_text1.Text.Replace("'", "''") & "' Or MEMBER_NAME='" & huiyuan_text1.Text.Replace("'", "''") & "')"
        End If
        temp1 = mydb.Find(SQL_where)

        ListViewEx1.Items.Clear()
        For i = 0 To temp1.Rows.Count - 1
            identifier = temp1.Rows(i).Item("Identifier").ToString
            temp = New DataTable
            Dim mergedContent As String = ""
            Dim content As String = ""
            Dim contents As String = ""
            Dim part As String = ""
            Dim mergedPart As String = ""
            Dim summary As String = ""
            Dim summaries As String = ""
            ' Fetches every record sharing this Identifier; these rows become the numbered parts
            ' of the list item.
            temp = mydb.Find("", "Identifier='" & identifier.Replace("'", "''") & "'", "")
            For j = 0 To temp.Rows.Count - 1
                categoryId = temp.Rows(j).Item("ID").ToString
                ' A row whose ID equals the previous row's ID is merged into mergedContent instead of
                ' starting a new numbered entry. Only adjacent rows are compared.
                If categoryId <> lastCategoryId Then
                    ' Drops the last character of Skin_Content, so "abcd" becomes "abc"; Math.Max
                    ' stops an empty value from giving Mid a negative length.
                    content = Mid(temp.Rows(j).Item("Skin_Content").ToString, 1, Math.Max(0, Len(temp.Rows(j).Item("Skin_Content").ToString) - 1))
                    part = temp.Rows(j).Item("Skin_Part").ToString
                    summary = temp.Rows(j).Item("Summarize_the_contents").ToString
                    If summaries = "" Then
                        ' Entries read "1、part[summary]", with later ones on new lines; number
                        ' restarts at 1 for each Identifier.
                        summaries &= number & "、" & part & "[" & summary & "]"
                    Else
                        summaries &= vbCrLf & number & "、" & part & "[" & summary & "]"
                    End If
                    If contents = "" Then
                        contents &= number & "、" & part & "[" & content & "]"
                    Else
                        contents &= vbCrLf & number & "、" & part & "[" & content & "]"
                    End If
                    lastCategoryId = categoryId
                    rowNo = rowNo + 1
                    number = number + 1
                Else
                    ' Repeated-ID rows get no number and no summary, and only the last merged
                    ' row's part name is kept.
                    mergedContent &= Mid(temp.Rows(j).Item("Skin_Content").ToString, 1, Math.Max(0, Len(temp.Rows(j).Item("Skin_Content").ToString) - 1))
                    mergedPart = temp.Rows(j).Item("Skin_Part").ToString
                    lastCategoryId = categoryId
                    rowNo = rowNo + 1
                End If
            Next j
            ' Merged text is added as one unnumbered line. Otherwise mergedPart is appended
            ' directly, which is empty unless merged rows held contents of one character or less.
            If mergedContent <> "" Then
                mergedContent = mergedPart & "[" & mergedContent & "]"
                contents = contents & vbCrLf & mergedContent
            Else
                mergedContent = mergedPart
                contents &= mergedContent
            End If
            thisitem = New ListViewItem
            ' The previous image list is disposed before being replaced, so only the one made for
            ' the last record stays on the control.
            If ListViewEx1.SmallImageList IsNot Nothing Then ListViewEx1.SmallImageList.Dispose()
            ' The image height sets the list's row height. rowNo starts at 1 and is never reset,
            ' so it counts every detail row loaded so far. For example, a first record with two
            ' rows gives rowNo 3 and a height of 30; beyond 5 the height stays 50.
            If rowNo > 0 And rowNo <= 5 Then
                Dim imgList = New ImageList
                imgList.ImageSize = New Size(1, rowNo * 10)
                ListViewEx1.SmallImageList = imgList
            Else
                Dim imgList = New ImageList
                imgList.ImageSize = New Size(1, 50)
                ListViewEx1.SmallImageList = imgList
            End If
            ' Column order matters: the double-click handler reads sub-items 0, 3, 7, 8 and 10,
            ' and delete reads sub-item 1.
            thisitem.Text = temp1.Rows(i).Item("MEMBER_ID").ToString

            thisitem.SubItems.Add(temp1.Rows(i).Item("Identifier").ToString)

            thisitem.SubItems.Add(temp1.Rows(i).Item("MEMBER_NO").ToString)
            thisitem.SubItems.Add(temp1.Rows(i).Item("MEMBER_NAME").ToString)
            thisitem.SubItems.Add(temp1.Rows(i).Item("SEX").ToString)
            thisitem.SubItems.Add(temp1.Rows(i).Item("MOBILE_NO").ToString)
            thisitem.SubItems.Add(temp1.Rows(i).Item("TEL").ToString)
            thisitem.SubItems.Add(contents)
            thisitem.SubItems.Add(summaries)
            thisitem.SubItems.Add(temp1.Rows(i).Item("Test_Date").ToString)
            thisitem.SubItems.Add(temp1.Rows(i).Item("Testers").ToString)
            thisitem.SubItems.Add(temp1.Rows(i).Item("OPERATOR_ID").ToString)
            thisitem.Tag = temp1.Rows(i)
            ListViewEx1.Items.Add(thisitem)
            ' Resetting these restarts numbering at 1 and stops the next record's first row from
            ' being merged against this record's last ID.
            categoryId = ""
            lastCategoryId = ""
            number = 1
        Next i
        temp1 = Nothing
        thisitem = Nothing
        huiyuan_text1.Focus()
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' Only a form Tag whose ADMIN_ID is "admin" may delete; any other value just shows the
        ' no-permission message.
        Select Case Me.Tag("ADMIN_ID")
            Case "admin"
                If ListViewEx1.Items.Count > 0 Then
                    Dim table As New DataTable
                    If ListViewEx1.SelectedItems.Count > 0 Then
                        ' The rows are looked up before confirmation; their count decides whether
                        ' the delete runs.
                        table = mydb.Find("", "Identifier='" & ListViewEx1.SelectedItems.Item(0).SubItems(1).Text.Replace("'", "''") & "'", "")
                        If MsgBox("    您是否要清除该记录？   ", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, "测试清除") = MsgBoxResult.Ok Then
                            If table.Rows.Count > 0 Then
                                ' Both calls use the same condition, removing every record of the
                                ' Identifier, not just the newest. The list is then cleared rather
                                ' than reloaded, so a new search is needed to see the result.
                                mydb.Delete("Identifier='" & ListViewEx1.SelectedItems.Item(0).SubItems(1).Text.Replace("'", "''") & "'")
                                DeleteSQL("Skin_test_records", "Identifier='" & ListViewEx1.SelectedItems.Item(0).SubItems(1).Text.Replace("'", "''") & "'", "")
                                ListViewEx1.Items.Clear()
                                MsgBox("     测试内容,全部清除成功！   ", MsgBoxStyle.Information, "测试内容")
                            Else
                                MsgBox("   对不起，保存记录中没有该分类的记录！  ", MsgBoxStyle.Information, "删除失败")
                            End If
                        End If
                    Else
                        MsgBox("   请选择您要删除的记录！ ", MsgBoxStyle.Information, "未选择")
                    End If
                End If
            Case Else
                MsgBox("   该功能只能被<admin>用户使用！ ", MsgBoxStyle.Information, "无权限")
        End Select
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Export requires the "SUJUDAOCHU" permission and a non-empty list.
        If gongnenquanxian("SUJUDAOCHU") Then
            If Me.ListViewEx1.Items.Count = 0 Then MessageBox.Show("没有找到记录，无法导出数据！") : Exit Sub
            Dim filename As String = ""
            ' The suggested file name embeds the current year, month and day.
            Me.SaveFileDialog1.FileName = "会员皮肤测试表_" & Year(Now) & "年" & Month(Now) & "月" & Now.Day & "日"
            If Me.SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                filename = Me.SaveFileDialog1.FileName
                HelperClass.SaveDataToExcel(Me.ListViewEx1, filename)
            End If
        Else
            MsgBox("  对不起！该功能只针对付费用户，您是免费版用户不能使用该功能！  ", MsgBoxStyle.Information, "无操作权限")
        End If
    End Sub

    Private Sub ListViewEx1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEx1.DoubleClick
        Dim identifier As String
        Dim neirong As String
        Dim memberId As String
        Dim memberName As String
        Dim summary As String
        Dim ceshiren As String
        Try
            If sender.SelectedItems.count > 0 Then
                ' The Identifier comes from the DataRow kept in Tag, not from the displayed
                ' column.
                identifier = CType(sender.SelectedItems(0).tag, DataRow)("Identifier").ToString
                memberName = ListViewEx1.SelectedItems(0).SubItems(3).Text
                neirong = ListViewEx1.SelectedItems(0).SubItems(7).Text
                summary = ListViewEx1.SelectedItems(0).SubItems(8).Text
                memberId = ListViewEx1.SelectedItems(0).SubItems(0).Text
                ceshiren = ListViewEx1.SelectedItems(0).SubItems(10).Text
                Dim Form As New TestView
                ' ceshi receives the Identifier before xianshi fills the displayed fields; the
                ' dialog is then shown modally.
                Form.ceshi(identifier)
                Form.xianshi(memberName, neirong, summary, memberId, ceshiren)
                Form.ShowDialog()
            End If
        Catch ex As Exception
            ' Any failure while reading the row or opening the dialog is shown as a message
            ' instead of propagating.
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' The hint label and all three buttons switch together: the hint shows exactly when the
    ''' buttons are disabled.
    ''' </summary>
    Public Sub jieduanxuanxian()
        If gongnenquanxian("CESHIMINGXI") Then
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
