''' <summary>
''' Dialog for picking a shopping guide. On load it lists the rows mydb.Find returns for empty
''' arguments, and the search button reloads the list filtered by number or name. Confirming a
''' selection raises SelectServer with the chosen DataRow and closes the form. loadlv is the one
''' path from a DataTable to list items, and it keeps each source row in the item's Tag so the event
''' can hand it back.
''' </summary>
Public Class yuangongxuanze
    Dim mydb As New CallaFen.CallaFen(MK.OleConn, "SHOPPING_GUIDE") '实例化操作数据库的控件
    Private ProductClass As New System.Data.DataTable
    Private CurrProductClass As System.Data.DataRow
    Private CurrServericClass As System.Data.DataRow
    Public Event SelectServer(ByVal Product As System.Data.DataRow)
    Private Sub yuangongxuanze_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MK.OleConn.State = ConnectionState.Open Then '若数据库链接已打开则关闭
            MK.OleConn.Close()
        End If
        Dim dt As New System.Data.DataTable
        dt = mydb.Find("", "", "")
        loadlv(dt)
    End Sub
    Public Sub loadlv(ByVal mx As System.Data.DataTable)
        ListViewEx1.Items.Clear()
        Dim lvi As ListViewItem
        For i As Integer = 0 To mx.Rows.Count - 1 '将所有员工的信息加入到listview中
            lvi = New ListViewItem
            lvi.Text = mx.Rows(i).Item("GUIDE_NO").ToString
            lvi.SubItems.Add(mx.Rows(i).Item("GUIDE_NAME").ToString)
            ' A duty of "0" or empty shows as a blank cell, and any other text is shown as stored.
            If mx.Rows(i).Item("DUTIES_FIELD").ToString = "0" Or mx.Rows(i).Item("DUTIES_FIELD").ToString = "" Then
                lvi.SubItems.Add("")
            Else
                lvi.SubItems.Add(mx.Rows(i).Item("DUTIES_FIELD").ToString)
            End If
            ' Wage works the same way: 0 shows blank and 3500 shows "3500"; only the exact text
            ' "0" is blanked, so "0.00" would still appear.
            If mx.Rows(i).Item("STAFF_WAGE").ToString = "0" Or mx.Rows(i).Item("STAFF_WAGE").ToString = "" Then
                lvi.SubItems.Add("")
            Else
                lvi.SubItems.Add(mx.Rows(i).Item("STAFF_WAGE").ToString)
            End If
            ' The row kept here is what SelectServer passes to subscribers.
            lvi.Tag = mx.Rows(i)
            ListViewEx1.Items.Add(lvi)
        Next
        mx = Nothing
        lvi = Nothing
    End Sub
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.Close()
    End Sub
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' With nothing selected the click does nothing and the form stays open.
        If ListViewEx1.SelectedItems.Count > 0 Then '判断listview中，是否选中了员工信息
            RaiseEvent SelectServer(ListViewEx1.SelectedItems.Item(0).Tag)
            Me.Close() '关闭窗体
        End If
    End Sub
    Private Sub ListViewEx1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEx1.MouseDoubleClick
        If ListViewEx1.SelectedItems.Count > 0 Then
            RaiseEvent SelectServer(ListViewEx1.SelectedItems.Item(0).Tag)
            Me.Close()
        End If
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        '根据编号或姓名查询员工信息
        Dim dt As New System.Data.DataTable
        ' Single quotes are doubled so a name like O'Neil stays inside the SQL string literal.
        Dim key As String = MEMBER_NO.Text.Replace("'", "''")
        ' Matches rows whose number or name contains the key anywhere; an empty key gives '%%',
        ' matching every non-null value.
        dt = mydb.Find("", "GUIDE_NO like '%" & key & "%'or GUIDE_NAME like '%" & key & "%' ", "")
        ListViewEx1.Items.Clear()
        loadlv(dt)
    End Sub
End Class
