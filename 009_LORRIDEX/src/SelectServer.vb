' A form for picking either a single service product or a service package, both loaded over the
' shared OleConn connection. On load it opens the connection if it is closed, fills both lists and
' focuses the product search box. Each search button reloads its own list, filtered by its text
' box. Choosing an item, by button or double-click, raises SelectServer for a product or
' SelectServer1 for a package with the item's stored DataRow, then closes the form.
Imports System.Data.OleDb
Public Class SelectServer

    ''' <summary>
    ''' Handlers receive the whole product row, with the columns of View_PRODUCT_INFO.
    ''' </summary>
    Event SelectServer(ByVal Product As DataRow)
    Event SelectServer1(ByVal Product1 As DataRow)   '套餐选择

    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The connection opened in Load is closed again when the form is disposed.
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If OleConn.State = ConnectionState.Closed Then OleConn.Open()
        LoadProductList()
        Loadtaocan()
        PRODUCT_NO.Focus()

    End Sub
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        LoadProductList()
    End Sub

    Sub LoadProductList()
        Dim DataBase As New CallaFen.CallaFen(OleConn, "View_PRODUCT_INFO")
        ' The search text matches product number or name as a substring, and only rows of type 服务
        ' are kept. Quotes are doubled, so O'Neil becomes O''Neil inside the literal. Empty text
        ' gives '%%', which lists every service.
        Dim p As DataTable = DataBase.Find("", " (PRODUCT_NO like '%" & Me.PRODUCT_NO.Text.Replace("'", "''") & "%' or PRODUCT_NAME like  '%" & Me.PRODUCT_NO.Text.Replace("'", "''") & "%') and  PRODUCT_Type='服务'", "")
        Dim Item As ListViewItem

        ListViewEx1.Items.Clear()
        For i As Integer = 0 To p.Rows.Count - 1
            Item = New ListViewItem
            Item.Text = p.Rows(i)("PRODUCT_GROUP_ID")
            Item.SubItems.Add(p.Rows(i)("PRODUCT_NO"))
            Item.SubItems.Add(p.Rows(i)("PRODUCT_NAME"))
            Item.SubItems.Add(p.Rows(i)("GROUP_NAME"))
            Item.SubItems.Add(p.Rows(i)("SALE_PRICE"))
            Item.SubItems.Add(p.Rows(i)("STOCK_NUM"))
            ' ToString here turns a null purchase price into an empty string.
            Item.SubItems.Add(p.Rows(i)("Purchase_PRICE").ToString)
            ' The Tag holds the DataRow that the selection events pass on.
            Item.Tag = p.Rows(i)
            ListViewEx1.Items.Add(Item)
        Next
        ' The first row is preselected so the confirm button works without a click. The button is
        ' hidden when nothing matched.
        If ListViewEx1.Items.Count > 0 Then
            ListViewEx1.Items(0).Selected = True
            Me.ButtonX1.Visible = True
        Else
            Me.ButtonX1.Visible = False
        End If
        p = Nothing
        Item = Nothing


    End Sub
    '单个服务
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' A click on empty space leaves nothing selected, and then no event is raised.
        If ListViewEx1.SelectedItems.Count > 0 Then
            RaiseEvent SelectServer(ListViewEx1.SelectedItems(0).Tag)
            Me.Close()
        End If
    End Sub
    Private Sub ListViewEx1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEx1.MouseDoubleClick
        If ListViewEx1.SelectedItems.Count > 0 Then
            RaiseEvent SelectServer(ListViewEx1.SelectedItems(0).Tag)
            Me.Close()
        End If

    End Sub

    Sub Loadtaocan()
        Dim DataBase As New CallaFen.CallaFen(OleConn, "PRODUCT_GROUP")
        ' Packages are filtered by name only, with the same quote doubling and the 服务 type limit.
        Dim p As DataTable = DataBase.Find("", " GROUP_NAME like  '%" & Me.TextBoxX1.Text.Replace("'", "''") & "%' and  GROUP_Type='服务'", "")
        Dim Item As ListViewItem

        ListViewEx2.Items.Clear()
        For i As Integer = 0 To p.Rows.Count - 1
            Item = New ListViewItem
            Item.Text = p.Rows(i)("PRODUCT_GROUP_ID")
            Item.SubItems.Add(p.Rows(i)("FW_Number").ToString)
            Item.SubItems.Add(p.Rows(i)("GROUP_NAME"))
            Item.Tag = p.Rows(i)
            ListViewEx2.Items.Add(Item)
        Next

        If ListViewEx2.Items.Count > 0 Then
            ListViewEx2.Items(0).Selected = True
            Me.ButtonX6.Visible = True
        Else
            Me.ButtonX6.Visible = False
        End If
        p = Nothing
        Item = Nothing
    End Sub

    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        Loadtaocan()
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Me.Close()
    End Sub

    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        If ListViewEx2.SelectedItems.Count > 0 Then
            ' Package picks use the separate SelectServer1 event, so callers can tell them apart
            ' from single services.
            RaiseEvent SelectServer1(ListViewEx2.SelectedItems(0).Tag)
            Me.Close()
        End If

    End Sub
    Private Sub ListViewEx2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEx2.MouseDoubleClick
        If ListViewEx2.SelectedItems.Count > 0 Then
            RaiseEvent SelectServer1(ListViewEx2.SelectedItems(0).Tag)
            Me.Close()
        End If
    End Sub

End Class
