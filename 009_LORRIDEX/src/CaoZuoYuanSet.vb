''' <summary>
''' Lists the operators held in the sys_admin table and lets the user add, update or delete them. It
''' also edits each operator's rights. Rights are stored as a semicolon-delimited string of
''' CheckBoxX control names found on PanelEx2. SetRuleValue turns that string into check states, and
''' GetRuleItems builds it back from them. Each write goes to mydb and then to AddSQL, UpdateSQL or
''' DeleteSQL, after which LoadOpList reloads the list. quanxian locks the checkboxes and ButtonX1,
''' ButtonX4 and ButtonX5 unless gongnenquanxian("CAOZHOUYUAN") is true.
''' </summary>
Public Class CaoZuoYuanSet
    ''' <summary>
    ''' This field initializer runs when the form is constructed, before the Load handler opens
    ''' OleConn.
    ''' </summary>
    Dim mydb As New CallaFen.CallaFen(OleConn, "sys_admin")


    Private Sub CaoZuoYuanSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' OleConn is declared outside this form, so closing it here affects every other user of
        ' the same connection.
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
    End Sub

    Private Sub CaoZuoYuanSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection must be open before LoadOpList queries through mydb.
        If OleConn.State = ConnectionState.Closed Then OleConn.Open()
        LoadOpList()

        ' Runs after the list is filled, so rights locking applies to the loaded form.
        quanxian()
    End Sub

    Public Sub LoadOpList()
        Dim dt As New DataTable, i As Integer
        Dim litem As ListViewItem
        dt = mydb.Find("", "", "")
        ' Clearing first keeps reloads after each add, update or delete from duplicating items.
        ListViewEx1.Items.Clear()
        For i = 0 To dt.Rows.Count - 1
            litem = New ListViewItem
            ' Column 0 becomes the item text that FindOp compares against, and Tag keeps the whole
            ' DataRow for the selection handler.
            litem.Text = dt.Rows(i)(0)
            litem.Tag = dt.Rows(i)
            ListViewEx1.Items.Add(litem)
        Next
        dt = Nothing
        litem = Nothing
    End Sub

    Private Sub ListViewEx1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewEx1.ItemSelectionChanged
        ' The event also fires on deselection, and this check leaves the fields unchanged when
        ' nothing is selected.
        If sender.SelectedItems.count > 0 Then
            ADMIN_ID.Text = CType(sender.SelectedItems(0).tag, DataRow)("ADMIN_ID").ToString
            ' ADMIN_ID1 keeps the selected ID, so ButtonX2 can detect edits to ADMIN_ID and the
            ' saves and deletes can use it in their conditions.
            ADMIN_ID1.Text = CType(sender.SelectedItems(0).tag, DataRow)("ADMIN_ID").ToString
            ADMIN_PASSWORD.Text = CType(sender.SelectedItems(0).tag, DataRow)("ADMIN_PASSWORD").ToString
            ' Both password boxes are filled, so the match check in ButtonX2 passes unless the
            ' user changes one of them.
            RADMIN_PASSWORD.Text = CType(sender.SelectedItems(0).tag, DataRow)("ADMIN_PASSWORD").ToString
            SetRuleValue(CType(sender.SelectedItems(0).tag, DataRow)("ADMIN_RIGHT").ToString)
        End If
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        SetRule(True)
    End Sub

    Sub SetRuleValue(ByVal RuleItems As String)
        Dim chb
        For Each chb In Me.PanelEx2.Controls
            If chb.GetType().Name = "CheckBoxX" Then
                ' For example, with ";A;B;" a checkbox named A matches ";A;" and is checked. The
                ' surrounding semicolons stop A from matching inside a name such as AB.
                If InStr(RuleItems, ";" & chb.name.ToString() & ";") <> 0 Then
                    chb.checked = True
                Else
                    chb.checked = False
                End If
            End If
        Next
    End Sub

    Sub SetRule(ByVal value As Boolean)
        Dim chb
        For Each chb In Me.PanelEx2.Controls
            If chb.GetType().Name = "CheckBoxX" Then
                chb.checked = value
            End If
        Next
    End Sub

    Public Function GetRuleItems() As String
        Dim chb As Object, RuleItems As String
        ' The leading ";" plus a ";" after each name gives the format SetRuleValue searches. With
        ' nothing checked the result is ";".
        RuleItems = ";"
        For Each chb In Me.PanelEx2.Controls
            If chb.GetType().Name = "CheckBoxX" AndAlso chb.checked = True Then
                RuleItems = RuleItems & chb.name.ToString() & ";"
            End If
        Next
        Return RuleItems
    End Function

    Public Function FindOp(ByVal OpID As String) As Boolean
        Dim opItem As ListViewItem
        FindOp = False
        For Each opItem In ListViewEx1.Items
            ' The ID is compared untrimmed, even though ButtonX1 trims it only for its empty
            ' check.
            If opItem.Text = OpID Then
                FindOp = True
                Exit For
            End If
        Next
    End Function

    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ' Only the typed ID is checked here, not ADMIN_ID1.
        If ADMIN_ID.Text.Trim = "admin" Then
            MsgBox("   [admin]是系统默认 操作员，不能取消权限！   ", MsgBoxStyle.Information, "操作员权限")
            Exit Sub
        Else
            SetRule(False)
        End If
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If ADMIN_PASSWORD.Text <> RADMIN_PASSWORD.Text Then
            MsgBox("    密码不一致！   ", MsgBoxStyle.Information, "操作员管理")
            Exit Sub
        End If

        If ADMIN_ID.Text <> ADMIN_ID1.Text Then
            MsgBox("    操作员ID不能修改！   ", MsgBoxStyle.Information, "操作员管理")
            ' The ID is the update key, so the typed value is restored and nothing is saved.
            ADMIN_ID.Text = ADMIN_ID1.Text
            Exit Sub
        End If
        Dim RowRecord As New Hashtable
        RowRecord.Add("ADMIN_PASSWORD", ADMIN_PASSWORD.Text)
        RowRecord.Add("ADMIN_RIGHT", GetRuleItems)
        ' Single quotes are doubled so the ID stays inside the SQL literal. The same record and
        ' condition also go to UpdateSQL.
        mydb.Update(RowRecord, "ADMIN_ID='" & Replace(ADMIN_ID1.Text, "'", "''") & "'")
        UpdateSQL("sys_admin", RowRecord, "ADMIN_ID='" & Replace(ADMIN_ID1.Text, "'", "''") & "'", "", False)
        LoadOpList()
        MsgBox("    操作员信息修改成功！   ", MsgBoxStyle.Information, "操作员管理")
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If ADMIN_ID.Text.Trim = "" Then
            MsgBox("    操作员ID不能为空！   ", MsgBoxStyle.Information, "操作员管理")
            ADMIN_ID.Focus()
            Exit Sub
        End If

        If FindOp(ADMIN_ID.Text) Then
            MsgBox("  已经有该操作员ID！   ", MsgBoxStyle.Information, "操作员管理")
            Exit Sub
        End If
        If ADMIN_PASSWORD.Text <> RADMIN_PASSWORD.Text Then
            MsgBox("    密码不一致！   ", MsgBoxStyle.Information, "操作员管理")
            Exit Sub
        End If

        Dim RecordRow As New Hashtable
        RecordRow.Add("ADMIN_ID", ADMIN_ID.Text)
        RecordRow.Add("ADMIN_PASSWORD", ADMIN_PASSWORD.Text)
        RecordRow.Add("ADMIN_RIGHT", GetRuleItems)
        mydb.Add(RecordRow)
        AddSQL("sys_admin", RecordRow, "")
        LoadOpList()
        MsgBox("    操作员添加成功！   ", MsgBoxStyle.Information, "操作员管理")
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Both IDs are tested, so neither a typed nor a selected "admin" can be deleted.
        If ADMIN_ID.Text.Trim = "admin" OrElse ADMIN_ID1.Text.Trim = "admin" Then
            MsgBox("   [admin]是系统默认 操作员，不能删除！   ", MsgBoxStyle.Information, "操作员管理")
            Exit Sub
        End If
        If MsgBox("    您确定要删除该操作员ID！   ", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "操作员管理") = vbOK Then
            ' Deletion targets ADMIN_ID1, the last selected row, not the typed ID.
            mydb.Delete("ADMIN_ID='" & Replace(ADMIN_ID1.Text, "'", "''") & "'")
            DeleteSQL("sys_admin", "ADMIN_ID='" & Replace(ADMIN_ID1.Text, "'", "''") & "'", "")
            LoadOpList()
            MsgBox("    操作员删除成功！   ", MsgBoxStyle.Information, "操作员管理")
        End If
    End Sub
    '权限管理
    Sub quanxian()
        Dim chb
        For Each chb In Me.PanelEx2.Controls
            If chb.GetType().Name = "CheckBoxX" Then
                ' The same right is queried once per checkbox, and all of them get the same
                ' result.
                If gongnenquanxian("CAOZHOUYUAN") = True Then
                    chb.enabled = True
                Else
                    chb.enabled = False
                End If
            End If
        Next

        If gongnenquanxian("CAOZHOUYUAN") = True Then
            Me.ButtonX1.Enabled = True
            ' tishi is visible only when the right is missing.
            Me.tishi.Visible = False
            Me.ButtonX4.Enabled = True
            Me.ButtonX5.Enabled = True
        Else
            Me.ButtonX1.Enabled = False
            Me.tishi.Visible = True
            Me.ButtonX4.Enabled = False
            Me.ButtonX5.Enabled = False
        End If
    End Sub
End Class
