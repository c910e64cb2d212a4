' Maintains tiered commission ranges in the Stage_Classification table, where each row holds a
' starting value, a maximum and a commission percentage. On load the form opens the shared
' CALNELIA.OleConn, fills ListViewEx1 through mydb, zeroes the inputs and then enables or disables
' the buttons by permission. Selecting a list item copies its Stage_ID into TextBoxX1 and its
' values into the edit controls. Add, update and delete each write through mydb, repeat the same
' change through the matching CALNELIA call, and reload the list, which Find1 reads for its
' duplicate checks.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports CallaFen.CallaFen

Public Class Stage_Commission
    ''' <summary>
    ''' Every read and write on this form goes through this object, bound to Stage_Classification
    ''' over the shared connection.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(CALNELIA.OleConn, "Stage_Classification")


    ''' <summary>
    ''' CALNELIA.OleConn is shared, so closing it here closes it for every other user of that
    ''' connection.
    ''' </summary>
    Private Sub Stage_Commission_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        '断开数据库连接
        If CALNELIA.OleConn.State = ConnectionState.Open Then
            CALNELIA.OleConn.Close()
        End If
    End Sub

    Private Sub Stage_Commission_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If CALNELIA.OleConn.State = ConnectionState.Closed Then
            CALNELIA.OleConn.Open()
        End If
        ' The list is filled before jieduanxuanxian runs, so rows are shown even when editing is
        ' disabled.
        LoadVwList()
        cushizhi.Value = 0
        cushizhi1.Value = 0
        zuizhongzhi.Value = 0
        DISCOUNT_PERCENT.Value = 0

        zuizhongzhi1.Value = 0
        NDISCOUNT_PERCENT.Value = 0
        jieduanxuanxian()
    End Sub

    Public Sub LoadVwList()
        Dim iRows As Integer
        Dim lvx As ListViewItem
        Dim vw As New DataTable
        vw = mydb.Find("", "", "")
        ListViewEx1.Items.Clear()
        For iRows = 0 To vw.Rows.Count - 1
            lvx = New ListViewItem
            ' Find1 splits this text on "<", so a row 100 to 500 gives the pieces "100", "提成金额"
            ' and "=500"; changing this format breaks the duplicate checks.
            lvx.Text = vw.Rows(iRows)("Starting_Vlue").ToString & "<提成金额<=" & vw.Rows(iRows)("Maximum").ToString
            lvx.SubItems.Add(vw.Rows(iRows)("Commission_Percentage") & "%")
            ' The whole DataRow is kept in Tag so the selection handler can read Stage_ID and the
            ' raw values.
            lvx.Tag = vw.Rows(iRows)
            ListViewEx1.Items.Add(lvx)
        Next
        vw = Nothing
        lvx = Nothing
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' A maximum of zero or less is rejected, and an equal start and maximum pass, since only a
        ' start greater than the maximum is refused.
        If zuizhongzhi.Value <= 0 Then
            MsgBox("    请输入提成范围！   ", MsgBoxStyle.Information, "分阶段提成设置")
            cushizhi1.Focus()
            Exit Sub
        End If
        If cushizhi.Value > zuizhongzhi.Value Then
            MsgBox("    提成范围初始值大于了最终值！   ", MsgBoxStyle.Information, "分阶段提成设置")
            zuizhongzhi.Focus()
            Exit Sub
        End If
        ' For a start of 100, this matches the piece "100" of any listed row.
        If Me.Find1(cushizhi.Value.ToString) Then
            MsgBox("  已经有该初始值，请重新输入！   ", MsgBoxStyle.Information, "分阶段提成设置")
            zuizhongzhi.Focus()
            Exit Sub
        End If
        ' The "=" prefix makes this match only the maximum piece of a row, such as "=500".
        If Me.Find1("=" & zuizhongzhi.Value.ToString) Then
            MsgBox("  已经有该最终值，请重新输入！   ", MsgBoxStyle.Information, "分阶段提成设置")
            cushizhi1.Focus()
            Exit Sub
        End If
        Dim Fields As New Hashtable
        Fields.Add("Starting_Vlue", cushizhi.Value)
        Fields.Add("Maximum", zuizhongzhi.Value)
        Fields.Add("Commission_Percentage", DISCOUNT_PERCENT.Value)
        mydb.Add(Fields)
        ' Stage_ID is read back as the highest Stage_ID only after mydb.Add has written the row, so
        ' these two steps must stay in this order. The ID found is copied into the CALNELIA.AddSQL
        ' record.
        Fields.Add("Stage_ID", CStr(CALNELIA.getLastId("Stage_Classification", "Stage_ID")))
        CALNELIA.AddSQL("Stage_Classification", Fields, "")
        LoadVwList()
        MsgBox("    分阶段提成添加成功！   ", MsgBoxStyle.Information, "分阶段提成设置")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Returns True when any "&lt;"-separated piece of any list item's text equals FieldName
    ''' exactly; Exit For leaves only the inner loop, but b stays True once set.
    ''' </summary>
    Function Find1(ByVal FieldName As String) As Boolean
        Dim b As Boolean = False
        For Each uItem As ListViewItem In ListViewEx1.Items
            Dim s As String = uItem.Text
            Dim arr As String()
            Dim arrStr As String
            arr = s.Split("<")
            For Each arrStr In arr
                If arrStr = FieldName Then
                    b = True
                    Exit For
                End If
            Next
        Next
        Find1 = b
    End Function

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If zuizhongzhi1.Value <= 0 Then
            MsgBox("    请输入提成范围！   ", MsgBoxStyle.Information, "分阶段提成设置")
            cushizhi1.Focus()
            Exit Sub
        End If
        If zuizhongzhi1.Value < cushizhi1.Value Then
            MsgBox("    提成范围初始值大于了最终值！   ", MsgBoxStyle.Information, "分阶段提成设置")
            zuizhongzhi1.Focus()
            Exit Sub
        End If
        ' And evaluates all three tests; the start and maximum may each match a different row, and
        ' the percentage is compared as text with NGRADE_NAME, set on selection.
        If Me.Find1("=" & zuizhongzhi1.Value.ToString) And Me.Find1(cushizhi1.Value.ToString) And NGRADE_NAME.Text = NDISCOUNT_PERCENT.Value.ToString Then
            MsgBox("  没有修改项，请重新输入！   ", MsgBoxStyle.Information, "分阶段提成设置")
            NDISCOUNT_PERCENT.Focus()
            Exit Sub
        End If
        Dim Fields As New Hashtable
        Fields.Add("Starting_Vlue", cushizhi1.Value)
        Fields.Add("Maximum", zuizhongzhi1.Value)
        Fields.Add("Commission_Percentage", NDISCOUNT_PERCENT.Value)
        ' The Stage_ID condition comes from TextBoxX1, so the update applies to the row selected
        ' last.
        mydb.Update(Fields, "Stage_ID=" & TextBoxX1.Text.Trim)
        CALNELIA.UpdateSQL("Stage_Classification", Fields, "Stage_ID=" & TextBoxX1.Text.Trim, "", False)
        LoadVwList()
        MsgBox("    员工阶段提成信息修改成功！   ", MsgBoxStyle.Information, "分阶段提成设置")
        Exit Sub
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' With nothing selected there is no Stage_ID, so the click does nothing.
        If TextBoxX1.Text.Trim = "" Then Exit Sub
        If MsgBox("    您确定要删除该员工阶段提成！   ", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "分阶段提成设置") = MsgBoxResult.Ok Then
            mydb.Delete("Stage_ID=" & TextBoxX1.Text.Trim)
            CALNELIA.DeleteSQL("Stage_Classification", "Stage_ID=" & TextBoxX1.Text.Trim, "")
            ' Clearing the ID makes a second delete click stop at the empty check above.
            TextBoxX1.Text = ""
            LoadVwList()
            MsgBox("    分阶段提成删除成功！   ", MsgBoxStyle.Information, "分阶段提成设置")
        End If
    End Sub

    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        ' sender is typed Object, so SelectedItems and Tag are reached by late binding.
        If sender.SelectedItems.count > 0 Then
            TextBoxX1.Text = CType(sender.SelectedItems(0).tag, DataRow)("Stage_ID").ToString
            SGRADE_NAME.Text = ListViewEx1.SelectedItems(0).SubItems(0).Text
            RGRADE_NAME.Text = ListViewEx1.SelectedItems(0).SubItems(0).Text
            NGRADE_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("Commission_Percentage").ToString
            ' A DBNull field gives "" from ToString, which is mapped to 0; otherwise the string is
            ' converted on assignment to Value.
            If CType(sender.SelectedItems(0).tag, DataRow)("Starting_Vlue").ToString <> "" Then
                cushizhi1.Value = CType(sender.SelectedItems(0).tag, DataRow)("Starting_Vlue").ToString
            Else
                cushizhi1.Value = 0
            End If
            If CType(sender.SelectedItems(0).tag, DataRow)("Maximum").ToString <> "" Then
                zuizhongzhi1.Value = CType(sender.SelectedItems(0).tag, DataRow)("Maximum").ToString
            Else
                zuizhongzhi1.Value = 0
            End If
        End If
    End Sub
    Sub jieduanxuanxian()
        ' All three buttons follow the one FENJIEDUAN check, and tishi is shown only while they
        ' are disabled.
        If CALNELIA.gongnenquanxian("FENJIEDUAN") = True Then
            tishi.Visible = False
            ButtonX1.Enabled = True
            ButtonX2.Enabled = True
            ButtonX3.Enabled = True
        Else
            tishi.Visible = True
            ButtonX1.Enabled = False
            ButtonX2.Enabled = False
            ButtonX3.Enabled = False
        End If
    End Sub
End Class
