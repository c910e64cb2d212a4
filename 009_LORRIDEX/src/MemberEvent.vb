''' <summary>
''' A member's event reminders are shown, filtered, added, edited and deleted in a list view, with
''' rows stored in the EVENT_ALERT table through CallaFen. LoadEvent has to run first: it stores the
''' member row that SaveEvent and LoadVwList read for MEMBER_ID, and it selects the first status
''' entries that SaveEvent, UpdateEvent and LoadVwList read through SelectedItem. Each save, update
''' or delete ends by calling LoadVwList, which rebuilds the list and restores the selection through
''' CurrIndex. Selecting a row copies that row's stored values back into the editor controls.
''' </summary>
Public Class MemberEvent
    ''' <summary>
    ''' Index of the selected list row, or -1 when nothing is selected; UpdateEvent and DeleteEvent
    ''' refuse to run while it is negative.
    ''' </summary>
    Dim CurrIndex As Integer = -1
    ''' <summary>
    ''' Row of the member whose events are shown, set only by LoadEvent.
    ''' </summary>
    Dim CurrMember As DataRow

    Public Sub SaveEvent()


        If TITLE.Text.Trim = "" Then
            MsgBox("   没有设置[事件提醒标题]，请设置！   ", MsgBoxStyle.Information, "事件提醒")
            TITLE.Focus()
            Exit Sub
        End If

        Dim DB As New CallaFen.CallaFen(OleConn, "EVENT_ALERT")
        Dim value As Hashtable
        value = New Hashtable
        value.Add("TITLE", TITLE.Text)
        value.Add("CONTENT", CONTENT.Text)
        value.Add("ALERT_DATE", ALERT_DATE.Value.ToString)
        value.Add("EVENT_STATUS", EVENT_STATUS.SelectedItem.ToString)
        value.Add("IS_SMS_ALERT", IS_SMS_ALERT.Checked)
        value.Add("ALERT_MOBILE", ALERT_MOBILE.Text)
        ' Ties the new event to the current member, so LoadVwList's MEMBER_ID filter will include
        ' it after the reload.
        value.Add("MEMBER_ID", CurrMember("MEMBER_ID"))
        DB.Add(value)
        LoadVwList()
        MsgBox("   事件保存成功！   ", MsgBoxStyle.Information, "事件提醒")
        DB = Nothing
        value = Nothing

    End Sub

    Public Sub UpdateEvent()

        If TITLE.Text.Trim = "" Then
            MsgBox("   没有设置[事件提醒标题]，请设置！   ", MsgBoxStyle.Information, "事件提醒")
            TITLE.Focus()
            Exit Sub
        End If

        If CurrIndex < 0 Then
            MsgBox("   请选择要修改的事件！   ", MsgBoxStyle.Information, "事件提醒")
            ListViewEx1.Focus()
            Exit Sub
        End If

        Dim DB As New CallaFen.CallaFen(OleConn, "EVENT_ALERT")
        Dim value As Hashtable
        value = New Hashtable
        value.Add("TITLE", TITLE.Text)
        value.Add("CONTENT", CONTENT.Text)
        value.Add("ALERT_DATE", ALERT_DATE.Value.ToString)
        value.Add("EVENT_STATUS", EVENT_STATUS.SelectedItem.ToString)
        value.Add("IS_SMS_ALERT", IS_SMS_ALERT.Checked)
        value.Add("ALERT_MOBILE", ALERT_MOBILE.Text)
        ' The condition is built from the EVENT_ID column of the DataRow kept in the selected
        ' item's Tag, so only that one event row is targeted.
        DB.Update(value, " EVENT_ID=" & ListViewEx1.Items(CurrIndex).Tag("EVENT_ID"))
        LoadVwList()
        MsgBox("   事件修改成功！   ", MsgBoxStyle.Information, "事件提醒")
        DB = Nothing
        value = Nothing

    End Sub

    Public Sub DeleteEvent()
        If CurrIndex < 0 Then
            MsgBox("   请选择要删除的事件！   ", MsgBoxStyle.Information, "事件提醒")
            ListViewEx1.Focus()
            Exit Sub
        End If
        If MsgBox("   您确定要删除当前事件吗？   ", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "事件提醒") = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        Dim DB As New CallaFen.CallaFen(OleConn, "EVENT_ALERT")
        DB.Delete(" EVENT_ID=" & ListViewEx1.Items(CurrIndex).Tag("EVENT_ID"))
        LoadVwList()
        MsgBox("   事件删除成功！   ", MsgBoxStyle.Information, "事件提醒")
        DB = Nothing
    End Sub

    Public Sub LoadVwList()
        Dim loader As New DataTable
        Dim lvw As ListViewItem
        Dim DB As New CallaFen.CallaFen(OleConn, "EVENT_ALERT")
        ' Every query starts from the member filter, so WHERE_STR is never empty below.
        Dim WHERE_STR As String = " Member_ID=" & CurrMember("MEMBER_ID")
        If ALERT_DATE1.Text <> "" Then
            ' Both sides are reduced to a year-month-day string, so any time of day stored in
            ' ALERT_DATE is ignored and only the calendar day is compared.
            WHERE_STR = WHERE_STR & " and format(ALERT_DATE,'yyyy-mm-dd')='" & CDate(ALERT_DATE1.Text).ToString("yyyy-MM-dd") & "'"
        End If

        If EVENT_STATUS1.SelectedItem.ToString <> "" Then
            If WHERE_STR <> "" Then
                ' Single quotes are doubled before being embedded, so a status such as it's
                ' becomes it''s inside the literal.
                WHERE_STR = WHERE_STR & "  and EVENT_STATUS='" & EVENT_STATUS1.SelectedItem.ToString().Replace("'", "''") & "'  "
            Else
                WHERE_STR = WHERE_STR & "  EVENT_STATUS='" & EVENT_STATUS1.SelectedItem.ToString().Replace("'", "''") & "'  "
            End If
        End If

        loader = DB.Find("", WHERE_STR, "")
        ListViewEx1.Items.Clear()
        For i As Integer = 0 To loader.Rows.Count - 1
            lvw = New ListViewItem

            lvw.Text = loader.Rows(i)("TITLE".ToString)
            lvw.SubItems.Add(loader.Rows(i)("CONTENT").ToString)
            lvw.SubItems.Add(loader.Rows(i)("ALERT_DATE").ToString)
            lvw.SubItems.Add(loader.Rows(i)("EVENT_STATUS").ToString)
            ' Only a stored value that reads exactly "0" is shown as no; any other value is shown
            ' as yes.
            If loader.Rows(i)("IS_SMS_ALERT").ToString = "0" Then
                lvw.SubItems.Add("否")
            Else
                lvw.SubItems.Add("是")
            End If
            lvw.SubItems.Add(loader.Rows(i)("ALERT_MOBILE").ToString)

            ' The whole DataRow is kept on the item so the selection handler, UpdateEvent and
            ' DeleteEvent can read its columns later.
            lvw.Tag = loader.Rows(i)
            ListViewEx1.Items.Add(lvw)
        Next

        If ListViewEx1.Items.Count > 0 Then
            ' Keeps the old position valid after rows disappear: with four rows left and CurrIndex
            ' at 4, it becomes 3 and the last row is selected instead.
            If ListViewEx1.Items.Count - 1 < CurrIndex Then
                CurrIndex = ListViewEx1.Items.Count - 1
            End If

            If CurrIndex >= 0 Then
                ' Selecting the item raises SelectedIndexChanged, which refills the editor from
                ' that row.
                ListViewEx1.Items(CurrIndex).Selected = True
            End If
        Else
            CurrIndex = -1
        End If

        loader = Nothing
        lvw = Nothing
    End Sub

    Public Sub LoadEvent(ByVal Member As DataRow)
        CurrMember = Member
        ALERT_DATE.Value = Now()
        EVENT_STATUS.SelectedIndex = 0
        EVENT_STATUS1.SelectedIndex = 0
        LoadVwList()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        SaveEvent()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        LoadVwList()
    End Sub

    Private Sub ListViewEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEx1.SelectedIndexChanged
        ' Deselection also raises this event; with no selected items CurrIndex and the editor are
        ' left unchanged.
        If sender.SelectedItems.count > 0 Then
            CurrIndex = ListViewEx1.SelectedItems(0).Index
            TITLE.Text = ListViewEx1.SelectedItems(0).Tag("title").ToString()
            CONTENT.Text = ListViewEx1.SelectedItems(0).Tag("CONTENT").ToString()
            ALERT_DATE.Text = ListViewEx1.SelectedItems(0).Tag("ALERT_DATE").ToString()
            EVENT_STATUS.Text = ListViewEx1.SelectedItems(0).Tag("EVENT_STATUS").ToString()
            ' The checkbox is ticked only when the stored value reads "-1", while the list labels
            ' every value other than "0" as yes.
            If ListViewEx1.SelectedItems(0).Tag("IS_SMS_ALERT").ToString() = "-1" Then
                IS_SMS_ALERT.Checked = True
            Else
                IS_SMS_ALERT.Checked = False
            End If
            ALERT_MOBILE.Text = ListViewEx1.SelectedItems(0).Tag("ALERT_MOBILE").ToString()
        End If
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        UpdateEvent()
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        DeleteEvent()
    End Sub

    Private Sub MemberEvent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TITLE.Focus()
    End Sub
End Class
