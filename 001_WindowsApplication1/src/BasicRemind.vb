' Lists two kinds of alert when the form loads: products of type 商品 whose stock is below their
' minimum, and members whose owed amount is not zero. Both queries go through TableDatabase
' objects that share one OleDb connection to the Access file. Clicking either label opens a detail
' dialog, and hovering turns that label red. The two dialog forms are created with this form and
' disposed when it is disposed.
Imports System.Data.OleDb


Public Class BasicRemind
    ''' <summary>
    ''' The database is the MkData.mdb file in the executable's startup folder, opened through the
    ''' Jet 4.0 provider.
    ''' </summary>
    Dim ku As String = Application.StartupPath & "\MkData.mdb"
    Dim Connstr As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ku
    ''' <summary>
    ''' One connection object is shared by both TableDatabase instances below.
    ''' </summary>
    Dim OleConn As New OleDbConnection(Connstr)
    Dim mydb As New TableDatabase(OleConn, "View_Product_Info")
    Dim myhy As New TableDatabase(OleConn, "View_Member")

    ''' <summary>
    ''' Each dialog is created once and shown again on every click, so any state it holds carries
    ''' over between openings.
    ''' </summary>
    Private WithEvents ProductStorage1 As New ProductStorage1()
    Private WithEvents MemberStat1 As New MemberStat1()

    Private Sub BasicRemind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        queku()
        qiankuan()
    End Sub


    '库存
    Public Sub queku()
        Dim dt As DataTable
        Dim item As ListViewItem
        ' The filter keeps a product only if its minimum stock is above its current stock; for
        ' example, minimum 10 with stock 3 is listed, while stock 10 is not.
        Dim mycmd As String = " Min_STOCK_NUM>STOCK_NUM  and PRODUCT_Type='商品'"
        dt = mydb.Find("", mycmd, " ")
        If (dt.Rows.Count > 0) Then
            Dim i As Integer

            For i = 0 To dt.Rows.Count - 1
                item = New ListViewItem  '定义列表名称
                item.Text = dt.Rows(i).Item("PRODUCT_NO").ToString   '添加第一列数据
                item.SubItems.Add(dt.Rows(i).Item("Bar_Code").ToString())    '添加2列到最后一列数据，下面方法同
                item.SubItems.Add(dt.Rows(i).Item("PRODUCT_NAME").ToString())
                item.SubItems.Add(dt.Rows(i).Item("GROUP_NAME").ToString())
                item.SubItems.Add(dt.Rows(i).Item("STOCK_NUM").ToString())
                item.SubItems.Add(dt.Rows(i).Item("SALE_PRICE").ToString())
                item.SubItems.Add(dt.Rows(i).Item("STORAGE_UNITS").ToString())
                ' The Tag holds the whole DataRow, so code reading the selected item can reach
                ' columns that are not displayed.
                item.Tag = dt.Rows(i)
                ' The list is never cleared, so calling queku again would add the same rows a
                ' second time.
                ListViewEx3.Items.Add(item)    '把列表数据添加到listview里面
            Next
            dt = Nothing
            item = Nothing
        End If
    End Sub


    '欠款
    Public Sub qiankuan()
        Dim dt As DataTable
        Dim item As ListViewItem
        ' Concatenating 0 gives "( Owe_Money< 0 or Owe_Money> 0 )", which selects members with a
        ' non-zero balance of either sign and excludes those at exactly zero.
        Dim mycmd As String = "( Owe_Money< " & 0 & " or Owe_Money> " & 0 & " )"
        dt = myhy.Find("", mycmd, " ")
        If (dt.Rows.Count > 0) Then
            Dim i As Integer
            For i = 0 To dt.Rows.Count - 1
                item = New ListViewItem  '定义列表名称
                item.Text = dt.Rows(i).Item("MEMBER_NO").ToString   '添加第一列数据
                item.SubItems.Add(dt.Rows(i).Item("MEMBER_NAME").ToString())    '添加2列到最后一列数据，下面方法同
                item.SubItems.Add(dt.Rows(i).Item("GRADE_Name").ToString())
                item.SubItems.Add(dt.Rows(i).Item("BALANCE").ToString())
                item.SubItems.Add(dt.Rows(i).Item("Owe_Money").ToString())
                item.SubItems.Add(dt.Rows(i).Item("SEXName").ToString())
                item.SubItems.Add(dt.Rows(i).Item("TEL").ToString())
                item.SubItems.Add(dt.Rows(i).Item("MOBILE_NO").ToString())
                item.SubItems.Add(dt.Rows(i).Item("ADDRESS").ToString())
                item.Tag = dt.Rows(i)
                ListViewEx1.Items.Add(item)    '把列表数据添加到listview里面
            Next
            dt = Nothing
            item = Nothing
        End If
    End Sub


    '入库详情
    Private Sub Label3_Click(sender As Object, e As System.EventArgs) Handles Label3.Click
        ProductStorage1.ShowDialog()
    End Sub


    '入库详情——鼠标离开
    Private Sub Label3_MouseLeave(sender As Object, e As System.EventArgs) Handles Label3.MouseLeave
        Label3.ForeColor = System.Drawing.Color.Black
    End Sub

    '入库详情——鼠标移动
    Private Sub Label3_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseMove
        Label3.ForeColor = System.Drawing.Color.Red
    End Sub


    '会员欠款
    Private Sub Label1_Click(sender As Object, e As System.EventArgs) Handles Label1.Click
        MemberStat1.ShowDialog()
    End Sub

    '会员欠款——鼠标离开
    Private Sub Label1_MouseLeave(sender As Object, e As System.EventArgs) Handles Label1.MouseLeave
        Label1.ForeColor = System.Drawing.Color.Black
    End Sub

    '会员欠款——鼠标移动
    Private Sub Label1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
        Label1.ForeColor = System.Drawing.Color.Red
    End Sub

    ''' <summary>
    ''' The dialogs live as long as this form, so they are disposed here.
    ''' </summary>
    Private Sub BasicRemind_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        ProductStorage1.Dispose()
        MemberStat1.Dispose()
    End Sub

End Class
