' A product picker dialog: it searches product rows by the text in PRODUCT_NO and lists the
' matches, then hands the chosen row to its listener through the SelectProduct event and closes.
' The search runs on load, on ButtonX3 and on Enter in the text box. LoadProductList fills
' ListViewEx1 and keeps each source DataRow in its item's Tag. Choosing with ButtonX1 or a
' double-click raises the event with that stored row.
Imports System.Data.OleDb

Public Class SelectProduct


    ''' <summary>
    ''' Raised only from ButtonX1 or a double-click, and always with the first selected item's
    ''' stored DataRow.
    ''' </summary>
    Public Event SelectProduct(ByVal Product As DataRow)
    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The connection is shared through CALNELIA, so it is opened only if closed and closed when
        ' this dialog is disposed.
        If CALNELIA.OleConn.State = ConnectionState.Open Then
            CALNELIA.OleConn.Close()
        End If
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If CALNELIA.OleConn.State = ConnectionState.Closed Then
            CALNELIA.OleConn.Open()
        End If
        Call LoadProductList()
        PRODUCT_NO.Focus()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Call LoadProductList()
        PRODUCT_NO.Focus()
    End Sub


    Public Sub LoadProductList()
        Dim dt As DataTable
        Dim l As Integer


        Dim lvi As ListViewItem

        Dim sql_wx As New CallaFen.CallaFen(CALNELIA.OleConn, "View_PRODUCT_INFO")

        ' Single quotes in the search text are doubled before it is spliced into the filter, so
        ' "ab'c" becomes "ab''c". Number and name match as substrings, while the barcode must
        ' match exactly. Only rows with PRODUCT_Type '商品' are kept. Empty text gives like '%%',
        ' which lists every row of that type.
        dt = sql_wx.Find("", " (PRODUCT_NO like '%" + PRODUCT_NO.Text.Replace("'", "''") + "%' or PRODUCT_NAME like  '%" + PRODUCT_NO.Text.Replace("'", "''") + "%' or Bar_Code= '" + PRODUCT_NO.Text.Replace("'", "''") + "') and  PRODUCT_Type='商品'", "")
        ListViewEx1.Items.Clear()
        For l = 0 To dt.Rows.Count - 1

            lvi = New ListViewItem
            lvi.Text = dt.Rows(l).Item("PRODUCT_NO")
            lvi.SubItems.Add(dt.Rows(l).Item("Bar_Code").ToString())
            lvi.SubItems.Add(dt.Rows(l).Item("PRODUCT_NAME"))

            lvi.SubItems.Add(dt.Rows(l).Item("GROUP_NAME").ToString())
            lvi.SubItems.Add(dt.Rows(l).Item("SALE_PRICE").ToString())
            lvi.SubItems.Add(dt.Rows(l).Item("STOCK_NUM").ToString())

            lvi.SubItems.Add(dt.Rows(l).Item("PRODUCT_INFO_ID"))


            ' The whole row is kept here so the event can return it without a second query.
            lvi.Tag = dt.Rows(l)
            ListViewEx1.Items.Add(lvi)
        Next l
        ' The first match is preselected so ButtonX1 can act at once. The button is hidden when
        ' nothing matched, so it never fires on an empty list.
        If ListViewEx1.Items.Count > 0 Then
            ListViewEx1.Items(0).Selected = True
            ButtonX1.Visible = True
        Else
            ButtonX1.Visible = False
        End If
        dt = Nothing
        lvi = Nothing
    End Sub


    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If ListViewEx1.SelectedItems.Count > 0 Then
            RaiseEvent SelectProduct(ListViewEx1.SelectedItems(0).Tag)
            Me.Close()
        End If

    End Sub

    Private Sub ListViewEx1_MouseDoubleClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEx1.MouseDoubleClick
        If ListViewEx1.SelectedItems.Count > 0 Then
            RaiseEvent SelectProduct(ListViewEx1.SelectedItems.Item(0).Tag)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Enter reruns the same search as ButtonX3 but leaves focus where it is.
    ''' </summary>
    Private Sub PRODUCT_NO_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PRODUCT_NO.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call LoadProductList()
        End If
    End Sub

End Class
