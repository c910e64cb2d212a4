''' <summary>
''' Lets the user pick one row from View_PRODUCT_INFO whose PRODUCT_Type equals a fixed literal,
''' filtered by text typed in PRODUCT_NO. Loading the form opens MK.OleConn if it is closed and
''' fills the list, and ButtonX3 refills it with the current filter. Each list item keeps its source
''' DataRow in Tag. ButtonX1 or a double-click raises SelectServer1 with the selected row and closes
''' the form. Disposing the form closes MK.OleConn if it is open.
''' </summary>
Public Class fuwuxuanze


    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If MK.OleConn.State = ConnectionState.Open Then
            MK.OleConn.Close()
        End If
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MK.OleConn.State = ConnectionState.Closed Then
            MK.OleConn.Open()
        End If
        Call LoadProductList()
        PRODUCT_NO.Focus()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Call LoadProductList()
    End Sub

    Sub LoadProductList()

        Dim ProductDT As DataTable
        Dim i As Integer
        Dim Llitem As ListViewItem

        Dim ProductList As New CallaFen.CallaFen(MK.OleConn, "View_PRODUCT_INFO")
        ' Single quotes are doubled so typed text stays inside the SQL literal; for example, O'K
        ' becomes O''K. The text matches anywhere in the number or the name, so empty text gives
        ' '%%' and matches every non-null row of that type.
        ProductDT = ProductList.Find("", " (PRODUCT_NO like '%" & PRODUCT_NO.Text.Replace("'", "''") & "%' or PRODUCT_NAME like  '%" & PRODUCT_NO.Text.Replace("'", "''") & "%') and  PRODUCT_Type='服务'", "")
        ListViewEx1.Items.Clear()
        For i = 0 To ProductDT.Rows.Count - 1
            Llitem = New ListViewItem
            Llitem.Text = CStr(ProductDT.Rows(i)!PRODUCT_NO)
            Llitem.SubItems.Add(ProductDT.Rows(i)!PRODUCT_NAME)
            Llitem.SubItems.Add(ProductDT.Rows(i)!GROUP_NAME)
            Llitem.SubItems.Add(ProductDT.Rows(i)!SALE_PRICE)
            Llitem.SubItems.Add(ProductDT.Rows(i)!STOCK_NUM)
            ' Storing the whole DataRow lets SelectServer1 pass every column, not just the shown
            ' ones.
            Llitem.Tag = ProductDT.Rows(i)
            ListViewEx1.Items.Add(Llitem)
        Next
        ' Preselecting the first item lets ButtonX1 work at once, and hiding ButtonX1 on an empty
        ' result stops an empty selection.
        If ListViewEx1.Items.Count > 0 Then
            ListViewEx1.Items(0).Selected = True
            ButtonX1.Visible = True
        Else
            ButtonX1.Visible = False
        End If
        ProductDT = Nothing
        Llitem = Nothing
    End Sub

    Public Event SelectServer1(ByVal Product As DataRow)

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' With nothing selected, no event is raised and the form stays open.
        If ListViewEx1.SelectedItems.Count > 0 Then
            RaiseEvent SelectServer1(ListViewEx1.SelectedItems(0).Tag)
            Me.Close()
        End If
    End Sub

    Private Sub ListViewEx1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEx1.MouseDoubleClick
        If ListViewEx1.SelectedItems.Count > 0 Then
            RaiseEvent SelectServer1(ListViewEx1.SelectedItems(0).Tag)
            Me.Close()
        End If
    End Sub
End Class
