''' <summary>
''' A pick-list form that reads member rows from the View_Member table of the Access database beside
''' the executable and shows each row's number, name, grade and mobile in the list view. The search
''' button reloads the list with rows whose number or name contains the typed keyword. Confirming or
''' double-clicking a row raises SelectServer with that row's DataRow and closes the form, so
''' listeners must subscribe before showing it.
''' </summary>
Public Class xuanzehuiyan
    Inherits DevComponents.DotNetBar.Office2007Form
    Dim ku As String = Application.StartupPath & "\MkData.mdb" '数据库文件位置
    Dim Connstr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ku
    Dim OleConn As New OleDbConnection(Connstr)
    Dim mydb As New TableDatabase(OleConn, "View_Member")
    Dim ProductClass As New DataTable
    Dim CurrProductClass As DataRow
    Dim CurrServericClass As DataRow

    Public Event SelectServer(ByVal Product As DataRow)

    Private Sub yuangongxuanze_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
        Dim mydt As DataTable = New DataTable
        mydt = mydb.Find("", "", "")
        loadlv(mydt)
    End Sub

    Sub loadlv(ByVal mx As DataTable)
        ListViewEx1.Items.Clear()
        Dim item As ListViewItem
        For i As Integer = 0 To mx.Rows.Count - 1
            item = New ListViewItem()
            item.Text = mx.Rows(i).Item("MEMBER_NO").ToString
            item.SubItems.Add(mx.Rows(i).Item("MEMBER_NAME").ToString)
            item.SubItems.Add(mx.Rows(i).Item("GRADE_NAME").ToString)
            item.SubItems.Add(mx.Rows(i).Item("MOBILE_NO").ToString)
            ' Keeping the whole DataRow in Tag lets the selection handlers pass it on without
            ' another query.
            item.Tag = mx.Rows(i)
            ListViewEx1.Items.Add(item)
        Next
        mx = Nothing
        item = Nothing
    End Sub
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.Close()
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        If ListViewEx1.SelectedItems.Count > 0 Then
            ' Only the first selected item is sent; with nothing selected the form stays open.
            RaiseEvent SelectServer(ListViewEx1.SelectedItems(0).Tag)
            Me.Close()
        End If
    End Sub

    Private Sub ListViewEx1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEx1.MouseDoubleClick
        If ListViewEx1.SelectedItems.Count > 0 Then
            RaiseEvent SelectServer(ListViewEx1.SelectedItems(0).Tag)
            Me.Close()
        End If
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Dim mydt As DataTable = New DataTable
        ' Doubling quotes keeps a keyword such as O'Neil, sent as O''Neil, from ending the SQL
        ' string literal.
        Dim keyword As String = Replace(MEMBER_NO.Text, "'", "''")
        mydt = mydb.Find("", "MEMBER_NO like '%" & keyword & "%'or MEMBER_NAME like '%" & keyword & "%' ", "")
        ListViewEx1.Items.Clear()
        loadlv(mydt)
    End Sub

End Class
