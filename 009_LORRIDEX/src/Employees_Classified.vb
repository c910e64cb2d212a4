''' <summary>
''' Maintains the staff title classifications stored in the Employees_Classified table. Each add,
''' edit or delete is applied first through mydb and then passed to MK's SQL helper, after which the
''' list view is reloaded. The list view also serves as the duplicate check, because Find scans its
''' second column, so LoadVwList must have run before any add or rename. Selecting a row copies its
''' Staff_ID and name into the text boxes that the edit and delete buttons read.
''' </summary>
Public Class Employees_Classified
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "Employees_Classified")
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If Me.GUIDE_NO.Text.Trim.Length = 0 Then
            MsgBox("    请输入导购编号！   ", MsgBoxStyle.Information, "导购管理")
            Me.GUIDE_NO.Focus()
            Exit Sub
        End If
        If Find(Me.GUIDE_NO.Text.Trim) Then
            MsgBox("  已经有该员工分类，请重新输入！   ", MsgBoxStyle.Information, "员工分类设置")
            Exit Sub
        End If
        Dim col_table As New Hashtable
        col_table.Add("Classified", Me.GUIDE_NO.Text.Trim)
        mydb.Add(col_table)
        ' After mydb.Add, the new row's Staff_ID is looked up by its name, with single quotes
        ' doubled for the SQL literal (O'Neil becomes 'O''Neil'). It is then put into the same
        ' hashtable so AddSQL receives both columns. This relies on the name being unique, which
        ' the Find check above enforces.
        col_table.Add("GUIDE_ID", MK.GetFeileValue("Employees_Classified", "Staff_ID", "Classified='" + Me.GUIDE_NO.Text.Trim.Replace("'", "''") + "'"))
        MK.AddSQL("Employees_Classified", col_table, "")
        LoadVwList()
        MsgBox("    员工职称分类添加成功！   ", MsgBoxStyle.Information, "员工职称分类")
    End Sub
    Sub LoadVwList()
        Dim i As Integer
        Dim item As ListViewItem

        Dim dt As New DataTable()
        ' Rows come from mydb.Find with empty arguments. Each row becomes an item showing
        ' Staff_ID, then Classified, and the DataRow is kept in Tag for the selection handler.
        dt = mydb.Find("", "", "")
        Me.ListViewEx1.Items.Clear()

        For i = 0 To dt.Rows.Count - 1
            item = New ListViewItem
            item.Text = dt.Rows(i)("Staff_ID")
            item.SubItems.Add(dt.Rows(i)("Classified"))
            item.Tag = dt.Rows(i)
            Me.ListViewEx1.Items.Add(item)
        Next
        dt = Nothing
        item = Nothing
    End Sub

    Function Find(ByVal FieldName As String) As Boolean
        Dim tmpItem As ListViewItem
        Find = False
        For Each tmpItem In Me.ListViewEx1.Items
            ' SubItems(1) is the Classified column added in LoadVwList, so matching is exact
            ' string equality on the displayed name.
            If tmpItem.SubItems(1).Text = FieldName Then
                Find = True
                Exit For
            End If
        Next
    End Function

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If Me.NGUIDE_NAME.Text.Trim.Length = 0 Then
            MsgBox("    请输入员工职称分类名称！   ", MsgBoxStyle.Information, "员工职称分类设置")
            Me.NGUIDE_NAME.Focus()
            Exit Sub
        End If

        ' The entry is rejected only when the new name matches an existing entry and differs from
        ' the selected entry's current name.
        If Find(Me.NGUIDE_NAME.Text) And Me.NGUIDE_NO.Text <> Me.NGUIDE_NAME.Text Then
            MsgBox("  已经有该员工职称分类，请重新输入！   ", MsgBoxStyle.Information, "员工职称分类设置")
            Me.NGUIDE_NAME.Focus()
            Exit Sub
        End If
        ' With no row selected, StaffID is empty and the edit is dropped without a message.
        If Me.StaffID.Text.Trim.Length = 0 Then
            Exit Sub
        End If
        Dim col_table As New Hashtable
        col_table.Add("Classified", Me.NGUIDE_NAME.Text)
        ' The selected Staff_ID is concatenated unquoted into the condition passed to both mydb
        ' and MK.
        mydb.Update(col_table, "Staff_ID=" + StaffID.Text.Trim)
        MK.UpdateSQL("Employees_Classified", col_table, "Staff_ID=" + StaffID.Text.Trim, "", False)
        LoadVwList()
        MsgBox("    员工职称分类信息修改成功！   ", MsgBoxStyle.Information, "员工职称分类设置")
    End Sub


    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        If sender.SelectedItems.count > 0 Then
            ' sender is late-bound, and Tag holds the DataRow stored by LoadVwList. The current
            ' name fills both NGUIDE_NO and SGUIDE_NAME.
            Me.StaffID.Text = CType(sender.SelectedItems(0).tag, DataRow)("Staff_ID").ToString
            Me.NGUIDE_NO.Text = CType(sender.SelectedItems(0).tag, DataRow)("Classified").ToString
            Me.SGUIDE_NAME.Text = CType(sender.SelectedItems(0).tag, DataRow)("Classified").ToString
        End If
    End Sub


    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        If Me.StaffID.Text.Trim.Length = 0 Then
            Exit Sub
        End If
        '判断员工是否被使用
        If MK.GetFeileValue("SHOPPING_GUIDE", "Staff_ID", "Staff_ID='" + Me.StaffID.Text.Trim + "'") <> "" Then
            MsgBox("    [员工职称分类]已经使用，不能删除！   ", MsgBoxStyle.Information, "员工职称分类设置")
            Exit Sub
        End If
        ' Deletion happens only on OK, and Cancel leaves everything unchanged.
        If MsgBox("    您确定要删除该员工职称分类！   ", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "员工职称分类设置") = MsgBoxResult.Ok Then
            mydb.Delete("Staff_ID=" + Me.StaffID.Text.Trim)
            MK.DeleteSQL("Employees_Classified", "Staff_ID=" + Me.StaffID.Text.Trim, "")
            LoadVwList()
            MsgBox("    员工职称分类删除成功！   ", MsgBoxStyle.Information, "员工职称分类设置")
        End If
    End Sub

    Private Sub Employees_Classified_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The initial load fills the list that Find and the selection handler depend on.
        LoadVwList()
    End Sub
End Class
