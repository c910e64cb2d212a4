Public Class yuangong
    ''' <summary>
    ''' Bound to the SHOPPING_GUIDE table over the shared MK.OleConn; both the load and the search
    ''' fill the list through its Find method.
    ''' </summary>
    Private mydb As CallaFen.CallaFen = New CallaFen.CallaFen(MK.OleConn, "SHOPPING_GUIDE")
    Private ProductClass As DataTable = New DataTable
    Private CurrProductClass As DataRow
    '保存当前选中的服务类别结构
    Private CurrServericClass As DataRow
    ''' <summary>
    ''' Which event fires depends on the TextBoxX1 text. The single-guide events pass the DataRow
    ''' kept in the item's Tag. The multi-guide events pass comma-joined names and ids.
    ''' </summary>
    Public Event SelectServer(ByVal Product As DataRow)
    Public Event SelectServerduo(ByVal guideNames As String, ByVal guideIds As String)
    Public Event Selectxiaofei(ByVal guideNames As String, ByVal guideIds As String)
    Public Event Selectxiaofeidan(ByVal Product As DataRow)
    ''' <summary>
    ''' Filled by chazhao just before ButtonX4 raises a multi-guide event.
    ''' </summary>
    Dim guideNames As String = ""
    Dim guideIds As String = ""
    ''' <summary>
    ''' Class-level counter for the loop in chazhao; loadlv declares its own local i.
    ''' </summary>
    Dim i As Int32
    Private Sub yuangongxuanze_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = New DataTable
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
        ' Uses the same Find call as the keyword search, but with an empty filter.
        dt = mydb.Find("", "", "")
        loadlv(dt)
    End Sub
    Public Sub loadlv(ByVal mx As DataTable)
        Dim i As Int32
        Dim lvwem As ListViewItem
        ListViewEx1.Items.Clear()
        For i = 0 To mx.Rows.Count - 1
            lvwem = New ListViewItem
            lvwem.Text = mx.Rows(i).Item("GUIDE_NO").ToString
            lvwem.SubItems.Add(mx.Rows(i).Item("GUIDE_NAME").ToString)
            ' A DUTIES_FIELD of "0" or empty shows as a blank column.
            If mx.Rows(i).Item("DUTIES_FIELD").ToString = "0" Or mx.Rows(i).Item("DUTIES_FIELD").ToString = "" Then
                lvwem.SubItems.Add("")
            Else
                lvwem.SubItems.Add(mx.Rows(i).Item("DUTIES_FIELD").ToString)
            End If
            ' Column order matters here: chazhao reads the name from SubItems(1) and the id from
            ' SubItems(3).
            lvwem.SubItems.Add(mx.Rows(i).Item("GUIDE_ID").ToString)
            ' The whole row is kept so the single-guide events can hand it out.
            lvwem.Tag = mx.Rows(i)
            ListViewEx1.Items.Add(lvwem)
        Next
        mx = Nothing
        lvwem = Nothing
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.Close()
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' Checked items win over a plain selection. With neither, nothing is raised and the form
        ' stays open. If the text matches neither mode, the form closes without raising anything.
        If ListViewEx1.CheckedItems.Count > 0 Then
            chazhao()

            If TextBoxX1.Text.Trim() = "按服务" Then
                RaiseEvent SelectServerduo(guideNames, guideIds)
            ElseIf TextBoxX1.Text.Trim() = "按商品" Then
                RaiseEvent Selectxiaofei(guideNames, guideIds)
            End If
            Me.Close()
        ElseIf ListViewEx1.SelectedItems.Count > 0 Then
            If TextBoxX1.Text.Trim() = "按服务" Then
                RaiseEvent SelectServer(ListViewEx1.SelectedItems(0).Tag)
            ElseIf TextBoxX1.Text.Trim() = "按商品" Then
                RaiseEvent Selectxiaofeidan(ListViewEx1.SelectedItems(0).Tag)
            End If

            Me.Close()
        End If

    End Sub
    Sub chazhao()

        Dim names As String = ""
        Dim ids As String = ""
        For i = 0 To ListViewEx1.Items.Count - 1
            If ListViewEx1.Items(i).Checked = True Then
                names = names & "," & ListViewEx1.Items(i).SubItems(1).Text
                ids = ids & "," & ListViewEx1.Items(i).SubItems(3).Text
            End If
        Next
        ' Each entry was prefixed with a comma, so the text from position 2 drops the first one.
        ' For example, ",Li,Wang" becomes "Li,Wang", and an empty string stays empty.
        guideNames = Mid(names, 2, Len(names))
        guideIds = Mid(ids, 2, Len(ids))
    End Sub
    Private Sub ListViewEx1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEx1.MouseDoubleClick
        ' A double-click ignores check marks and only sends the selected row.
        If ListViewEx1.SelectedItems.Count > 0 Then
            If TextBoxX1.Text.Trim() = "按服务" Then
                RaiseEvent SelectServer(ListViewEx1.SelectedItems(0).Tag)
            ElseIf TextBoxX1.Text.Trim() = "按商品" Then
                RaiseEvent Selectxiaofeidan(ListViewEx1.SelectedItems(0).Tag)
            End If

            Me.Close()
        End If
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Dim dt As DataTable = New DataTable
        ' Doubling quotes keeps the keyword inside the LIKE literal, so O'Neil becomes O''Neil.
        ' Rows match when the keyword appears in either the number or the name.
        Dim guanjianzi As String = MEMBER_NO.Text.Replace("'", "''")
        dt = mydb.Find("", "GUIDE_NO like '%" + guanjianzi + "%'or GUIDE_NAME like '%" + guanjianzi + "%' ", "")
        ListViewEx1.Items.Clear()
        loadlv(dt)
    End Sub
End Class
