' Lists service-type products from a local Access database and hands the chosen row to the caller
' through the SelectServer1 event. Form load and ButtonX3 both rebuild the list through
' LoadProductList, which stores each DataRow in its item's Tag. Choosing an item, by ButtonX1 or
' by double-click, raises the event with that row and then closes the form.
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Imports System.Data.OleDb
Public Class ServiceSelectForm

    Dim ku As String = Application.StartupPath & "\MkData.mdb"
    Dim Connstr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ku
    ''' <summary>
    ''' Each form instance has its own connection to the database file beside the executable, and it
    ''' is closed on Dispose if still open.
    ''' </summary>
    Private OleConn As OleDbConnection = New OleDbConnection(Connstr)


    ''' <summary>
    ''' Subscribers receive the DataRow kept in the selected item's Tag.
    ''' </summary>
    Public Event SelectServer1(ByVal Product As DataRow)


    Private Sub PruductSet_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If OleConn.State = ConnectionState.Open Then OleConn.Close()
    End Sub

    Private Sub MemberTypeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadProductList()
        PRODUCT_NO.Focus()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()

    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        LoadProductList()
    End Sub

    Public Sub LoadProductList()
        Dim DB As New TableDatabase(OleConn, "View_PRODUCT_INFO")
        ' The search text may match the code or the name anywhere in it, and the type is fixed to
        ' one literal. Single quotes are doubled, so an input like O'Neil stays inside the quoted
        ' literal. An empty box gives '%%', which matches every service row.
        Dim Dt As DataTable = DB.Find("", " (PRODUCT_NO like '%" & PRODUCT_NO.Text.Replace("'", "''") & "%' or PRODUCT_NAME like  '%" & PRODUCT_NO.Text.Replace("'", "''") & "%') and  PRODUCT_Type='" & "服务" & "'", "")
        ListViewEx1.Items.Clear()
        Dim Rowindex As Integer
        Dim Item As ListViewItem
        For Rowindex = 0 To Dt.Rows.Count - 1
            Item = New ListViewItem
            Item.Text = Dt.Rows(Rowindex).Item("PRODUCT_NO")
            Item.SubItems.Add(Dt.Rows(Rowindex).Item("PRODUCT_NAME"))
            Item.SubItems.Add(Dt.Rows(Rowindex).Item("GROUP_NAME"))
            Item.SubItems.Add(Dt.Rows(Rowindex).Item("SALE_PRICE"))
            Item.SubItems.Add(Dt.Rows(Rowindex).Item("STOCK_NUM"))
            ' Keeping the whole row in Tag lets the event return every column, not only the
            ' displayed ones.
            Item.Tag = Dt.Rows(Rowindex)
            ListViewEx1.Items.Add(Item)
        Next
        ' ButtonX1 is hidden when nothing matched, so it cannot be pressed on an empty list.
        If ListViewEx1.Items.Count > 0 Then
            ListViewEx1.Items(0).Selected = True
            ButtonX1.Visible = True
        Else
            ButtonX1.Visible = False
        End If
        Dt = Nothing
        Item = Nothing
    End Sub


    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If ListViewEx1.SelectedItems.Count > 0 Then
            ' With no selection nothing happens. Otherwise the event fires before the form closes.
            RaiseEvent SelectServer1(ListViewEx1.SelectedItems(0).Tag)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Double-click does the same as ButtonX1.
    ''' </summary>
    Private Sub ListViewEx1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewEx1.MouseDoubleClick
        If ListViewEx1.SelectedItems.Count > 0 Then
            RaiseEvent SelectServer1(ListViewEx1.SelectedItems(0).Tag)
            Me.Close()
        End If
    End Sub
End Class
