' Lets the user pick either a service product or a service group from two filterable lists, and
' hands the chosen row to whoever listens. Load opens the shared OleConn connection and fills both
' lists, and Disposed closes it again, so both loaders rely on the connection being open. Each
' list item keeps its source DataRow in its Tag. The confirm button or a double-click casts that
' Tag back, raises SelectServer for products or SelectServer1 for groups, and then closes the
' form.
Imports DevComponents.DotNetBar

Public Class Selectfuwu
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Raised with the chosen product's row just before the form closes, so a handler has to be
    ''' attached before the user confirms.
    ''' </summary>
    Public Event SelectServer(ByVal Product As DataRow)

    Public Event SelectServer1(ByVal Product1 As DataRow)


    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The state check means a connection that is already closed is simply left alone.
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both loaders below query through this connection, so it has to be open before they run.
        If OleConn.State = ConnectionState.Closed Then OleConn.Open()
        LoadProductList()
        Loadtaocan()
        PRODUCT_NO.Focus()
    End Sub
    '取消
    Private Sub ButtonX2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
    '搜索
    Private Sub ButtonX3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        LoadProductList()
    End Sub
    '加载商品列表
    Public Sub LoadProductList()
        Dim Ows As New CallaFen.CallaFen(OleConn, "View_PRODUCT_INFO")
        ' The search text is matched anywhere in the product number or name. Single quotes are
        ' doubled so the text stays inside the SQL literal, e.g. O'Neil becomes O''Neil. Only rows
        ' whose PRODUCT_Type is the service literal come back.
        Dim dt As DataTable = Ows.Find("", " (PRODUCT_NO like '%" & PRODUCT_NO.Text.Replace("'", "''") & "%' or PRODUCT_NAME like  '%" & PRODUCT_NO.Text.Replace("'", "''") & "%') and  PRODUCT_Type='服务'", "")
        '首先清空listview
        Me.ListViewEx1.Items.Clear()
        Dim intR As Integer
        Dim Listvie As ListViewItem
        For intR = 0 To dt.Rows.Count - 1
            Listvie = New ListViewItem
            ' The columns are filled in this order: group ID, number, name, group name, sale
            ' price, stock, purchase price.
            Listvie.Text = dt.Rows(intR)("PRODUCT_GROUP_ID")
            Listvie.SubItems.Add(dt.Rows(intR)("PRODUCT_NO"))
            Listvie.SubItems.Add(dt.Rows(intR)("PRODUCT_NAME"))
            Listvie.SubItems.Add(dt.Rows(intR)("GROUP_NAME"))
            Listvie.SubItems.Add(dt.Rows(intR)("SALE_PRICE"))
            Listvie.SubItems.Add(dt.Rows(intR)("STOCK_NUM"))
            ' ToString turns a DBNull purchase price into empty text.
            Listvie.SubItems.Add(dt.Rows(intR)("Purchase_PRICE").ToString)
            ' The Tag carries the whole row, so the selection handlers can raise it without
            ' querying again.
            Listvie.Tag = dt.Rows(intR)
            Me.ListViewEx1.Items.Add(Listvie)
        Next
        ' Preselecting the first row lets confirm work without a click. With no matches, the
        ' confirm button is hidden so an empty list cannot be confirmed.
        If Me.ListViewEx1.Items.Count > 0 Then
            Me.ListViewEx1.Items(0).Selected = True
            ButtonX1.Visible = True
        Else
            ButtonX1.Visible = False
        End If
        dt = Nothing
        Listvie = Nothing
    End Sub

    '确定
    Private Sub ButtonX1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If Me.ListViewEx1.SelectedItems.Count > 0 Then
            ' The row is raised before Close, so listeners receive it while the form still exists.
            RaiseEvent SelectServer(CType(Me.ListViewEx1.SelectedItems(0).Tag, DataRow))
            Me.Close()
        End If
    End Sub

    '双击选择项目
    Private Sub ListViewEx1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEx1.MouseDoubleClick
        If Me.ListViewEx1.SelectedItems.Count > 0 Then
            RaiseEvent SelectServer(CType(Me.ListViewEx1.SelectedItems(0).Tag, DataRow))
            Me.Close()
        End If
    End Sub
    Public Sub Loadtaocan()
        Dim cdb As New CallaFen.CallaFen(CALNELIA.OleConn, "PRODUCT_GROUP")
        ' Uses the same filter scheme as the product list, but matches the group name only and
        ' keeps groups whose GROUP_Type is the service literal.
        Dim dt As DataTable = cdb.Find("", " GROUP_NAME like  '%" & TextBoxX1.Text.Replace("'", "''") & "%' and  GROUP_Type='服务'", "")
        '首先清空listview
        Me.ListViewEx2.Items.Clear()
        Dim intR As Integer
        Dim Listvie As ListViewItem
        For intR = 0 To dt.Rows.Count - 1
            Listvie = New ListViewItem
            Listvie.Text = dt.Rows(intR)("PRODUCT_GROUP_ID")
            ' ToString turns a DBNull FW_Number into empty text.
            Listvie.SubItems.Add(dt.Rows(intR)("FW_Number").ToString)
            Listvie.SubItems.Add(dt.Rows(intR)("GROUP_NAME"))
            Listvie.Tag = dt.Rows(intR)
            Me.ListViewEx2.Items.Add(Listvie)
        Next
        ' Follows the same rule as the product list, with ButtonX6 as this list's confirm button.
        If Me.ListViewEx2.Items.Count > 0 Then
            Me.ListViewEx2.Items(0).Selected = True
            ButtonX6.Visible = True
        Else
            ButtonX6.Visible = False
        End If
        dt = Nothing
        Listvie = Nothing
    End Sub
    Private Sub ButtonX5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        Loadtaocan()
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        Me.Close()
    End Sub

    Private Sub ButtonX6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        If Me.ListViewEx2.SelectedItems.Count > 0 Then
            ' Groups go through the separate SelectServer1 event, so listeners can tell a group
            ' choice from a single product.
            RaiseEvent SelectServer1(CType(Me.ListViewEx2.SelectedItems(0).Tag, DataRow))
            Me.Close()
        End If
    End Sub

    Private Sub ListViewEx2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEx2.MouseDoubleClick
        If Me.ListViewEx2.SelectedItems.Count > 0 Then
            RaiseEvent SelectServer1(CType(Me.ListViewEx2.SelectedItems(0).Tag, DataRow))
            Me.Close()
        End If
    End Sub
End Class
