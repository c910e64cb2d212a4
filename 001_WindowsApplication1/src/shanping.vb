' Lets the user pick a product from View_Product_Info: loading lists its rows, the search box or
' Enter narrows them, and the chosen row is raised through SelectServer before the form closes.
' LoadListView is the one place rows become list items, and each item carries its DataRow in Tag
' so a selection can hand it back unchanged.
Imports System.Data.OleDb
Public Class shanping

    Private ku As String = Application.StartupPath & "\MkData.mdb"    '数据库名

    Private Connstr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ku '' 连接字符串

    Private OleConn As New OleDbConnection(Connstr)

    ''' <summary>
    ''' Every query on this form goes through this wrapper over OleConn.
    ''' </summary>
    Private mydb As New TableDatabase(OleConn, "View_Product_Info")
    Private ProductClass As New DataTable
    Private CurrProductClass As DataRow
    Private CurrServericClass As DataRow

    Private mx As New DataTable


    Public Event SelectServer(ByVal Product As DataRow)

    Private Sub shanping_Load(sender As Object, e As EventArgs) Handles Me.Load


        shop_NO.Focus()

        If OleConn.State = ConnectionState.Open Then
            OleConn.Close()
        End If
        ' This local mx hides the field of the same name, so the startup rows are not kept in the
        ' field.
        Dim mx As New DataTable
        mx = mydb.Find("", "", "")
        LoadListView(mx)

    End Sub

    Public Sub LoadListView(ByVal mx As DataTable)

        ListViewEx2.Items.Clear()

        Dim itm As ListViewItem

        For i As Integer = 0 To mx.Rows.Count - 1

            ' Rows whose PRODUCT_type is 服务 are left out by this empty branch.
            If mx.Rows(i)("PRODUCT_type").ToString = "服务" Then
            Else

                itm = New ListViewItem
                itm.Text = mx.Rows(i)("PRODUCT_NO").ToString
                itm.SubItems.Add(mx.Rows(i)("GROUP_NAME").ToString)
                itm.SubItems.Add(mx.Rows(i)("PRODUCT_NAME").ToString)
                itm.SubItems.Add(mx.Rows(i)("SALE_PRICE").ToString)
                itm.SubItems.Add(mx.Rows(i)("STOCK_NUM").ToString)
                itm.SubItems.Add(mx.Rows(i)("Min_STOCK_NUM").ToString)


                itm.SubItems.Add(mx.Rows(i)("Bar_Code").ToString)
                itm.SubItems.Add(mx.Rows(i)("Purchase_PRICE").ToString)


                itm.SubItems.Add(mx.Rows(i)("Deduct_a_percentage").ToString)
                itm.SubItems.Add(mx.Rows(i)("Way_ID").ToString)


                itm.SubItems.Add(mx.Rows(i)("Purchase_PRICE").ToString)


                ' The row stored in Tag is what SelectServer passes to its handler.
                itm.Tag = mx.Rows(i)

                ListViewEx2.Items.Add(itm)


            End If

        Next

        ' mx is a ByVal parameter, so clearing it leaves the caller's table untouched.
        mx = Nothing
        itm = Nothing
    End Sub

    Private Sub ButtonX3_Click(sender As Object, e As EventArgs) Handles ButtonX3.Click
        Me.Close()

        shop_NO.Text = ""

    End Sub

    Private Sub ButtonX4_Click(sender As Object, e As EventArgs) Handles ButtonX4.Click
        If ListViewEx2.SelectedItems.Count > 0 Then
            ' With several items selected, only the first one is raised.
            RaiseEvent SelectServer(ListViewEx2.SelectedItems(0).Tag)
            Me.Close()
        End If

        shop_NO.Text = ""

    End Sub

    Private Sub ListViewEx2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ListViewEx2.MouseDoubleClick
        If ListViewEx2.SelectedItems.Count > 0 Then
            RaiseEvent SelectServer(ListViewEx2.SelectedItems(0).Tag)
            Me.Close()
        End If


    End Sub

    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click

        ' Doubling single quotes keeps the text inside the SQL literal, so O'Neil becomes O''Neil.
        Dim key As String = shop_NO.Text.Replace("'", "''")
        ' Number and name match on any substring while Bar_Code must match exactly, so key 12
        ' finds number A123 but only bar code 12.
        mx = mydb.Find("", "PRODUCT_NO like '%" & key & "%'or PRODUCT_NAME like '%" & key & "%'or Bar_Code ='" & key & "'", "")
        ListViewEx2.Items.Clear()
        LoadListView(mx)

    End Sub


    Private Sub shop_NO_KeyDown(sender As Object, e As KeyEventArgs) Handles shop_NO.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim key As String = shop_NO.Text.Replace("'", "''")
            mx = mydb.Find("", "PRODUCT_NO like '%" & key & "%'or PRODUCT_NAME like '%" & key & "%'or Bar_Code ='" & key & "'", "")
            ListViewEx2.Items.Clear()
            LoadListView(mx)
        End If
    End Sub
End Class
