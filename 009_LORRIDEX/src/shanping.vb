' Product picker dialog: on load it reads every row of View_Product_Info through the CallaFen
' wrapper and lists them, skipping rows whose PRODUCT_type is "服务". Pressing Enter in shop_NO or
' clicking ButtonX2 runs a filtered query on that text and refills the list through loadlv.
' Clicking ButtonX4 or double-clicking raises SelectServer with the chosen item's DataRow, then
' closes the form.
Imports CallaFen.CallaFen
Imports System.Data.OleDb
Imports CallaFen.mySQLdb
Public Class shanping

    Inherits DevComponents.DotNetBar.Office2007Form
    Dim mydb As New CallaFen.CallaFen(OleConn, "View_Product_Info")
    Dim ProductClass As New DataTable
    Dim CurrProductClass As DataRow
    Dim CurrServericClass As DataRow

    Public Event SelectServer(ByVal Product As DataRow)

    Private Sub shanping_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.shop_NO.Focus()
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
        Dim m As New DataTable
        ' The search handlers pass their filter as the second argument; here all three are empty
        ' for the first fill.
        m = mydb.Find("", "", "")
        loadlv(m)
    End Sub

    Public Sub loadlv(ByVal mx As DataTable)
        Me.ListViewEx2.Items.Clear()
        Dim lvt As ListViewItem
        '-----读取select语句执行结果,循环添加Item项目
        For i As Integer = 0 To mx.Rows.Count - 1
            ' The comparison is exact, so only rows typed exactly "服务" are hidden and cannot be
            ' picked.
            If mx.Rows(i).Item("PRODUCT_type").ToString() <> "服务" Then
                lvt = New ListViewItem
                lvt.Text = mx.Rows(i).Item("PRODUCT_NO").ToString
                lvt.SubItems.Add(mx.Rows(i).Item("GROUP_NAME").ToString)
                lvt.SubItems.Add(mx.Rows(i).Item("PRODUCT_NAME").ToString)
                lvt.SubItems.Add(mx.Rows(i).Item("SALE_PRICE").ToString)
                lvt.SubItems.Add(mx.Rows(i).Item("STOCK_NUM").ToString)
                lvt.SubItems.Add(mx.Rows(i).Item("Min_STOCK_NUM").ToString)
                lvt.SubItems.Add(mx.Rows(i).Item("Bar_Code").ToString)
                lvt.SubItems.Add(mx.Rows(i).Item("Purchase_PRICE").ToString)
                lvt.SubItems.Add(mx.Rows(i).Item("Deduct_a_percentage").ToString)
                lvt.SubItems.Add(mx.Rows(i).Item("Way_ID").ToString)
                lvt.SubItems.Add(mx.Rows(i).Item("Purchase_PRICE").ToString)
                ' The Tag keeps the source DataRow, which SelectServer hands to the listener.
                lvt.Tag = mx.Rows(i)
                Me.ListViewEx2.Items.Add(lvt)
            End If
        Next
        mx = Nothing
        lvt = Nothing
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.Close()
        Me.shop_NO.Text = ""
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        If Me.ListViewEx2.SelectedItems.Count > 0 Then
            ' Only the first selected item is passed on; with no selection the form stays open,
            ' but the search box is still cleared.
            RaiseEvent SelectServer(Me.ListViewEx2.SelectedItems(0).Tag)
            Me.Close()
        End If
        Me.shop_NO.Text = ""
    End Sub

    Private Sub ListViewEx2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEx2.MouseDoubleClick
        If Me.ListViewEx2.SelectedItems.Count > 0 Then
            RaiseEvent SelectServer(Me.ListViewEx2.SelectedItems(0).Tag)
            Me.Close()
        End If
    End Sub

    Dim mx As New DataTable

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Doubling single quotes keeps the text inside the SQL literals, e.g. a'b becomes a''b.
        Dim key As String = Me.shop_NO.Text.Replace("'", "''")
        ' Code and name match anywhere in the text, but the barcode must match in full; an empty
        ' key gives like '%%', which matches every non-null code.
        mx = mydb.Find("", "PRODUCT_NO like '%" & key & "%'or PRODUCT_NAME like '%" & key & "%'or Bar_Code ='" & key & "'", "")
        Me.ListViewEx2.Items.Clear()
        loadlv(mx)
    End Sub

    Private Sub shop_NO_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles shop_NO.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim key As String = Me.shop_NO.Text.Replace("'", "''")
            ' This is the same query as in ButtonX2_Click, so any change must be made in both.
            mx = mydb.Find("", "PRODUCT_NO like '%" & key & "%'or PRODUCT_NAME like '%" & key & "%'or Bar_Code ='" & key & "'", "")
            Me.ListViewEx2.Items.Clear()
            loadlv(mx)
        End If
    End Sub

End Class
