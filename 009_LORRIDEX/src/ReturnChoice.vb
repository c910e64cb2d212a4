' A product picker form. On load it opens OleConn if it is closed, then lists View_PRODUCT_INFO
' rows that match the text in PRODUCT_NO. Pressing Enter in that box or clicking ButtonX3 runs the
' search again. Picking a row with ButtonX1 or a double-click raises ReturnChoiceEvent with that
' row's DataRow and closes the form, and disposing the form closes the connection.
Imports CallaFen
Public Class ReturnChoice
 ''' <summary>
 ''' Handlers receive the full DataRow kept in the item's Tag, so every view column is available,
 ''' not only the ones shown.
 ''' </summary>
 Public Delegate Sub ReturnChoiceEventHandler(ByVal Product As DataRow)
 Public Event ReturnChoiceEvent As ReturnChoiceEventHandler
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
    End Sub
    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If OleConn.State = ConnectionState.Closed Then OleConn.Open()
        LoadProductList()
        PRODUCT_NO.Focus()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        LoadProductList()
        PRODUCT_NO.Focus()
    End Sub

    Public Sub LoadProductList()
        Dim _pro As CallaFen.CallaFen = New CallaFen.CallaFen(OleConn, "View_PRODUCT_INFO")
        Dim dt As DataTable
        Dim li As ListViewItem
        ' Quotes are doubled so that typed text stays inside the SQL literals; for example, O'K
        ' becomes O''K. The term matches PRODUCT_NO or PRODUCT_NAME as a substring, or Bar_Code
        ' exactly, within one fixed PRODUCT_Type. Empty text gives like '%%', which matches any
        ' non-null number or name.
        dt = _pro.Find("", " (PRODUCT_NO like '%" & PRODUCT_NO.Text.Replace("'", "''") & "%' or PRODUCT_NAME like  '%" & PRODUCT_NO.Text.Replace("'", "''") & "%' or Bar_Code= '" & PRODUCT_NO.Text.Replace("'", "''") & "') and  PRODUCT_Type='商品'", "")
        ListViewEx1.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            li = New ListViewItem
            li.Text = dt.Rows(i)("PRODUCT_NO")
            li.SubItems.Add(dt.Rows(i)("Bar_Code"))
            li.SubItems.Add(dt.Rows(i)("PRODUCT_NAME"))
            li.SubItems.Add(dt.Rows(i)("GROUP_NAME"))
            li.SubItems.Add(dt.Rows(i)("SALE_PRICE"))
            li.SubItems.Add(dt.Rows(i)("STOCK_NUM"))
            li.SubItems.Add(dt.Rows(i)("PRODUCT_INFO_ID"))
            li.Tag = dt.Rows(i)
            Me.ListViewEx1.Items.Add(li)
        Next
        ' The first match is preselected so ButtonX1 can return it at once, and ButtonX1 is hidden
        ' when there is nothing to pick.
        If Me.ListViewEx1.Items.Count > 0 Then
            Me.ListViewEx1.Items(0).Selected = True
            ButtonX1.Visible = True
        Else
            ButtonX1.Visible = False
        End If
        dt = Nothing
        li = Nothing
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' With no selection, nothing is raised and the form stays open.
        If Me.ListViewEx1.SelectedItems.Count > 0 Then
            RaiseEvent ReturnChoiceEvent(Me.ListViewEx1.SelectedItems(0).Tag)
            Me.Close()
        End If
    End Sub

    Private Sub ListViewEx1_MouseDoubleClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEx1.MouseDoubleClick
        If Me.ListViewEx1.SelectedItems.Count > 0 Then
            RaiseEvent ReturnChoiceEvent(Me.ListViewEx1.SelectedItems(0).Tag)
            Me.Close()
        End If
    End Sub

    Private Sub PRODUCT_NO_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRODUCT_NO.KeyDown
        If e.KeyCode = Keys.Enter Then
            LoadProductList()
        End If
    End Sub
End Class
