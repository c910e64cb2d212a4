''' <summary>
''' 事件提醒
''' </summary>
Public Class CEvent
    ''' <summary>
    ''' Position of the chosen item in ListViewEx1, with -1 meaning no choice. Update and delete
    ''' refuse to run while it is negative, and LoadVwList keeps it inside the reloaded list.
    ''' </summary>
    Dim CurrIndex As Integer = -1

    Public Sub SaveEvent()
        ' The title is the only required field, and it is checked before any database object is
        ' made.
        If TITLE.Text.Trim = "" Then
            MsgBox("   没有设置[事件提醒标题]，请设置！   ", MsgBoxStyle.Information, "事件提醒")
            TITLE.Focus()
            Exit Sub
        End If

        ' A save always inserts a new EVENT_ALERT row, even when a list item is selected. Each
        ' form control is copied into the Hashtable under its column name.
        Dim Vw As New CallaFen.CallaFen(MK.OleConn, "EVENT_ALERT")
        Dim Col As Hashtable = New Hashtable
        Col.Add("TITLE", TITLE.Text)
        Col.Add("CONTENT", CONTENT.Text)
        Col.Add("ALERT_DATE", ALERT_DATE.Value.ToString())
        ' The form's Load handler sets SelectedIndex to 0, so a status item is selected when this
        ' line runs.
        Col.Add("EVENT_STATUS", EVENT_STATUS.SelectedItem.ToString())
        Col.Add("IS_SMS_ALERT", IS_SMS_ALERT.Checked())
        Col.Add("ALERT_MOBILE", ALERT_MOBILE.Text)
        Vw.Add(Col)
        ' Reloading shows the new row. CurrIndex is left as it was, so the same list position is
        ' selected again.
        LoadVwList()
        MsgBox("   事件保存成功！   ", MsgBoxStyle.Information, "事件提醒")
        Vw = Nothing
        Col = Nothing
    End Sub

    Public Sub UpdateEvent()
        If TITLE.Text.Trim = "" Then
            MsgBox("   没有设置[事件提醒标题]，请设置！   ", MsgBoxStyle.Information, "事件提醒")
            TITLE.Focus()
            Exit Sub
        End If

        ' CurrIndex is set only by the list's selection handler, so an event must have been
        ' clicked before it can be updated.
        If CurrIndex < 0 Then
            MsgBox("   请选择要修改的事件！   ", MsgBoxStyle.Information, "事件提醒")
            ListViewEx1.Focus()
            Exit Sub
        End If

        Dim Vw As New CallaFen.CallaFen(MK.OleConn, "EVENT_ALERT")
        Dim Col As Hashtable = New Hashtable
        Col.Add("TITLE", TITLE.Text)
        Col.Add("CONTENT", CONTENT.Text)
        Col.Add("ALERT_DATE", ALERT_DATE.Value.ToString())
        Col.Add("EVENT_STATUS", EVENT_STATUS.SelectedItem.ToString())
        Col.Add("IS_SMS_ALERT", IS_SMS_ALERT.Checked())
        Col.Add("ALERT_MOBILE", ALERT_MOBILE.Text)
        ' The key comes from the DataRow kept in the item's Tag. For example, with CurrIndex 2 and
        ' that row's EVENT_ID 15, the condition is " EVENT_ID=15".
        Vw.Update(Col, " EVENT_ID=" & ListViewEx1.Items(CurrIndex).Tag("EVENT_ID")) ' 修改数据.
        LoadVwList()
        MsgBox("   事件修改成功！   ", MsgBoxStyle.Information, "事件提醒")
        Vw = Nothing
        Col = Nothing
    End Sub

    Public Sub DeleteEvent()
        If CurrIndex < 0 Then
            MsgBox("   请选择要删除的事件！   ", MsgBoxStyle.Information, "事件提醒")
            ListViewEx1.Focus()
            Exit Sub
        End If

        Dim Res = MsgBox("   您确定要删除当前事件吗？   ", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "事件提醒")
        ' Only Cancel stops the delete, and OK goes on.
        If Res = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        Dim Vw As New CallaFen.CallaFen(MK.OleConn, "EVENT_ALERT")
        Vw.Delete(" EVENT_ID=" & ListViewEx1.Items(CurrIndex).Tag("EVENT_ID")) ' 删除数据.
        ' The list shrinks by one after a delete. If the last of three items was deleted
        ' (CurrIndex 2), LoadVwList lowers CurrIndex to 1.
        LoadVwList()
        MsgBox("   事件删除成功！   ", MsgBoxStyle.Information, "事件提醒")
        Vw = Nothing
    End Sub

    Public Sub LoadVwList()
        Dim Tbl As DataTable = New DataTable
        Dim Item As ListViewItem
        Dim Vw As New CallaFen.CallaFen(MK.OleConn, "EVENT_ALERT")

        Dim swhere As String = ""

        If ALERT_DATE1.Text <> "" Then
            ' A DateDiff of 0 days keeps rows whose alert falls on the chosen calendar day,
            ' whatever the time of day.
            swhere = "DateDiff('d',ALERT_DATE,#" & ALERT_DATE1.Value.ToShortDateString & "#)=0 "
        End If
        ' An empty status entry adds no status filter. When a date filter exists, the status test
        ' is joined with "and", giving for example "DateDiff(...)=0   and EVENT_STATUS='x'".
        If EVENT_STATUS1.SelectedItem.ToString <> "" Then
            If swhere <> "" Then
                swhere &= "  and EVENT_STATUS='" & EVENT_STATUS1.SelectedItem.ToString & "'  "
            Else
                swhere &= "  EVENT_STATUS='" & EVENT_STATUS1.SelectedItem.ToString & "'  "
            End If
        End If

        Tbl = Vw.Find("", swhere, "")

        ' The list is cleared and rebuilt, so item positions follow the order of the rows from
        ' Find.
        Me.ListViewEx1.Items.Clear()
        For i As Integer = 0 To Tbl.Rows.Count - 1
            Item = New ListViewItem
            Item.Text = Tbl.Rows(i)("TITLE")
            Item.SubItems.Add(Tbl.Rows(i)("CONTENT").ToString)
            Item.SubItems.Add(Tbl.Rows(i)("ALERT_DATE").ToString)
            Item.SubItems.Add(Tbl.Rows(i)("EVENT_STATUS").ToString)
            ' A stored false shows 否 and true shows 是.
            If Not CBool(Tbl.Rows(i)("IS_SMS_ALERT")) Then
                Item.SubItems.Add("否")
            Else
                Item.SubItems.Add("是")
            End If

            Item.SubItems.Add(Tbl.Rows(i)("ALERT_MOBILE").ToString)
            ' The whole DataRow is kept in the Tag so that the selection handler, UpdateEvent and
            ' DeleteEvent can read any column, including EVENT_ID.
            Item.Tag = Tbl.Rows(i)

            Me.ListViewEx1.Items.Add(Item)
        Next

        '显示上次选择
        If ListViewEx1.Items.Count > 0 Then
            ' If the old index is past the new end, it is clamped to the last item. A list with 2
            ' items and CurrIndex 4 gives CurrIndex 1.
            If ListViewEx1.Items.Count - 1 < CurrIndex Then
                CurrIndex = ListViewEx1.Items.Count - 1
            End If
            If CurrIndex >= 0 Then
                ListViewEx1.Items(CurrIndex).Selected = True
            End If
        Else
            ' An empty result clears the selection state, which blocks update and delete until an
            ' item is chosen.
            CurrIndex = -1
        End If
        Tbl = Nothing
        Item = Nothing
    End Sub

    Private Sub CEvent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' These defaults come before the first load, because LoadVwList and SaveEvent read
        ' SelectedItem from both status boxes.
        Me.ALERT_DATE.Value = Now()
        Me.EVENT_STATUS.SelectedIndex = 0
        Me.EVENT_STATUS1.SelectedIndex = 0

        Me.LoadVwList()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        SaveEvent()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        LoadVwList()
    End Sub

    Private Sub ListViewEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewEx1.SelectedIndexChanged
        '编辑选择 事件..
        If sender.SelectedItems.count > 0 Then
            ' Copying the row into the edit controls lets UpdateEvent send the edited values back
            ' for the same EVENT_ID.
            CurrIndex = ListViewEx1.SelectedItems(0).Index
            TITLE.Text = ListViewEx1.SelectedItems(0).Tag("title").ToString
            CONTENT.Text = ListViewEx1.SelectedItems(0).Tag("CONTENT").ToString
            ALERT_DATE.Text = ListViewEx1.SelectedItems(0).Tag("ALERT_DATE").ToString
            EVENT_STATUS.Text = ListViewEx1.SelectedItems(0).Tag("EVENT_STATUS").ToString
            ' The box is ticked only when the stored value is true.
            If CBool(ListViewEx1.SelectedItems(0).Tag("IS_SMS_ALERT")) Then
                IS_SMS_ALERT.Checked = True
            Else
                IS_SMS_ALERT.Checked = False
            End If
            ALERT_MOBILE.Text = ListViewEx1.SelectedItems(0).Tag("ALERT_MOBILE").ToString

        End If
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        UpdateEvent()
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        DeleteEvent()
    End Sub
End Class
